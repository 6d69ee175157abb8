' Fills a Crystal Reports challan layout from this form's controls for preview or printing, and
' sends the same data to the online payment page through an embedded browser or a Chrome
' automation driver. Preview and print both reload the report file into the shared ReportToView,
' run Populate285 to write each text object, and then apply A4 paper and the margins typed in
' txtLeft and txtTop. Those margins are saved first when blnMarginChange has been set by the
' margin boxes' TextChanged handlers. The total amount is split into crore, lakh, thousand,
' hundred, ten and unit parts, both for the printed words and for the web form's fields. Each
' e-payment button goes on only when LicenseType is not DEMO_EXPIRED.
Partial Public Class frmChallan285
    Inherits System.Windows.Forms.Form

#Region "  Report Coading  285"

    ''' <summary>
    ''' Writes every challan field into ReportToView through SetCrText, so ReportToView must already
    ''' hold the loaded Challan285 report before this runs. Values come from this form's controls,
    ''' except the file number.
    ''' </summary>
    Private Sub Populate285()


        ' With Resume Next, a statement that fails is skipped and the rest still runs, so the
        ' cursor reset at the end is always reached.
        On Error Resume Next

        Me.Cursor = Cursors.WaitCursor

        ' The file number is read from frmAssesseeIndex's default instance, so that form's current
        ' text is used.
        SetCrText(ReportToView, "txtFileNo", frmAssesseeIndex.txtFileNo.Text)
        SetCrText(ReportToView, "txtPAN", txtPAN.Text)
        If chkPANBarCode.Checked = False Then
            ' Only when chkPANBarCode is unchecked; the PAN is upper-cased and wrapped in
            ' asterisks.
            SetCrText(ReportToView, "txtPANBarCode", "*" & txtPAN.Text.ToUpper & "*")
        End If
        SetCrText(ReportToView, "txtFY", lblFY.Text)
        SetCrText(ReportToView, "txtName", txtName.Text)

        'Address 
        Dim strAddress As String

        ' Builds one address line, joining the parts with ", " and adding the state after " - ".
        ' With all five lines and the state filled, it gives "L1, L2, L3, L4, L5 - State". When
        ' the leading parts are empty, the first non-empty part starts the text with no separator
        ' before it.
        strAddress = txtAddress1.Text
        If strAddress <> "" Then
            strAddress = strAddress & ", " & txtAddress2.Text
        Else
            strAddress = txtAddress2.Text
        End If
        If strAddress <> "" Then
            If txtAddress3.Text <> "" Then strAddress = strAddress & ", " & txtAddress3.Text
        Else
            strAddress = txtAddress3.Text
        End If
        If strAddress <> "" Then
            If txtAddress4.Text <> "" Then strAddress = strAddress & ", " & txtAddress4.Text
        Else
            strAddress = txtAddress4.Text
        End If
        If strAddress <> "" Then
            If txtAddress5.Text <> "" Then strAddress = strAddress & ", " & txtAddress5.Text
        Else
            strAddress = txtAddress5.Text
        End If
        If strAddress <> "" Then
            If cboState.Text <> "" Then strAddress = strAddress & " - " & cboState.Text
        Else
            strAddress = cboState.Text
        End If

        SetCrText(ReportToView, "txtAddress1", strAddress)
        SetCrText(ReportToView, "txtPIN", txtPin.Text)
        SetCrText(ReportToView, "txtTelNo", txtPhone.Text)

        ' Each selected levy option writes the same mark character into its box, and unselected
        ' boxes keep the report's own content. The same marks are set again for the txtLevyPayable
        ' fields further down.
        If radLevyPayablebyTaxPayer.Checked = True Then SetCrText(ReportToView, "txtPaymentLevyDeductor", "ü")
        If radLevyOnDemandRaise.Checked = True Then SetCrText(ReportToView, "txtPaymentLevyDemand", "ü")
        If radLevyMisc.Checked = True Then SetCrText(ReportToView, "txtPaymentLevyMisc", "ü")

        SetCrText(ReportToView, "txtEqualizationLevy", txtEqualisationLevy.Text)
        SetCrText(ReportToView, "txtInterest", txtInterest.Text)
        SetCrText(ReportToView, "txtPenalty", txtPenalty.Text)
        SetCrText(ReportToView, "txtOthers", txtOther.Text)
        SetCrText(ReportToView, "txtTotal", txtTotal.Text)

        'txtRupees
        Dim str As String, i As Integer

        ' The amount is spread into words only for a positive total; otherwise the word boxes keep
        ' the report's defaults.
        If Val(txtTotal.Text) > 0 Then
            Dim lngAmt As Long, lngRup As Long
            ' Val reads leading digits only, and storing its Double result in a Long rounds away
            ' any fraction.
            lngAmt = Val(txtTotal.Text)
            lngRup = lngAmt
            'Cores 
            Dim lngPart As Long
            ' Integer division peels off each place value, and the remainder carries on. For
            ' 12345678: crores 1, lakhs 23, thousands 45, hundreds 6, tens 7, units 8.
            lngPart = (lngRup \ (10000000))
            ' The crore box is written only when non-zero; unlike the later places, it gets no
            ' "--" placeholder.
            If lngPart > 0 Then str = GalreRen_TDS.AmtPartToWords(lngPart) : SetCrText(ReportToView, "txtCrores1", str)
            lngRup = lngRup - (lngPart * 10000000)
            'Lacs 
            lngPart = (lngRup \ (100000))
            If lngPart > 0 Then
                str = GalreRen_TDS.AmtPartToWords(lngPart)
                ' Splits the words at the first space: the first word goes to txtLacs1 and the
                ' rest to txtLacs2. InStr returns 0 when there is no space, which If treats as
                ' False, so the whole text goes to txtLacs1.
                i = InStr(1, str, " ", CompareMethod.Text)
                If i Then
                    SetCrText(ReportToView, "txtLacs1", Strings.Left(str, i - 1))
                    SetCrText(ReportToView, "txtLacs2", Mid(str, i + 1))
                Else
                    SetCrText(ReportToView, "txtLacs1", str)
                End If
            Else
                ' "--" fills a place whose value is zero.
                SetCrText(ReportToView, "txtLacs1", "--")
            End If
            lngRup = lngRup - (lngPart * 100000)
            'Thousand 
            lngPart = (lngRup \ 1000)
            If lngPart > 0 Then
                ' Same first-space split as the lakh part.
                str = GalreRen_TDS.AmtPartToWords(lngPart)
                i = InStr(1, str, " ", CompareMethod.Text)
                If i Then
                    SetCrText(ReportToView, "txtThousand1", Strings.Left(str, i - 1))
                    SetCrText(ReportToView, "txtThousand2", Mid(str, i + 1))
                Else
                    SetCrText(ReportToView, "txtThousand1", str)
                End If
            Else
                SetCrText(ReportToView, "txtThousand1", "--")
            End If
            lngRup = lngRup - (lngPart * 1000)
            'Hundred 
            lngPart = (lngRup \ 100)
            If lngPart > 0 Then
                ' The hundreds part is a single digit from 1 to 9 here.
                SetCrText(ReportToView, "txthundred", GalreRen_TDS.AmtPartToWords(lngPart))
            Else
                SetCrText(ReportToView, "txthundred", "--")
            End If
            lngRup = lngRup - (lngPart * 100)
            'Tens 
            lngPart = (lngRup \ 10)
            If lngPart > 0 Then
                SetCrText(ReportToView, "txtTen", GalreRen_TDS.AmtPartToWords(lngPart))
            Else
                SetCrText(ReportToView, "txtTen", "--")
            End If
            lngRup = lngRup - (lngPart * 10)
            'Units
            If lngRup > 0 Then
                ' What is left here is the units digit, 1 to 9.
                SetCrText(ReportToView, "txtUnit", GalreRen_TDS.AmtPartToWords(lngRup))
            Else
                SetCrText(ReportToView, "txtUnit", "--")
            End If

        End If

        SetCrText(ReportToView, "txtChequeNo", txtChequeNo.Text)
        SetCrText(ReportToView, "txtChqDate", mskChequeDate.Text)
        SetCrText(ReportToView, "txtDrawnOn", cboBankName.Text)
        SetCrText(ReportToView, "txtChallanDate", mskChallanDate.Text)

        Dim strPayer As String = ""
        If txtTotal.Text <> "" Then
            ' The whole total in words for the payer section. If CLng fails on non-numeric text,
            ' Resume Next skips the assignment and strPayer keeps its initial value.
            strPayer = GalreRen_TDS.AmtToWords(CLng(txtTotal.Text)) & " only"
        End If

        ' The payer section repeats PAN, name, cheque, amount, bank and year from the same
        ' controls.
        SetCrText(ReportToView, "txtPayerPAN", txtPAN.Text)
        SetCrText(ReportToView, "txtPayerName", txtName.Text)
        SetCrText(ReportToView, "txtPayerChequeNo", txtChequeNo.Text)
        SetCrText(ReportToView, "txtPayerRs", txtTotal.Text)
        SetCrText(ReportToView, "txtPayerInWords", strPayer)
        SetCrText(ReportToView, "txtPayerBankName", cboBankName.Text)
        SetCrText(ReportToView, "txtPayerFY", lblFY.Text)

        If radLevyPayablebyTaxPayer.Checked = True Then
            SetCrText(ReportToView, "txtLevyPayableDeductor", "ü")
        End If
        If radLevyOnDemandRaise.Checked = True Then
            SetCrText(ReportToView, "txtLevyPayableDemand", "ü")
        End If
        If radLevyMisc.Checked = True Then
            SetCrText(ReportToView, "txtLevyPayableMisc", "ü")
        End If
        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Rebuilds the report and shows it in frmPreview's viewer. The report file is loaded before
    ''' Populate285, and the margins are applied after it.
    ''' </summary>
    Private Sub btnPreview_Click(sender As Object, e As EventArgs) Handles btnPreview.Click

        Me.Cursor = Cursors.WaitCursor

        ' Margins are stored under "Challan285" only when changed since the last save, and the
        ' flag is cleared so the next run skips the save.
        If blnMarginChange = True Then
            AddUpdateMargin("Challan285", Val(txtLeft.Text), Val(txtTop.Text))
            blnMarginChange = False
        End If
        ' The previous report is closed before ReportToView is replaced by a new document.
        CloseReportToView()
        ReportToView = Nothing
        ReportToView = New CrystalDecisions.CrystalReports.Engine.ReportDocument
        ' Loaded from the Reports folder under the application's startup path; Populate285 writes
        ' into this document.
        ReportToView.Load(Application.StartupPath & "\Reports\Challan285.rpt", CrystalDecisions.Shared.OpenReportMethod.OpenReportByDefault)
        Call Populate285()
        ReportToView.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
        Dim m_MarginInfo As CrystalDecisions.Shared.PageMargins
        ' PageMargins are in twips, and one millimetre is about 56.7 twips, so an entry of 10
        ' gives 567.
        m_MarginInfo.leftMargin = Val(txtLeft.Text) * 56.7
        m_MarginInfo.topMargin = Val(txtTop.Text) * 56.7
        ReportToView.PrintOptions.ApplyPageMargins(m_MarginInfo)
        ' The viewer is bound to the freshly filled ReportToView before the form is shown.
        frmPreview.CrystalReportViewer1.ReportSource = ReportToView
        frmPreview.Show()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Same load, fill, paper and margin steps as preview, ending by showing frmPrint instead of
    ''' the viewer.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click

        Me.Cursor = Cursors.WaitCursor

        If blnMarginChange = True Then
            AddUpdateMargin("Challan285", Val(txtLeft.Text), Val(txtTop.Text))
            blnMarginChange = False
        End If
        ' A new document each run, so text written by an earlier run is not carried over.
        ReportToView = Nothing
        ReportToView = New CrystalDecisions.CrystalReports.Engine.ReportDocument
        ReportToView.Load(Application.StartupPath & "\Reports\Challan285.rpt", CrystalDecisions.Shared.OpenReportMethod.OpenReportByDefault)
        Call Populate285()
        ReportToView.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
        Dim m_MarginInfo As CrystalDecisions.Shared.PageMargins
        m_MarginInfo.leftMargin = Val(txtLeft.Text) * 56.7
        m_MarginInfo.topMargin = Val(txtTop.Text) * 56.7
        ReportToView.PrintOptions.ApplyPageMargins(m_MarginInfo)
        frmPrint.Show()
        Me.Cursor = Cursors.Default
    End Sub
#End Region


    Private Sub cboBankName_KeyDown(sender As Object, e As KeyEventArgs) Handles cboBankName.KeyDown

        ' Delete clears the selection, leaving SelectedIndex at -1.
        If e.KeyCode = Keys.Delete Then cboBankName.SelectedIndex = -1

    End Sub

    Private Sub cboPaymentBank_KeyDown(sender As Object, e As KeyEventArgs) Handles cboPaymentBank.KeyDown

        ' Clearing fires SelectedIndexChanged, which exits on -1, so txtBSRCode and txtPaymentBank
        ' keep their values.
        If e.KeyCode = Keys.Delete Then cboPaymentBank.SelectedIndex = -1

    End Sub

    Private Sub cboState_KeyDown(sender As Object, e As KeyEventArgs) Handles cboState.KeyDown

        If e.KeyCode = Keys.Delete Then cboState.SelectedIndex = -1

    End Sub


    Private Sub btnNew_MouseHover(sender As Object, e As EventArgs) Handles btnNew.MouseHover

    End Sub

    Private Sub btnNew_MouseLeave(sender As Object, e As EventArgs) Handles btnNew.MouseLeave

    End Sub

    Private Sub btnSave_MouseHover(sender As Object, e As EventArgs) Handles btnSave.MouseHover

    End Sub

    Private Sub btnSave_MouseLeave(sender As Object, e As EventArgs) Handles btnSave.MouseLeave

    End Sub

    Private Sub btnPreview_MouseHover(sender As Object, e As EventArgs) Handles btnPreview.MouseHover

    End Sub

    Private Sub btnPreview_MouseLeave(sender As Object, e As EventArgs) Handles btnPreview.MouseLeave

    End Sub

    Private Sub btnPrint_MouseHover(sender As Object, e As EventArgs) Handles btnPrint.MouseHover

    End Sub

    Private Sub btnPrint_MouseLeave(sender As Object, e As EventArgs) Handles btnPrint.MouseLeave

    End Sub

    Private Sub btnDelete_MouseHover(sender As Object, e As EventArgs) Handles btnDelete.MouseHover

    End Sub

    Private Sub btnDelete_MouseLeave(sender As Object, e As EventArgs) Handles btnDelete.MouseLeave

    End Sub

    Private Sub btnEPayment_MouseHover(sender As Object, e As EventArgs) Handles btnEPayment.MouseHover

    End Sub

    Private Sub btnEPayment_MouseLeave(sender As Object, e As EventArgs) Handles btnEPayment.MouseLeave

    End Sub

    Private Sub btnClose_MouseHover(sender As Object, e As EventArgs) Handles btnClose.MouseHover

    End Sub

    Private Sub btnClose_MouseLeave(sender As Object, e As EventArgs) Handles btnClose.MouseLeave

    End Sub

    Private Sub btnEPaymentWeb_Click(sender As Object, e As EventArgs) Handles btnEPaymentWeb.Click

        ' An expired demo licence only shows a message; any other licence runs WebEPayment.
        If LicenseType = License_Type.DEMO_EXPIRED Then
            MsgBox("Demo Version Expired." &
                   "Challan will be completly filled with master data for e-Payment." & vbCrLf &
                   "This feature available only with License Version" & vbCrLf &
                   "Pleasse contact Contoso Software Company " & vbCrLf &
                   "PhNo. (0000) 5550100 Fax: (0000) 5550101", MsgBoxStyle.Exclamation)
        Else

            WebEPayment()
        End If
    End Sub
    ''' <summary>
    ''' Drives the WebBrowser on frmWeb: it loads the payment page, waits, calls the page's
    ''' sendRequest with 285, waits again, and then shows frmWeb.
    ''' </summary>
    Private Sub WebEPayment()

        ' An error ends the run with its message, and the cursor is restored.
        On Error GoTo WebError

        Me.Cursor = Cursors.WaitCursor

        Dim strPageURL As String
        strPageURL = vbNullString

        strPageURL = "https://onlineservices.tin.egov-nsdl.com/etaxnew/tdsnontds.jsp"
        ' Script errors on the page are suppressed, so they raise no dialogs during the run.
        frmWeb.WebBrowser1.ScriptErrorsSuppressed = True

        frmWeb.lblChallan.Text = "285"
        frmWeb.WebBrowser1.Navigate(strPageURL)
        frmWeb.WebBrowser1.AllowWebBrowserDrop = True
        ' DoEvents keeps the message pump running while waiting, first until IsBusy clears and
        ' then until ReadyState is Complete. This way sendRequest is called only after the page
        ' has finished loading.
        While frmWeb.WebBrowser1.IsBusy
            Application.DoEvents()
        End While
        While frmWeb.WebBrowser1.ReadyState <> WebBrowserReadyState.Complete
            Application.DoEvents()
        End While
        ' A javascript: URL runs sendRequest inside the already loaded page.
        frmWeb.WebBrowser1.Navigate("javascript:sendRequest(285)")
        While frmWeb.WebBrowser1.IsBusy
            Application.DoEvents()
        End While
        While frmWeb.WebBrowser1.ReadyState <> WebBrowserReadyState.Complete
            Application.DoEvents()
        End While
        ' frmWeb is shown only after both navigations have completed.
        frmWeb.Show()
        frmWeb.BringToFront()
        Me.Cursor = Cursors.Default
        Exit Sub
WebError:
        Me.Cursor = Cursors.Default
        MsgBox(Err.Description, MsgBoxStyle.Exclamation)
    End Sub
    Private Sub btnEPaymentWeb_MouseHover(sender As Object, e As EventArgs) Handles btnEPaymentWeb.MouseHover

    End Sub

    Private Sub btnEPaymentWeb_MouseLeave(sender As Object, e As EventArgs) Handles btnEPaymentWeb.MouseLeave

    End Sub

    ''' <summary>
    ''' Copies the chosen bank's SelectedValue into txtBSRCode and its display text into
    ''' txtPaymentBank.
    ''' </summary>
    Private Sub cboPaymentBank_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPaymentBank.SelectedIndexChanged
        If cboPaymentBank.SelectedIndex = -1 Then Exit Sub
        ' Skips changes made while blnFillCombo is True.
        If blnFillCombo = True Then Exit Sub
        ' A bound combo can show the row type name as its text before its display member applies;
        ' such a change is ignored.
        If cboPaymentBank.Text = "System.Data.DataRowView" Then Exit Sub
        If cboPaymentBank.Text <> "" Then
            txtBSRCode.Text = CStr(cboPaymentBank.SelectedValue)
            txtPaymentBank.Text = cboPaymentBank.Text
        End If
    End Sub


    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        ' Reloads the combos through FillCombo.
        FillCombo()
    End Sub


    Private Sub btnBankMaster_MouseHover(sender As Object, e As EventArgs) Handles btnBankMaster.MouseHover

    End Sub

    Private Sub btnBankMaster_MouseLeave(sender As Object, e As EventArgs) Handles btnBankMaster.MouseLeave

    End Sub

    Private Sub btnRefresh_MouseHover(sender As Object, e As EventArgs) Handles btnRefresh.MouseHover

    End Sub

    Private Sub btnRefresh_MouseLeave(sender As Object, e As EventArgs) Handles btnRefresh.MouseLeave

    End Sub

    Private Sub txtLeft_TextChanged(sender As Object, e As EventArgs) Handles txtLeft.TextChanged
        ' Marks the margins for saving on the next preview or print.
        blnMarginChange = True
    End Sub

    Private Sub txtTop_TextChanged(sender As Object, e As EventArgs) Handles txtTop.TextChanged
        blnMarginChange = True
    End Sub


    Private Sub cboAY_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboAY.SelectedIndexChanged

        ' Takes the first four characters as the year, so "2018-19" gives "2017-2018". The text
        ' must start with a four-digit year; with no selection, the label is cleared.
        If cboAY.SelectedIndex >= 0 Then
            lblFY.Text = (Val(cboAY.Text.Substring(0, 4)) - 1).ToString + "-" _
                        + cboAY.Text.Substring(0, 4)
        Else
            lblFY.Text = ""
        End If

    End Sub

    Private Sub btnEPaymentSubSequentDate_Click(sender As Object, e As EventArgs) Handles btnEPaymentSubSequentDate.Click
        ' Same licence gate, leading to EpaymentSubSequentDate.
        If LicenseType = License_Type.DEMO_EXPIRED Then
            MsgBox("Demo Version Expired." &
                   "Challan will be completly filled with master data for e-Payment." & vbCrLf &
                   "This feature available only with License Version" & vbCrLf &
                   "Pleasse contact Contoso Software Company " & vbCrLf &
                   "PhNo. (0000) 5550100 Fax: (0000) 5550101", MsgBoxStyle.Exclamation)
        Else

            EpaymentSubSequentDate()
        End If
    End Sub

    Private Sub btnViewAck_Click(sender As Object, e As EventArgs) Handles btnViewAck.Click
        ' Same licence gate, leading to ViewAcknowledgement.
        If LicenseType = License_Type.DEMO_EXPIRED Then
            MsgBox("Demo Version Expired." &
                   "Challan will be completly filled with master data for e-Payment." & vbCrLf &
                   "This feature available only with License Version" & vbCrLf &
                   "Pleasse contact Contoso Software Company " & vbCrLf &
                   "PhNo. (0000) 5550100 Fax: (0000) 5550101", MsgBoxStyle.Exclamation)
        Else

            ViewAcknowledgement()
        End If
    End Sub

    Private Sub btnEPaymentSubSequentDate_MouseHover(sender As Object, e As EventArgs) Handles btnEPaymentSubSequentDate.MouseHover

    End Sub

    Private Sub btnEPaymentSubSequentDate_MouseLeave(sender As Object, e As EventArgs) Handles btnEPaymentSubSequentDate.MouseLeave

    End Sub

    Private Sub btnViewAck_MouseHover(sender As Object, e As EventArgs) Handles btnViewAck.MouseHover

    End Sub

    Private Sub btnViewAck_MouseLeave(sender As Object, e As EventArgs) Handles btnViewAck.MouseLeave

    End Sub

    Private Sub btnEPaymentChrome_Click(sender As Object, e As EventArgs) Handles btnEPaymentChrome.Click
        ' Same licence gate, leading to EpaymentByChrome.
        If LicenseType = License_Type.DEMO_EXPIRED Then
            MsgBox("Demo Version Expired." &
                   "Challan will be completly filled with master data for e-Payment." & vbCrLf &
                   "This feature available only with License Version" & vbCrLf &
                   "Pleasse contact Contoso Software Company " & vbCrLf &
                   "PhNo. (0000) 5550100 Fax: (0000) 5550101", MsgBoxStyle.Exclamation)
        Else
            EpaymentByChrome()
        End If
    End Sub
    ''' <summary>
    ''' Fills the payment page in Chrome through DriverForAutomation, finding each input by its name
    ''' on the page.
    ''' </summary>
    Public Sub EpaymentByChrome()
        Dim obj285 As New DriverForAutomation("Chrome")
        obj285.Navigate("https://onlineservices.tin.egov-nsdl.com/etaxnew/tdsnontds.jsp")
        ' The page's sendRequest runs with 285 before any field is filled.
        obj285.PerformScript("sendRequest(285)")
        Dim strNature As String = ""
        If radLevyPayablebyTaxPayer.Checked = True Then strNature = "119"

        obj285.PerformsendKeysByName("Add_Line1", txtAddress1.Text)
        obj285.PerformsendKeysByName("Add_Line2", txtAddress2.Text)
        obj285.PerformsendKeysByName("Add_Line3", txtAddress3.Text)
        obj285.PerformsendKeysByName("Add_Line4", txtAddress4.Text)
        obj285.PerformsendKeysByName("Add_Line5", txtAddress5.Text)
        obj285.PerformsendKeysByName("Add_PIN", txtPin.Text)
        ' One is subtracted from the numeric state code to get the dropdown index passed to the
        ' driver.
        obj285.PerformDropdownselectByIndexByName("Add_State", Val(EncodeStateForEpayment2(cboState.Text)) - 1)

        Dim Listyear As System.Collections.Generic.IList(Of OpenQA.Selenium.IWebElement) = obj285.getListofElementsbyIdOrName("FinancialYearId")
        For Each element As OpenQA.Selenium.IWebElement In Listyear
            ' Shortens the financial year to the site's text. For example, "2017-2018" becomes
            ' "2017-18". It is applied to every element found under "FinancialYearId".
            obj285.PerformDropdownUsingWebElement(element, lblFY.Text.Replace("-20", "-"), "Text")
        Next

        obj285.PerformsendKeysByName("PAN", txtPAN.Text)
        obj285.PerformsendKeysByName("Add_EMAIL", txtEmail.Text)
        obj285.PerformsendKeysByName("Add_MOBILE", txtMobile.Text)

        ' The amount fields are typed exactly as entered on this form.
        obj285.PerformsendKeysByName("Equalization_Levy", txtEqualisationLevy.Text)
        obj285.PerformsendKeysByName("Interest", txtInterest.Text)
        obj285.PerformsendKeysByName("Penalty", txtPenalty.Text)
        obj285.PerformsendKeysByName("OtherTax", txtOther.Text)


        Dim p As Double
        ' An empty total counts as zero; any other text goes through CDbl.
        If txtTotal.Text = "" Then p = 0.0 Else p = CDbl(txtTotal.Text)

        ' Int of the division peels off each place. For 12345678 it types Crores "1", Lakh "23",
        ' Thousands "45", Hundreds "6", Tens "7" and Ones "8". Places that come to zero are left
        ' untyped.
        Dim m As Double = Int(p / 10000000) : If m > 0 Then obj285.PerformsendKeysByName("Crores", CStr(m))
        p = p - m * 10000000
        m = Int(p / 100000) : If m > 0 Then obj285.PerformsendKeysByName("Lakh", CStr(m))
        p = p - m * 100000
        m = Int(p / 1000) : If m > 0 Then obj285.PerformsendKeysByName("Thousands", CStr(m))
        p = p - m * 1000
        m = Int(p / 100) : If m > 0 Then obj285.PerformsendKeysByName("Hundreds", CStr(m))
        p = p - m * 100
        m = Int(p / 10) : If m > 0 Then obj285.PerformsendKeysByName("Tens", CStr(m))
        p = p - m * 10
        ' Ones is always typed, as "0" for an empty total. Any fraction stays here, so 1234.5
        ' gives Ones "4.5".
        obj285.PerformsendKeysByName("Ones", CStr(p))

        ' Positional XPaths click the first or second input of the form's eighth section, so they
        ' depend on the page layout. If neither option is checked, nothing is clicked.
        If radEpayImmediate.Checked = True Then obj285.PerformXPath("/html/body/div[2]/div[2]/div[2]/div[2]/div[2]/form/section[8]/div/div/div/div[1]/input")
        If radEPaySubsequentDate.Checked = True Then obj285.PerformXPath("/html/body/div[2]/div[2]/div[2]/div[2]/div[2]/form/section[8]/div/div/div/div[2]/input")

        ' The driver is released for the browser it started.
        obj285.DisposeForDriver("Chrome")
    End Sub
End Class
