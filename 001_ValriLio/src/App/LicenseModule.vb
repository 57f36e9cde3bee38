' Activates the app's license and talks to the license server. CheckActivationState first calls
' ActivateLicense, which loads a per-user cache file of comma-separated key/value lines into
' AppConfig and module fields. Only when no cache file exists does it call ValidateLicense, which
' posts a hashed request through SendRequest, checks the reply with ParseResponse and
' AppConfig.JsonParser, and writes the cache file on success. Public fields such as SessionToken,
' ClientId, RequestNonce and ShortCode carry state between these steps, and SendRequest reads them
' when building headers, so they must be filled before header modes 1 and 2 are used. The
' remaining functions are AES-256 ECB/PKCS7 and HMAC-SHA256 helpers returning Base64 text.
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports Localization

Namespace App
Module LicenseModule
    Public Const StatusOk As Integer = 0
    Public Const StatusTimeout As Integer = 9001
    Public Const StatusRegistered As Integer = 1001
    Public Const StatusTrial As Integer = 1002
    Public Const StatusExpired As Integer = 1003
    Public Const StatusBlocked As Integer = 1004
    Public Const StatusRevoked As Integer = 1005
    Public Const StatusPending As Integer = 1006
    Public Const StatusSuspended As Integer = 1007

    Public Cookies As New CookieContainer()
    ''' <summary>
    ''' Read only while the field initializers below run, in declaration order, so ProxyUrl and
    ''' FallbackUrl are fixed from its starting value. Changing it later does not update them.
    ''' </summary>
    Public UseAltEndpoint As Boolean = True
    Public BaseUrl As String = StringTable.GetEmptyText()
    Public ClientId As String = StringTable.GetEmptyText()
    Public ServerKey As String = StringTable.GetString9084()
    Public ProxyUrl As String = CStr(IIf(UseAltEndpoint, StringTable.GetString9085(), StringTable.GetEmptyText()))
    Public FallbackUrl As String = CStr(IIf(UseAltEndpoint, StringTable.GetString9086(), StringTable.GetEmptyText()))
    Public ShortCode As String = StringTable.GetEmptyText()
    ''' <summary>
    ''' Sent as a header only in SendRequest mode 2 and never assigned here, so callers must set it
    ''' before using that mode.
    ''' </summary>
    Public RequestNonce As String = StringTable.GetEmptyText()
    Public SessionToken As String = StringTable.GetEmptyText()
    Public ApiVersion As String = StringTable.GetEmptyText()
    Public CacheDirectory As String = StringTable.GetEmptyText()
    Public LicenseKey As String = StringTable.GetEmptyText()

    ''' <summary>
    ''' Aes.Create produces a random 256-bit key (32 bytes), which fits the 256-bit key size that
    ''' EncryptPayload and DecryptPayload expect.
    ''' </summary>
    Public Function GenerateAesKey() As Byte()
        Dim aesAlg As Aes = Aes.Create()
        Return aesAlg.Key
    End Function

    ''' <summary>
    ''' 初始化系统信息
    ''' </summary>
    ''' <returns></returns>
    Public Function CheckActivationState() As Integer
        ' Result codes: -1 when activation is skipped or an exception escapes, 0 when the cache
        ' file was loaded, 1 when server validation succeeded, 2 when it failed. For example, no
        ' cache file and a rejected login gives 2.
        Dim Opvalue As Integer = -1
        Try
            ' When SkipActivation is set, the function returns -1 without touching files or the
            ' network.
            If Not AppConfig.SkipActivation Then
                If ActivateLicense(Forms.DataHelpers.CurrentUserType, Forms.DataHelpers.CurrentUserCode) Then
                    Opvalue = 0
                End If
                ' The server is contacted only when ActivateLicense returned False, which happens
                ' only when no cache file exists.
                If Opvalue <> 0 Then
                    If ValidateLicense(False) Then
                        Opvalue = 1
                    Else
                        Opvalue = 2
                    End If
                End If
            End If
        Catch
        End Try
        Return Opvalue
    End Function

    ''' <summary>
    ''' 查找登录账号信息。 存在则加载数据，不存在则使用默认账号
    ''' </summary>
    ''' <param name="useletype"></param>
    ''' <param name="usercode"></param>
    ''' <returns></returns>
    Public Function ActivateLicense(ByVal useletype As Integer,
                             ByVal usercode As String _
                             ) As Boolean
        Dim bSuccess As Boolean = False
        Dim strfilename As String = StringTable.GetEmptyText()

        ' The name is built from the user type, padded by PadLeft to width 4 with '0', plus the
        ' user code. ValidateLicense builds its write name from the same type and code.
        strfilename = StringTable.CachedText1436() + Forms.TextFormatter.PadLeft(CStr(useletype), 4, "0"c) + StringTable.CachedText1435() + usercode + StringTable.GetString9087()
        If AppConfig.ConfigDirectory.ToString.Trim = StringTable.GetEmptyText() Then
            ' Provides a default directory and then creates it, so the later write in
            ' ValidateLicense has somewhere to go.
            AppConfig.ConfigDirectory = Forms.DataHelpers.ArchiveRoot + StringTable.GetString9088()
        End If
        If Not Global.x.FileOps.FileSystem.DirectoryExists(AppConfig.ConfigDirectory) Then
            Global.x.FileOps.FileSystem.CreateDirectory(AppConfig.ConfigDirectory)
        End If

        If Global.x.FileOps.FileSystem.FileExists(AppConfig.ConfigDirectory + StringTable.GetString1043() + strfilename) Then
            ''存在文件
            Dim strtext As String = Global.x.FileOps.FileSystem.ReadAllText(AppConfig.ConfigDirectory + StringTable.GetString1043() + strfilename)

            '文本按行读数据；文本是以CRLF换行符划分，所以要读取行数据
            Dim fielline As String() = strtext.Split(ControlChars.Cr)

            Dim keyletter As String = StringTable.GetEmptyText()
            Dim lteString As String = StringTable.GetEmptyText()
            Try
                '循环处理data文本
                For ix As Integer = 0 To fielline.Length - 1

                    Try

                        If Not fielline(ix).ToString.Trim = StringTable.GetEmptyText() Then
                            ' A line without a comma throws at linedata(1). The inner Try swallows
                            ' the error, so only that line is skipped. A value that itself
                            ' contains commas is cut at the first one.
                            Dim linedata As String() = fielline(ix).Split(","c) '以逗号划分，拆分成两个元素

                            keyletter = linedata(0).Trim

                            lteString = linedata(1).Trim

                            ' Lines with an empty key or an empty value leave the current settings
                            ' unchanged.
                            If keyletter.Trim <> StringTable.GetEmptyText() And lteString <> StringTable.GetEmptyText() Then
                                ' Keys are matched case-insensitively by uppercasing both sides.
                                ' Unknown keys are ignored, a repeated key overwrites the earlier
                                ' value (the last one wins), and one known key is skipped on
                                ' purpose.
                                Select Case keyletter.ToUpper
                                    Case StringTable.GetString9089().ToUpper
                                        AppConfig.UserName = lteString

                                    Case StringTable.GetString9090().ToUpper
                                        AppConfig.UserPassword = lteString

                                    Case StringTable.GetString9091().ToUpper
                                        AppConfig.UserKey = lteString

                                    Case StringTable.GetString9092().ToUpper
                                        SessionToken = lteString

                                    Case StringTable.GetString9093().ToUpper
                                        Continue For

                                    Case StringTable.GetString9094().ToUpper
                                        ClientId = lteString

                                    Case StringTable.GetClientCodeKey().ToUpper
                                        AppConfig.ClientCode = lteString

                                End Select
                            End If
                        End If
                    Catch

                    End Try

                Next

            Catch

            End Try

            If Not AppConfig.UserName.Trim = StringTable.GetEmptyText() Then
                ' UserKey is Base64 ciphertext and UserName is used as the AES key text. Its UTF-8
                ' form must be 16, 24 or 32 bytes long; otherwise DecryptPayload shows an error
                ' box and DecryptedKey becomes Nothing.
                AppConfig.DecryptedKey = DecryptPayload(AppConfig.UserKey, AppConfig.UserName)
            End If

            ' Mid takes the first two characters of ClientCode. A shorter code gives a shorter or
            ' empty ShortCode instead of an error.
            ShortCode = Mid(AppConfig.ClientCode, 1, 2)
            bSuccess = True
        Else
            ''不存在文件，默认登录
            AppConfig.UserName = AppConfig.GetDefaultUser()
            AppConfig.UserPassword = AppConfig.ComputeHash(AppConfig.UserName)
        End If

        Return bSuccess
    End Function


    ''' <summary>
    ''' 向服务器验证登录信息，成功则存储返回的数据
    ''' </summary>
    ''' <param name="bzztip"></param>
    ''' <returns></returns>
    Public Function ValidateLicense(Optional ByVal bzztip As Boolean = False) As Boolean
        Dim fullFile As String = StringTable.GetEmptyText()
        Dim bSuccess As Boolean = False

        Dim strxml As String = StringTable.GetEmptyText()

        strxml += StringTable.GetStringSlot2379()
        strxml += StringTable.GetString9096() & AppConfig.TerminalId & StringTable.GetStringSlot2383()
        strxml += StringTable.GetString9097() & AppConfig.LoginName & StringTable.GetStringSlot2383()
        ' The user name is sent as Base64 of its UTF-8 bytes. For example, "ab" becomes "YWI=".
        strxml += StringTable.GetString9098() & Convert.ToBase64String(Encoding.UTF8.GetBytes(AppConfig.UserName)) & StringTable.GetStringSlot2383()
        strxml += StringTable.GetString9099()
        strxml += StringTable.GetStringSlot2483()

        Dim bytexml As Byte() = Encoding.UTF8.GetBytes(strxml.ToString())

        ' The assembled body is not posted itself. Only ComputeHash of its Base64 form is wrapped
        ' into postplaindata and sent.
        Dim sgene As String = AppConfig.ComputeHash(Convert.ToBase64String(bytexml))

        Dim postplaindata As String = StringTable.GetString9100() & sgene & StringTable.GetString9101()

        bytexml = System.Text.Encoding.UTF8.GetBytes(postplaindata)

        ' Uses action type 0 and header mode 0, so only the app token and client code headers are
        ' added. This call sits outside the Try below, so errors raised while building the request
        ' reach CheckActivationState and yield -1.
        fullFile = SendRequest(0, AppConfig.ServerUrl + AppConfig.LoginPath, StringTable.GetString9102(), bytexml, 0)

        Try
            ' SendRequest returns the exception text on failure. Any reply lacking the expected
            ' marker fragment is treated as an error message and shown as-is, and the function
            ' returns False.
            If fullFile.IndexOf(StringTable.GetStringSlot2379()) < 0 Then
                MsgBox(fullFile)

            Else
                ''顺利收到文件数据

                Dim Reslut_info As Object
                ' ParseResponse returns two empty strings when no error is reported. A non-empty
                ' first element is shown together with the message, and the function returns
                ' before any cache is written.
                Reslut_info = ParseResponse(fullFile)

                If Reslut_info(0) <> StringTable.GetEmptyText() Then
                    MsgBox(StringTable.GetStringSlot2350() & Reslut_info(0) & StringTable.GetString9103() & Reslut_info(1), MsgBoxStyle.Information)
                    Return False
                End If

                ' Indexing a missing key gives Nothing, and calling ToString on it throws. The
                ' Catch below then reports the error and returns the current bSuccess.
                Dim strinfo As Hashtable = AppConfig.JsonParser.Parse(fullFile)

                If Not strinfo(StringTable.GetString9104()).ToString = StringTable.GetEmptyText() Then

                    ' Each field is replaced only when the server sends a non-empty value, so
                    ' blanks keep values loaded earlier, such as a cached SessionToken.
                    Dim userInfo_hash As Hashtable = strinfo(StringTable.GetString9104())

                    If Not userInfo_hash(StringTable.GetString9092()).ToString = StringTable.GetEmptyText() Then
                        SessionToken = userInfo_hash(StringTable.GetString9092()).ToString
                    End If

                    If Not userInfo_hash(StringTable.GetString9105()).ToString = StringTable.GetEmptyText() Then
                        AppConfig.AccountInfo = userInfo_hash(StringTable.GetString9105()).ToString
                    End If

                    If Not userInfo_hash(StringTable.GetString9106()).ToString = StringTable.GetEmptyText() Then
                        AppConfig.UserKey = userInfo_hash(StringTable.GetString9106()).ToString
                        ' DecryptedKey is recomputed whenever a new UserKey arrives, keeping the
                        ' two consistent.
                        AppConfig.DecryptedKey = DecryptPayload(AppConfig.UserKey, AppConfig.UserName)
                    End If


                End If

                ''判断返回的登录信息状态
                If strinfo(StringTable.GetCachedString2873()).ToString = StringTable.GetSuccessStatus() Then

                    ''登录成功：
                    bSuccess = True
                Else

                    bSuccess = False
                End If


                ''存储返回的数据
                If bSuccess Then
                    Dim strNewTxt As String = StringTable.GetEmptyText()
                    Dim strnewfilename As String = StringTable.GetEmptyText()
                    ' Each line is a key, the value and a line terminator, forming the format that
                    ' ActivateLicense parses back.
                    strNewTxt = StringTable.GetString9107() + AppConfig.UserName + StringTable.CachedText1528()
                    strNewTxt = strNewTxt + StringTable.GetString9108() + AppConfig.UserPassword + StringTable.CachedText1528()
                    strNewTxt = strNewTxt + StringTable.GetString9109() + AppConfig.UserKey + StringTable.CachedText1528()
                    strNewTxt = strNewTxt + StringTable.GetString9110() + SessionToken + StringTable.CachedText1528()
                    strNewTxt = strNewTxt + StringTable.GetString9111() + AppConfig.AccountInfo + StringTable.CachedText1528()
                    strNewTxt = strNewTxt + StringTable.GetString9112() + ClientId + StringTable.CachedText1528()
                    strNewTxt = strNewTxt + StringTable.GetString9113() + AppConfig.ClientCode + StringTable.CachedText1528()


                    strnewfilename = StringTable.GetFilePrefix() +
                        Forms.TextFormatter.PadLeft(CStr(Forms.DataHelpers.CurrentUserType), 4, "0"c) +
                        StringTable.CachedText1435() +
                        Forms.DataHelpers.CurrentUserCode +
                        StringTable.GetString9087()

                    ' An existing cache file is never overwritten, so it keeps its first contents
                    ' until it is removed.
                    If Not Global.x.FileOps.FileSystem.FileExists(AppConfig.ConfigDirectory + StringTable.GetString1043() + strnewfilename) Then
                        Global.x.FileOps.FileSystem.WriteAllText(AppConfig.ConfigDirectory + StringTable.GetString1043() + strnewfilename, strNewTxt, False)
                    End If
                End If
            End If

        Catch
            ' If the exception happens after bSuccess was set, for example while writing the file,
            ' the function still returns True.
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
        Return bSuccess
    End Function

    ''' <summary>
    ''' 发送请求并返回响应文本
    ''' </summary>
    ''' <param name="actiontype"></param>
    ''' <returns></returns>
    Public Function SendRequest(ByVal actiontype As Integer,
                                  strurl As String, ByVal methodtype As String,
                                  Optional ByVal pBuffer As Byte() = Nothing, Optional ByVal filetype As Integer = 0) As String
        Dim Content As String = StringTable.GetEmptyText()
        Content = StringTable.GetEmptyText()

        ' WebRequest.Create's result is narrowed to HttpWebRequest. Everything up to the Try runs
        ' unprotected, so a bad URL or a rejected header throws to the caller instead of being
        ' returned as text.
        Dim request As HttpWebRequest = System.Net.WebRequest.Create(strurl)
        request.Referer = strurl
        ''设置request 属性
        request.Method = methodtype  ''设置请求类型
        request.ContentType = StringTable.GetString9114()
        If Not IsNothing(pBuffer) Then
            ' ContentLength is set only when a buffer is given, matching the body written below.
            request.ContentLength = pBuffer.Length
        End If

        ''设置请求头参数
        Select Case filetype
            Case 0
                request.Headers.Add(StringTable.GetString9115(), AppConfig.AppToken)
                request.Headers.Add(StringTable.GetString9116(), AppConfig.ClientCode)

            Case 1
                request.Headers.Add(StringTable.GetString9115(), AppConfig.AppToken)
                request.Headers.Add(StringTable.GetString9116(), AppConfig.ClientCode)
                request.Headers.Add(StringTable.GetString9117(), AppConfig.TerminalId)
                request.Headers.Add(StringTable.GetString9092(), SessionToken)

            Case 2
                request.Headers.Add(StringTable.GetString9118(), AppConfig.TerminalId)
                request.Headers.Add(StringTable.GetString9119(), SessionToken)
                request.Headers.Add(StringTable.GetString9120(), AppConfig.ClientCode)
                request.Headers.Add(StringTable.GetString9121(), RequestNonce)
        End Select

        '设置User-Agent
        request.UserAgent = StringTable.GetString9122()
        request.KeepAlive = True

        Try
            Dim response As HttpWebResponse
            ''操作http请求
            If methodtype.ToUpper.Trim = StringTable.GetString9102() Or methodtype.ToUpper.Trim = StringTable.GetString9123() Then
                ''生成请求流，write写入数据,结束时使用Close关闭流。

                Dim rt As Stream = request.GetRequestStream()

                rt.Write(pBuffer, 0, pBuffer.Length)

                rt.Close()
            End If

            ''获取请求响应。
            response = CType(request.GetResponse, HttpWebResponse)
            '使用输出流
            Content = New StreamReader(response.GetResponseStream, Encoding.UTF8).ReadToEnd()

        Catch
            ' Callers cannot tell error text from a real reply except by checking its content, as
            ' ValidateLicense does with its marker check.
            Content = Err.Description
        End Try

        Return Content
    End Function


    ''' <summary>
    ''' HMACSHA256签名
    ''' </summary>
    ''' <param name="secret"></param>
    ''' <param name="key"></param>
    ''' <returns></returns>
    Public Function ComputeSignature(ByVal secret As Byte(), ByVal key As String) As String
        ' The Base64 round trip gives back the same bytes. The HMAC key is secret and the message
        ' is the UTF-8 form of key, producing a 32-byte digest, which is 44 Base64 characters.
        Dim sendtext As String = Convert.ToBase64String(secret)

        Dim secret8 As Byte() = Convert.FromBase64String(sendtext)
        Dim strmaca As String = StringTable.GetEmptyText()
        Using myhmacsha As New HMACSHA256(secret8)
            Dim baseinfo_byte8 As Byte() = System.Text.Encoding.UTF8.GetBytes(key)
            Dim maca As Byte() = myhmacsha.ComputeHash(baseinfo_byte8)
            strmaca = Convert.ToBase64String(maca)
        End Using


        Return strmaca

    End Function

    ''' <summary>
    ''' 解密数据
    ''' </summary>
    ''' <param name="publicvalue"></param>
    ''' <param name="secretkey"></param>
    ''' <returns></returns>
    Public Function DecryptPayload(ByVal publicvalue As Object, ByVal secretkey As Object) As Byte()

        ' The decision depends on the runtime type name of each argument. Text-like arguments are
        ' converted to bytes and the function calls itself until both are bytes, which reaches the
        ' AES branch.
        Dim strname As String = publicvalue.GetType.ToString


        If strname = StringTable.GetString9124() Then

            If secretkey.GetType.ToString() = StringTable.GetString9124() Then
                ''第二次的标准解密。
                Dim sencur As Byte() = Convert.FromBase64String(CStr(publicvalue))

                ' The key text is turned into bytes by a method called by name on UTF8. Both
                ' values then recurse into the byte branch.
                Dim mdenc As Object = CallByName(System.Text.Encoding.UTF8, StringTable.GetString9125(), CallType.Method, secretkey)
                Dim publikey As Byte() = DirectCast(mdenc, Byte())


                Return DecryptPayload(sencur, publikey)
            Else
                ''第一次的64加密的Byte()，第二次的是标准解密。
                Dim abc As Byte() = Convert.FromBase64String(CStr(publicvalue))

                Return DecryptPayload(abc, secretkey)
            End If

        Else
            Dim publikey As Byte() = Nothing

            Try
                Dim slide As New System.Security.Cryptography.AesManaged() ' managed
                slide.KeySize = 256
                '块大小
                slide.BlockSize = 128
                '填充密钥
                slide.Key = CType(secretkey, Byte())
                '解密模式
                slide.Mode = System.Security.Cryptography.CipherMode.ECB
                '填充模式
                slide.Padding = System.Security.Cryptography.PaddingMode.PKCS7
                '核心解密方法
                Dim decrypt As System.Security.Cryptography.ICryptoTransform = slide.CreateDecryptor()

                ' The length is read through a member called by name on the ciphertext. A wrong
                ' key or damaged data causes a padding error, which is caught and shown, and the
                ' function then returns Nothing.
                publikey = decrypt.TransformFinalBlock(CType(publicvalue, Byte()), 0, CInt(CallByName(publicvalue, StringTable.GetSizeMember(), CallType.Get)))
                slide.Clear()
            Catch
                MsgBox(Err.Description)
            End Try


            Return publikey
        End If


    End Function

    ''' <summary>
    ''' HMACSHA256计算
    ''' </summary>
    ''' <param name="message"></param>
    ''' <param name="key"></param>
    ''' <returns></returns>
    Public Function ComputeHmacHex(ByVal message As String, ByVal key As String) As String
        ' A Nothing key becomes empty text. ASCII encoding turns non-ASCII characters into '?', so
        ' keys or messages that differ only in such characters give the same digest.
        key = If(key, StringTable.GetEmptyText())
        Dim asciiEnc As New System.Text.ASCIIEncoding()
        Dim keyByte As Byte() = asciiEnc.GetBytes(key)
        Dim messageBytes As Byte() = asciiEnc.GetBytes(message)
        Using hmacsha As New HMACSHA256(keyByte)
            Dim hashmessage As Byte() = hmacsha.ComputeHash(messageBytes)
            Return Convert.ToBase64String(hashmessage)
        End Using
    End Function

    ''' <summary>
    ''' HMACSHA256计算（随机密钥）
    ''' </summary>
    ''' <param name="data"></param>
    ''' <returns></returns>
    Public Function ComputeHmac(ByVal data As Byte()) As String
        ' The parameterless HMACSHA256 creates a new random key on each call. The same data
        ' therefore gives a different digest every time, and the result cannot be checked later.
        Using hmacsha As New HMACSHA256()
            Dim hashmessage As Byte() = hmacsha.ComputeHash(data)
            Return Convert.ToBase64String(hashmessage)
        End Using
    End Function

    ''' <summary>
    ''' 加密
    ''' </summary>
    ''' <param name="Data"></param>
    ''' <param name="key"></param>
    ''' <returns></returns>
    Public Function EncryptPayload(ByVal Data As String, ByVal key As Byte()) As String

        ' This is the inverse of DecryptPayload's path for Base64 text plus key bytes. The key
        ' must be 16, 24 or 32 bytes, and because nothing is caught here, a bad key throws to the
        ' caller.
        Dim ToEncrypt As Byte() = System.Text.Encoding.UTF8.GetBytes(Data)


        Dim slide As New System.Security.Cryptography.AesManaged() ' managed

        slide.KeySize = 256
        '块大小
        slide.BlockSize = 128
        '填充密钥
        slide.Key = key
        '加密模式
        slide.Mode = System.Security.Cryptography.CipherMode.ECB
        '同上
        slide.Padding = System.Security.Cryptography.PaddingMode.PKCS7
        '这一段还是核心加密方法
        Dim encrypt As System.Security.Cryptography.ICryptoTransform = slide.CreateEncryptor()
        ' PKCS7 always adds padding. For example, 5 input bytes become one 16-byte block (24
        ' Base64 characters), and 16 bytes become 32 bytes (44 characters). In ECB mode, identical
        ' 16-byte input blocks produce identical output blocks.
        Dim mac8 As Byte() = encrypt.TransformFinalBlock(ToEncrypt, 0, ToEncrypt.Length)
        slide.Clear()

        '得到加密数据
        Return Convert.ToBase64String(mac8, 0, mac8.Length)


    End Function

    ''' <summary>
    ''' 解析返回的数据格式,防止出现异常
    ''' </summary>
    ''' <param name="content"></param>
    ''' <returns></returns>
    Public Function ParseResponse(ByVal content As String, Optional ByVal Reslut As Hashtable = Nothing) As String()

        ' Declared with upper bound 2, so the array has three elements and the third stays
        ' Nothing. Callers use element 0 as the error code and element 1 as the message.
        Dim resultvalue(2) As String
        resultvalue(0) = StringTable.GetEmptyText()
        resultvalue(1) = StringTable.GetEmptyText()

        Try
            ' A table that was already parsed can be passed in to avoid parsing again.
            ' ValidateLicense passes none, so the content is parsed here.
            If IsNothing(Reslut) Then
                '数据转成Hashtable格式
                Reslut = AppConfig.JsonParser.Parse(content)
            End If

            ''若键值不为空，检查返回结果。
            If Not IsNothing(Reslut(StringTable.GetString9126())) Then
                ' Only the first entry of that list is checked. Each lookup is a method called by
                ' name with a key string, and the three key pairs are tried in order.
                Dim daat As Object = Reslut(StringTable.GetString9126())(0)
                Try
                    ''检查返回的错误信息。
                    If Not IsNothing(CallByName(daat, StringTable.GetStringSlot2363(), CallType.Method, StringTable.GetString9127())) Then
                        resultvalue(0) = CallByName(daat, StringTable.GetStringSlot2363(), CallType.Method, StringTable.GetString9127())
                        resultvalue(1) = CallByName(daat, StringTable.GetStringSlot2363(), CallType.Method, StringTable.GetString9128())
                    ElseIf Not IsNothing(CallByName(daat, StringTable.GetStringSlot2363(), CallType.Method, StringTable.GetString9129())) Then
                        resultvalue(0) = CallByName(daat, StringTable.GetStringSlot2363(), CallType.Method, StringTable.GetString9129())
                        resultvalue(1) = CallByName(daat, StringTable.GetStringSlot2363(), CallType.Method, StringTable.GetString9130())
                    ElseIf Not IsNothing(CallByName(daat, StringTable.GetStringSlot2363(), CallType.Method, StringTable.GetString9131())) Then
                        ' The third case fills only the message and leaves the code empty, so
                        ' ValidateLicense does not treat it as an error.
                        resultvalue(0) = StringTable.GetEmptyText()
                        resultvalue(1) = CallByName(daat, StringTable.GetStringSlot2363(), CallType.Method, StringTable.GetString9131())
                    End If
                Catch

                End Try

            End If

            Try
                ''若该键有值，读取其结果
                If Not IsNothing(Reslut(StringTable.GetString9132())) Then
                    Dim userhash As Hashtable = Reslut(StringTable.GetString9132())
                    Try
                        If Not IsNothing(userhash(StringTable.GetString9133())) Then

                            resultvalue(0) = userhash(StringTable.GetString9133())

                            resultvalue(1) = userhash(StringTable.GetString9132())
                        End If
                    Catch

                    End Try

                End If
            Catch

            End Try
        Catch

        End Try

        Return resultvalue
    End Function

    ''' <summary>
    ''' Reads the file, removes four fixed marker fragments, Base64-decodes the rest as certificate
    ''' bytes and returns that certificate's public key. FromBase64String skips whitespace, so line
    ''' breaks do no harm. Missing files, bad Base64 and invalid certificates all throw to the
    ''' caller.
    ''' </summary>
    Public Function LoadPublicKey(ByVal strPubKeyPath As String) As PublicKey
        Dim xmlPub As String
        xmlPub = System.IO.File.ReadAllText(strPubKeyPath)
        xmlPub = xmlPub.Replace(StringTable.GetString9134(), StringTable.GetEmptyText())
        xmlPub = xmlPub.Replace(StringTable.GetString9135(), StringTable.GetEmptyText())
        xmlPub = xmlPub.Replace(StringTable.GetString9136(), StringTable.GetEmptyText())
        xmlPub = xmlPub.Replace(StringTable.GetString9137(), StringTable.GetEmptyText())
        Dim pubbuffer As Byte() = System.Convert.FromBase64String(xmlPub)
        Dim publicx As X509Certificate2 = Nothing

        publicx = New X509Certificate2(pubbuffer)

        Return publicx.PublicKey
    End Function

End Module


End Namespace
