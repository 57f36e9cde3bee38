Imports System.Security.Cryptography
Imports oletax

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs oletax the way 001 starts it, inside the test: 001's data folder ADATA, GSMASTERS.MDB with the
''' tables of the shipped schema, oletax.txt in the assessee's update folder, then the form's own Load and
''' Shown. Message boxes are closed as they open and their titles kept in Messages.
''' </summary>
Public Class TestRun
    Public Root As String = Path.Combine(Path.GetTempPath(), "oletax" & Guid.NewGuid.ToString("N"))
    Public Messages As New List(Of String)
    Public Const PAN As String = "ABCDE1234F"
    Public Const DOB As String = "01/02/1980"

    Public Sub New()
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sShortDate", "dd/MM/yyyy")
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Directory.CreateDirectory(Root & "\ADATA")
        ' GSMASTERS.MDB as the build ships it in ASUPPORT, from the schema catalogue, and 001's Login copies it.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ASUPPORT", "GSMASTERS.MDB"), Root & "\ADATA\GSMASTERS.MDB")
        File.WriteAllText(Root & "\itportal.txt", "http://127.0.0.1:9/")
        Tool.StructYOpenFlag = False
        Tool.StructY.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Root & "\ADATA\GSMASTERS.MDB")
        Tool.DBQuery(Tool.StructY.Con, "INSERT INTO RETURNDET(TabId,AssId,CYEAR) VALUES(1,12,2024)")
        Tool.StructY.CloseConnection(Tool.StructY)
    End Sub

    ''' <summary>001's encoding of an oletax.txt line, the inverse of Tool.DeConv2SecText.</summary>
    Public Shared Function Enc(ByVal s As String) As String
        Dim x As String = ""
        For i As Integer = 0 To s.Length - 1
            x &= Chr(Asc(s(i)) + i + 5)
        Next
        Return StrReverse(x)
    End Function

    ''' <summary>Starts the form for assessee 12, AY 2024 in account mode with these options.</summary>
    Public Sub Run(ByVal xOptions As String, ByVal xTarget As String)
        Tool.AssId = 12
        Tool.AssYear = 2024
        Tool.isAccountFlag = True
        Tool.SERVERPATH = Root
        Dim xDir As String = Root & "\UPDTFILE\A00012\2023"
        Directory.CreateDirectory(xDir)
        Dim xLines() As String = {"1", PAN, "pw", "12", PAN, "TEST ASSESSEE", "1", DOB, xOptions, "N", "Y", xTarget, ""}
        File.WriteAllLines(xDir & "\oletax.txt", xLines.Select(AddressOf Enc).ToArray)
        Dim xForm As New EtaxOLApi
        Dim xClosed As Boolean = False
        AddHandler xForm.FormClosed, Sub() xClosed = True
        ' The portal setting is read beside the program, which here is the data folder.
        AddHandler xForm.Load, Sub() Tool.EOEXEPATH = Root
        Using xTimer As New Timer With {.Interval = 100}
            AddHandler xTimer.Tick, Sub()
                                        For Each xBox As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType.Name.Contains("MessageBox")).ToList
                                            Messages.Add(xBox.Text)
                                            xBox.Close()
                                        Next
                                    End Sub
            xTimer.Start()
            xForm.Show()
            Dim xEnd As DateTime = Now.AddSeconds(60)
            While Not xClosed And Now < xEnd
                Application.DoEvents()
                Threading.Thread.Sleep(10)
            End While
        End Using
    End Sub

    Public Function Value(ByVal xSql As String) As String
        Return Tool.GetValue(Tool.StructY.Con, xSql, False)
    End Function

    ''' <summary>The portal's AIS file: hex IV, hex salt, then the AES-256-CBC text in base64.</summary>
    Public Shared Function Encrypt(ByVal xText As String, ByVal xPass As String) As String
        Dim xSalt(15) As Byte, xIV(15) As Byte
        RandomNumberGenerator.Create.GetBytes(xSalt)
        RandomNumberGenerator.Create.GetBytes(xIV)
        Dim xKey() As Byte = New Rfc2898DeriveBytes(xPass.Substring(0, 10) & "<PASSWORD_INFIX>" & xPass.Substring(10), xSalt, 1000, HashAlgorithmName.SHA256).GetBytes(32)
        Dim xPlain() As Byte = Text.Encoding.ASCII.GetBytes(xText)
        Dim xAes As New RijndaelManaged With {.Key = xKey, .IV = xIV, .Mode = CipherMode.CBC, .Padding = PaddingMode.PKCS7}
        Return BitConverter.ToString(xIV).Replace("-", "") & BitConverter.ToString(xSalt).Replace("-", "") & Convert.ToBase64String(xAes.CreateEncryptor.TransformFinalBlock(xPlain, 0, xPlain.Length))
    End Function
End Class
