' Backs the Form 26QB entry form: it loads lookups and saved data, keeps the payment grid and
' money totals in step, and saves, previews, prints or sends the form for e-payment. Loading sets
' up the state combos, F2 editing on the grid, default dates and month, and the stored print
' margins. Editing the payment grid recomputes each row's tax and writes the totals into
' txtTotalAmtPaid and txtTDS. A change to txtTDS, txtInterest or txtFee updates txtTotalPayment,
' and that update refreshes the amount in words. The margin boxes and the preview and print
' buttons share blnMarginChange, so margins are stored only after an edit, and both buttons fill
' the shared ReportToView.
Partial Public Class frmForm26QB
    Inherits System.Windows.Forms.Form

#Region "'Declaration'"

#End Region

    'To Load the Existing Form 26QB Details
    Private Sub LoadForm26QBDetails()
        ' Fills the payment grid with the saved detail rows for the challan now on screen, one
        ' grid row per database row in the order GetTable returns them.
        Dim dsTDSDetails As New DataSet
        Dim dtTDSDetails As New DataTable
        Dim strSQLTDSDetails As String
        Dim intRow As Integer
        Dim drTDS As DataRow

        ' Setting the count to zero first drops every row left from the previous challan. The grid
        ' then starts with two blank rows, so it shows at least two rows even when nothing
        ' matches.
        sprPaymentDetails_Sheet1.RowCount = 0
        sprPaymentDetails_Sheet1.RowCount = 2

        ' Rows come from the challan on the form, keyed as Save and the import write them: month
        ' and both PANs (LoadForm26QB has filled these from the challan chosen in cboChallanList).
        ' Single quotes are doubled so that a quote in a value cannot end the SQL literal.
        strSQLTDSDetails = "Select * From [Form 26QB Details] Where AssesseeNo = " & lnAssesseeNo.ToString & " And FY ='" & Replace(lblFY.Text, "'", "''") & "' And ForMonth='" & Replace(cboMonth.Text, "'", "''") & "' And TransfereePAN='" & Replace(txtTransfereePAN.Text, "'", "''") & "' And TransferorPAN='" & Replace(txtTransferorPAN.Text, "'", "''") & "'"
        dtTDSDetails = GetTable(strSQLTDSDetails)
        If dtTDSDetails.Rows.Count > 0 Then
            For intRow = 0 To dtTDSDetails.Rows.Count - 1
                drTDS = dtTDSDetails.Rows(intRow)
                ' Rows are added one at a time only past the two ready-made rows, so five returned
                ' rows give a five-row grid and one returned row still leaves two.
                If intRow >= sprPaymentDetails_Sheet1.RowCount Then
                    sprPaymentDetails_Sheet1.RowCount += 1
                End If

                ' A null amount becomes an empty string, which Val turns into 0, so the cell shows
                ' 0 rather than blank. The two date columns keep the empty string and show blank.
                sprPaymentDetails_Sheet1.Cells(intRow, 0).Text = Val(IIf(IsDBNull(drTDS.Item("AmtPaid")), "", drTDS.Item("AmtPaid")))

                sprPaymentDetails_Sheet1.Cells(intRow, 1).Text = IIf(IsDBNull(drTDS.Item("DateOfPayment")), "", drTDS.Item("DateOfPayment"))

                sprPaymentDetails_Sheet1.Cells(intRow, 2).Text = Val(IIf(IsDBNull(drTDS.Item("Rate")), "", drTDS.Item("Rate")))

                sprPaymentDetails_Sheet1.Cells(intRow, 3).Text = Val(IIf(IsDBNull(drTDS.Item("AmountOfTaxDeducted")), "", drTDS.Item("AmountOfTaxDeducted")))

                sprPaymentDetails_Sheet1.Cells(intRow, 4).Text = IIf(IsDBNull(drTDS.Item("DateOfDeduction")), "", drTDS.Item("DateOfDeduction"))

            Next intRow
        End If
    End Sub

    'To Load the Form
    Private Sub frmForm26QB_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form becomes a child of the MDI parent, and that window's width then sizes the tab
        ' control below.
        Me.MdiParent = frmMDIParent

        ' All three state combos get the same list, so their entries match one to one.
        cboTransfereeState.Items.AddRange(arrStateList)
        cboTransferorState.Items.AddRange(arrStateList)
        cboPropertyState.Items.AddRange(arrStateList)

        ' The new InputMap is replaced at once by the grid's own focused-mode map. Putting F2 into
        ' that map makes F2 start editing the active cell while the grid has focus.
        Dim inpMap As New FarPoint.Win.Spread.InputMap
        inpMap = sprPaymentDetails.GetInputMap(FarPoint.Win.Spread.InputMapMode.WhenFocused)
        inpMap.Put(New FarPoint.Win.Spread.Keystroke(Keys.F2, Keys.None), FarPoint.Win.Spread.SpreadActions.StartEditing)

        tab26QB.Width = frmMDIParent.Width - 30

        txtDepositDate.Text = Date.Today.ToString("dd/MM/yyyy")

        tab26QB.BackgroundImageLayout = ImageLayout.Stretch
        ' DoEvents lets pending paint messages run, so the resized, stretched tab shows before the
        ' slower loading that follows.
        Application.DoEvents()

        LoadForm26QB()
        ' The financial year comes from the assessee index form. The month defaults to the current
        ' month's abbreviated name in the current culture.
        lblFY.Text = frmAssesseeIndex.cboFY.Text
        cboMonth.Text = MonthName(Date.Today.Month, True)

        ' The margins saved for this form are read back; with none saved both boxes show 0.
        Dim X As Int16 = Nothing
        Dim Y As Int16 = Nothing
        GetMargin("Form26QB", X, Y)
        txtLeft.Text = X

        txtTop.Text = Y

        ' Filling txtLeft and txtTop raises their TextChanged handlers, which set the flag to
        ' True. It is cleared here so that the margins just read are not written back on the first
        ' preview or print.
        blnMarginChange = False

        ' The assessee's name is appended to the window title after a dash.
        Me.Text = Me.Text & "- " & strAssesseeName

        blnMarginChange = False
    End Sub

    'To Load Buyer Master
    Private Sub LoadBuyerMaster()
        ' Fills dtBuyerMaster with this assessee's Form 26QB buyer records, sorted by name. Rows
        ' whose HideFlag is null count as not hidden and are included.
        Application.DoEvents()
        Dim dsBuyerList As New DataSet
        Dim strSQL As String

        dtBuyerMaster = New DataTable
        strSQL = "Select * From DeducteeDetails Where AssesseeNo =" & lnAssesseeNo.ToString & " And FormNo='26QB' And DeducteeType='Transfrree/Payer/Buyer' And ISNULL(HideFlag,0) = 0 " & " Order by DeducteeName"
        Application.DoEvents()
        dtBuyerMaster = GetTable(strSQL)
    End Sub

    'To Load Seller Master
    Private Sub LoadSellerMaster()
        ' Fills dtSellerMaster the same way as the buyer list, filtered by the seller DeducteeType
        ' value.
        dtSellerMaster = New DataTable
        Application.DoEvents()
        Dim strSQL As String = "Select * From DeducteeDetails Where AssesseeNo =" & lnAssesseeNo.ToString & " And FormNo='26QB' And DeducteeType='Transferor/Payee/Seller' And ISNULL(HideFlag,0) = 0 " & " Order by DeducteeName"
        Application.DoEvents()
        dtSellerMaster = GetTable(strSQL)
    End Sub

    'To Load the selection Changes
    Private Sub cboMonth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMonth.SelectedIndexChanged
        ' Any change of the selected month reloads the list through LoadList.
        LoadList()
    End Sub

#Region "'Number changes'"
    ''' <summary>
    ''' Every GotFocus handler in this region selects the whole text, so typing replaces the old
    ''' value instead of adding to it.
    ''' </summary>
    Private Sub txtTDS_GotFocus(sender As Object, e As EventArgs) Handles txtTDS.GotFocus
        txtTDS.SelectAll()
    End Sub

    Private Sub txtTDS_TextChanged(sender As Object, e As EventArgs) Handles txtTDS.TextChanged
        ' Each of the three TextChanged handlers recomputes the same sum, so editing any one of
        ' the amounts updates the total. Val reads blank or non-numeric text as 0, so 750, 100 and
        ' a blank fee give 850.
        txtTotalPayment.Text = Val(txtTDS.Text) + Val(txtInterest.Text) + Val(txtFee.Text)
    End Sub

    Private Sub txtInterest_GotFocus(sender As Object, e As EventArgs) Handles txtInterest.GotFocus
        txtInterest.SelectAll()
    End Sub

    Private Sub txtInterest_TextChanged(sender As Object, e As EventArgs) Handles txtInterest.TextChanged
        txtTotalPayment.Text = Val(txtTDS.Text) + Val(txtInterest.Text) + Val(txtFee.Text)
    End Sub

    Private Sub txtFee_GotFocus(sender As Object, e As EventArgs) Handles txtFee.GotFocus
        txtFee.SelectAll()
    End Sub

    Private Sub txtFee_TextChanged(sender As Object, e As EventArgs) Handles txtFee.TextChanged
        txtTotalPayment.Text = Val(txtTDS.Text) + Val(txtInterest.Text) + Val(txtFee.Text)
    End Sub


    ''' <summary>
    ''' Sheet columns: 0 amount paid, 1 date of payment, 2 rate, 3 tax deducted, 4 date of
    ''' deduction. Only an edit in column 0, 1 or 4 recomputes the row's tax; an edit in column 3 only
    ''' re-totals.
    ''' </summary>
    Private Sub sprPaymentDetails_Sheet1_CellChanged(sender As Object, e As FarPoint.Win.Spread.SheetViewEventArgs) Handles sprPaymentDetails_Sheet1.CellChanged
        ' Column 0 is totalled over the first NonEmptyRowCount rows into txtTotalAmtPaid. The loop
        ' rebuilds the sum from 0 through the text box on each row, so the result is always
        ' recomputed from scratch.
        If e.Column = 0 Or e.Column = 1 Or e.Column = 4 Then
            txtTotalAmtPaid.Text = 0
            Dim intR As Integer
            For intR = 0 To sprPaymentDetails_Sheet1.NonEmptyRowCount - 1
                txtTotalAmtPaid.Text = Val(txtTotalAmtPaid.Text) + Val(sprPaymentDetails_Sheet1.Cells(intR, 0).Value)
            Next intR

            ' The rate cell is first set to 1, and the rate actually used overwrites it further
            ' down.
            sprPaymentDetails_Sheet1.Cells(e.Row, 2).Value = 1
            Dim AmtPaid As Double = Val(sprPaymentDetails_Sheet1.Cells(e.Row, 0).Value)
            ' Rate holds a fraction: 1% by default, or 0.75% when the payment date parses as a
            ' date and falls inside the fixed window below. A blank or unparseable payment date
            ' keeps 1%.
            Dim Rate = 0.01
            If IsDate(sprPaymentDetails_Sheet1.Cells(e.Row, 1).Text) Then
                If CDate(sprPaymentDetails_Sheet1.Cells(e.Row, 1).Text) >= CDate("14/05/2020") And
                    CDate(sprPaymentDetails_Sheet1.Cells(e.Row, 1).Text) <= CDate("31/03/2021") Then

                    Rate = 0.0075
                End If
            End If
            ' The tax is the amount times the rate, rounded to two decimals. 100000 gives 1000 at
            ' 1% and 750 at 0.75%; 123456 at 1% gives 1234.56.
            sprPaymentDetails_Sheet1.Cells(e.Row, 3).Value = Math.Round(AmtPaid * Rate, 2)

            ' Column 3 is totalled into txtTDS after this row's tax is written, so the new value
            ' is included. The change to txtTDS then updates total payment and the amount in words
            ' through their handlers.
            txtTDS.Text = 0
            For intR = 0 To sprPaymentDetails_Sheet1.NonEmptyRowCount - 1
                txtTDS.Text = Val(txtTDS.Text) + Val(sprPaymentDetails_Sheet1.Cells(intR, 3).Value)
            Next intR

            ' The grid cell and txtTDSPer show the rate as a percent (0.75 or 1) while Rate holds
            ' the fraction. txtTDSPer shows the rate of the last edited row only.
            If Rate = 0.0075 Then
                sprPaymentDetails_Sheet1.Cells(e.Row, 2).Value = 0.75
                txtTDSPer.Text = 0.75
            Else
                sprPaymentDetails_Sheet1.Cells(e.Row, 2).Value = 1
                txtTDSPer.Text = 1
            End If
        End If

        ' A typed tax amount is kept as entered. Only txtTDS is re-totalled, and the amount-paid
        ' total and rate cell stay as they were.
        If e.Column = 3 Then
            txtTDS.Text = 0
            Dim intR As Integer
            For intR = 0 To sprPaymentDetails_Sheet1.NonEmptyRowCount - 1
                txtTDS.Text = Val(txtTDS.Text) + Val(sprPaymentDetails_Sheet1.Cells(intR, 3).Value)
            Next intR
        End If

    End Sub


    ''' <summary>
    ''' Delete or Escape blanks the active cell only when it is selected and not locked, so locked
    ''' cells keep their text.
    ''' </summary>
    Private Sub sprPaymentDetails_KeyDown(sender As Object, e As KeyEventArgs) Handles sprPaymentDetails.KeyDown
        Dim intRow, intCol As Integer

        intRow = sprPaymentDetails_Sheet1.ActiveRowIndex
        intCol = sprPaymentDetails_Sheet1.ActiveColumnIndex

        If e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Escape Then    'Press delete key to clear cell
            If sprPaymentDetails_Sheet1.IsSelected(intRow, intCol) And sprPaymentDetails_Sheet1.Cells(intRow, intCol).Locked = False Then
                sprPaymentDetails_Sheet1.Cells(intRow, intCol).ResetText()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Delete sets the index to -1 so the combo can be left with nothing chosen. The combo handlers
    ''' below repeat the same pattern.
    ''' </summary>
    Private Sub cboPayementType_KeyDown(sender As Object, e As KeyEventArgs) Handles cboPayementType.KeyDown
        If e.KeyCode = Keys.Delete Then
            cboPayementType.SelectedIndex = -1
        End If
    End Sub

    Private Sub cboPropertype_KeyDown(sender As Object, e As KeyEventArgs) Handles cboPropertype.KeyDown
        If e.KeyCode = Keys.Delete Then
            cboPropertype.SelectedIndex = -1
        End If
    End Sub

    Private Sub cboTransferee_KeyDown(sender As Object, e As KeyEventArgs) Handles cboTransferee.KeyDown
        If e.KeyCode = Keys.Delete Then
            cboTransferee.SelectedIndex = -1
        End If
    End Sub

    Private Sub cboTransfereePANCategory_KeyDown(sender As Object, e As KeyEventArgs) Handles cboTransfereePANCategory.KeyDown
        If e.KeyCode = Keys.Delete Then
            cboTransfereePANCategory.SelectedIndex = -1
        End If
    End Sub

    Private Sub cboTransfereeState_KeyDown(sender As Object, e As KeyEventArgs) Handles cboTransfereeState.KeyDown
        If e.KeyCode = Keys.Delete Then
            cboTransfereeState.SelectedIndex = -1
        End If
    End Sub

    Private Sub cboTransferor_KeyDown(sender As Object, e As KeyEventArgs) Handles cboTransferor.KeyDown
        If e.KeyCode = Keys.Delete Then
            cboTransferor.SelectedIndex = -1
        End If
    End Sub

    Private Sub cboTransferorPANCategory_KeyDown(sender As Object, e As KeyEventArgs) Handles cboTransferorPANCategory.KeyDown
        If e.KeyCode = Keys.Delete Then
            cboTransferorPANCategory.SelectedIndex = -1
        End If
    End Sub

    Private Sub cboTransferorState_KeyDown(sender As Object, e As KeyEventArgs) Handles cboTransferorState.KeyDown
        If e.KeyCode = Keys.Delete Then
            cboTransferorState.SelectedIndex = -1
        End If
    End Sub

    Private Sub txtLeft_GotFocus(sender As Object, e As EventArgs) Handles txtLeft.GotFocus
        txtLeft.SelectAll()
    End Sub

    ''' <summary>
    ''' Any edit to either margin box marks the margins to be stored on the next preview or print.
    ''' </summary>
    Private Sub txtLeft_TextChanged(sender As Object, e As EventArgs) Handles txtLeft.TextChanged
        blnMarginChange = True
    End Sub

    Private Sub txtTop_GotFocus(sender As Object, e As EventArgs) Handles txtTop.GotFocus
        txtTop.SelectAll()
    End Sub

    Private Sub txtTop_TextChanged(sender As Object, e As EventArgs) Handles txtTop.TextChanged
        blnMarginChange = True
    End Sub


    Private Sub txtAckNo_GotFocus(sender As Object, e As EventArgs) Handles txtAckNo.GotFocus
        txtAckNo.SelectAll()
    End Sub

    Private Sub txtAgreementDate_GotFocus(sender As Object, e As EventArgs) Handles txtAgreementDate.GotFocus
        txtAgreementDate.SelectAll()
    End Sub

    Private Sub txtAmtInWords_GotFocus(sender As Object, e As EventArgs) Handles txtAmtInWords.GotFocus
        txtAmtInWords.SelectAll()
    End Sub

    Private Sub txtDepositDate_GotFocus(sender As Object, e As EventArgs) Handles txtDepositDate.GotFocus
        txtDepositDate.SelectAll()
    End Sub

    Private Sub txtPropertyCity_GotFocus(sender As Object, e As EventArgs) Handles txtPropertyCity.GotFocus
        txtPropertyCity.SelectAll()
    End Sub

    Private Sub txtPropertyFlat_GotFocus(sender As Object, e As EventArgs) Handles txtPropertyFlat.GotFocus
        txtPropertyFlat.SelectAll()
    End Sub

    Private Sub txtPropertyPIN_GotFocus(sender As Object, e As EventArgs) Handles txtPropertyPIN.GotFocus
        txtPropertyPIN.SelectAll()
    End Sub

    Private Sub txtPropertyPremises_GotFocus(sender As Object, e As EventArgs) Handles txtPropertyPremises.GotFocus
        txtPropertyPremises.SelectAll()
    End Sub

    Private Sub txtPropertyRoad_GotFocus(sender As Object, e As EventArgs) Handles txtPropertyRoad.GotFocus
        txtPropertyRoad.SelectAll()
    End Sub

    Private Sub txtTDSPer_GotFocus(sender As Object, e As EventArgs) Handles txtTDSPer.GotFocus
        txtTDSPer.SelectAll()
    End Sub

    Private Sub txtTotalAmtPaid_GotFocus(sender As Object, e As EventArgs) Handles txtTotalAmtPaid.GotFocus
        txtTotalAmtPaid.SelectAll()
    End Sub

    Private Sub txtTotalConsideration_GotFocus(sender As Object, e As EventArgs) Handles txtTotalConsideration.GotFocus
        txtTotalConsideration.SelectAll()
    End Sub

#End Region
    ''' <summary>
    ''' This handler uses Enter rather than GotFocus, with the same select-all effect.
    ''' </summary>
    Private Sub txtTotalPayment_Enter(sender As Object, e As EventArgs) Handles txtTotalPayment.Enter
        txtTotalPayment.SelectAll()
    End Sub
    Private Sub txtTransfereeCity_GotFocus(sender As Object, e As EventArgs) Handles txtTransfereeCity.GotFocus
        txtTransfereeCity.SelectAll()
    End Sub

    Private Sub txtTransfereeEmail_GotFocus(sender As Object, e As EventArgs) Handles txtTransfereeEmail.GotFocus
        txtTransfereeEmail.SelectAll()
    End Sub

    Private Sub txtTransfereeFlat_GotFocus(sender As Object, e As EventArgs) Handles txtTransfereeFlat.GotFocus
        txtTransfereeFlat.SelectAll()
    End Sub

    Private Sub txtTransfereeFullName_GotFocus(sender As Object, e As EventArgs) Handles txtTransfereeFullName.GotFocus
        txtTransfereeFullName.SelectAll()
    End Sub

    Private Sub txtTransfereeMobileNo_GotFocus(sender As Object, e As EventArgs) Handles txtTransfereeMobileNo.GotFocus
        txtTransfereeMobileNo.SelectAll()
    End Sub

    Private Sub txtTransfereePAN_GotFocus(sender As Object, e As EventArgs) Handles txtTransfereePAN.GotFocus
        txtTransfereePAN.SelectAll()
    End Sub

    Private Sub txtTransfereePIN_GotFocus(sender As Object, e As EventArgs) Handles txtTransfereePIN.GotFocus
        txtTransfereePIN.SelectAll()
    End Sub

    Private Sub txtTransfereePremises_GotFocus(sender As Object, e As EventArgs) Handles txtTransfereePremises.GotFocus
        txtTransfereePremises.SelectAll()
    End Sub

    Private Sub txtTransfereeRoad_GotFocus(sender As Object, e As EventArgs) Handles txtTransfereeRoad.GotFocus
        txtTransfereeRoad.SelectAll()
    End Sub

    Private Sub txtTransferorCity_GotFocus(sender As Object, e As EventArgs) Handles txtTransferorCity.GotFocus
        txtTransferorCity.SelectAll()
    End Sub

    Private Sub txtTransferorEmail_GotFocus(sender As Object, e As EventArgs) Handles txtTransferorEmail.GotFocus
        txtTransferorEmail.SelectAll()
    End Sub

    Private Sub txtTransferorFlat_GotFocus(sender As Object, e As EventArgs) Handles txtTransferorFlat.GotFocus
        txtTransferorFlat.SelectAll()
    End Sub

    Private Sub txtTransferorFullName_GotFocus(sender As Object, e As EventArgs) Handles txtTransferorFullName.GotFocus
        txtTransferorFullName.SelectAll()
    End Sub

    Private Sub txtTransferorMobileNo_GotFocus(sender As Object, e As EventArgs) Handles txtTransferorMobileNo.GotFocus
        txtTransferorMobileNo.SelectAll()
    End Sub

    Private Sub txtTransferorPAN_GotFocus(sender As Object, e As EventArgs) Handles txtTransferorPAN.GotFocus
        txtTransferorPAN.SelectAll()
    End Sub

    Private Sub txtTransferorPIN_GotFocus(sender As Object, e As EventArgs) Handles txtTransferorPIN.GotFocus
        txtTransferorPIN.SelectAll()
    End Sub

    Private Sub txtTransferorPremises_GotFocus(sender As Object, e As EventArgs) Handles txtTransferorPremises.GotFocus
        txtTransferorPremises.SelectAll()
    End Sub
    Private Sub txtTransferorRoad_GotFocus(sender As Object, e As EventArgs) Handles txtTransferorRoad.GotFocus
        txtTransferorRoad.SelectAll()
    End Sub

    Private Sub txtTotalPayment_TextChanged(sender As Object, e As EventArgs) Handles txtTotalPayment.TextChanged
        ' The amount in words follows every change to total payment, including the changes caused
        ' by the TDS, interest and fee handlers.
        txtAmtInWords.Text = AmtToWords(Val(txtTotalPayment.Text))
    End Sub


    ''' <summary>
    ''' Copies the assessee's own details from frmAssesseeIndex into the transferee fields. A PAN
    ''' that fails CheckPan is shown as ten underscores. On Error Resume Next lets a failing
    ''' assignment be skipped while the rest are still made.
    ''' </summary>
    Private Sub cmdFill1_Click(sender As Object, e As EventArgs) Handles cmdFill1.Click
        On Error Resume Next
        If CheckPan(frmAssesseeIndex.txtPAN.Text) = True Then
            txtTransfereePAN.Text = frmAssesseeIndex.txtPAN.Text
        Else
            txtTransfereePAN.Text = "__________"
        End If
        txtTransfereeFullName.Text = strAssesseeName
        txtTransfereePremises.Text = frmAssesseeIndex.txtPremises.Text
        txtTransfereeFlat.Text = frmAssesseeIndex.txtFlat.Text
        txtTransfereeCity.Text = frmAssesseeIndex.txtCity.Text
        txtTransfereePIN.Text = frmAssesseeIndex.mskPIN.Text
        txtTransfereeEmail.Text = frmAssesseeIndex.txtEmail1.Text
    End Sub

    ''' <summary>
    ''' Fills the transferor fields from the same assessee details, by the same rules as the
    ''' transferee button.
    ''' </summary>
    Private Sub cmdFill2_Click(sender As Object, e As EventArgs) Handles cmdFill2.Click
        On Error Resume Next
        If CheckPan(frmAssesseeIndex.txtPAN.Text) = True Then
            txtTransferorPAN.Text = frmAssesseeIndex.txtPAN.Text
        Else
            txtTransferorPAN.Text = "__________"
        End If
        txtTransferorFullName.Text = strAssesseeName
        txtTransferorPremises.Text = frmAssesseeIndex.txtPremises.Text
        txtTransferorFlat.Text = frmAssesseeIndex.txtFlat.Text
        txtTransferorCity.Text = frmAssesseeIndex.txtCity.Text
        txtTransferorPIN.Text = frmAssesseeIndex.mskPIN.Text
        txtTransferorEmail.Text = frmAssesseeIndex.txtEmail1.Text

    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' The button stays disabled while both save routines run and is enabled again before the
        ' message. LoadList then refreshes the list with what was just saved.
        btnSave.Enabled = False
        SaveForm26QB()
        SaveForm26QBDetails()
        btnSave.Enabled = True
        MsgBox("Data Saved Successfully")
        LoadList()
    End Sub

    Private Sub btnPreview_Click(sender As Object, e As EventArgs) Handles btnPreview.Click
        ' The margins are stored only if either box was edited since the form loaded or since the
        ' last store, and the flag is then cleared.
        If blnMarginChange = True Then
            AddUpdateMargin("Form26QB", Val(txtLeft.Text), Val(txtTop.Text))
            blnMarginChange = False
        End If

        ' The previous report is closed before a fresh document is loaded from the Reports folder
        ' under the application's startup path.
        CloseReportToView()
        ReportToView = Nothing
        ReportToView = New CrystalDecisions.CrystalReports.Engine.ReportDocument
        ReportToView.Load(Application.StartupPath & "\Reports\Form26QB.rpt")

        ' Populate26QB runs after the .rpt is loaded and before paper size and margins are set on
        ' the same ReportToView.
        Populate26QB()

        ReportToView.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4

        Dim pgMargins As CrystalDecisions.Shared.PageMargins
        ' Each margin box is multiplied by 56.7, so a value of 10 gives 567 and a blank box gives
        ' 0. The right and bottom margins keep the structure's default of zero.
        pgMargins.leftMargin = Val(txtLeft.Text) * 56.7
        pgMargins.topMargin = Val(txtTop.Text) * 56.7
        ReportToView.PrintOptions.ApplyPageMargins(pgMargins)

        ' The preview form's viewer is bound to the shared ReportToView and then shown.
        frmPreview.CrystalReportViewer1.ReportSource = ReportToView
        frmPreview.Show()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        If blnMarginChange = True Then
            AddUpdateMargin("Form26QB", Val(txtLeft.Text), Val(txtTop.Text))
            blnMarginChange = False
        End If

        ReportToView = Nothing
        ReportToView = New CrystalDecisions.CrystalReports.Engine.ReportDocument
        ReportToView.Load(Application.StartupPath & "\Reports\Form26QB.rpt")
        ' Unlike preview, printing sets landscape orientation before the report is populated.
        ReportToView.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape

        Populate26QB()
        ReportToView.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4

        Dim pgMargins As CrystalDecisions.Shared.PageMargins
        pgMargins.leftMargin = Val(txtLeft.Text) * 56.7
        pgMargins.topMargin = Val(txtTop.Text) * 56.7
        ReportToView.PrintOptions.ApplyPageMargins(pgMargins)

        ' Margins and paper size are already applied to ReportToView when frmPrint is shown.
        frmPrint.Show()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnEPayment_Click(sender As Object, e As EventArgs) Handles btnEPayment.Click
        ' With an expired demo licence only the warning is shown and no e-payment routine runs.
        If LicenseType = License_Type.DEMO_EXPIRED Then
            MsgBox("Demo Version Expired.Challan will be completly filled with master data for e-Payment." & vbCrLf & "This feature available only with License Version" & vbCrLf & "Pleasse contact Northwind Softworks " & vbCrLf & "PhNo. (000) 5550100 Fax: (000) 5550101", MsgBoxStyle.Exclamation)
        Else

            ' Because of On Error Resume Next, an error raised inside the chosen routine is caught
            ' in this handler and execution goes on to the next statement. The checkbox picks
            ' which of the two e-payment routines runs.
            On Error Resume Next
            If chkChrome.Checked = True Then
                EPaymentchrome()
            Else
                EPaymentByNSDL()
            End If
L0:
            Return
            Resume L0
        End If
    End Sub
End Class
