' Stand-in for the ArtOfTest.WebAii test framework: drives Debian's Chromium through Selenium WebDriver.
Imports ArtOfTest.WebAii.Controls.HtmlControls
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium.Support.UI

Namespace ArtOfTest.WebAii.Core

    ''' <summary>
    ''' Launches and keeps the browsers of a run; the one launched last and still open is active.
    ''' </summary>
    Public Class Manager
        Implements IDisposable

        Private Shared _current As Manager
        Private ReadOnly _browsers As New List(Of Browser)

        Public Sub New()
            _current = Me
        End Sub

        Public Shared ReadOnly Property Current As Manager
            Get
                Return _current
            End Get
        End Property

        Public ReadOnly Property ActiveBrowser As Browser
            Get
                Return _browsers.LastOrDefault()
            End Get
        End Property

        ''' <summary>
        ''' Starts headless Chromium; WEBAII_HOST_RULES, when set, maps host names for it.
        ''' </summary>
        Public Sub LaunchNewBrowser()
            ' This stub always starts headless Chromium, whereas the library's LaunchNewBrowser
            ' starts the browser type chosen in its settings.
            Dim options As New ChromeOptions With {.BinaryLocation = "/usr/bin/chromium"}
            options.AddArguments("--headless", "--no-sandbox", "--disable-gpu", "--disable-quic", "--no-first-run",
                                 "--disable-background-networking", "--disable-component-update", "--disable-sync")
            Dim hostRules = Environment.GetEnvironmentVariable("WEBAII_HOST_RULES")
            If Not String.IsNullOrEmpty(hostRules) Then options.AddArgument("--host-resolver-rules=" & hostRules)
            Dim service = ChromeDriverService.CreateDefaultService("/usr/bin", "chromedriver")
            service.SuppressInitialDiagnosticInformation = True
            _browsers.Add(New Browser(Me, New ChromeDriver(service, options), {}))
        End Sub

        Friend Sub Remove(browser As Browser)
            _browsers.Remove(browser)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            For Each browser In _browsers.ToArray()
                browser.Close()
            Next
        End Sub

    End Class

    ''' <summary>
    ''' A browser window, or one of its frames when reached through Frames.
    ''' </summary>
    Public Class Browser

        Private ReadOnly _manager As Manager
        Private ReadOnly _driver As IWebDriver
        Private ReadOnly _frames As FrameInfo()

        Friend Sub New(manager As Manager, driver As IWebDriver, frames As FrameInfo())
            _manager = manager
            _driver = driver
            _frames = frames
        End Sub

        Public ReadOnly Property Find As Find
            Get
                Return New Find(Me)
            End Get
        End Property

        ''' <summary>
        ''' Switches the driver into this browser's frame chain, so searches run in its document.
        ''' </summary>
        Friend Function Enter() As IWebDriver
            _driver.SwitchTo().DefaultContent()
            For Each info In _frames
                Dim frame = info.Locate(_driver)
                If frame Is Nothing Then Throw New NoSuchFrameException("No frame " & info.ToString())
                _driver.SwitchTo().Frame(frame)
            Next
            Return _driver
        End Function

        Public Sub NavigateTo(url As String)
            Enter().Navigate().GoToUrl(url)
        End Sub

        Public Sub Close()
            _driver.Quit()
            _manager.Remove(Me)
        End Sub

        Public Function Frames(info As FrameInfo) As Browser
            Return New Browser(_manager, _driver, _frames.Append(info).ToArray())
        End Function

        Public Sub WaitForFrame(info As FrameInfo)
            Dim frame = Frames(info)
            Dim wait As New WebDriverWait(_driver, TimeSpan.FromSeconds(10))
            wait.IgnoreExceptionTypes(GetType(WebDriverException))
            Try
                wait.Until(Function(driver) CStr(CType(frame.Enter(), IJavaScriptExecutor).ExecuteScript("return document.readyState")) = "complete")
            Catch ex As WebDriverTimeoutException
                Throw New TimeoutException("Frame " & info.ToString() & " did not load within 10 seconds", ex)
            End Try
        End Sub

    End Class

    ''' <summary>
    ''' Describes a frame or iframe by id, name and the src before and after its "?".
    ''' </summary>
    Public Class FrameInfo

        Private ReadOnly _id, _name, _baseUrl, _query As String
        Private ReadOnly _index As Integer
        Private ReadOnly _useQuery As Boolean

        Public Sub New(id As String, name As String, baseURL As String, query As String, index As Integer, useQuery As Boolean, reserved As Boolean)
            _id = id
            _name = name
            _baseUrl = baseURL
            _query = query
            _index = index
            _useQuery = useQuery
        End Sub

        Friend Function Locate(context As ISearchContext) As IWebElement
            Dim found = context.FindElements(By.CssSelector("frame, iframe")).Where(AddressOf Matches).ToList()
            Return If(_index < found.Count, found(_index), Nothing)
        End Function

        Private Function Matches(frame As IWebElement) As Boolean
            Dim src = If(frame.GetDomAttribute("src"), "").Split("?"c, 2)
            Return (String.IsNullOrEmpty(_id) OrElse frame.GetDomAttribute("id") = _id) AndAlso
                   (String.IsNullOrEmpty(_name) OrElse frame.GetDomAttribute("name") = _name) AndAlso
                   (String.IsNullOrEmpty(_baseUrl) OrElse src(0) = _baseUrl) AndAlso
                   (Not _useQuery OrElse If(src.Length > 1, src(1), "") = _query)
        End Function

        Public Overrides Function ToString() As String
            Return $"'{_name}{_id}' ({_baseUrl}?{_query})"
        End Function

    End Class

    ''' <summary>
    ''' Clauses that all must hold for an element; "|" searches inside the element found before it.
    ''' </summary>
    Public Class HtmlFindExpression

        Friend ReadOnly Clauses As String()

        Public Sub New(ParamArray clauses As String())
            Me.Clauses = clauses
        End Sub

        ''' <summary>
        ''' The XPath of each "|"-separated part, relative to the element found by the part before.
        ''' </summary>
        Friend Iterator Function Steps() As IEnumerable(Of String)
            Dim path = ".//*", tests = ""
            For Each clause In Clauses.Append("|")
                If clause = "|" Then
                    Yield path & tests
                    path = ".//*" : tests = ""
                    Continue For
                End If
                Dim key = clause.Substring(0, clause.IndexOf("="c)), value = clause.Substring(clause.IndexOf("="c) + 1)
                Dim literal = If(value.Contains("'"c), """" & value & """", "'" & value & "'")
                Select Case key.ToLowerInvariant()
                    Case "tagname"
                        tests &= $"[local-name()='{value.ToLowerInvariant()}']"
                    Case "textcontent"
                        tests &= $"[.={literal}]"
                    Case "tagindex"
                        Dim colon = value.LastIndexOf(":"c)
                        path = $"(.//{value.Substring(0, colon)})[{CInt(value.Substring(colon + 1)) + 1}]"
                    Case Else
                        tests &= $"[@{key}={literal}]"
                End Select
            Next
        End Function

    End Class

    ''' <summary>
    ''' Searches the document of one browser or frame.
    ''' </summary>
    Public Class Find

        Public ReadOnly Property AssociatedBrowser As Browser

        Friend Sub New(browser As Browser)
            AssociatedBrowser = browser
        End Sub

        ''' <summary>
        ''' The control wrapping the first match in document order, or Nothing.
        ''' </summary>
        Public Function ByExpression(Of T As {HtmlControl, New})(expression As HtmlFindExpression) As T
            Dim root As ISearchContext = AssociatedBrowser.Enter()
            For Each xpath In expression.Steps()
                root = root.FindElements(By.XPath(xpath)).FirstOrDefault()
                If root Is Nothing Then Return Nothing
            Next
            Return New T With {.BaseElement = CType(root, IWebElement)}
        End Function

    End Class

End Namespace
