' Fills the online tax payment pages for a Form 26QB property-sale payment from this form's
' controls and its payment grid, and opens Internet Explorer for subsequent and demand payments.
' EPaymentByNSDL drives a browser through a step-by-step web form with a DriverForAutomation
' object. It types each field by element name, pauses between actions, and at each page boundary
' polls until the site shows the next step as current. The two IE handlers use late-bound COM
' objects, which is why Option Strict is off, and they fill a page form named OfflineSbi. A
' licence check gates both IE paths, and the hover and leave handlers have empty bodies.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports RestSharp
Imports RestSharp.Authenticators
Imports Newtonsoft.Json
Imports System.Threading

Partial Public Class frmForm26QB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the web form page by page from the controls: parties and PANs, then addresses, then
    ''' property, dates and amounts. The method ends once the site's fourth step becomes current,
    ''' leaving the browser open for the user. It exits quietly whenever the browser is closed.
    ''' </summary>
    Private Sub EPaymentByNSDL()
        ' An empty browser setting falls back to Chrome; the choice is stored back into the shared
        ' field, so later calls reuse it.
        If strWebbrowser = vbNullString Then strWebbrowser = "Chrome"
        Dim objDriver As New DriverForAutomation(strWebbrowser)
        objDriver.Navigate("https://onlineservices.tin.egov-nsdl.com/etaxnew/tdsnontds.jsp")
        System.Windows.Forms.Application.DoEvents()
        Thread.Sleep(300)

        objDriver.ClickByXpath("/html/body/div[2]/div[2]/div[2]/form/div[3]/div[1]/section/div/div/a")
        Thread.Sleep(300)

        ' When the first option is not checked, the second one is checked on the form as well.
        ' This keeps the form matching the choice sent to the site.
        If optMajor1.Checked = True Then
            objDriver.PerformXPath("//*[@id='0020']")
        Else
            optMajor2.Checked = True
            objDriver.PerformXPath("//*[@id='0021']")
        End If
        Thread.Sleep(300)

        objDriver.ClickByXpath("/html/body/div[2]/div[2]/div[2]/div[2]/div/section/div/form/div/div[2]/section[1]/div[6]/div/div/input")
        Thread.Sleep(300)

        ' Any text other than "Resident" is rewritten to "Non Resident" on the form, so the combo
        ' shows the option that was actually picked on the site.
        If cboTransferorResident.Text = "Resident" Then
            objDriver.PerformXPath("//*[@id='Indian']")
        Else
            cboTransferorResident.Text = "Non Resident"
            objDriver.PerformXPath("//*[@id='NRI']")
        End If

        Thread.Sleep(100)
        objDriver.PerformsendKeysByName("PAN_purchaser", txtTransfereePAN.Text)
        Thread.Sleep(300)

        objDriver.PerformsendKeysByName("purchaserPANCategory", cboTransfereePANCategory.Text)
        Thread.Sleep(300)

        objDriver.PerformsendKeysByName("PAN_purchaser_confirm", txtTransfereePAN.Text)
        Thread.Sleep(300)

        objDriver.PerformsendKeysByName("PAN_seller", txtTransferorPAN.Text)
        Thread.Sleep(300)

        objDriver.PerformsendKeysByName("sellerPANCategory", cboTransferorPANCategory.Text)
        Thread.Sleep(300)

        objDriver.PerformsendKeysByName("PAN_seller_confirm", txtTransferorPAN.Text)
        Thread.Sleep(300)

        ' Waits for the site to mark the second step's header as current before typing addresses
        ' on that page. DoEvents keeps this form responsive while waiting. A closed browser or an
        ' empty URL ends the whole fill, not just the loop.
        Do
            If objDriver.IsBrowserOpen = False Then Exit Sub 'User Close Browser Window
            If objDriver.Url = "" Then Exit Sub
            System.Windows.Forms.Application.DoEvents()
        Loop While objDriver.GetClassTextbyId("steps-uid-0-h-1") <> "title current"

        Thread.Sleep(300)
        objDriver.PerformsendKeysByName("Add_Line2", txtTransfereePremises.Text)
        Thread.Sleep(300)
        objDriver.PerformsendKeysByName("Add_Line1", txtTransfereeFlat.Text)
        Thread.Sleep(300)
        objDriver.PerformsendKeysByName("Add_Line3", txtTransfereeRoad.Text)
        Thread.Sleep(300)
        objDriver.PerformsendKeysByName("Add_Line5", txtTransfereeCity.Text)
        Thread.Sleep(300)
        objDriver.PerformsendKeysByName("Add_State", cboTransfereeState.Text)
        Thread.Sleep(300)
        objDriver.PerformsendKeysByName("Add_PIN", txtTransfereePIN.Text)
        Thread.Sleep(300)
        objDriver.PerformsendKeysByName("Add_EMAIL", txtTransfereeEmail.Text)
        Thread.Sleep(300)
        objDriver.PerformsendKeysByName("Add_MOBILE", txtTransfereeMobileNo.Text)
        Thread.Sleep(300)

        ' The buyer and seller combos are typed as text into their fields, like every other value
        ' here, rather than picked by index.
        objDriver.PerformsendKeysByName("Buyer", cboTransferee.Text)
        Thread.Sleep(300)

        objDriver.PerformsendKeysByName("transferer_Add_Line2", txtTransferorPremises.Text)
        Thread.Sleep(300)
        objDriver.PerformsendKeysByName("transferer_Add_Line1", txtTransferorFlat.Text)
        Thread.Sleep(300)
        objDriver.PerformsendKeysByName("transferer_Add_Line3", txtTransferorRoad.Text)
        Thread.Sleep(300)
        objDriver.PerformsendKeysByName("transferer_Add_Line5", txtTransferorCity.Text)
        Thread.Sleep(300)
        objDriver.PerformsendKeysByName("transferer_Add_State", cboTransferorState.Text)
        Thread.Sleep(300)
        objDriver.PerformsendKeysByName("transferer_Add_PIN", txtTransferorPIN.Text)
        Thread.Sleep(300)
        objDriver.PerformsendKeysByName("transferer_Add_EMAIL", txtTransferorEmail.Text)
        Thread.Sleep(300)
        objDriver.PerformsendKeysByName("transferer_Add_MOBILE", txtTransferorMobileNo.Text)
        Thread.Sleep(300)
        objDriver.PerformsendKeysByName("Seller", cboTransferor.Text)
        Thread.Sleep(300)

        ' Same wait as above, for the third step, which holds the property fields.
        Do
            If objDriver.IsBrowserOpen = False Then Exit Sub 'User Close Browser Window
            If objDriver.Url = "" Then Exit Sub
            System.Windows.Forms.Application.DoEvents()
        Loop While objDriver.GetClassTextbyId("steps-uid-0-h-2") <> "title current"

        objDriver.PerformsendKeysByName("propertyType", cboPropertype.Text)
        Thread.Sleep(300)
        objDriver.PerformsendKeysByName("p_Add_Line2", txtPropertyPremises.Text)
        Thread.Sleep(300)
        objDriver.PerformsendKeysByName("p_Add_Line1", txtPropertyFlat.Text)
        Thread.Sleep(300)
        objDriver.PerformsendKeysByName("p_Add_Line3", txtPropertyRoad.Text)
        Thread.Sleep(300)
        objDriver.PerformsendKeysByName("p_Add_Line5", txtPropertyCity.Text)
        Thread.Sleep(300)
        objDriver.PerformsendKeysByName("p_Add_State", cboPropertyState.Text)
        Thread.Sleep(300)
        objDriver.PerformsendKeysByName("p_Add_PIN", txtPropertyPIN.Text)
        Thread.Sleep(500)

        ' The date is day/month/year, split at "/", "-" or ".". Day and year are chosen by option
        ' value, but month is chosen by index, so month 3 selects the fourth option, counting from
        ' 0. Text that is not a date leaves all three dropdowns unchanged.
        If IsDate(txtAgreementDate.Text) = True Then
            objDriver.ClickByXpath("/html/body/div[2]/div[2]/div[2]/div[2]/div/section/div/form/div/div[2]/section[3]/div[8]/div/div/select[1]")
            objDriver.PerformDropdownselectByValueByName("agmt_day", txtAgreementDate.Text.Split("/"c, "-"c, "."c)(0))
            Thread.Sleep(300)
            objDriver.PerformDropdownselectByIndexByName("agmt_month", CInt(txtAgreementDate.Text.Split("/"c, "-"c, "."c)(1)))
            Thread.Sleep(300)
            objDriver.PerformDropdownselectByValueByName("agmt_year", txtAgreementDate.Text.Split("/"c, "-"c, "."c)(2))
            Thread.Sleep(300)
        End If
        Thread.Sleep(300)

        objDriver.PerformsendKeysByName("totalPropertyValue", txtTotalConsideration.Text)
        Thread.Sleep(300)
        objDriver.PerformsendKeysByName("stampdutyvalue", txtTotalPayment.Text)
        Thread.Sleep(300)

        objDriver.PerformsendKeysByName("higherstampdutyconsideration", cboLumpsum.Text)
        objDriver.PerformsendKeysByName("paymentType", cboPayementType.Text)
        Thread.Sleep(300)

        objDriver.PerformsendKeysByName("lastinstallment", cboInstallment.Text)
        Thread.Sleep(300)

        objDriver.PerformsendKeysByName("totalamountinpreviousinstallment", txtTotalAmtPaid.Text)
        Thread.Sleep(500)

        ' The payment date is read from the first row, column 1, of the payment grid. It follows
        ' the same split and month-by-index rule as the agreement date.
        If IsDate(sprPaymentDetails_Sheet1.Cells(0, 1).Text) = True Then
            objDriver.ClickByXpath("/html/body/div[2]/div[2]/div[2]/div[2]/div/section/div/form/div/div[2]/section[3]/div[15]/div[1]/div/select[1]")
            objDriver.PerformDropdownselectByValueByName("pymntDay", sprPaymentDetails_Sheet1.Cells(0, 1).Text.Split("/"c, "-"c, "."c)(0))
            Thread.Sleep(300)
            objDriver.PerformDropdownselectByIndexByName("pymntMonth", CInt(sprPaymentDetails_Sheet1.Cells(0, 1).Text.Split("/"c, "-"c, "."c)(1)))
            Thread.Sleep(300)
            objDriver.PerformDropdownselectByValueByName("pymntYear", sprPaymentDetails_Sheet1.Cells(0, 1).Text.Split("/"c, "-"c, "."c)(2))
            Thread.Sleep(300)
        End If
        Thread.Sleep(500)

        ' The deduction date is read from the first row, column 4, of the grid. When that cell is
        ' not a date, the three deduction dropdowns are left alone.
        If IsDate(sprPaymentDetails_Sheet1.Cells(0, 4).Text) = True Then
            objDriver.ClickByXpath("/html/body/div[2]/div[2]/div[2]/div[2]/div/section/div/form/div/div[2]/section[3]/div[16]/div[1]/div/select[1]")
            objDriver.PerformDropdownselectByValueByName("deductionDay", sprPaymentDetails_Sheet1.Cells(0, 4).Text.Split("/"c, "-"c, "."c)(0))
            Thread.Sleep(300)
            objDriver.PerformDropdownselectByIndexByName("deductionMonth", CInt(sprPaymentDetails_Sheet1.Cells(0, 4).Text.Split("/"c, "-"c, "."c)(1)))
            Thread.Sleep(500)
            objDriver.PerformDropdownselectByValueByName("deductionYear", sprPaymentDetails_Sheet1.Cells(0, 4).Text.Split("/"c, "-"c, "."c)(2))
        End If
        Thread.Sleep(300)

        ' Splits the amount paid into place values for the site's Crores, Lakh, Thousands,
        ' Hundreds, Tens and Ones dropdowns, each selected by index. For 12345678 the code gives
        ' Crores 1, which leaves 2345678. Lakh is then 23, leaving 45678, and Thousands is 45,
        ' leaving 678. Hundreds is 6, Tens is 7 and Ones is 8.
        lnReminderTax = txtTotalAmtPaid.Text
        lnTaxPartDigits = Int(lnReminderTax / 10000000)
        ' A place worth 0 is skipped, so its dropdown keeps whatever the page already shows.
        If lnTaxPartDigits > 0 Then
            objDriver.PerformDropdownselectByIndexByName("Crores", lnTaxPartDigits)
        End If

        ' This subtraction always runs, whereas in the places below it runs only inside the If.
        ' The result is the same either way, since subtracting 0 times the place changes nothing.
        lnReminderTax = lnReminderTax - lnTaxPartDigits * 10000000
        lnTaxPartDigits = Int(lnReminderTax / 100000)
        If lnTaxPartDigits > 0 Then
            objDriver.PerformDropdownselectByIndexByName("Lakh", lnTaxPartDigits)
        End If

        lnReminderTax = lnReminderTax - lnTaxPartDigits * 100000
        lnTaxPartDigits = Int(lnReminderTax / 1000)
        If lnTaxPartDigits > 0 Then
            objDriver.PerformDropdownselectByIndexByName("Thousands", lnTaxPartDigits)
            lnReminderTax = lnReminderTax - lnTaxPartDigits * 1000
        End If

        lnTaxPartDigits = Int(lnReminderTax / 100)
        If lnTaxPartDigits > 0 Then
            objDriver.PerformDropdownselectByIndexByName("Hundreds", lnTaxPartDigits)
            lnReminderTax = lnReminderTax - lnTaxPartDigits * 100
        End If

        lnTaxPartDigits = Int(lnReminderTax / 10)
        If lnTaxPartDigits > 0 Then
            objDriver.PerformDropdownselectByIndexByName("Tens", lnTaxPartDigits)
            lnReminderTax = lnReminderTax - lnTaxPartDigits * 10
        End If

        ' Ones is selected even when it is 0, unlike every higher place.
        objDriver.PerformDropdownselectByIndexByName("Ones", lnReminderTax)

        Thread.Sleep(500)
        ' After the dropdowns, the same amount is also typed in full into the entered-value field.
        objDriver.PerformsendKeysByName("value_entered_user", txtTotalAmtPaid.Text)
        Thread.Sleep(500)
        objDriver.PerformsendKeysByName("TDS_rate", txtTDSPer.Text)
        Thread.Sleep(500)
        objDriver.PerformsendKeysByName("TDS_amt", txtTDS.Text)
        Thread.Sleep(500)
        objDriver.PerformsendKeysByName("interest", txtInterest.Text)
        Thread.Sleep(500)
        objDriver.PerformsendKeysByName("fee", txtFee.Text)
        Thread.Sleep(500)
        objDriver.PerformsendKeysByName("totalPayment", txtTotalPayment.Text)
        Thread.Sleep(500)
        objDriver.PerformsendKeysByName("value_in_words", txtAmtInWords.Text)
        Thread.Sleep(500)

        ' Waits until the fourth step is current, which ends the fill; the method returns with
        ' nothing more to do.
        Do
            If objDriver.IsBrowserOpen = False Then Exit Sub 'User Close Browser Window
            If objDriver.Url = "" Then Exit Sub
            System.Windows.Forms.Application.DoEvents()
        Loop While objDriver.GetClassTextbyId("steps-uid-0-h-3") <> "title current"

    End Sub

    ''' <summary>
    ''' Opens Internet Explorer on the offline payment page and fills both PANs and the
    ''' acknowledgement number from this form. The licence must not be an expired demo.
    ''' </summary>
    Private Sub btnEPaymentSubSequent_Click(sender As Object, e As EventArgs) Handles btnEPaymentSubSequent.Click
        ' A failure below, such as a missing Internet Explorer or a missing form field, ends the
        ' click with its message.
        On Error GoTo IEError
        If LicenseType = License_Type.DEMO_EXPIRED Then
            MsgBox("Demo Version Expired.Challan will be completly filled with master data for e-Payment." & vbCrLf & "This feature available only with License Version" + vbCrLf + ("Pleasse contact Example Software Services Pvt. Ltd. " + vbCrLf + "PhNo. (0000) 5550100 Fax: (0000) 5550199"), MsgBoxStyle.Exclamation)
        Else
            ' A late-bound Object lets the COM browser's properties be used without a reference to
            ' its type library.
            Dim objIE As Object

            objIE = CreateObject("InternetExplorer.Application")
            objIE.Visible = True
            objIE.AddressBar = False
            objIE.Navigate("https://onlineservices.tin.nsdl.com/etaxnew/PopServletOffline")

            ' Waits for navigation to finish, pumping messages so this window still repaints.
            Do While objIE.Busy
                Application.DoEvents()
            Loop

            ' readyState 4 is the COM browser's complete state; the page fields are read only
            ' after it is reached.
            Do While objIE.readyState <> 4
                'Do nothing
            Loop

            objIE.Document.Forms("OfflineSbi").elements("PANPurchaser").value = txtTransfereePAN.Text
            objIE.Document.Forms("OfflineSbi").elements("PANSeller").value = txtTransferorPAN.Text
            objIE.Document.Forms("OfflineSbi").elements("ack_no").value = txtAckNo.Text
            ' The assessment year is always set to the option at index 1, whatever year the form
            ' shows.
            objIE.Document.Forms("OfflineSbi").elements("AssessYear").SelectedIndex = 1
        End If
        ' Exit Sub keeps a successful run from falling into the error handler below.
        Exit Sub
IEError:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' The print title joins the assessee name, the form number, the financial-year label and the
    ''' month.
    ''' </summary>
    Private Sub btnPreviewPrintTable_Click(sender As Object, e As EventArgs) Handles btnPreviewPrintTable.Click
        PrintSpreadSheet(sprPaymentDetails, strAssesseeName & "- Form No. 26QB - Details of Payment /" & lblFY.Text & "/" & cboMonth.Text, "GalreRen Challan")
    End Sub

    ''' <summary>
    ''' This handler and every hover and leave handler down to cmdFill2 have empty bodies. The
    ''' Handles clause keeps each one attached to its event, but none of them does anything.
    ''' </summary>
    Private Sub btnClose_MouseHover(sender As Object, e As EventArgs) Handles btnClose.MouseHover
    End Sub

    Private Sub btnClose_MouseLeave(sender As Object, e As EventArgs) Handles btnClose.MouseLeave
    End Sub

    Private Sub btnEPayment_MouseHover(sender As Object, e As EventArgs) Handles btnEPayment.MouseHover
    End Sub

    Private Sub btnEPayment_MouseLeave(sender As Object, e As EventArgs) Handles btnEPayment.MouseLeave
    End Sub

    Private Sub btnEPaymentSubSequent_MouseHover(sender As Object, e As EventArgs) Handles btnEPaymentSubSequent.MouseHover
    End Sub

    Private Sub btnEPaymentSubSequent_MouseLeave(sender As Object, e As EventArgs) Handles btnEPaymentSubSequent.MouseLeave
    End Sub

    Private Sub btnPreview_MouseHover(sender As Object, e As EventArgs) Handles btnPreview.MouseHover
    End Sub

    Private Sub btnPreview_MouseLeave(sender As Object, e As EventArgs) Handles btnPreview.MouseLeave
    End Sub

    Private Sub btnPreviewPrintTable_MouseHover(sender As Object, e As EventArgs) Handles btnPreviewPrintTable.MouseHover
    End Sub

    Private Sub btnPreviewPrintTable_MouseLeave(sender As Object, e As EventArgs) Handles btnPreviewPrintTable.MouseLeave
    End Sub

    Private Sub btnPrint_MouseHover(sender As Object, e As EventArgs) Handles btnPrint.MouseHover
    End Sub

    Private Sub btnPrint_MouseLeave(sender As Object, e As EventArgs) Handles btnPrint.MouseLeave
    End Sub

    Private Sub btnSave_MouseHover(sender As Object, e As EventArgs) Handles btnSave.MouseHover
    End Sub

    Private Sub btnSave_MouseLeave(sender As Object, e As EventArgs) Handles btnSave.MouseLeave
    End Sub

    Private Sub cmdFill1_MouseHover(sender As Object, e As EventArgs) Handles cmdFill1.MouseHover
    End Sub

    Private Sub cmdFill1_MouseLeave(sender As Object, e As EventArgs) Handles cmdFill1.MouseLeave
    End Sub

    Private Sub cmdFill2_MouseHover(sender As Object, e As EventArgs) Handles cmdFill2.MouseHover
    End Sub

    Private Sub cmdFill2_MouseLeave(sender As Object, e As EventArgs) Handles cmdFill2.MouseLeave
    End Sub

    ''' <summary>
    ''' Like the subsequent-payment click, this opens Internet Explorer and fills the PANs and
    ''' acknowledgement number. Before filling, it first runs the page's own script to switch to
    ''' payment against a demand.
    ''' </summary>
    Private Sub btnDemandPayment_Click(sender As Object, e As EventArgs) Handles btnDemandPayment.Click
        If LicenseType = License_Type.DEMO_EXPIRED Then
            MsgBox("Demo Version Expired.Challan will be completly filled with master data for e-Payment." & vbCrLf & "This feature available only with License Version" + vbCrLf + ("Pleasse contact Example Software Services Pvt. Ltd. " + vbCrLf + "PhNo. (0000) 5550100 Fax: (0000) 5550199"), MsgBoxStyle.Exclamation)
        Else
            ' Errors are caught only after the licence check, so the demo message path is not
            ' affected; one ends the click with its message.
            On Error GoTo L4
            Dim objIE As Object

            ' A new browser instance is created on each click; it is not reused between clicks.
            objIE = CreateObject("InternetExplorer.Application")
            objIE.Visible = True
            objIE.AddressBar = False
            objIE.Navigate("https://onlineservices.tin.egov-nsdl.com/etaxnew/tdsnontds.jsp")

            Do While objIE.Busy
                Application.DoEvents()
            Loop

            Do While objIE.readyState <> 4
                'Do nothing
            Loop

            ' Calls sendRequestDemand in the loaded page through its window object. That page then
            ' loads again, so the busy and ready waits below are repeated before any field is
            ' touched.
            objIE.Document.parentwindow.execScript("sendRequestDemand(""PaymentAgainstDemand"");", "javascript")

            Do While objIE.Busy
                Application.DoEvents()
            Loop

            Do While objIE.readyState <> 4
                'Do nothing
            Loop

            objIE.Document.Forms("OfflineSbi").elements("PANPurchaser").value = txtTransfereePAN.Text
            objIE.Document.Forms("OfflineSbi").elements("PANSeller").value = txtTransferorPAN.Text
            objIE.Document.Forms("OfflineSbi").elements("ack_no").value = txtAckNo.Text
            ' Maps the financial-year label to a dropdown index: 2015-2016 gives 1, 2014-2015
            ' gives 2 and 2013-2014 gives 3. Any other year leaves the assessment year as the page
            ' loaded it.
            Select Case lblFY.Text
                Case "2015-2016"
                    objIE.Document.Forms("OfflineSbi").elements("AssessYear").SelectedIndex = 1
                Case "2014-2015"
                    objIE.Document.Forms("OfflineSbi").elements("AssessYear").SelectedIndex = 2
                Case "2013-2014"
                    objIE.Document.Forms("OfflineSbi").elements("AssessYear").SelectedIndex = 3
            End Select
L3:
            Return
            Resume L3
' Reached on any error after the licence check; it shows the error text and the click then ends.
L4:
            MsgBox(Err.Description, MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Empty hover and leave handlers for the demand payment button.
    ''' </summary>
    Private Sub btnDemandPayment_MouseHover(sender As Object, e As EventArgs) Handles btnDemandPayment.MouseHover
    End Sub

    Private Sub btnDemandPayment_MouseLeave(sender As Object, e As EventArgs) Handles btnDemandPayment.MouseLeave
    End Sub

End Class
