Imports System.Threading

Public Class clsTracesLogin
    ''' <summary>
    ''' Opens the BIN view page and fills its query form with the TAN from the assessee form, the
    ''' given AIN and form type, and a period from April of strfyear to March of the next year. The
    ''' driver is disposed once the fields are set.
    ''' </summary>
    Sub ViewBINDetailsByChrome(ByVal strBINFormtype As String, strfyear As String, strAIN As String)
        Dim chrome As VeldeTor.DriverForAutomation
        ' In VB a string equals Nothing also when it is empty, so both unset and blank values fall
        ' back to Chrome. The name stays in the shared strWebbrowser for DisposeForDriver.
        If strWebbrowser = Nothing Then
            strWebbrowser = "Chrome"
        End If
        chrome = New VeldeTor.DriverForAutomation(strWebbrowser)
        chrome.Navigate("https://onlineservices.tin.nsdl.com/TIN/JSP/etbaf/ViewBIN.jsp")

        ' Clicks through the browser's warning page (details, then proceed) so the target page can
        ' load; the pause lets the second link appear.
        chrome.ClickByXpath("//*[@id='details-button']") 'Click Advance Link
        System.Threading.Thread.Sleep(200)
        chrome.ClickByXpath("//*[@id='proceed-link']") 'Click on Link
        ' Polls the heading until it reads 'BIN View', pumping UI messages each pass; an empty URL
        ' ends the method before any field is filled.
        While (chrome.getInnerTextbyXpath("/html/body/div[1]/div[3]/div[3]/h2") <> "BIN View")
            If chrome.IsBrowserOpen = False Then
                Exit Sub
            End If
            If chrome.Url = "" Then
                Exit Sub
            End If
            Application.DoEvents()
        End While
        chrome.PerformsendKeysByName("tan", frmAssesseeIndex.txtTAN.Text)
        chrome.PerformsendKeysByName("ain", strAIN)
        chrome.PerformDropdownselectByTextByXPath("//*[@id='containerui']/div[3]/form/table/tbody/tr[2]/td[3]/select", strBINFormtype)
        chrome.PerformDropdownselectByTextByName("fmonth", "April")
        chrome.PerformDropdownselectByTextByName("fyear", strfyear)
        chrome.PerformDropdownselectByTextByName("tmonth", "March")
        ' Adding 1 makes VB convert the year string to a number, so '2023' gives 2024.
        chrome.PerformDropdownselectByTextByName("tyear", strfyear + 1)

        chrome.DisposeForDriver(strWebbrowser)

        Exit Sub

    End Sub
    Public Sub CRMLogin()
        Dim chrome As VeldeTor.DriverForAutomation
        If strWebbrowser = Nothing Then
            strWebbrowser = "Chrome"
        End If
        chrome = New VeldeTor.DriverForAutomation(strWebbrowser)
        ' Sends the licence user id and password as query parameters and names the renewal request
        ' page as the return target. The driver is not disposed, so the browser stays open.
        chrome.Navigate("https://crm.example/CRM/Account/Login?username=" + LicenseUserId + "&UserPassword=" + LicensePWD + "&Returnurl=https://products.example/user/renewalrequest")
        Application.DoEvents()

    End Sub
    ''' <summary>
    ''' Signs in to the income tax portal in two steps, PAN then password. It then goes through the
    ''' dashboard menu to the file-forms page and searches for the form named by linkname.
    ''' </summary>
    Sub loginITD(linkname As String, ByVal strLoginPAN As String, ByVal strLoginPwd As String)

        Dim chrome As VeldeTor.DriverForAutomation
        If strWebbrowser = Nothing Then
            strWebbrowser = "Chrome"
        End If
        chrome = New VeldeTor.DriverForAutomation(strWebbrowser)
        chrome.Navigate("https://eportal.incometax.gov.in/iec/foservices/#/login")
        Application.DoEvents()
        System.Threading.Thread.Sleep(400)
        chrome.PerformsendKeysById("panAdhaarUserId", strLoginPAN)

        System.Threading.Thread.Sleep(400)
        chrome.ClickByXpath("//*[@id='maincontentid']/app-login/div/app-login-page/div/div[2]/div[1]/div[2]/button")
        ' Each wait loop polls the URL for the next page's fragment ('password', then 'dashboard',
        ' then 'fileIncomeTaxForm'), calling DoEvents between checks. It returns early if the URL
        ' comes back empty.
        Do 'Login Form
            If chrome.IsBrowserOpen = True Then
                Exit Sub
            End If
            If chrome.Url = "" Then
                Exit Sub
            End If
            Application.DoEvents()
        Loop Until (chrome.Url().Contains("password"))
        chrome.ClickByXpath("//*[@id='passwordCheckBox']/label/div")
        System.Threading.Thread.Sleep(300)
        chrome.PerformsendKeysById("loginPasswordField", strLoginPwd)
        System.Threading.Thread.Sleep(300)
        chrome.ClickByXpath("//*[@id='maincontentid']/app-login/div/app-password-page/div[1]/div[2]/div[1]/div[5]/button")
        Do 'Login Form
            If chrome.IsBrowserOpen = True Then
                Exit Sub
            End If
            If chrome.Url = "" Then
                Exit Sub
            End If
            ' When the portal reports an existing session, the popup's second button is clicked
            ' and polling for the dashboard continues.
            If chrome.GetContent("body").ToString.Contains("session is currently active") Then
                chrome.ClickByXpath("//*[@id='loginMaxAttemptsPopup']/div/div/div[3]/button[2]")
            Else
                Application.DoEvents()
            End If

        Loop Until (chrome.Url().Contains("dashboard"))
        System.Threading.Thread.Sleep(500)

        chrome.PerformLinkByCssSelector("a[id='navBar']")
        System.Threading.Thread.Sleep(500)
        chrome.ClickByXpath("/html/body/div[2]/div[2]/div/div/div/span[1]/span/div/button")
        System.Threading.Thread.Sleep(400)
        chrome.ClickByXpath("/html/body/div[2]/div[3]/div/div/div/span[1]/span/button")
        System.Threading.Thread.Sleep(400)
        Do 'Login Form
            If chrome.IsBrowserOpen = True Then
                Exit Sub
            End If
            If chrome.Url = "" Then
                Exit Sub
            End If
            Application.DoEvents()
        Loop Until (chrome.Url().Contains("fileIncomeTaxForm"))
        System.Threading.Thread.Sleep(500)
        chrome.ClickByXpath("//*[@id='maincontentid']/app-dashboard/app-file-income-tax-forms/div/div[1]/div[2]/div/mat-icon")
        System.Threading.Thread.Sleep(500)
        ' Only '15G' and '15H' are typed; any other linkname leaves the search box empty, yet the
        ' first result is still clicked.
        Select Case linkname
            Case "15G"
                chrome.PerformsendKeysById("search-form", "15G")
            Case "15H"
                chrome.PerformsendKeysById("search-form", "15H")
        End Select
        System.Threading.Thread.Sleep(500)
        chrome.ClickByXpath("//*[@id='mat-tab-content-0-0']/div/div/div/mat-card/div/div/mat-card/mat-card-content/div/div[2]")

        chrome.DisposeForDriver(strWebbrowser)
        Exit Sub
    End Sub

End Class
