''' <summary>
''' Automates a browser session on the income tax e-filing portal. It logs in with a PAN and
''' password, then does one of three things: opens the 15G/15H form search, fills a 280 or 281
''' challan, or downloads challan records for a date range. loginITD creates the
''' DriverForAutomation, waits for each page by polling its URL, and hands the same driver to
''' Challan280, Challan281 or DonloadChallanFile. Those helpers use fixed XPaths and fixed sleeps,
''' so each step assumes the previous click has already rendered the next element.
''' GetDateFromChallan works apart from the browser: it reads a sheet and returns a from/to pair in
''' the shape the download branch reads as strDate(0) and strDate(1).
''' </summary>
Public Class clsITD

    ''' <summary>
    ''' linkname picks the branch: "15G", "15H", "280" or "281", and any other value runs the
    ''' download branch, which reads strDate(0) and strDate(1) as from and to dates. For 280 and
    ''' 281, strDate carries the section or payment code in element 0 and six amounts in elements 1
    ''' to 6, and strFYChallan is passed on to pick the assessment year option.
    ''' </summary>
    Public Sub loginITD(ByVal linkname As String, ByVal strLoginPAN As String, ByVal strLoginPwd As String,
                        ByVal strFYChallan As String, Optional ByVal strDate() As String = Nothing)
        ' strWebbrowser is a field kept outside this method; when unset it falls back to "Chrome"
        ' before the driver is created, and the download branch later passes the same value to
        ' DisposeForDriver.
        If strWebbrowser = vbNullString Then strWebbrowser = "Chrome"
        Dim driverChallan As New DriverForAutomation(strWebbrowser)
        driverChallan.Navigate("https://eportal.incometax.gov.in/iec/foservices/#/login")
        ' DoEvents keeps the calling form responsive, and the short sleeps give the page time to
        ' render each field before it is typed into or clicked.
        Application.DoEvents()
        Threading.Thread.Sleep(400)
        driverChallan.PerformsendKeysById("panAdhaarUserId", strLoginPAN)
        Threading.Thread.Sleep(400)
        ' This button submits the PAN; the password page is recognised only by its URL, which the
        ' loop below polls.
        driverChallan.ClickByXpath("//*[@id='maincontentid']/app-login/div/app-login-page/div/div[2]/div[1]/div[2]/button")
        ' Polls with no sleep until the URL contains "password"; if the browser is closed or the
        ' URL comes back empty, the sub returns at once and none of the later steps run.
        Do
            If driverChallan.IsBrowserOpen() = False Then Exit Sub
            If driverChallan.Url = vbNullString Then Exit Sub
            Application.DoEvents()
        Loop Until driverChallan.Url.Contains("password") = True
        ' Ticks the checkbox on the password page before the password is typed and the login
        ' button is clicked.
        driverChallan.ClickByXpath("//*[@id='passwordCheckBox']/label/div")
        Threading.Thread.Sleep(300)
        driverChallan.PerformsendKeysById("loginPasswordField", strLoginPwd)
        Threading.Thread.Sleep(300)
        driverChallan.ClickByXpath("//*[@id='maincontentid']/app-login/div/app-password-page/div[1]/div[2]/div[1]/div[5]/button")
        ' Polls until the URL contains "dashboard", with the same early exits as the first loop.
        Do
            If driverChallan.IsBrowserOpen() = False Then Exit Sub
            If driverChallan.Url = vbNullString Then Exit Sub
            ' On each pass the page body is checked for the text "session is currently active";
            ' when found, the popup's second button is clicked and polling continues instead of
            ' calling DoEvents.
            If driverChallan.GetContent("body").ToString.Contains("session is currently active") = True Then
                driverChallan.ClickByXpath("//*[@id='loginMaxAttemptsPopup']/div/div/div[3]/button[2]")
            Else : Application.DoEvents()
            End If
        Loop Until driverChallan.Url.Contains("dashboard") = True
        Threading.Thread.Sleep(500)
        ' The CSS selector escapes the space in the element id, so it matches the id "navBar- 1";
        ' the next click picks an item from the menu overlay that opens.
        driverChallan.PerformLinkByCssSelector("#navBar-\ 1")
        Threading.Thread.Sleep(400)
        driverChallan.ClickByXpath("/html/body/div[2]/div[2]/div/div/div/span[3]/span/div[2]/button/span")
        Threading.Thread.Sleep(500)
        ' "15G" and "15H" share the same steps: the form name is typed into the search box, then
        ' the result area is clicked after half a second.
        Select Case linkname
            Case "15G"
                driverChallan.PerformsendKeysById("search-form", "15G")
                Threading.Thread.Sleep(500)
                driverChallan.ClickByXpath("//*[@id='mat-tab-content-0-0']/div/div/div/mat-card/div/div/mat-card/mat-card-content/div/div[2]")
            Case "15H"
                driverChallan.PerformsendKeysById("search-form", "15H")
                Threading.Thread.Sleep(500)
                driverChallan.ClickByXpath("//*[@id='mat-tab-content-0-0']/div/div/div/mat-card/div/div/mat-card/mat-card-content/div/div[2]")
            Case "280"
                Challan280(driverChallan, strDate, strFYChallan)
            Case "281"
                Challan281(driverChallan, strDate, strFYChallan)
            Case Else
                ' Needs strDate to hold at least two date strings, since elements 0 and 1 are read
                ' without a check.
                DonloadChallanFile(driverChallan, strDate(0), strDate(1))
                driverChallan.DisposeForDriver(strWebbrowser)
        End Select
        ' Every branch ends by disposing the driver.
        driverChallan.DisposeForDriver("Chrome")
    End Sub
    ''' <summary>
    ''' Fills a 281 challan. strSec(0) picks the section radio button, strSec(1) to strSec(6) fill
    ''' the six amount fields, and strAYChallan picks the year option. It reopens the nav menu
    ''' itself before working through the e-pay tax tiles.
    ''' </summary>
    Private Sub Challan281(ByVal driverChallan As DriverForAutomation, ByVal strSec() As String, ByVal strAYChallan As String)
        driverChallan.PerformLinkByCssSelector("#navBar-\ 1")
        Threading.Thread.Sleep(300)
        driverChallan.ClickByXpath("/html/body/div[2]/div[2]/div/div/div/span[2]/span/div[2]/button/span")
        Threading.Thread.Sleep(500)
        driverChallan.ClickByXpath("/html/body/app-root/div[1]/div[3]/app-dashboard/app-e-pay-tax-dashboard/div[1]/div[1]/div[1]/div/div[2]/button")
        Threading.Thread.Sleep(500)
        driverChallan.ClickByXpath("/html/body/app-root/div[1]/div[3]/app-dashboard/app-tiles/div/div[2]/div/div[2]/form/mat-form-field/div/div[1]/div[3]/mat-select")
        Threading.Thread.Sleep(700)
        ' The year option is addressed by position: GetAYIndex's result becomes the 1-based
        ' mat-option index in the XPath, so it must match the order in which the dropdown lists
        ' years.
        driverChallan.ClickByXpath("/html/body/div[2]/div[2]/div/div/div/mat-option[" & GetAYIndex(strAYChallan).ToString & "]")
        Threading.Thread.Sleep(800)
        driverChallan.ClickByXpath("/html/body/app-root/div[1]/div[3]/app-dashboard/app-tiles/div/div[4]/div[1]/div/div[2]/button")
        Threading.Thread.Sleep(500)
        driverChallan.ClickByXpath("/html/body/app-root/div[1]/div[3]/app-dashboard/app-tds-payable-by-taxpayer/div/div/div/div[3]/form/div[2]/div/div/div[1]/div[2]/div[1]/span[1]/mat-form-field/div/div[1]/div[3]/input")
        Threading.Thread.Sleep(100)
        ' Each section code maps to a radio button by its position in the group: "92A" is div[1],
        ' "92B" div[2], and so on up to "94I" at div[20]. "4LA" and "94L" share div[9]. A code not
        ' listed clicks no radio button, and the flow still goes on to the continue button.
        Select Case strSec(0)
            Case "92A"
                driverChallan.ClickByXpath("/html/body/app-root/div[1]/div[3]/app-dashboard/app-tds-payable-by-taxpayer/div/div/div/div[3]/form/div[2]/div/div/div[2]/div/fieldset/mat-radio-group/div[1]/div/div/div[1]/div[1]/mat-radio-button")
                Threading.Thread.Sleep(500)
            Case "92B"
                driverChallan.ClickByXpath("/html/body/app-root/div[1]/div[3]/app-dashboard/app-tds-payable-by-taxpayer/div/div/div/div[3]/form/div[2]/div/div/div[2]/div/fieldset/mat-radio-group/div[2]/div/div/div[1]/div[1]/mat-radio-button")
                Threading.Thread.Sleep(500)
            Case "193"
                driverChallan.ClickByXpath("/html/body/app-root/div[1]/div[3]/app-dashboard/app-tds-payable-by-taxpayer/div/div/div/div[3]/form/div[2]/div/div/div[2]/div/fieldset/mat-radio-group/div[3]/div/div/div[1]/div[1]/mat-radio-button")
                Threading.Thread.Sleep(500)
            Case "194"
                driverChallan.ClickByXpath("/html/body/app-root/div[1]/div[3]/app-dashboard/app-tds-payable-by-taxpayer/div/div/div/div[3]/form/div[2]/div/div/div[2]/div/fieldset/mat-radio-group/div[4]/div/div/div[1]/div[1]/mat-radio-button")
                Threading.Thread.Sleep(500)
            Case "94A"
                driverChallan.ClickByXpath("/html/body/app-root/div[1]/div[3]/app-dashboard/app-tds-payable-by-taxpayer/div/div/div/div[3]/form/div[2]/div/div/div[2]/div/fieldset/mat-radio-group/div[5]/div/div/div[1]/div[1]/mat-radio-button")
                Threading.Thread.Sleep(500)
            Case "94B"
                driverChallan.ClickByXpath("/html/body/app-root/div[1]/div[3]/app-dashboard/app-tds-payable-by-taxpayer/div/div/div/div[3]/form/div[2]/div/div/div[2]/div/fieldset/mat-radio-group/div[6]/div/div/div[1]/div[1]/mat-radio-button")
                Threading.Thread.Sleep(500)
            Case "4BB"
                driverChallan.ClickByXpath("/html/body/app-root/div[1]/div[3]/app-dashboard/app-tds-payable-by-taxpayer/div/div/div/div[3]/form/div[2]/div/div/div[2]/div/fieldset/mat-radio-group/div[7]/div/div/div[1]/div[1]/mat-radio-button")
                Threading.Thread.Sleep(500)
            Case "4DA"
                driverChallan.ClickByXpath("/html/body/app-root/div[1]/div[3]/app-dashboard/app-tds-payable-by-taxpayer/div/div/div/div[3]/form/div[2]/div/div/div[2]/div/fieldset/mat-radio-group/div[8]/div/div/div[1]/div[1]/mat-radio-button")
                Threading.Thread.Sleep(500)
            Case "4LA", "94L"
                driverChallan.ClickByXpath("/html/body/app-root/div[1]/div[3]/app-dashboard/app-tds-payable-by-taxpayer/div/div/div/div[3]/form/div[2]/div/div/div[2]/div/fieldset/mat-radio-group/div[9]/div/div/div[1]/div[1]/mat-radio-button")
                Threading.Thread.Sleep(500)
            Case "4LB"
                driverChallan.ClickByXpath("/html/body/app-root/div[1]/div[3]/app-dashboard/app-tds-payable-by-taxpayer/div/div/div/div[3]/form/div[2]/div/div/div[2]/div/fieldset/mat-radio-group/div[10]/div/div/div[1]/div[1]/mat-radio-button")
                Threading.Thread.Sleep(500)
            Case "4LC"
                driverChallan.ClickByXpath("/html/body/app-root/div[1]/div[3]/app-dashboard/app-tds-payable-by-taxpayer/div/div/div/div[3]/form/div[2]/div/div/div[2]/div/fieldset/mat-radio-group/div[11]/div/div/div[1]/div[1]/mat-radio-button")
                Threading.Thread.Sleep(500)
            Case "4LD"
                driverChallan.ClickByXpath("/html/body/app-root/div[1]/div[3]/app-dashboard/app-tds-payable-by-taxpayer/div/div/div/div[3]/form/div[2]/div/div/div[2]/div/fieldset/mat-radio-group/div[12]/div/div/div[1]/div[1]/mat-radio-button")
                Threading.Thread.Sleep(500)
            Case "94C"
                driverChallan.ClickByXpath("/html/body/app-root/div[1]/div[3]/app-dashboard/app-tds-payable-by-taxpayer/div/div/div/div[3]/form/div[2]/div/div/div[2]/div/fieldset/mat-radio-group/div[13]/div/div/div[1]/div[1]/mat-radio-button")
                Threading.Thread.Sleep(500)
            Case "94D"
                driverChallan.ClickByXpath("/html/body/app-root/div[1]/div[3]/app-dashboard/app-tds-payable-by-taxpayer/div/div/div/div[3]/form/div[2]/div/div/div[2]/div/fieldset/mat-radio-group/div[14]/div/div/div[1]/div[1]/mat-radio-button")
                Threading.Thread.Sleep(500)
            Case "94E"
                driverChallan.ClickByXpath("/html/body/app-root/div[1]/div[3]/app-dashboard/app-tds-payable-by-taxpayer/div/div/div/div[3]/form/div[2]/div/div/div[2]/div/fieldset/mat-radio-group/div[15]/div/div/div[1]/div[1]/mat-radio-button")
                Threading.Thread.Sleep(500)
            Case "4EE"
                driverChallan.ClickByXpath("/html/body/app-root/div[1]/div[3]/app-dashboard/app-tds-payable-by-taxpayer/div/div/div/div[3]/form/div[2]/div/div/div[2]/div/fieldset/mat-radio-group/div[16]/div/div/div[1]/div[1]/mat-radio-button")
                Threading.Thread.Sleep(500)
            Case "94F"
                driverChallan.ClickByXpath("/html/body/app-root/div[1]/div[3]/app-dashboard/app-tds-payable-by-taxpayer/div/div/div/div[3]/form/div[2]/div/div/div[2]/div/fieldset/mat-radio-group/div[17]/div/div/div[1]/div[1]/mat-radio-button")
                Threading.Thread.Sleep(500)
            Case "94G"
                driverChallan.ClickByXpath("/html/body/app-root/div[1]/div[3]/app-dashboard/app-tds-payable-by-taxpayer/div/div/div/div[3]/form/div[2]/div/div/div[2]/div/fieldset/mat-radio-group/div[18]/div/div/div[1]/div[1]/mat-radio-button")
                Threading.Thread.Sleep(500)
            Case "94H"
                driverChallan.ClickByXpath("/html/body/app-root/div[1]/div[3]/app-dashboard/app-tds-payable-by-taxpayer/div/div/div/div[3]/form/div[2]/div/div/div[2]/div/fieldset/mat-radio-group/div[19]/div/div/div[1]/div[1]/mat-radio-button")
                Threading.Thread.Sleep(500)
            Case "94I"
                driverChallan.ClickByXpath("/html/body/app-root/div[1]/div[3]/app-dashboard/app-tds-payable-by-taxpayer/div/div/div/div[3]/form/div[2]/div/div/div[2]/div/fieldset/mat-radio-group/div[20]/div/div/div[1]/div[1]/mat-radio-button")
                Threading.Thread.Sleep(500)
        End Select
        ' Continue button; the sub then waits for the breakup page by its URL.
        driverChallan.ClickByXpath("/html/body/app-root/div[1]/div[3]/app-dashboard/app-tds-payable-by-taxpayer/div/div/div/div[3]/div/div[1]/div[2]/button")
        Threading.Thread.Sleep(500)

        ' Waits, a tenth of a second a pass, until the tax breakup page opens; a closed browser
        ' ends the flow, as in loginITD.
        Do
            If driverChallan.IsBrowserOpen() = False Then Exit Sub
            Application.DoEvents()
            Threading.Thread.Sleep(100)
        Loop Until driverChallan.Url() = "https://eportal.incometax.gov.in/iec/foservices/#/dashboard/e-pay-tax/add-tax-breakup-details"

        ' Amounts are typed by field id in the order basic tax, surcharge, cess, interest,
        ' penalty, others, so strSec must have at least seven elements.
        If driverChallan.Url() = "https://eportal.incometax.gov.in/iec/foservices/#/dashboard/e-pay-tax/add-tax-breakup-details" Then
            driverChallan.PerformsendKeysById("basicTax", strSec(1))
            Threading.Thread.Sleep(500)
            driverChallan.PerformsendKeysById("surcharge", strSec(2))
            Threading.Thread.Sleep(500)
            driverChallan.PerformsendKeysById("cess", strSec(3))
            Threading.Thread.Sleep(500)
            driverChallan.PerformsendKeysById("interest", strSec(4))
            Threading.Thread.Sleep(500)
            driverChallan.PerformsendKeysById("penalty", strSec(5))
            Threading.Thread.Sleep(500)
            driverChallan.PerformsendKeysById("others", strSec(6))
        End If
    End Sub
    ''' <summary>
    ''' Fills a 280 challan the same way as Challan281, but it opens a different tile and picks the
    ''' payment code from a dropdown rather than a radio group. strSec(0) is that code and strSec(1)
    ''' to strSec(6) are the amounts.
    ''' </summary>
    Private Sub Challan280(ByVal driverChallan As DriverForAutomation, ByVal strSec() As String, ByVal strAYChallan As String)
        driverChallan.PerformLinkByCssSelector("#navBar-\ 1")
        Threading.Thread.Sleep(300)
        driverChallan.ClickByXpath("/html/body/div[2]/div[2]/div/div/div/span[3]/span/div[2]/button")
        Threading.Thread.Sleep(500)
        driverChallan.ClickByXpath("/html/body/app-root/div[1]/div[3]/app-dashboard/app-e-pay-tax-dashboard/div[1]/div[1]/div[1]/div/div[2]/button")
        Threading.Thread.Sleep(600)
        driverChallan.ClickByXpath("/html/body/app-root/div[1]/div[3]/app-dashboard/app-tiles/div/div[3]/div[1]/div/div[2]/button")
        Threading.Thread.Sleep(500)
        driverChallan.ClickByXpath("/html/body/app-root/div[1]/div[3]/app-dashboard/app-add-tax-applicable-details/div/div/div/div[3]/form/div[1]/div/div[1]/mat-form-field/div/div[1]/div[3]/mat-select")
        Threading.Thread.Sleep(500)
        driverChallan.ClickByXpath("/html/body/div[2]/div[2]/div/div/div/mat-option[" & GetAYIndex(strAYChallan).ToString & "]")
        Threading.Thread.Sleep(500)
        driverChallan.ClickByXpath("/html/body/app-root/div[1]/div[3]/app-dashboard/app-add-tax-applicable-details/div/div/div/div[3]/form/div[1]/div/div[2]/mat-form-field/div/div[1]/div[3]/mat-select/div")
        Threading.Thread.Sleep(100)

        ' Codes map to dropdown option positions: "100" and "300" both pick option 1, "500" picks
        ' 2, "107" picks 3, "108" picks 4, "110" picks 5 and "111" picks 6. An unlisted code
        ' selects no option, and the flow still waits for the breakup page.
        Select Case strSec(0)
            Case "100", "300"
                driverChallan.ClickByXpath("/html/body/div[2]/div[2]/div/div/div/mat-option[1]/span")
                Threading.Thread.Sleep(500)
            Case "500"
                driverChallan.ClickByXpath("/html/body/div[2]/div[2]/div/div/div/mat-option[2]/span")
                Threading.Thread.Sleep(500)
            Case "107"
                driverChallan.ClickByXpath("/html/body/div[2]/div[2]/div/div/div/mat-option[3]/span")
                Threading.Thread.Sleep(500)
            Case "108"
                driverChallan.ClickByXpath("/html/body/div[2]/div[2]/div/div/div/mat-option[4]/span")
                Threading.Thread.Sleep(500)
            Case "110"
                driverChallan.ClickByXpath("/html/body/div[2]/div[2]/div/div/div/mat-option[5]/span")
                Threading.Thread.Sleep(500)
            Case "111"
                driverChallan.ClickByXpath("/html/body/div[2]/div[2]/div/div/div/mat-option[6]/span")
                Threading.Thread.Sleep(500)
        End Select


        ' Same wait as in Challan281, until the tax breakup page URL matches exactly.
        Do
            If driverChallan.IsBrowserOpen() = False Then Exit Sub
            Application.DoEvents()
            Threading.Thread.Sleep(100)
        Loop Until driverChallan.Url() = "https://eportal.incometax.gov.in/iec/foservices/#/dashboard/e-pay-tax/add-tax-breakup-details"
        ' The amount fields and the seven-element need for strSec are the same as in Challan281.
        If driverChallan.Url() = "https://eportal.incometax.gov.in/iec/foservices/#/dashboard/e-pay-tax/add-tax-breakup-details" Then
            driverChallan.PerformsendKeysById("basicTax", strSec(1))
            Threading.Thread.Sleep(500)
            driverChallan.PerformsendKeysById("surcharge", strSec(2))
            Threading.Thread.Sleep(500)
            driverChallan.PerformsendKeysById("cess", strSec(3))
            Threading.Thread.Sleep(500)
            driverChallan.PerformsendKeysById("interest", strSec(4))
            Threading.Thread.Sleep(500)
            driverChallan.PerformsendKeysById("penalty", strSec(5))
            Threading.Thread.Sleep(500)
            driverChallan.PerformsendKeysById("others", strSec(6))
        End If
    End Sub

    ''' <summary>
    ''' Filters challan records on the payment tab between two dates. strFDate and strTDate must
    ''' parse with CDate, and each is re-formatted as dd-MMM-yyyy. For a date of 15 June 2024, the
    ''' field receives "15-Jun-2024" when the current culture uses English month names.
    ''' </summary>
    Private Sub DonloadChallanFile(ByVal driverChallan As DriverForAutomation, ByVal strFDate As String, ByVal strTDate As String)
        ' Resets the page scroll to the top before the nav bar is used.
        driverChallan.PerformScript("document.body.scrollTop = 0; document.documentElement.scrollTop = 0;")
        Threading.Thread.Sleep(600)
        driverChallan.PerformLinkByCssSelector("#navBar-\ 1")
        Threading.Thread.Sleep(300)

        driverChallan.ClickByXpath("/html/body/div[2]/div[2]/div/div/div/span[2]/span/div[2]/button/span")
        ' These waits (3 s, then 2 s, then 1 s) are longer than elsewhere and give the dashboard's
        ' tab group time to load. The third tab header is clicked first, then a button inside the
        ' third tab body.
        Threading.Thread.Sleep(3000)
        driverChallan.ClickByXpath("/html/body/app-root/div[1]/div[3]/app-dashboard/app-e-pay-tax-dashboard/div[1]/div[1]/div[3]/div/mat-tab-group/mat-tab-header/div[2]/div/div/div[3]")
        Threading.Thread.Sleep(2000)
        driverChallan.ClickByXpath("/html/body/app-root/div[1]/div[3]/app-dashboard/app-e-pay-tax-dashboard/div[1]/div[1]/div[3]/div/mat-tab-group/div/mat-tab-body[3]/div/div[1]/button")
        Threading.Thread.Sleep(1000)
        ' Both dates go into the two date inputs of the filter form, from date first and to date
        ' second.
        driverChallan.PerformXPathSendKey("/html/body/app-root/div[1]/div[3]/app-dashboard/app-e-pay-tax-dashboard/div[1]/div[1]/div[3]/div/div[2]/form/div/div[2]/div[3]/div[1]/div/mat-form-field/div/div[1]/div[3]/input", Format(CDate(strFDate), "dd-MMM-yyyy"))
        Threading.Thread.Sleep(300)
        driverChallan.PerformXPathSendKey("/html/body/app-root/div[1]/div[3]/app-dashboard/app-e-pay-tax-dashboard/div[1]/div[1]/div[3]/div/div[2]/form/div/div[2]/div[3]/div[2]/div/mat-form-field/div/div[1]/div[3]/input", Format(CDate(strTDate), "dd-MMM-yyyy"))
        Threading.Thread.Sleep(300)
        ' Submits the date filter; after 300 ms the last click hits a button in the third tab's
        ' body.
        driverChallan.ClickByXpath("/html/body/app-root/div[1]/div[3]/app-dashboard/app-e-pay-tax-dashboard/div[1]/div[1]/div[3]/div/div[2]/form/div/div[3]/div[2]/button")
        Threading.Thread.Sleep(300)
        driverChallan.ClickByXpath("/html/body/app-root/div[1]/div[3]/app-dashboard/app-e-pay-tax-dashboard/div[1]/div[1]/div[3]/div/mat-tab-group/div/mat-tab-body[3]/div/div[3]/button")
    End Sub
    ''' <summary>
    ''' Derives a one-year date window from the challan dates in column 13 of the sheet, scanning
    ''' rows 0 to NonEmptyRowCount - 1. With retType "Revised", a row also needs text in column 0.
    ''' The window ends at the latest of today and every parsed challan date, and starts exactly one
    ''' year before that. It is returned as {from, to} strings in dd/MM/yyyy.
    ''' </summary>
    Function GetDateFromChallan(ByRef sprchallan As FarPoint.Win.Spread.SheetView, ByVal retType As String, ByVal strFYChallan As String) As String()
        Dim dtChallanDate, dtPreviousDate, dtYearstartdate As DateTime
        ' Built from the first four characters of strFYChallan, so "2023-24" gives 01/04/2023. On
        ' the first dated row it is reset to today minus one year, then lowered to any earlier
        ' challan date.
        dtYearstartdate = CDate("01/04/" & Strings.Left(strFYChallan, 4))
        ' Starts at today, so a challan date moves the window end only when it is later than
        ' today.
        dtPreviousDate = DateTime.Today
        Dim intTransCounter As Short = 1, ctr As Integer
        Dim fdate As String
        Dim tdate As String
        Dim strDate() As String
        For ctr = 0 To sprchallan.NonEmptyRowCount - 1
            ' Both branches do the same date work; "Revised" only adds the rule that column 0 must
            ' not be empty.
            If retType = "Revised" Then
                If sprchallan.Cells(ctr, 0).Text <> vbNullString Then
                    If IsDate(sprchallan.Cells(ctr, 13).Text) Then
                        ' Formatting as dd/MM/yyyy and parsing back drops the time part, provided
                        ' the current culture reads dd/MM/yyyy. The comparisons below then work on
                        ' whole dates.
                        dtChallanDate = CDate(CDate(sprchallan.Cells(ctr, 13).Text).ToString("dd/MM/yyyy"))
                        ' intTransCounter is 1 only until the first row with a valid date, so this
                        ' reset happens once. Rows whose column 13 text fails IsDate don't advance
                        ' it.
                        If intTransCounter = 1 Then
                            dtYearstartdate = CDate(dtPreviousDate.AddYears(-1).ToString("dd/MM/yyyy"))
                        End If
                        If dtChallanDate > dtPreviousDate Then
                            dtPreviousDate = dtChallanDate
                        End If
                        If dtYearstartdate > dtChallanDate Then
                            dtYearstartdate = dtChallanDate
                        End If
                        intTransCounter = intTransCounter + 1
                    End If
                End If
            Else
                ' Same steps as the "Revised" branch, without the column 0 check.
                If IsDate(sprchallan.Cells(ctr, 13).Text) Then
                    dtChallanDate = CDate(CDate(sprchallan.Cells(ctr, 13).Text).ToString("dd/MM/yyyy"))
                    If intTransCounter = 1 Then
                        dtYearstartdate = CDate(dtPreviousDate.AddYears(-1).ToString("dd/MM/yyyy"))
                    End If
                    If dtChallanDate > dtPreviousDate Then
                        dtPreviousDate = dtChallanDate
                    End If
                    If dtYearstartdate > dtChallanDate Then
                        dtYearstartdate = dtChallanDate
                    End If


                    intTransCounter = intTransCounter + 1
                End If
            End If

        Next
        ' The pair depends only on the latest date found. If today is 10/05/2024 and the latest
        ' challan is dated 15/06/2024, the result is {"15/06/2023", "15/06/2024"}. If every
        ' challan is dated before today, or no row has a date, the result runs from today one year
        ' ago to today.
        fdate = dtPreviousDate.AddYears(-1).ToString("dd/MM/yyyy")
        tdate = dtPreviousDate.ToString("dd/MM/yyyy")
        strDate = {fdate, tdate}
        Return strDate

    End Function


End Class
