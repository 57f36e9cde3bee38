Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium.Support.UI

Namespace ValriLio
''' <summary>
''' The browser that the portal screens (GST portal, e-way bill, e-invoice) drive, and the helpers they
''' use to find, fill and click the portal's page elements. An element is named by its tag and one
''' attribute (e.g. "input", "id", "username"); a field to fill is named by its id or name.
''' </summary>
Module WebFormElement
    Public ch As ChromeDriver
    Public IsChromeFlag As Boolean
    ''' <summary>Window positions: off screen while a page works unseen, and back on screen.</summary>
    Public ZeroSize As New Point(-2000, 0)
    Public targetSize As New Point(0, 0)

    ''' <summary>Starts Chrome (or Chromium) through chromedriver; Nothing when neither can be started.</summary>
    Public Function OpenBrowser() As ChromeDriver
        Try
            If IsNothing(ch) Then
                Dim xOptions As New ChromeOptions
                If My.Computer.FileSystem.FileExists("/usr/bin/chromium") Then xOptions.BinaryLocation = "/usr/bin/chromium"
                xOptions.AddArgument("--no-sandbox")
                Dim xService As ChromeDriverService = IIf(My.Computer.FileSystem.FileExists("/usr/bin/chromedriver"), ChromeDriverService.CreateDefaultService("/usr/bin", "chromedriver"), ChromeDriverService.CreateDefaultService())
                xService.HideCommandPromptWindow = True
                ch = New ChromeDriver(xService, xOptions)
            End If
        Catch
            ch = Nothing
        End Try
        Return ch
    End Function

    Private Function XPathOf(ByVal xTag As String, ByVal xAttr As String, ByVal xValue As String, Optional ByVal xText As String = "") As String
        Dim xPath As String = "//" & xTag & "[contains(@" & xAttr & ",""" & xValue & """)]"
        If xText <> "" Then xPath = "//" & xTag & "[contains(@" & xAttr & ",""" & xValue & """) and contains(.,""" & xText & """)]"
        Return xPath
    End Function

    ''' <summary>True when the page holds the element.</summary>
    Public Function ElementCheck(ByVal xTag As String, ByVal xAttr As String, ByVal xValue As String, ByVal xText As String, ByVal xWaitText As String, ByVal xWait As Boolean) As Boolean
        Return WebElementCheck(xTag, xAttr, xValue, xText, xWaitText, IIf(xWait, 10, 0), False)
    End Function

    ''' <summary>True when the element is found within xSeconds seconds (tried once a second).</summary>
    Public Function WebElementCheck(ByVal xTag As String, ByVal xAttr As String, ByVal xValue As String, ByVal xText As String, ByVal xWaitText As String, ByVal xSeconds As Integer, ByVal xVisible As Boolean) As Boolean
        For i As Integer = 0 To Math.Max(xSeconds, 0)
            Try
                Dim xElm As IWebElement = ch.FindElementByXPath(XPathOf(xTag, xAttr, xValue, xText))
                If Not xVisible Or xElm.Displayed Then Return True
            Catch
            End Try
            If i < xSeconds Then Threading.Thread.Sleep(1000)
        Next
        Return False
    End Function

    ''' <summary>Clicks the element (waiting for it when asked, scrolled into view when asked); False when not found.</summary>
    Public Function ElementClick(ByVal xTag As String, ByVal xAttr As String, ByVal xValue As String, ByVal xText As String, ByVal xWait As Boolean, ByVal xScroll As Boolean) As Boolean
        If xWait AndAlso Not WebElementCheck(xTag, xAttr, xValue, xText, "", 10, False) Then Return False
        Try
            Dim xElm As IWebElement = ch.FindElementByXPath(XPathOf(xTag, xAttr, xValue, xText))
            If xScroll Then ch.ExecuteScript("arguments[0].scrollIntoView(true);", xElm)
            xElm.Click()
            Return True
        Catch
            Return False
        End Try
    End Function

    ''' <summary>The input whose id (else name) is xName.</summary>
    Public Function GetElement(ByVal xName As String, ByVal xWait As Boolean) As IWebElement
        If xWait Then WebElementCheck("*", "id", xName, "", "", 10, False)
        Try
            Return ch.FindElementById(xName)
        Catch
            Return ch.FindElementByName(xName)
        End Try
    End Function

    ''' <summary>Types xValue into the field xName (cleared first when asked); False when not found.</summary>
    Public Function FillElementValue(ByVal xName As String, ByVal xValue As String, ByVal xClear As Boolean, ByVal xEnter As Boolean, ByVal xTab As Boolean, ByVal xWait As Boolean, ByVal xAttr As String) As Boolean
        Try
            Dim xElm As IWebElement = IIf(xAttr = "", GetElement(xName, xWait), ch.FindElementByXPath(XPathOf("input", xAttr, xName)))
            If xClear Then xElm.Clear()
            xElm.SendKeys(xValue & IIf(xEnter, Keys.Enter, "") & IIf(xTab, Keys.Tab, ""))
            Return True
        Catch
            Return False
        End Try
    End Function

    Public Function FillValue(ByVal xName As String, ByVal xValue As String, ByVal xClear As Boolean, ByVal xType As String) As Boolean
        Try
            Dim xElm As IWebElement
            Try
                xElm = ch.FindElementByXPath("//input[@type='" & xType & "' and (@id='" & xName & "' or @name='" & xName & "')]")
            Catch
                xElm = GetElement(xName, False)
            End Try
            If xClear Then xElm.Clear()
            xElm.SendKeys(xValue)
            Return True
        Catch
            Return False
        End Try
    End Function

    ''' <summary>Sets a date field (dd/MM/yyyy) that the portal's date picker guards: typed, then its value set.</summary>
    Public Function FillDateValue(ByVal xName As String, ByVal xDate As String, ByVal xClear As Boolean, ByVal xEnter As Boolean, ByVal xText As String, ByVal xAttr As String) As Boolean
        Try
            Dim xElm As IWebElement = GetElement(xName, False)
            If xClear Then xElm.Clear()
            xElm.SendKeys(xDate & IIf(xEnter, Keys.Enter, ""))
            ch.ExecuteScript("arguments[0].value=arguments[1];", xElm, xDate)
            Return True
        Catch
            Return False
        End Try
    End Function

    ''' <summary>Chooses an option of the list named xName (or whose xAttr is xName): mode 0 value, 1 text, 2 index.</summary>
    Public Function FillDropdown(ByVal xName As String, ByVal xValue As Object, ByVal xMode As Integer, ByVal xWait As Boolean, ByVal xAttr As String) As Boolean
        Try
            Dim xSel As New SelectElement(IIf(xAttr = "", GetElement(xName, xWait), ch.FindElementByXPath(XPathOf("select", xAttr, xName))))
            Select Case xMode
                Case 0 : xSel.SelectByValue(xValue)
                Case 1 : xSel.SelectByText(xValue)
                Case Else : xSel.SelectByIndex(xValue)
            End Select
            Return True
        Catch
            Return False
        End Try
    End Function

    ''' <summary>The wait of the Selenium 2 API that the portal screens call (the ImplicitWait of Selenium 3).</summary>
    <System.Runtime.CompilerServices.Extension()>
    Public Function ImplicitlyWait(ByVal xTimeouts As ITimeouts, ByVal xWait As TimeSpan) As ITimeouts
        xTimeouts.ImplicitWait = xWait
        Return xTimeouts
    End Function

    ''' <summary>First and last page number of a page list (empty when the list has no numbered pages).</summary>
    Public Function ElementPageCount(ByVal xTag As String, ByVal xAttr As String, ByVal xValue As String) As ArrayList
        Dim xPages As New ArrayList
        Try
            Dim xNums As New List(Of Integer)
            For Each xElm As IWebElement In ch.FindElementByXPath(XPathOf(xTag, xAttr, xValue)).FindElements(By.TagName("li"))
                If IsNumeric(xElm.Text.Trim) Then xNums.Add(CInt(xElm.Text.Trim))
            Next
            If xNums.Count > 0 Then xPages.Add(xNums.Min) : xPages.Add(xNums.Max)
        Catch
        End Try
        Return xPages
    End Function
End Module
End Namespace
