' Wraps one Selenium RemoteWebDriver so the rest of the program can start a Chrome, Firefox,
' Internet Explorer, Safari or Edge session and drive pages by id, name, XPath, CSS selector,
' class, tag or link text. A constructor first kills leftover driver processes for the chosen
' browser through DisposeForDriver, then starts a driver service from the application's startup
' folder and stores the session in the driver field that the other methods use. Many helpers
' swallow errors with On Error Resume Next and return 0, "" or Nothing instead of throwing, and
' several set the shared blnChromeNothing flag when the session or browser seems gone.
' sessionchecker, IsBrowserOpen and Url are the checks callers use to tell whether the session is
' still alive.
Imports OpenQA.Selenium
Imports OpenQA.Selenium.IE
Imports OpenQA.Selenium.Remote
Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium.Edge
Imports OpenQA.Selenium.Safari
Imports System.IO
Imports OpenQA.Selenium.Firefox
Imports OpenQA.Selenium.Support.UI

Public Class DriverForAutomation

    ''' <summary>
    ''' Holds the live session. It stays Nothing until a constructor branch matches, so any member
    ''' used after a failed or unmatched construction either fails silently under its error handler
    ''' or throws NullReferenceException.
    ''' </summary>
    Dim driver As RemoteWebDriver = Nothing
    ''' <summary>
    ''' Set only by the two-argument constructor; inside DisposeForDriver the parameter of the same
    ''' name hides this field.
    ''' </summary>
    Dim browserName As String = ""
    ''' <summary>
    ''' strBrowser must be exactly "Chrome", "FireFox", "IE", "Safari" or "Edge"; for example
    ''' "Firefox" with a lower-case f matches no branch and leaves driver Nothing without any error.
    ''' DisposeForDriver runs before the new service starts, so it clears stale driver processes but
    ''' cannot kill the one started here, and because driver is still Nothing at that point no
    ''' session is quit.
    ''' </summary>
    Sub New(ByVal strBrowser As String)
        DisposeForDriver(strBrowser)
        If strBrowser = "Chrome" Then
            ' The driver executable is looked up in Application.StartupPath, so it must sit beside
            ' the program; HideCommandPromptWindow keeps the driver's console window from
            ' appearing.
            Dim service As ChromeDriverService = ChromeDriverService.CreateDefaultService(Application.StartupPath, "chromedriver.exe")
            Dim options As New ChromeOptions
            service.HideCommandPromptWindow = True
            options.Proxy = Nothing

            options.AddExcludedArgument("ignore-certifcate-errors")
            ' AddArguments adds both strings as separate command-line arguments for the browser.
            options.AddArguments("chrome.switches", "--disable-extensions")
            ' Makes Chrome save PDF files instead of showing them in its built-in viewer.
            options.AddUserProfilePreference("plugins.always_open_pdf_externally", True)
            options.AddArgument("start-maximized")

            options.AddArgument("no-sandbox")
            ' The third argument is the command timeout: each WebDriver command waits up to 30
            ' seconds for the driver to answer before throwing.
            driver = New ChromeDriver(service, options, TimeSpan.FromSeconds(30))

        ElseIf strBrowser = "FireFox" Then
            Dim services As FirefoxDriverService = FirefoxDriverService.CreateDefaultService(Application.StartupPath, "geckodriver.exe")
            Dim options As New FirefoxOptions
            services.HideCommandPromptWindow = True
            services.HideCommandPromptWindow = True
            ' Firefox commands get a 1000-second timeout, so a hung page can block the calling
            ' code for that long before an exception appears.
            driver = New FirefoxDriver(services, options, TimeSpan.FromSeconds(1000))
        ElseIf strBrowser = "IE" Then
            Dim services As InternetExplorerDriverService = InternetExplorerDriverService.CreateDefaultService(Application.StartupPath, "IEDriverServer.exe")
            Dim [option] As New InternetExplorerOptions
            ' IgnoreZoomLevel lets the session start when the browser zoom is not 100%, Accept
            ' makes the driver dismiss unexpected alerts by accepting them, and the protected-mode
            ' option skips IE's check that Protected Mode settings match across security zones.
            [option].IgnoreZoomLevel = True
            [option].UnexpectedAlertBehavior = InternetExplorerUnexpectedAlertBehavior.Accept
            [option].IntroduceInstabilityByIgnoringProtectedModeSettings = True
            services.HideCommandPromptWindow = True
            driver = New InternetExplorerDriver(services, [option])
        ElseIf strBrowser = "Safari" Then
            Dim services As SafariDriverService = SafariDriverService.CreateDefaultService(Application.StartupPath, "chromedriver.exe")
            Dim options As New SafariOptions
            services.HideCommandPromptWindow = True
            driver = New SafariDriver(services, options)
        ElseIf strBrowser = "Edge" Then
            Dim services As EdgeDriverService = EdgeDriverService.CreateDefaultService(Application.StartupPath, "msedgedriver.exe")
            Dim options As New EdgeOptions
            services.HideCommandPromptWindow = True
            driver = New EdgeDriver(services, options)
            ' Edge is maximized through the window API after it starts, since no start-maximized
            ' argument is passed to it.
            driver.Manage().Window.Maximize()
        End If
    End Sub

    ''' <summary>
    ''' Same browser selection as the one-argument constructor, but each branch also points
    ''' downloads at downloadFilepath. The folder is created first so the browser preferences name a
    ''' directory that exists; CreateDirectory also creates any missing parent folders.
    ''' </summary>
    Sub New(ByVal strBrowser As String, ByVal downloadFilepath As String)
        DisposeForDriver(strBrowser)
        browserName = strBrowser
        If Not Directory.Exists(downloadFilepath) Then
            Directory.CreateDirectory(downloadFilepath)
        End If
        ' Built once for all branches: Chrome gets it as the nested "download" profile preference,
        ' while the IE and Safari branches pass the same dictionary as an additional "download"
        ' capability. Firefox and Edge use their own keys instead.
        Dim chromePreferences As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
        chromePreferences.Add("prompt_for_download", "false")
        chromePreferences.Add("default_directory", downloadFilepath)
        If strBrowser = "Chrome" Then
            Dim service As ChromeDriverService = ChromeDriverService.CreateDefaultService(Application.StartupPath, "chromedriver.exe")
            Dim options As New ChromeOptions
            service.HideCommandPromptWindow = True
            options.Proxy = Nothing
            options.AddExcludedArgument("ignore-certifcate-errors")
            options.AddArguments("chrome.switches", "--disable-extensions")
            options.AddArgument("no-sandbox")
            options.AddUserProfilePreference("plugins.always_open_pdf_externally", True)
            options.AddArgument("start-maximized")
            ' Nesting the dictionary under "download" yields the Chrome preferences
            ' download.prompt_for_download and download.default_directory, so files go straight to
            ' downloadFilepath.
            options.AddUserProfilePreference("download", chromePreferences)
            options.AddArgument("no-sandbox")
            ' No command timeout is passed here, so Chrome uses the library default rather than
            ' the 30 seconds set in the one-argument constructor.
            driver = New ChromeDriver(service, options)

        ElseIf strBrowser = "FireFox" Then
            Dim services As FirefoxDriverService = FirefoxDriverService.CreateDefaultService(Application.StartupPath, "geckodriver.exe")
            Dim options As FirefoxOptions = New FirefoxOptions()
            ' These preferences name the download folder, hide the download manager window, list
            ' MIME types to save without asking, and turn off the built-in PDF viewer so PDF links
            ' are saved as files.
            options.SetPreference("browser.download.dir", downloadFilepath)
            options.SetPreference("browser.download.folderList", 2)
            options.SetPreference("browser.download.manager.showWhenStarting", False)
            options.SetPreference("browser.helperApps.neverAsk.saveToDisk", "application/x-gzip")
            options.SetPreference("browser.helperApps.neverAsk.saveToDisk", "application/zip")
            options.SetPreference("browser.helperApps.neverAsk.saveToDisk", "application/pdf")
            options.SetPreference("pdfjs.disabled", True)
            ' The Firefox binary path is fixed to this Windows install location; a machine with
            ' Firefox elsewhere fails when the session starts.
            services.FirefoxBinaryPath = "C:\Program Files\Mozilla Firefox\firefox.exe"
            services.HideCommandPromptWindow = True
            driver = New FirefoxDriver(services, options, TimeSpan.FromSeconds(1000))
        ElseIf strBrowser = "IE" Then
            Dim services As InternetExplorerDriverService = InternetExplorerDriverService.CreateDefaultService(Application.StartupPath, "InternetExplorerDriver.exe")
            Dim options As New InternetExplorerOptions
            services.HideCommandPromptWindow = True
            options.AddAdditionalCapability("download", chromePreferences)
            driver = New InternetExplorerDriver(services, options)
        ElseIf strBrowser = "Safari" Then
            Dim services As SafariDriverService = SafariDriverService.CreateDefaultService(Application.StartupPath, "")
            Dim options = New SafariOptions
            services.HideCommandPromptWindow = True
            options.AddAdditionalCapability("download", chromePreferences)
            driver = New SafariDriver(services, options)
        ElseIf strBrowser = "Edge" Then
            Dim services As EdgeDriverService = EdgeDriverService.CreateDefaultService(Application.StartupPath, "msedgedriver.exe")
            Dim options As EdgeOptions = New EdgeOptions()
            services.HideCommandPromptWindow = True
            ' Edge receives only the download directory, as an additional capability under the key
            ' download.default_directory.
            options.AddAdditionalCapability("download.default_directory", downloadFilepath)
            driver = New EdgeDriver(services, options)
            driver.Manage().Window.Maximize()
        End If
    End Sub
    ''' <summary>
    ''' Kills every running process with the chosen driver's name on the machine, including ones
    ''' started by other programs or other instances of this class, then quits this instance's
    ''' session. Declared without a return type, so it returns an Object that is always Nothing.
    ''' Under On Error Resume Next a failing Kill skips to the counter decrement and the loop goes
    ''' on; "Safari" and unknown names match no branch and do nothing.
    ''' </summary>
    Public Function DisposeForDriver(ByVal browserName As String)
        On Error Resume Next

        If browserName = "Chrome" Then
            Dim procs() = Process.GetProcessesByName("chromedriver")

            ' The loop walks the array from the end: with three processes it kills procs(2),
            ' procs(1) and procs(0), then stops when cnt reaches 0.
            Dim cnt = procs.Length

            If cnt > 0 Then
                While cnt > 0
                    procs(cnt - 1).Kill()
                    cnt = cnt - 1
                End While
                ' For Chrome and Edge, Quit runs only when at least one driver process was found;
                ' the FireFox and IE branches call Quit even when none were.
                If driver IsNot Nothing Then driver.Quit()
            End If

        ElseIf browserName = "Edge" Then
            Dim procs() = Process.GetProcessesByName("msedgedriver")
            Dim cnt = procs.Length

            If cnt > 0 Then
                While cnt > 0
                    procs(cnt - 1).Kill()
                    cnt = cnt - 1
                End While
                If driver IsNot Nothing Then driver.Quit()
            End If
        ElseIf browserName = "FireFox" Then
            Dim procs() = Process.GetProcessesByName("geckodriver")
            Dim cnt = procs.Length

            While cnt > 0
                procs(cnt - 1).Kill()
                cnt = cnt - 1
            End While
            If driver IsNot Nothing Then driver.Quit()
        ElseIf browserName = "IE" Then
            Dim procs() = Process.GetProcessesByName("IEDriverServer")
            Dim cnt = procs.Length

            While cnt > 0
                procs(cnt - 1).Kill()
                cnt = cnt - 1
            End While
            ' When driver is Nothing, as during construction, this call throws
            ' NullReferenceException and On Error Resume Next swallows it.
            driver.Quit()
        End If
    End Function
    ''' <summary>
    ''' FindElement throws when nothing matches; the error handler then skips the assignment, wEle
    ''' stays Nothing and the result is False. Any match counts, even one with empty text, unlike
    ''' the Id and CSS variants below.
    ''' </summary>
    Public Function CheckForControlByXpath(ByVal ElementName As String) As Boolean
        On Error Resume Next
        Dim wEle As IWebElement
        wEle = driver.FindElement(By.XPath(ElementName))
        If wEle IsNot Nothing Then Return True
        Return False
    End Function
    Public Function CheckForControlById(ByVal ElementName As String) As Boolean
        On Error Resume Next
        Dim wEle As IWebElement

        wEle = driver.FindElement(By.Id(ElementName))

        ' A found element still counts as absent when its visible text is empty, so a hidden
        ' element or an input box with a typed value gives False.
        If wEle IsNot Nothing AndAlso wEle.Text <> "" Then Return True
        Return False

    End Function
    Public Function CheckForControl(ByVal ElementName As String) As Boolean
        On Error Resume Next
        Dim wEle As IWebElement

        wEle = driver.FindElement(By.CssSelector(ElementName))

        If wEle IsNot Nothing AndAlso wEle.Text <> "" Then Return True
        Return False

    End Function
    ''' <summary>
    ''' The Integer result is 0 on every path that returns normally, including when sessionchecker
    ''' reports the session gone and nothing is clicked, so callers learn about failures only
    ''' through blnChromeNothing or a thrown exception.
    ''' </summary>
    Public Function ClickByXpath(ByVal path As String) As Integer
        Try
            If sessionchecker() = False Then
                Dim element = driver.FindElement(By.XPath(path))
                element.Click()
                Return 0
            End If
        Catch ex As Exception
            ' On failure, three known button paths under cdk-overlay-4 are retried under
            ' cdk-overlay-5 with the same span index, for example span[3] maps to span[3]; any
            ' other path is not retried. An exception from the retry click is not caught here and
            ' reaches the caller, and blnChromeNothing is set even when the retry succeeds.
            If sessionchecker() = False Then
                If path = "//*[@id='cdk-overlay-4']/div/div/span[4]/span/button" Then
                    driver.FindElement(By.XPath("//*[@id='cdk-overlay-5']/div/div/span[4]/span/button")).Click()
                End If
                If path = "//*[@id='cdk-overlay-4']/div/div/span[3]/span/button" Then
                    driver.FindElement(By.XPath("//*[@id='cdk-overlay-5']/div/div/span[3]/span/button")).Click()
                End If
                If path = "//*[@id='cdk-overlay-4']/div/div/span[2]/span/button" Then
                    driver.FindElement(By.XPath("//*[@id='cdk-overlay-5']/div/div/span[2]/span/button")).Click()
                End If
                blnChromeNothing = True
                Return 0
            End If
        End Try
    End Function
    ''' <summary>
    ''' Clicks every CSS match whose Text equals Value2Check exactly, not only the first. If a click
    ''' throws, for instance because an earlier click changed the page, the error handler moves on
    ''' to the next element; the result is always the default 0.
    ''' </summary>
    Public Function ClickElementFromMulti(ByVal ElementName As String, ByVal Value2Check As String) As Integer
        On Error Resume Next
        Dim wEle As IWebElement
        Dim wEles As IList(Of IWebElement)

        wEles = driver.FindElements(By.CssSelector(ElementName))

        For Each wEle In wEles
            If wEle.Text = Value2Check Then wEle.Click()
        Next
    End Function
    ''' <summary>
    ''' Candidates come from the partial link text of Value2Check, not from a CSS selector; the
    ''' first link whose text contains the value is clicked and the function exits, returning 0.
    ''' </summary>
    Public Function ClickElementFromMultiContains(ByVal ElementName As String, ByVal Value2Check As String) As Integer
        On Error Resume Next
        Dim wEle As IWebElement
        Dim wEles As IList(Of IWebElement)

        wEles = driver.FindElements(By.PartialLinkText(Value2Check))

        For Each wEle In wEles
            If wEle.Text.Contains(Value2Check) Then
                wEle.Click()
                Exit Function
            End If
        Next
    End Function
    ''' <summary>
    ''' Without an error handler, a missing id makes FindElement throw to the caller instead of
    ''' returning "".
    ''' </summary>
    Public Function GetClassTextbyId(ByVal ElementId As String) As String
        Dim wEle As IWebElement

        wEle = driver.FindElement(By.Id(ElementId))

        If wEle IsNot Nothing Then Return wEle.GetAttribute("class")
        Return ""
    End Function
    ''' <summary>
    ''' Clicks every XPath match except elements whose text is exactly "logout"; click failures are
    ''' swallowed and the loop continues.
    ''' </summary>
    Public Function PerformXPathOnMulti(ByVal ElementName As String) As Integer
        On Error Resume Next
        Dim wEle As IWebElement
        Dim wEles As IList(Of IWebElement)

        wEles = driver.FindElements(By.XPath(ElementName))

        For Each wEle In wEles
            If wEle.Text <> "logout" Then wEle.Click()
        Next
    End Function

    Public Function PerformXPath(ByVal ElementName As String) As Integer
        On Error Resume Next

        Dim wEle As IWebElement

        wEle = driver.FindElement(By.XPath(ElementName))
        wEle.Click()

    End Function
    ''' <summary>
    ''' No error handler here: a missing element or a failed SendKeys throws to the caller;
    ''' otherwise the result is the default 0.
    ''' </summary>
    Public Function PerformXPathSendKey(ByVal ElementName As String, ByVal Value As String) As Integer


        Dim wEle As IWebElement
        wEle = driver.FindElement(By.XPath(ElementName))
        wEle.SendKeys(Value)

    End Function
    ''' <summary>
    ''' Sends the same keys to every element carrying the id. FindElements gives an empty list when
    ''' nothing matches, so no keys are sent and 0 is returned; when sessionchecker reports no
    ''' session the function does nothing and returns the default 0.
    ''' </summary>
    Public Function PerformsendKeysById(ByVal ElementName As String, ByVal ElementValue As String) As Integer
        On Error Resume Next


        If sessionchecker() = False Then
            Dim wEle As IWebElement
            Dim wEles As IList(Of IWebElement)
            wEles = driver.FindElements(By.Id(ElementName))
            If wEles Is Nothing Then
                blnChromeNothing = True
                Exit Function
            End If
            For Each wEle In wEles
                wEle.SendKeys(ElementValue)
            Next
            Return 0
        Else


        End If

    End Function
    ''' <summary>
    ''' The elements are found before IsBrowserOpen is checked; if the browser reports an empty or
    ''' unreadable URL the function leaves with 0 before typing anything.
    ''' </summary>
    Public Function PerformsendKeysByName(ByVal ElementName As String, ByVal ElementValue As String) As Integer
        On Error Resume Next

        Dim wEle As IWebElement
        Dim wEles As IList(Of IWebElement)

        wEles = driver.FindElements(By.Name(ElementName))
        If IsBrowserOpen() = False Then Exit Function

        For Each wEle In wEles
            wEle.SendKeys(ElementValue)
        Next
        Return 0
    End Function
    ''' <summary>
    ''' The index is zero-based, so 0 picks the first option. SelectElement throws when the element
    ''' is not a select tag; the handler then lets the call on the Nothing Element fail too, so the
    ''' selection stays unchanged and 0 is returned.
    ''' </summary>
    Public Function PerformDropdownselectByIndexById(ByVal ElementName As String, ByVal ElementValue As Integer) As Integer
        On Error Resume Next


        Dim wEle As IWebElement
        Dim Element As SelectElement

        wEle = driver.FindElement(By.Id(ElementName))

        Element = New SelectElement(wEle)
        Element.SelectByIndex(ElementValue)

    End Function
    Public Function PerformDropdownselectByIndexByName(ByVal ElementName As String, ByVal ElementValue As Integer) As Integer
        On Error Resume Next

        Dim wEle As IWebElement

        Dim Element As SelectElement

        wEle = driver.FindElement(By.Name(ElementName))

        Element = New SelectElement(wEle)
        Element.SelectByIndex(ElementValue)

    End Function
    ''' <summary>
    ''' SelectByValue matches an option's value attribute, not its visible text.
    ''' </summary>
    Public Function PerformDropdownselectByValueById(ByVal ElementName As String, ByVal ElementValue As String) As Integer
        On Error Resume Next


        Dim wEle As IWebElement
        Dim Element As SelectElement

        wEle = driver.FindElement(By.Id(ElementName))

        Element = New SelectElement(wEle)
        Element.SelectByValue(ElementValue)

    End Function
    Public Function PerformDropdownselectByValueByName(ByVal ElementName As String, ByVal ElementValue As String) As Integer
        On Error Resume Next

        Dim wEle As IWebElement
        Dim Element As SelectElement

        wEle = driver.FindElement(By.Name(ElementName))

        Element = New SelectElement(wEle)
        Element.SelectByValue(ElementValue)

    End Function
    Public Function PerformDropdownselectByTextById(ByVal ElementName As String, ByVal ElementValue As String) As Integer
        On Error Resume Next

        Dim element As IWebElement
        Dim selectOption As SelectElement

        element = driver.FindElement(By.Id(ElementName))

        selectOption = New SelectElement(element)
        ' VB's = treats a Nothing string as "", so both Nothing and "" skip the selection and the
        ' current option stays chosen.
        If Not ElementValue = Nothing Then selectOption.SelectByText(ElementValue)

    End Function
    Public Function PerformDropdownselectByTextByName(ByVal ElementName As String, ByVal ElementValue As String) As Integer
        On Error Resume Next

        Dim element As IWebElement
        Dim selectOption As SelectElement

        element = driver.FindElement(By.Name(ElementName))

        selectOption = New SelectElement(element)
        selectOption.SelectByText(ElementValue)

    End Function
    ''' <summary>
    ''' Tries id first and falls back to name only when the id gives no matches; returns Nothing
    ''' rather than an empty list when neither matches, so callers must test for Nothing.
    ''' </summary>
    Public Function getListofElementsbyIdOrName(ByVal Element As String) As IList(Of IWebElement)
        On Error Resume Next
        Dim wEles As IList(Of IWebElement)

        wEles = driver.FindElements(By.Id(Element))
        If wEles.Count > 0 Then
            Return wEles
        Else
            wEles = driver.FindElements(By.Name(Element))
            If wEles.Count > 0 Then

                Return wEles

            Else
                Return Nothing
            End If
        End If
    End Function
    ''' <summary>
    ''' typeToSet must be exactly "Text", "Value" or "Index"; any other value leaves the selection
    ''' unchanged. For "Index" the string is converted to Integer implicitly, so "2" picks the third
    ''' option, and a non-numeric string fails the conversion silently. The result is always 0.
    ''' </summary>
    Public Function PerformDropdownUsingWebElement(ByVal wElement As IWebElement, ByVal Value2Set As String, ByVal typeToSet As String) As Integer
        On Error Resume Next

        Dim Element As SelectElement

        Element = New SelectElement(wElement)

        If Not IsNothing(Element) Then

            If typeToSet = "Text" Then Element.SelectByText(Value2Set)
            If typeToSet = "Value" Then Element.SelectByValue(Value2Set)
            If typeToSet = "Index" Then Element.SelectByIndex(Value2Set)

        End If

        Return 0
    End Function

    Public Function PerformRadioClickById(ByVal ElementName As String) As Integer
        On Error Resume Next


        Dim wEle As IWebElement

        wEle = driver.FindElement(By.Id(ElementName))

        wEle.Click()
        Return 0
    End Function
    Public Function PerformRadioClickByName(ByVal ElementName As String) As Integer
        On Error Resume Next


        Dim wEle As IWebElement

        wEle = driver.FindElement(By.Name(ElementName))

        wEle.Click()
        Return 0
    End Function
    ''' <summary>
    ''' Submit posts the form that contains the element instead of sending a click to it; the result
    ''' is 0 whether or not it worked.
    ''' </summary>
    Public Function PerformButtonClickById(ByVal ElementName As String) As Integer
        On Error Resume Next


        Dim wEle As IWebElement

        wEle = driver.FindElement(By.Id(ElementName))

        wEle.Submit()
        Return 0
    End Function
    Public Function PerformButtonClickByName(ByVal ElementName As String) As Integer
        On Error Resume Next

        Dim wEle As IWebElement

        wEle = driver.FindElement(By.Name(ElementName))
        If wEle Is Nothing Then
            Exit Function
        End If

        wEle.Submit()
        Return 0
    End Function
    ''' <summary>
    ''' Returns 0 on every normal path; failure shows only through blnChromeNothing, which is set
    ''' when navigation or the session check throws, for example when driver is Nothing.
    ''' </summary>
    Public Function Navigate(ByVal Url As String) As Integer
        Try
            If sessionchecker() = False Then
                driver.Navigate().GoToUrl(Url)
                Return 0
            End If
        Catch ex As Exception
            blnChromeNothing = True
            Exit Function
        End Try
    End Function
    Public Function PerformScript(ByVal Script As String) As Integer
        On Error Resume Next

        ' RemoteWebDriver implements IJavaScriptExecutor, so js is Nothing only when driver is
        ' Nothing. The script runs in the current page and its return value is discarded.
        Dim js As IJavaScriptExecutor = driver
        If js Is Nothing Then Exit Function
        js.ExecuteScript(Script)

    End Function
    ''' <summary>
    ''' Kills every process named "chrome" on the machine whatever browser this instance drives,
    ''' including browsers it did not start, and leaves the WebDriver session and driver process as
    ''' they are. An exception from Kill reaches the caller.
    ''' </summary>
    Public Sub QuitForDriver()
        Dim procs() = Process.GetProcessesByName("chrome")
        For Each proc In procs
            proc.Kill()
        Next
    End Sub
    Public Function ClickOnCssClassLink(ByVal CssClass As String) As Integer
        On Error Resume Next


        Dim wEle As IWebElement

        wEle = driver.FindElementByClassName(CssClass)
        wEle.Click()

        Return 0
    End Function
    Public Function ClickOnWithLink(ByVal strLink As String) As Integer
        On Error Resume Next
        Dim wEle As IWebElement
        wEle = driver.FindElementByLinkText(strLink)
        wEle.Click()
        Return 0
    End Function
    Public Function ClickOnCssMulClassLink(ByVal CssClass As String) As Integer
        On Error Resume Next


        Dim wEle As IWebElement

        ' Index 1 is the second element with the class; with fewer than two matches the indexing
        ' throws, the error is swallowed and nothing is clicked.
        wEle = driver.FindElementsByClassName(CssClass)(1)
        wEle.Click()
        Return 0
    End Function
    Public Function PerformLinkByCssSelector(ByVal value2Search As String) As Integer
        On Error Resume Next


        Dim wEle As IWebElement

        wEle = driver.FindElement(By.CssSelector(value2Search))
        If wEle Is Nothing Then
            Exit Function
        End If
        wEle.Click()
        Return 0
    End Function
    ''' <summary>
    ''' tab is a zero-based index into the driver's window handles, so 0 is the first handle listed;
    ''' an out-of-range index is swallowed and focus stays on the current window.
    ''' </summary>
    Public Function SwitchToTab(ByVal tab As Integer) As Integer
        On Error Resume Next
        Dim ttab As String
        ttab = driver.WindowHandles.Item(tab).ToString
        If ttab Is Nothing Then Exit Function
        driver.SwitchTo.Window(ttab)
        Return 0
    End Function
    ''' <summary>
    ''' Returns True (session gone) only when SessionId is Nothing; otherwise the function ends
    ''' without a Return and yields the default False. With driver Nothing it throws
    ''' NullReferenceException, which ClickByXpath, Navigate and getInnerTextbyXpath catch.
    ''' </summary>
    Public Function sessionchecker() As Boolean
        If driver.SessionId Is Nothing Then Return True
    End Function
    Public Sub EnterKeyFire(ByVal elementName As String)
        On Error Resume Next
        Dim ele As IWebElement

        ele = driver.FindElement(By.Id(elementName))
        ele.SendKeys(Keys.Enter)

    End Sub
    Public Sub clearallKeyFire(ByVal elementName As String)
        On Error Resume Next
        Dim ele As IWebElement

        ele = driver.FindElement(By.Id(elementName))
        ele.Clear()

    End Sub
    Public Sub BackSpaceKeyFire(ByVal elementName As String)
        On Error Resume Next
        If Not sessionchecker() Then
            Dim ele As IWebElement

            ele = driver.FindElement(By.Id(elementName))
            If ele Is Nothing Then Exit Sub
            ele.SendKeys(Keys.Backspace)
        End If
    End Sub

    ''' <summary>
    ''' Sends one Delete key press, which removes the character after the caret or the current
    ''' selection in the field.
    ''' </summary>
    Public Sub selectallKeyFire(ByVal elementName As String)
        On Error Resume Next
        Dim ele As IWebElement

        ele = driver.FindElement(By.Id(elementName))
        ele.SendKeys(Keys.Delete)

    End Sub
    ''' <summary>
    ''' Searches the whole page source, so the phrase counts even inside hidden elements or scripts;
    ''' assigning False to the function name has the same effect as Return False.
    ''' </summary>
    Public Function nomatchfound() As Boolean
        If driver.PageSource.Contains("No Match Found") Then
            Return True
        Else
            nomatchfound = False
        End If
    End Function
    Public Function GetHtmlDocumentByxPath(ByVal Element As String) As System.Collections.Generic.List(Of OpenQA.Selenium.IWebElement)
        On Error Resume Next
        Dim wEle As IWebElement
        Dim wEles As IList(Of IWebElement)

        wEles = driver.FindElements(By.XPath(Element))
        ' When FindElements throws, wEles stays Nothing, the List constructor throws as well, and
        ' the handler leaves the function returning Nothing.
        Return New List(Of IWebElement)(wEles)
    End Function
    Public Function GetHtmlDocumentFromMulti(ByVal WELEMENT As OpenQA.Selenium.IWebElement) As String
        If WELEMENT IsNot Nothing Then
            ' innerHTML is the element's inner markup without its own tag; a Nothing element
            ' returns Nothing.
            Dim htmlContent As String = WELEMENT.GetAttribute("innerHTML")
            Return htmlContent
        Else
            Return Nothing
        End If
    End Function
    Public Function GetHtmlDocuments(ByVal Element As String) As IList(Of IWebElement)
        Dim wEle As IWebElement
        Dim wEles As IList(Of IWebElement)

        wEles = driver.FindElements(By.TagName(Element))

        ' The list is returned only when more than one element has the tag; exactly one match
        ' gives Nothing, the same as none.
        If wEles.Count > 1 Then Return wEles

        Return Nothing
    End Function
    ''' <summary>
    ''' Text is the rendered visible text, while GetInnerTextbyId reads the innerText DOM property;
    ''' both throw to the caller when the id is missing.
    ''' </summary>
    Public Function GetTextById(ByVal ElementId As String) As String
        Dim wEle As IWebElement

        wEle = driver.FindElement(By.Id(ElementId))

        If wEle IsNot Nothing Then Return wEle.Text
        Return ""
    End Function
    Public Function GetInnerTextbyId(ByVal ElementId As String) As String
        Dim wEle As IWebElement

        wEle = driver.FindElement(By.Id(ElementId))

        If wEle IsNot Nothing Then Return wEle.GetAttribute("innerText")
        Return ""
    End Function
    ''' <summary>
    ''' No error handler: a missing tag throws instead of returning False, and a found element with
    ''' empty visible text gives False.
    ''' </summary>
    Public Function CheckForControlByTagName(ByVal Element As String) As Boolean

        Dim wEle As IWebElement
        wEle = driver.FindElement(By.TagName(Element))

        If wEle.Text <> "" Then Return True
        Return False
    End Function
    ''' <summary>
    ''' Scans the containers in order and returns the match count of the first one with at least one
    ''' XPath match; containers with 0, 5 and 3 matches give 5. An XPath starting with "//" searches
    ''' the whole document even from an element, so ".//" is needed to stay inside each container.
    ''' An empty list or no matches gives 0.
    ''' </summary>
    Public Function GetCountofPages(ByVal listofWebElement2Search As IList(Of IWebElement), ByVal xpathstring As String) As Integer
        For Each element1 As IWebElement In listofWebElement2Search
            Dim ielement As IList(Of IWebElement) = element1.FindElements(By.XPath(xpathstring))
            If ielement IsNot Nothing Then
                If ielement.Count > 0 Then
                    Return ielement.Count
                End If
            End If
        Next
        Return 0
    End Function
    ''' <summary>
    ''' Same scan as GetCountofPages but returns the matching elements, or Nothing instead of an
    ''' empty list when no container matches.
    ''' </summary>
    Public Function GetPaginationItems(ByVal listofelements As IList(Of IWebElement), ByVal xpathString As String) As IList(Of IWebElement)
        For Each element1 As IWebElement In listofelements
            Dim ielement As IList(Of IWebElement) = element1.FindElements(By.XPath(xpathString))
            If ielement IsNot Nothing Then
                If ielement.Count > 0 Then
                    Return ielement
                End If
            End If
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' If FindElements throws, reading Count on Nothing throws too, the handler swallows it and the
    ''' default 0 is returned.
    ''' </summary>
    Public Function GetCountByxPath(ByVal Element As String) As Integer
        On Error Resume Next
        Dim wEle As IWebElement
        Dim wEles As IList(Of IWebElement)

        wEles = driver.FindElements(By.XPath(Element))
        Return wEles.Count

    End Function
    Public Sub PerformClickByCssClass(ByVal Element As String)
        On Error Resume Next
        Dim wEle As IWebElement

        wEle = driver.FindElement(By.ClassName(Element))
        wEle.Click()

    End Sub
    Public Function PerformDropdownselectByTextByXPath(ByVal ElementName As String, ByVal ElementValue As String) As Integer
        On Error Resume Next

        Dim element As IWebElement
        Dim selectOption As SelectElement

        element = driver.FindElement(By.XPath(ElementName))

        selectOption = New SelectElement(element)
        selectOption.SelectByText(ElementValue)

    End Function
    ''' <summary>
    ''' Declared without a return type, so it returns Object: the visible text of the first element
    ''' with the given tag, for example the whole page text for "body". It returns Nothing when the
    ''' session is gone or the lookup fails.
    ''' </summary>
    Public Function GetContent(ByVal Body As String)
        On Error Resume Next
        If sessionchecker() = False Then
            Dim Innertext_contain As String
            Innertext_contain = driver.FindElementByTagName(Body).Text
            If Innertext_contain Is Nothing Then
                blnChromeNothing = True
            Else
                Return Innertext_contain
            End If
        End If

    End Function
    ''' <summary>
    ''' Returns only the first match's text; with no match the index throws, the error is swallowed
    ''' and Nothing is returned.
    ''' </summary>
    Public Function GetArrayByxPath(ByVal Element As String) As String
        On Error Resume Next
        Dim wEle As IWebElement
        Dim wEles As IList(Of IWebElement)
        wEles = driver.FindElements(By.XPath(Element))

        Return wEles(0).Text
    End Function
    Public Function PageSource_recentfilled() As Boolean
        Dim recentlyfilled As Boolean = False
        ' Plain substring test on the raw page source, so the phrase matches anywhere in the
        ' markup.
        If driver.PageSource.Contains("Recently Filed") Then
            recentlyfilled = True
        End If
        Return recentlyfilled
    End Function
    Public Function PageSource_progressform() As Boolean
        Dim progressform As Boolean = False
        ' The search string ends with a space, so the source must contain that space right after
        ' the word Forms.
        If driver.PageSource.Contains("In-Progress Forms ") Then
            progressform = True
        End If
        Return progressform
    End Function
    ''' <summary>
    ''' Returns "" when nothing matches or any call throws. Returns Nothing when the session is gone
    ''' or IsBrowserOpen fails. A VB "=" comparison treats both as the empty string, so the
    ''' PageSource_contains* checks see False either way.
    ''' </summary>
    Public Function getInnerTextbyXpath(ByVal elementName As String) As String
        Dim strText = ""
        Try
            If sessionchecker() = False Then
                Dim wEle As IWebElement
                Dim wEles As IList(Of IWebElement)

                wEles = driver.FindElements(By.XPath(elementName))
                If wEles Is Nothing Then
                    blnChromeNothing = True
                    Exit Function
                End If

                If wEles.Count > 0 Then
                    ' The browser is checked between the lookup and the text read; only the first
                    ' match's text is used.
                    If IsBrowserOpen() = False Then Exit Function
                    Return wEles(0).Text

                Else
                    Return strText
                End If
            End If
        Catch ex As Exception
            blnChromeNothing = True
            Return strText
        End Try

    End Function
    Public Function PageSource_contains() As Boolean
        Dim complete_transferee As Boolean = False

        ' The header text must equal the expected string in full; a header with any extra text
        ' gives False.
        If getInnerTextbyXpath("//*[@id='steps-uid-0-p-1']/header[1]") = "COMPLETE ADDRESS OF THE TRANSFEREE" Then
            complete_transferee = True
        End If
        Return complete_transferee
    End Function
    Public Function PageSource_contains1() As Boolean
        Dim complete_address As Boolean = False

        If getInnerTextbyXpath("//*[@id='steps-uid-0-p-2']/header[1]") = "COMPLETE ADDRESS OF THE PROPERTY TRANSFERRED" Then
            complete_address = True
        End If
        Return complete_address
    End Function
    ''' <summary>
    ''' Runs its checks in order and the first failing one returns "": session id missing, browser
    ''' process absent, driver process absent, and for Chrome exactly 20 browser processes; only
    ''' then is the live URL returned. A missing browser process also triggers DisposeForDriver,
    ''' while a missing driver process does not. It reads strWebbrowser, not the browserName field,
    ''' and any other browser value, Safari included, returns "".
    ''' </summary>
    Public Function Url() As String
        Try
            If strWebbrowser = "Chrome" Then
                ' Debian's build of the browser runs as "chromium".
                Dim proc() = Process.GetProcessesByName(If(Environment.OSVersion.Platform = PlatformID.Unix, "chromium", "chrome"))
                ' Process counts cover the whole machine, so a Chrome window opened by another
                ' program counts as a running browser.
                Dim proc1() = Process.GetProcessesByName("chromedriver")
                If driver.SessionId Is Nothing Then
                    If strWebbrowser <> Nothing Then
                        DisposeForDriver(strWebbrowser)
                    End If
                    ' Quit runs here whether or not DisposeForDriver already quit the session; if
                    ' it throws, the Catch block disposes again and sets blnChromeNothing.
                    driver.Quit()
                    Return ""
                ElseIf proc.Length = 0 Then
                    blnChromeNothing = True
                    DisposeForDriver(strWebbrowser)
                    Return ""
                ElseIf proc1.Length = 0 Then
                    blnChromeNothing = True
                    Return ""
                ElseIf proc.Length = 20 Then
                    blnChromeNothing = True
                    Return ""
                ElseIf driver IsNot Nothing Then
                    If driver.Url IsNot Nothing Then
                        Return driver.Url
                    End If
                End If
                ' Reached only when driver.Url is Nothing, so the function returns Nothing rather
                ' than "".
                Exit Function
            ElseIf strWebbrowser = "FireFox" Then
                Dim proc() = Process.GetProcessesByName("firefox")
                Dim proc1() = Process.GetProcessesByName("geckodriver")

                If driver.SessionId Is Nothing Then
                    DisposeForDriver(strWebbrowser)
                    Return ""
                ElseIf proc.Length = 0 Then
                    DisposeForDriver(strWebbrowser)
                    Return ""
                ElseIf proc1.Length = 0 Then
                    Return ""
                Else
                    Return driver.Url
                End If

            ElseIf strWebbrowser = "Edge" Then
                Dim proc() = Process.GetProcessesByName("msedge")
                Dim proc1() = Process.GetProcessesByName("msedgedriver")

                If driver.SessionId Is Nothing Then
                    DisposeForDriver(strWebbrowser)
                    Return ""
                ElseIf proc.Length = 0 Then
                    DisposeForDriver(strWebbrowser)
                    Return ""
                ElseIf proc1.Length = 0 Then
                    Return ""
                Else
                    Return driver.Url
                End If
            ElseIf strWebbrowser = "IE" Then
                Dim proc() = Process.GetProcessesByName("iexplore")
                Dim proc1() = Process.GetProcessesByName("IEDriverServer")
                If driver.SessionId Is Nothing Then
                    DisposeForDriver(strWebbrowser)
                    Return ""
                ElseIf proc.Length = 0 Then
                    DisposeForDriver(strWebbrowser)
                    Return ""
                ElseIf proc1.Length = 0 Then
                    Return ""
                Else
                    Return driver.Url
                End If
            End If

            Return ""
        Catch ex As Exception
            ' Any exception, such as SessionId throwing because driver is Nothing, clears the
            ' driver processes for strWebbrowser and sets blnChromeNothing before returning "".
            DisposeForDriver(strWebbrowser)
            blnChromeNothing = True
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' True only when the driver reports a non-empty URL. An empty or Nothing URL, which VB
    ''' compares as "", falls through to the default False, and any exception such as a closed
    ''' window or a dead driver returns False.
    ''' </summary>
    Public Function IsBrowserOpen() As Boolean
        Try
            If driver.Url <> "" Then
                Return True
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Same header check as PageSource_contains, using the tenant wording.
    ''' </summary>
    Public Function PageSource_containstenant() As Boolean
        Dim complete_transferee As Boolean = False

        If getInnerTextbyXpath("//*[@id='steps-uid-0-p-1']/header[1]") = "COMPLETE ADDRESS OF THE TENANT/LESSEE/PAYER" Then
            complete_transferee = True
        End If
        Return complete_transferee
    End Function
    Public Function PageSource_containsletout() As Boolean
        Dim complete_address As Boolean = False

        If getInnerTextbyXpath("//*[@id='steps-uid-0-p-2']/header[1]") = "COMPLETE ADDRESS OF PROPERTY LETOUT" Then
            complete_address = True
        End If
        Return complete_address
    End Function

    Public Function PageSource_containsnature() As Boolean
        Dim nature As Boolean = False

        ' Absolute XPath from the html root, so any layout change above the label breaks the
        ' match; the trailing asterisk is part of the expected text.
        If getInnerTextbyXpath("/html/body/div[2]/div[2]/div[2]/div[2]/div/section/div/form/div/div[2]/section[3]/div[1]/label") = "Nature of Payment*" Then
            nature = True
        End If
        Return nature
    End Function

    Public Function PageSource_containspayer() As Boolean
        Dim payer As Boolean = False

        ' Also an absolute path, matched against the full payer header text.
        If getInnerTextbyXpath("/html/body/div[2]/div[2]/div[2]/div[2]/div/section/div/form/div/div[2]/section[2]/header[1]") = "COMPLETE ADDRESS OF THE PAYER/DEDUCTOR" Then
            payer = True
        End If
        Return payer
    End Function
End Class
