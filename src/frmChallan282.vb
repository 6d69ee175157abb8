Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports VB = Microsoft.VisualBasic

Partial Public Class frmChallan282
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by any edit to txtLeft or txtTop. LoadReport saves the margins under "Challan282" only
    ''' while this is True, then clears it.
    ''' </summary>
    Dim blnMarginChange As Boolean
    ''' <summary>
    ''' Holds the major head code of the checked rad00xx button, set by radMajorHead_CheckedChanged
    ''' and written by SaveChallan. It keeps its last value while no button is checked.
    ''' </summary>
    Dim strTaxApplicable As String
    Dim strTypeOFPayment As String
    ''' <summary>
    ''' True while FillCombo rebinds cboPaymentBank, so the selection handler ignores the events
    ''' that binding raises.
    ''' </summary>
    Dim blnFillCombo As Boolean

    ''' <summary>
    ''' Order matters here. The AY list must exist before FillMaster sets cboAY.Text, and LoadList
    ''' runs after FillMaster because its query filters on that AY text.
    ''' </summary>
    Private Sub frmChallan282_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor

        Me.MdiParent = frmMDIParent
        Me.BackColor = frmAssesseeIndex.BackColor

        cboAY.Items.AddRange(GalreRen_TDS.strChallanAY)
        cboState.Items.AddRange(GalreRen_TDS.arrStateList)

        FillMaster()
        ResetChallan()
        LoadList()

        Dim shtLeft As Short
        Dim shtTop As Short
        GetMargin("Challan282", shtLeft, shtTop)
        txtLeft.Text = shtLeft
        txtTop.Text = shtTop
        ' Writing txtLeft and txtTop above fired their TextChanged handler and set the flag. It is
        ' cleared here, or the unchanged margins would be saved again on the next preview or
        ' print.
        blnMarginChange = False
        FillCombo()

        Me.Text = Me.Text & "- " & strAssesseeName
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub FillCombo()
        Me.Cursor = Cursors.WaitCursor
        blnFillCombo = True

        ' Distinct bank and card pairs from the assessee records feed the bank picker, with blank
        ' and null bank names left out.
        strsql = "SELECT DISTINCT Bank,Credit_Card FROM AssesseeInfo WHERE Bank <> '' AND Bank IS NOT NULL ORDER BY Bank"
        Dim tblPaymentBank As DataTable = GetTable(strsql)

        ' With no rows the combo keeps whatever binding it already had.
        If tblPaymentBank.Rows.Count > 0 Then
            cboPaymentBank.DataSource = tblPaymentBank
            cboPaymentBank.DisplayMember = "Bank"
            cboPaymentBank.ValueMember = "Credit_Card"
            ' Bound with nothing selected, so no bank fills the bank fields until the user picks
            ' one.
            cboPaymentBank.SelectedIndex = -1
        End If

        Me.Cursor = Cursors.Default
        blnFillCombo = False
    End Sub

    Private Sub FillMaster()
        txtPAN.Text = frmAssesseeIndex.txtPAN.Text
        txtName.Text = strAssesseeName
        txtAddress1.Text = frmAssesseeIndex.txtFlat.Text
        txtAddress2.Text = frmAssesseeIndex.txtPremises.Text
        txtAddress5.Text = frmAssesseeIndex.txtCity.Text & ", Dist: " & frmAssesseeIndex.txtDistrict.Text
        txtPin.Text = frmAssesseeIndex.mskPIN.Text
        cboState.Text = frmAssesseeIndex.cboState.Text
        txtPhone.Text = frmAssesseeIndex.txtSTD1.Text & "-" & frmAssesseeIndex.txtPhone1.Text
        txtEmail.Text = frmAssesseeIndex.txtEmail1.Text
        txtMobile.Text = frmAssesseeIndex.txtCell.Text
        ' Builds the AY from the last four characters of the financial year: if they are N, the AY
        ' reads "N-(N+1)", so text ending in 1234 gives "1234-1235".
        cboAY.Text = VB.Right(frmAssesseeIndex.cboFY.Text, 4) & "-" & Val(VB.Right(frmAssesseeIndex.cboFY.Text, 4)) + 1
    End Sub

    Private Sub ResetChallan()
        ' An ID of -1 matches no Challan row, so the next SaveChallan inserts a row instead of
        ' updating one.
        lblChallanID.Text = -1
        txtIncomeTax.Text = ""
        txtInterest.Text = ""
        txtPenalty.Text = ""
        txtOther.Text = ""
        cboPaymentBank.SelectedIndex = -1
        txtPaymentBank.Text = ""
        txtBSRCode.Text = ""
        ' The mask with blanks fails IsDate, so no payment date is saved until one is typed.
        mskPaymentDate.Text = "__/__/____"
        txtChallanNo.Text = ""
        mskChallanDate.Text = Date.Today.ToString("dd/MM/yyyy")
    End Sub

    Private Sub LoadList()
        Me.Cursor = Cursors.WaitCursor

        ' Lists only this assessee's ITNS282 challans for the AY now shown. Quotes in the AY are
        ' doubled to keep the SQL literal intact.
        Dim strsql As String = "Select * From Challan " & _
        " Where AssesseeNo=" & Val(lblAssesseeNo.Text) & _
        " And ChallanNo='ITNS282' And AY ='" & cboAY.Text.Replace("'", "''") & "'"

        Dim tblChallanList As DataTable = GetTable(strsql)
        cboChallanList.Items.Clear()
        For i As Integer = 0 To tblChallanList.Rows.Count - 1
            ' The entry shows the minor head's caption; an unknown code leaves the type blank.
            Dim strType As String = ""
            Select Case tblChallanList.Rows(i).Item("TypeOfPayment").ToString
                Case "100"
                    strType = rad100.Text
                Case "300"
                    strType = rad300.Text
                Case "400"
                    strType = rad400.Text
            End Select

            ' Each entry reads "AY a | caption | Rs.t | id", with a null AY shown blank and a null
            ' Total shown as 0. For example, Total 5000 and ID 17 end in "| Rs.5000 | 17". The ID
            ' must stay the fourth '|' field, so the AY and captions must contain no '|'.
            Dim str282 As String = "AY " & IIf(IsDBNull(tblChallanList.Rows(i).Item("AY")), "", tblChallanList.Rows(i).Item("AY")).ToString & " | " & strType & " | Rs." & IIf(IsDBNull(tblChallanList.Rows(i).Item("Total")), 0, tblChallanList.Rows(i).Item("Total")).ToString & " | " & _
            tblChallanList.Rows(i).Item("ChallanID").ToString

            cboChallanList.Items.Add(str282)
        Next

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub SaveChallan()
        Me.Cursor = Cursors.WaitCursor
        Dim strSql As String
        Dim drNew As DataRow
        Dim blnNew As Boolean = False

        ' CLng(Val(...)) keeps the SQL numeric. The -1 left by ResetChallan finds no row, which
        ' leads to an insert.
        strSql = "Select * From Challan  Where ChallanID=" & CLng(Val(lblChallanID.Text))
        Dim daTemp As DataTable = GetTable(strSql)

        If daTemp.Rows.Count = 0 Then
            drNew = daTemp.NewRow()
        Else
            drNew = daTemp.Rows(0)
        End If

        drNew("AssesseeNo") = Val(lblAssesseeNo.Text)
        drNew("AY") = cboAY.Text
        drNew("ChallanNo") = "ITNS282"
        ' An invalid date leaves the column untouched: a new row gets no date and an existing row
        ' keeps its old one.
        If IsDate(mskChallanDate.Text) Then
            drNew("ChallanDate") = CDate(mskChallanDate.Text).ToString("dd/MM/yyyy")
        End If
        drNew("InstallmentNo") = 0
        ' The major and minor head codes as text ("0020", "100"), as the Challan Register reads them.
        drNew("TaxApplicable") = strTaxApplicable
        drNew("TypeOfPayment") = strTypeOFPayment
        ' Val turns blank or non-numeric amounts into 0.
        drNew("IncomeTax") = Val(txtIncomeTax.Text)
        drNew("Interest") = Val(txtInterest.Text)
        drNew("Penalty") = Val(txtPenalty.Text)
        drNew("Other") = Val(txtOther.Text)
        ' Total is taken from txtTotal, which the TextChanged handler keeps equal to the sum of
        ' the four amounts.
        drNew("Total") = Val(txtTotal.Text)
        If IsDate(mskPaymentDate.Text) Then
            drNew("DateOfPayment") = CDate(mskPaymentDate.Text).ToString("dd/MM/yyyy")
        End If
        drNew("BankBranchName") = txtPaymentBank.Text
        drNew("BSRCode") = txtBSRCode.Text
        drNew("ChallanSrNo") = txtChallanNo.Text

        ' Only a new row has to be added to the table; an existing row was edited in place.
        If daTemp.Rows.Count = 0 Then
            daTemp.Rows.Add(drNew)
            blnNew = True
        End If

        ' The select statement and the edited table go to UpdateDataSet together, so the row can
        ' be written back.
        UpdateDataSet(strSql, daTemp)

        ' A new challan is the last list entry; selecting it loads it back with its ID.
        If blnNew Then
            LoadList()
            cboChallanList.SelectedIndex = cboChallanList.Items.Count - 1
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub LoadChallan()
        Me.Cursor = Cursors.WaitCursor
        Dim strSql As String

        strSql = "Select * From Challan  Where ChallanID=" & CLng(Val(lblChallanID.Text))
        Dim daTemp As DataTable = GetTable(strSql)

        If daTemp.Rows.Count > 0 Then
            Dim dr As DataRow = daTemp.Rows(0)
            ' A null or unparsable date shows the empty mask instead.
            If IsDate(dr("ChallanDate").ToString) Then
                mskChallanDate.Text = CDate(dr("ChallanDate")).ToString("dd/MM/yyyy")
            Else
                mskChallanDate.Text = "__/__/____"
            End If

            ' Only a known code checks a button. An unknown one leaves the radios, and the head
            ' variables they set, as they were.
            Select Case dr("TaxApplicable").ToString
                Case "0023"
                    rad0023.Checked = True
                Case "0024"
                    rad0024.Checked = True
                Case "0028"
                    rad0028.Checked = True
                Case "0034"
                    rad0034.Checked = True
                Case "0031"
                    rad0031.Checked = True
                Case "0032"
                    rad0032.Checked = True
                Case "0033"
                    rad0033.Checked = True
            End Select
            Select Case dr("TypeOfPayment").ToString
                Case "100"
                    rad100.Checked = True
                Case "300"
                    rad300.Checked = True
                Case "400"
                    rad400.Checked = True
            End Select

            ' Null amounts become "" through ToString and 0 through Val. Each assignment refires
            ' the sum handler, so Total is set last to show the stored figure.
            txtIncomeTax.Text = Val(dr("IncomeTax").ToString)
            txtInterest.Text = Val(dr("Interest").ToString)
            txtPenalty.Text = Val(dr("Penalty").ToString)
            txtOther.Text = Val(dr("Other").ToString)
            txtTotal.Text = Val(dr("Total").ToString)

            If IsDate(dr("DateOfPayment").ToString) Then
                mskPaymentDate.Text = CDate(dr("DateOfPayment")).ToString("dd/MM/yyyy")
            Else
                mskPaymentDate.Text = "__/__/____"
            End If
            txtPaymentBank.Text = dr("BankBranchName").ToString
            txtBSRCode.Text = dr("BSRCode").ToString
            txtChallanNo.Text = dr("ChallanSrNo").ToString
        Else
            ' A missing ID clears the form and sets the ID back to -1.
            ResetChallan()
        End If

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        ' Clears only the amounts, bank, dates and ID; the head radios and address fields keep
        ' their values.
        ResetChallan()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        SaveChallan()
    End Sub

    Private Sub cboChallanList_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboChallanList.SelectedIndexChanged
        ' An index of -1 occurs while LoadList clears the items.
        If cboChallanList.SelectedIndex = -1 Then Exit Sub

        ' The fourth field of the entry is the challan ID.
        lblChallanID.Text = Split(cboChallanList.Text, "|")(3).Trim
        LoadChallan()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDelete.Click
        ' An ID of -1 or 0 means no saved challan is shown, so nothing is deleted.
        If Val(lblChallanID.Text) > 0 Then
            RunSql("Delete From Challan Where ChallanID=" & CLng(Val(lblChallanID.Text)))
            MsgBox("Challan Deleted", vbInformation)
            ' The list is rebuilt so the deleted entry disappears from it.
            LoadList()
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub radMajorHead_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rad0023.CheckedChanged, rad0024.CheckedChanged, rad0028.CheckedChanged, rad0034.CheckedChanged, rad0031.CheckedChanged, rad0032.CheckedChanged, rad0033.CheckedChanged
        ' Shared by all seven major-head buttons. A change raises the event for both the cleared
        ' and the newly checked button, and the chain simply records whichever is checked now.
        If rad0023.Checked Then
            strTaxApplicable = "0023"
        ElseIf rad0024.Checked Then
            strTaxApplicable = "0024"
        ElseIf rad0028.Checked Then
            strTaxApplicable = "0028"
        ElseIf rad0034.Checked Then
            strTaxApplicable = "0034"
        ElseIf rad0031.Checked Then
            strTaxApplicable = "0031"
        ElseIf rad0032.Checked Then
            strTaxApplicable = "0032"
        ElseIf rad0033.Checked Then
            strTaxApplicable = "0033"
        End If
    End Sub

    Private Sub radMinorHead_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rad100.CheckedChanged, rad300.CheckedChanged, rad400.CheckedChanged
        ' Works like the major-head handler, for the three minor-head buttons.
        If rad100.Checked Then
            strTypeOFPayment = "100"
        ElseIf rad300.Checked Then
            strTypeOFPayment = "300"
        ElseIf rad400.Checked Then
            strTypeOFPayment = "400"
        End If
    End Sub

    Private Sub txtIncomeTax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIncomeTax.TextChanged, txtInterest.TextChanged, txtPenalty.TextChanged, txtOther.TextChanged
        ' Val reads each box leniently, so amounts 1000, 200, "" and "abc" give a total of 1200.
        txtTotal.Text = Val(txtIncomeTax.Text) + Val(txtInterest.Text) + Val(txtPenalty.Text) + Val(txtOther.Text)
    End Sub

    Private Sub cboPaymentBank_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPaymentBank.SelectedIndexChanged
        ' Skips events while nothing is selected or while FillCombo is binding.
        If cboPaymentBank.SelectedIndex = -1 Or blnFillCombo Then Exit Sub
        ' Before DisplayMember applies, the combo text can show the row's type name instead of a
        ' bank name; that case is ignored.
        If cboPaymentBank.Text = "" Or cboPaymentBank.Text = "System.Data.DataRowView" Then Exit Sub
        ' The selected value holds the BSR code, and the visible text holds the bank name.
        txtBSRCode.Text = CStr(cboPaymentBank.SelectedValue)
        txtPaymentBank.Text = cboPaymentBank.Text
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        FillCombo()
    End Sub

    Private Sub txtLeft_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtLeft.TextChanged, txtTop.TextChanged
        blnMarginChange = True
    End Sub

    Private Sub Populate282()
        ' As in the sibling challans, an object the report lacks is skipped.
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor

        SetCrText(ReportToView, "txtPAN", txtPAN.Text)
        SetCrText(ReportToView, "txtAssYear", cboAY.Text)
        SetCrText(ReportToView, "txtName", txtName.Text)
        ' Empty address parts are dropped, and the state follows " - " only when one is set. For
        ' example, "Flat 1", "", "Road" and state S give "Flat 1, Road - S" once the city line is
        ' added.
        SetCrText(ReportToView, "txtAddress1", JoinAddress(txtAddress1.Text, txtAddress2.Text, txtAddress3.Text, txtAddress4.Text, txtAddress5.Text) & IIf(cboState.Text = "", "", " - " & cboState.Text))
        SetCrText(ReportToView, "txtPin", txtPin.Text)
        SetCrText(ReportToView, "txtTelNo", txtPhone.Text)
        SetCrText(ReportToView, "txtEmail", txtEmail.Text)

        ' The tick goes into the object named after the checked head's code (txt0020, txt100, ...).
        If rad0023.Checked Then SetCrText(ReportToView, "txt0023", "ü")
        If rad0024.Checked Then SetCrText(ReportToView, "txt0024", "ü")
        If rad0028.Checked Then SetCrText(ReportToView, "txt0028", "ü")
        If rad0034.Checked Then SetCrText(ReportToView, "txt0034", "ü")
        If rad0031.Checked Then SetCrText(ReportToView, "txt0031", "ü")
        If rad0032.Checked Then SetCrText(ReportToView, "txt0032", "ü")
        If rad0033.Checked Then SetCrText(ReportToView, "txt0033", "ü")
        ' Minor heads work the same way. A report object that is not set keeps whatever the
        ' freshly loaded report holds.
        If rad100.Checked Then SetCrText(ReportToView, "txt100", "ü")
        If rad300.Checked Then SetCrText(ReportToView, "txt300", "ü")
        If rad400.Checked Then SetCrText(ReportToView, "txt400", "ü")

        SetCrText(ReportToView, "txtTax", txtIncomeTax.Text)
        SetCrText(ReportToView, "txtInterest", txtInterest.Text)
        SetCrText(ReportToView, "txtPenalty", txtPenalty.Text)
        SetCrText(ReportToView, "txtOthers", txtOther.Text)
        SetCrText(ReportToView, "txtTotal", txtTotal.Text)
        ' Words are printed only for a positive total. CLng rounds the figure, so 1200.6 is worded
        ' as 1201.
        If Val(txtTotal.Text) > 0 Then
            SetCrText(ReportToView, "txtInWords", AmtToWords(CLng(Val(txtTotal.Text))) & " only")
        End If
        SetCrText(ReportToView, "txtChallanDate", mskChallanDate.Text)

        ' The payer fields repeat the PAN, name, AY and total.
        SetCrText(ReportToView, "txtPayerPAN", txtPAN.Text)
        SetCrText(ReportToView, "txtPayerName", txtName.Text)
        SetCrText(ReportToView, "txtPayerAY", cboAY.Text)
        SetCrText(ReportToView, "txtPayerRs", txtTotal.Text)

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>The address parts that are not empty, joined with ", ".</summary>
    Private Function JoinAddress(ByVal ParamArray arrParts() As String) As String
        Dim strAddress As String = ""
        For Each strPart As String In arrParts
            If strPart <> "" Then
                ' The separator goes in only between non-empty parts, so ("A", "", "B") gives "A,
                ' B" and all-empty input gives "".
                If strAddress <> "" Then strAddress = strAddress & ", "
                strAddress = strAddress & strPart
            End If
        Next
        Return strAddress
    End Function

    ''' <summary>Loads Reports\Challan282.rpt afresh into ReportToView and fills it, as Challan 284 does.</summary>
    Private Sub LoadReport()
        ' Margins are stored before the report is built, and only when the user edited them.
        If blnMarginChange Then
            AddUpdateMargin("Challan282", Val(txtLeft.Text), Val(txtTop.Text))
            blnMarginChange = False
        End If

        ' A new ReportDocument is built on every call, so ticks from an earlier fill never carry
        ' over.
        ReportToView = Nothing
        ReportToView = New ReportDocument
        ReportToView.Load(Application.StartupPath & "\Reports\Challan282.rpt", OpenReportMethod.OpenReportByDefault)
        Populate282()

        ReportToView.PrintOptions.PaperSize = PaperSize.PaperA4
        Dim PageMargin As PageMargins
        ' The margin boxes are scaled by 56.7 into the units PageMargins takes, so a value of 10
        ' becomes 567.
        PageMargin.leftMargin = Val(txtLeft.Text) * 56.7
        PageMargin.topMargin = Val(txtTop.Text) * 56.7
        ReportToView.PrintOptions.ApplyPageMargins(PageMargin)
    End Sub

    Private Sub btnPreview_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPreview.Click
        Me.Cursor = Cursors.WaitCursor
        ' The previous report is released before LoadReport replaces ReportToView.
        CloseReportToView()
        LoadReport()
        ' frmPreview shows the shared ReportToView, which LoadReport has just filled.
        frmPreview.CrystalReportViewer1.ReportSource = ReportToView
        frmPreview.Show()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrint.Click
        Me.Cursor = Cursors.WaitCursor
        LoadReport()
        frmPrint.Show()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnEPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEPayment.Click
        ' An expired demo only gets a message, and the page is not opened.
        If LicenseType = License_Type.DEMO_EXPIRED Then
            MsgBox("Demo Version Expired.Challan will be completly filled with master data for e-Payment." & vbCrLf & "This feature available only with License Version", MsgBoxStyle.Exclamation)
        Else
            Epayment()
        End If
    End Sub

    ''' <summary>Fills the 282 challan page in Internet Explorer, as Challan 285 does; the browser stays open for the payment.</summary>
    Private Sub Epayment()
        On Error GoTo IEError

        Me.Cursor = Cursors.WaitCursor
        ' The browser is late-bound through Object, so the members below resolve at run time and
        ' any failure jumps to IEError.
        Dim WebBrowser1 As Object = New SHDocVw.InternetExplorer
        WebBrowser1.Visible = True
        WebBrowser1.Navigate("https://onlineservices.tin.egov-nsdl.com/etaxnew/tdsnontds.jsp")
        ' Pumps UI messages until the browser is idle and its ready state reaches 4, so the script
        ' call below runs on the loaded page.
        While WebBrowser1.Busy Or WebBrowser1.ReadyState <> 4
            Application.DoEvents()
        End While
        ' The page's own sendRequest script is called with 282 to open that challan's form, and
        ' the same wait follows.
        WebBrowser1.Navigate("javascript:sendRequest(282)")
        While WebBrowser1.Busy Or WebBrowser1.ReadyState <> 4
            Application.DoEvents()
        End While

        ' Fields are filled only on the first form of the loaded page.
        With WebBrowser1.Document.Forms(0)
            .elements("Add_Line1").value = txtAddress1.Text
            .elements("Add_Line2").value = txtAddress2.Text
            .elements("Add_Line3").value = txtAddress3.Text
            .elements("Add_Line4").value = txtAddress4.Text
            .elements("Add_Line5").value = txtAddress5.Text
            .elements("Add_PIN").value = txtPin.Text
            ' The state list index is the encoded state number minus one, so a code of 5 selects
            ' index 4.
            .elements("Add_State").SelectedIndex = Val(EncodeStateForEpayment2(cboState.Text)) - 1
            .elements("PAN").value = txtPAN.Text
            .elements("Add_EMAIL").value = txtEmail.Text
            .elements("Add_MOBILE").value = txtMobile.Text
        End With

        Me.Cursor = Cursors.Default
        Exit Sub
' Any failure in the browser steps restores the cursor and shows the error text.
IEError:
        Me.Cursor = Cursors.Default
        MsgBox(Err.Description, MsgBoxStyle.Exclamation)
    End Sub

    Private Sub btnEPaymentWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEPaymentWeb.Click
        If LicenseType = License_Type.DEMO_EXPIRED Then
            MsgBox("Demo Version Expired.Challan will be completly filled with master data for e-Payment." & vbCrLf & "This feature available only with License Version", MsgBoxStyle.Exclamation)
        Else
            WebEPayment()
        End If
    End Sub

    ''' <summary>Opens the 282 challan page in the program's web form, as Challans 284 and 285 do.</summary>
    Private Sub WebEPayment()
        On Error GoTo WebError
        Me.Cursor = Cursors.WaitCursor
        ' Script errors on the page are suppressed, so no dialogs interrupt the wait loops.
        frmWeb.WebBrowser1.ScriptErrorsSuppressed = True

        frmWeb.lblChallan.Text = "282"
        frmWeb.WebBrowser1.Navigate("https://onlineservices.tin.egov-nsdl.com/etaxnew/tdsnontds.jsp")
        ' Each navigation waits twice: first until IsBusy clears, then until ReadyState is
        ' Complete.
        While frmWeb.WebBrowser1.IsBusy
            Application.DoEvents()
        End While
        Do Until frmWeb.WebBrowser1.ReadyState = WebBrowserReadyState.Complete
            Application.DoEvents()
        Loop
        frmWeb.WebBrowser1.Navigate("javascript:sendRequest(282)")
        While frmWeb.WebBrowser1.IsBusy
            Application.DoEvents()
        End While
        Do Until frmWeb.WebBrowser1.ReadyState = WebBrowserReadyState.Complete
            Application.DoEvents()
        Loop
        ' The form is shown only after both pages have loaded, and it is brought in front of the
        ' MDI children.
        frmWeb.Show()
        frmWeb.BringToFront()
        Me.Cursor = Cursors.Default
        Exit Sub
' Any failure restores the cursor and shows the error text instead of opening frmWeb.
WebError:
        Me.Cursor = Cursors.Default
        MsgBox(Err.Description, MsgBoxStyle.Exclamation)
    End Sub
End Class
