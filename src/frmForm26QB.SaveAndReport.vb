' Fills the form's report from its fields, stores the entry in two database tables, and resets the
' fields. Populate26QB copies every field into named text objects of ReportToView and writes the
' total payment as words split into Indian place-value groups. SaveForm26QB replaces the main row,
' and SaveForm26QBDetails replaces the payment-grid rows, under one key: assessee, year, month and
' both PANs. Both save routines share the connection cnChallan and open it when it is closed.
' ClearForm blanks most inputs but does not touch the payment grid, the month, the year or the
' option and check boxes.
Imports System.Data.OleDb

Partial Public Class frmForm26QB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes each form value into a report object of the same role through SetCrText. It must run
    ''' after ReportToView holds the report definition, because it also reaches into DetailSection1
    ''' directly.
    ''' </summary>
    Private Sub Populate26QB()

        ' A failing step, such as a report object name the loaded report lacks, is skipped and the
        ' remaining fields are still filled.
        On Error Resume Next

        SetCrText(ReportToView, "txtFY", lblFY.Text)
        SetCrText(ReportToView, "txtFY", lblFY.Text)

        ' The major head code follows the two option buttons. With neither checked,
        ' txtMajorHeadCode is left as the report has it.
        If optMajor1.Checked = True Then
            SetCrText(ReportToView, "txtMajorHeadCode", "0020")
        ElseIf optMajor2.Checked = True Then
            SetCrText(ReportToView, "txtMajorHeadCode", "0021")
        End If

        SetCrText(ReportToView, "txtMinorHeadCode", "800")

        SetCrText(ReportToView, "txtPAN", txtTransfereePAN.Text)
        SetCrText(ReportToView, "txtPANCategory", cboTransfereePANCategory.Text)
        SetCrText(ReportToView, "txtPANStatus", cboTransfereePANCategory.Text)
        SetCrText(ReportToView, "txtBuyerName", txtTransfereeFullName.Text)
        ' Address parts are joined with commas even when blank, so empty parts show as adjacent
        ' commas.
        SetCrText(ReportToView, "txtBuyerAddress", txtTransfereePremises.Text & "," & txtTransfereeFlat.Text & "," & txtTransfereeRoad.Text & "," & txtTransfereeCity.Text & "," & cboTransfereeState.Text)
        SetCrText(ReportToView, "txtBuyerPIN", txtTransfereePIN.Text)
        SetCrText(ReportToView, "txtBuyerMobile", txtTransfereeMobileNo.Text)
        SetCrText(ReportToView, "txtBuyerEmailID", txtTransfereeEmail.Text)
        ' Index 0 marks the Yes object and index 1 marks No. After ClearForm sets the index to -1,
        ' neither object is marked.
        If cboTransferee.SelectedIndex = 0 Then
            SetCrText(ReportToView, "txtBuyerYes", "ü")
        ElseIf cboTransferee.SelectedIndex = 1 Then
            SetCrText(ReportToView, "txtBuyerNo", "ü")
        End If
        SetCrText(ReportToView, "txtPANOfSeller", txtTransferorPAN.Text)
        SetCrText(ReportToView, "txtSellerPANCatagory", cboTransferorPANCategory.Text)
        SetCrText(ReportToView, "txtSellerPANStatus", cboTransferorPANCategory.Text)
        SetCrText(ReportToView, "txtSellerName", txtTransferorFullName.Text)
        SetCrText(ReportToView, "txtSellerAddress", txtTransferorPremises.Text & "," & txtTransferorFlat.Text & "," & txtTransferorRoad.Text & "," & txtTransferorCity.Text & "," & cboTransferorState.Text)
        SetCrText(ReportToView, "txtSellerPIN", txtTransferorPIN.Text)
        SetCrText(ReportToView, "txtSMobile", txtTransferorMobileNo.Text)
        SetCrText(ReportToView, "txtSEmailId", txtTransferorEmail.Text)
        If cboTransferor.SelectedIndex = 0 Then
            SetCrText(ReportToView, "txtSellerYes", "ü")
        ElseIf cboTransferor.SelectedIndex = 1 Then
            SetCrText(ReportToView, "txtSellerNo", "ü")
        End If


        SetCrText(ReportToView, "txtAddressOfProTransferred", txtPropertyPremises.Text & "," & txtPropertyFlat.Text & "," & txtPropertyRoad.Text & "," & txtPropertyCity.Text & "," & cboPropertyState.Text)
        SetCrText(ReportToView, "txtPropertyPIN", txtPropertyPIN.Text)
        SetCrText(ReportToView, "txtAgreementDate", txtAgreementDate.Text)
        SetCrText(ReportToView, "txtTotValueOfConsideration", txtTotalConsideration.Text)

        SetCrText(ReportToView, "txtPayement", cboPayementType.Text)

        ' The report has five fixed payment slots, numbered 1 to 5. More than five filled rows
        ' shows "Details as attached" instead of filling any slot.
        If sprPaymentDetails_Sheet1.NonEmptyRowCount > 5 Then
            ReportToView.ReportDefinition.Sections("DetailSection1").ReportObjects("txtDetails").ObjectFormat.EnableSuppress = False
            SetCrText(ReportToView, "txtDetails", "Details as attached")
        Else
            ReportToView.ReportDefinition.Sections("DetailSection1").ReportObjects("txtDetails").ObjectFormat.EnableSuppress = True
            ' Rows are read by index from 0 up to NonEmptyRowCount-1, so this expects the filled
            ' rows to start at the top with no blank rows between them. Row i goes to slot i+1.
            For i As Integer = 0 To sprPaymentDetails_Sheet1.NonEmptyRowCount - 1
                ' Val turns a blank or non-numeric amount, rate or tax cell into 0.
                SetCrText(ReportToView, "txtAmountPaid" & i + 1, Val(sprPaymentDetails_Sheet1.Cells(i, 0).Value))
                SetCrText(ReportToView, "txtDateOfPayement" & i + 1, sprPaymentDetails_Sheet1.Cells(i, 1).Text)
                SetCrText(ReportToView, "txtDeductionRate" & i + 1, Val(sprPaymentDetails_Sheet1.Cells(i, 2).Value))
                SetCrText(ReportToView, "txtTaxDeductedAtSource" & i + 1, Val(sprPaymentDetails_Sheet1.Cells(i, 3).Value))
                SetCrText(ReportToView, "txtDeductionDate" & i + 1, sprPaymentDetails_Sheet1.Cells(i, 4).Text)
            Next
        End If
        SetCrText(ReportToView, "txtDateOfDeposit", txtDepositDate.Text)
        ' Only one payment-mode mark is written, and the simultaneous box takes priority when both
        ' are ticked.
        If chkSimultaneousetax.Checked = True Then
            SetCrText(ReportToView, "chkSetax", "ü")
        ElseIf chketaxPayment.Checked = True Then
            SetCrText(ReportToView, "chketax", "ü")
        End If
        SetCrText(ReportToView, "txtTDS", txtTDS.Text)
        SetCrText(ReportToView, "txtInterest", txtInterest.Text)
        SetCrText(ReportToView, "txtFee", txtFee.Text)
        SetCrText(ReportToView, "txtTotalPayement", txtTotalPayment.Text)
        SetCrText(ReportToView, "txtAckNo", txtAckNo.Text)

        Dim sCrores As String
        Dim lnSpacePos As Integer

        ' The total payment is split into crores, lakhs, thousands, hundreds, tens and units. Each
        ' step takes the whole part of the remainder divided by the group size, then subtracts
        ' that part. Example: 12345678 gives 1 crore, 23 lakhs, 45 thousands, 6 hundreds, 7 tens
        ' and 8 units.
        lnReminderTax = Val(txtTotalPayment.Text)
        lnTaxPartDigits = Int(lnReminderTax / 10000000)       'Corores
        ' Unlike the lower groups, a zero crore part writes nothing, so txtCorores keeps the
        ' report's own text.
        If lnTaxPartDigits > 0 Then
            sCrores = AmtPartToWords(lnTaxPartDigits)
            ' For the crore, lakh and thousand groups, only the text before the first space of the
            ' AmtPartToWords result is placed in the report. With no space, the whole result is
            ' placed.
            lnSpacePos = InStr(1, sCrores, " ", CompareMethod.Text)
            If lnSpacePos <> 0 Then
                SetCrText(ReportToView, "txtCorores", Microsoft.VisualBasic.Left(sCrores, lnSpacePos - 1))
            Else
                SetCrText(ReportToView, "txtCorores", sCrores)
            End If
        End If

        ' When the crore part is 0, nothing is subtracted and the full amount flows into the lakh
        ' step.
        lnReminderTax = lnReminderTax - (lnTaxPartDigits * 10000000)
        lnTaxPartDigits = Int(lnReminderTax / 100000)         'Lakhs
        If lnTaxPartDigits > 0 Then
            sCrores = AmtPartToWords(lnTaxPartDigits)
            lnSpacePos = InStr(1, sCrores, " ", CompareMethod.Text)
            If lnSpacePos <> 0 Then
                SetCrText(ReportToView, "txtLakhs", Microsoft.VisualBasic.Left(sCrores, lnSpacePos - 1))
            Else
                SetCrText(ReportToView, "txtLakhs", sCrores)
            End If
        Else
            SetCrText(ReportToView, "txtLakhs", "--")
        End If


        lnReminderTax = lnReminderTax - (lnTaxPartDigits * 100000)
        lnTaxPartDigits = Int(lnReminderTax / 1000)           'Thousants
        If lnTaxPartDigits > 0 Then
            sCrores = AmtPartToWords(lnTaxPartDigits)
            lnSpacePos = InStr(1, sCrores, " ", CompareMethod.Text)
            If lnSpacePos <> 0 Then
                SetCrText(ReportToView, "txtThousands", Microsoft.VisualBasic.Left(sCrores, lnSpacePos - 1))
            Else
                SetCrText(ReportToView, "txtThousands", sCrores)
            End If
        Else
            SetCrText(ReportToView, "txtThousands", "--")
        End If

        lnReminderTax = lnReminderTax - (lnTaxPartDigits * 1000)
        ' The hundreds, tens and units groups pass the full AmtPartToWords result with no cut at a
        ' space.
        lnTaxPartDigits = Int(lnReminderTax / 100)            'Hundres
        If lnTaxPartDigits > 0 Then
            SetCrText(ReportToView, "txtHundreds", AmtPartToWords(lnTaxPartDigits))
        Else
            SetCrText(ReportToView, "txtHundreds", "--")
        End If

        lnReminderTax = lnReminderTax - (lnTaxPartDigits * 100)
        lnTaxPartDigits = Int(lnReminderTax / 10)              'Tens
        If lnTaxPartDigits > 0 Then
            SetCrText(ReportToView, "txtTens", AmtPartToWords(lnTaxPartDigits))
        Else
            SetCrText(ReportToView, "txtTens", "--")
        End If

        ' Int is applied only to the group parts, so any fraction from Val, such as .5 in 1234.5,
        ' stays in this remainder. It is then passed to AmtPartToWords along with the units.
        lnReminderTax = lnReminderTax - (lnTaxPartDigits * 10)
        If lnReminderTax > 0 Then
            SetCrText(ReportToView, "txtUnits", AmtPartToWords(lnReminderTax))
        Else
            SetCrText(ReportToView, "txtUnits", "--")
        End If

    End Sub



    ''' <summary>
    ''' When the grid's Advance event reports forward movement past its end, one empty row is
    ''' appended so entry can continue. This is why the grid's row count can exceed its filled rows,
    ''' and why the other routines use NonEmptyRowCount.
    ''' </summary>
    Private Sub sprPaymentDetails_Advance(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.AdvanceEventArgs) _
    Handles sprPaymentDetails.Advance

        If e.AdvanceNext = True Then
            sprPaymentDetails_Sheet1.RowCount += 1
        End If

    End Sub
    ''' <summary>
    ''' Writes the header record for the current key. The error handler below reports a failure in a
    ''' message box instead of raising it, so callers cannot tell whether the save succeeded.
    ''' </summary>
    Private Sub SaveForm26QB()
        Dim trSave As OleDbTransaction = Nothing

        On Error GoTo L1
        ' Saving deletes any row with the same assessee, year, month and both PANs, then inserts a
        ' new one, so saving the same key again replaces the record. Both run in one transaction,
        ' so an insert that fails keeps the old record. Single quotes are doubled because these
        ' values sit inside SQL string literals. AssesseeNo is numeric and left unquoted.
        strsql = "Delete From [Form 26QB] Where AssesseeNo = " & lnAssesseeNo.ToString & " And FY ='" & Replace(lblFY.Text, "'", "''") & "' And ForMonth='" & Replace(cboMonth.Text, "'", "''") & "'  And TransfereePAN='" & Replace(txtTransfereePAN.Text, "'", "''") & "' And TransferorPAN='" & Replace(txtTransferorPAN.Text, "'", "''") & "'"
        ' The connection is opened only when needed and is not closed here. It stays open for
        ' SaveForm26QBDetails and other users of cnChallan.
        If cnChallan.State <> ConnectionState.Open Then cnChallan.Open()
        trSave = cnChallan.BeginTransaction()
        Dim cmdDelete As OleDbCommand = New OleDbCommand(strsql, cnChallan, trSave)
        cmdDelete.ExecuteNonQuery()

        strsql = "insert into [Form 26QB] (AssesseeNo,FY,ForMonth,TaxApplicableCode,TransfereePAN,TransfereePANCatagory,TransfereeName,MoreThanOneTransferee,TransfereePremises,TransfereeFlat,TransfereeRoad,TransfereeCity,TransfereeState,TransfereePIN,TransfereeMobileNo,TransfereeEmailID,TransferorResident,TransferorPAN,TransferorPANCatagory,MoreThanOneTransferor,TransferorName,TransferorPremises,TransferorFlat,TransferorRoad,TransferorCity,TransferorState,TransferorPIN,TransferorEmailID,TransferorMobileNo,propertyType,PropertyPremises,PropertyFlat,PropertyRoad,PropertyCity,PropertyState,PropertyPIN,AgreementDate,TotalConsideration,PaymentType,Installment,Lumpsum,DepositDate,PaymentMode,TotalAmtPaid,TDS,TDSRate,Interest,Fee,TotalPayement,AckNo)values(@AssesseeNo,@FY,@ForMonth,@TaxApplicableCode,@TransfereePAN,@TransfereePANCatagory,@TransfereeName,@MoreThanOneTransferee,@TransfereePremises,@TransfereeFlat,@TransfereeRoad,@TransfereeCity,@TransfereeState,@TransfereePIN,@TransfereeMobileNo,@TransfereeEmailID,@TransferorResident,@TransferorPAN,@TransferorPANCatagory,@MoreThanOneTransferor,@TransferorName,@TransferorPremises,@TransferorFlat,@TransferorRoad,@TransferorCity,@TransferorState,@TransferorPIN,@TransferorEmailID,@TransferorMobileNo,@propertyType,@PropertyPremises,@PropertyFlat,@PropertyRoad,@PropertyCity,@PropertyState,@PropertyPIN,@AgreementDate,@TotalConsideration,@PaymentType,@Installment,@Lumpsum,@DepositDate,@PaymentMode,@TotalAmtPaid,@TDS,@TDSRate,@Interest,@Fee,@TotalPayement,@AckNo)"


        ' OLE DB binds parameters by position rather than by name. The AddWithValue calls below
        ' must therefore follow the exact order of the column list in the insert statement.
        Dim cmdSave As OleDbCommand = New OleDbCommand(strsql, cnChallan, trSave)
        cmdSave.CommandType = CommandType.Text
        cmdSave.Parameters.AddWithValue("AssesseeNo", lnAssesseeNo.ToString)
        cmdSave.Parameters.AddWithValue("FY", lblFY.Text)
        cmdSave.Parameters.AddWithValue("ForMonth", cboMonth.Text)
        ' Option 1 stores 1 and option 2 stores 2, matching the 0020 and 0021 head codes that
        ' Populate26QB prints for the same buttons.
        If optMajor1.Checked Then
            cmdSave.Parameters.AddWithValue("TaxApplicableCode", 1)
        ElseIf optMajor2.Checked Then
            cmdSave.Parameters.AddWithValue("TaxApplicableCode", 2)
        End If
        cmdSave.Parameters.AddWithValue("TransfereePAN", txtTransfereePAN.Text)
        cmdSave.Parameters.AddWithValue("TransfereePANCatagory", cboTransfereePANCategory.Text)
        cmdSave.Parameters.AddWithValue("TransfereeName", txtTransfereeFullName.Text)
        cmdSave.Parameters.AddWithValue("MoreThanOneTransferee", cboTransferee.Text)
        cmdSave.Parameters.AddWithValue("TransfereePremises", txtTransfereePremises.Text)
        cmdSave.Parameters.AddWithValue("TransfereeFlat", txtTransfereeFlat.Text)
        cmdSave.Parameters.AddWithValue("TransfereeRoad", txtTransfereeRoad.Text)
        cmdSave.Parameters.AddWithValue("TransfereeCity", txtTransfereeCity.Text)
        cmdSave.Parameters.AddWithValue("TransfereeState", cboTransfereeState.Text)
        ' PIN, mobile and amount fields go through Val, so a blank box is saved as 0 rather than
        ' as an empty string.
        cmdSave.Parameters.AddWithValue("TransfereePIN", Val(txtTransfereePIN.Text))
        cmdSave.Parameters.AddWithValue("TransfereeMobileNo", Val(txtTransfereeMobileNo.Text))
        cmdSave.Parameters.AddWithValue("TransfereeEmailID", txtTransfereeEmail.Text)
        cmdSave.Parameters.AddWithValue("TransferorResident", cboTransferorResident.Text)
        cmdSave.Parameters.AddWithValue("TransferorPAN", txtTransferorPAN.Text)
        cmdSave.Parameters.AddWithValue("TransferorPANCatagory", cboTransferorPANCategory.Text)
        cmdSave.Parameters.AddWithValue("MoreThanOneTransferor", cboTransferor.Text)
        cmdSave.Parameters.AddWithValue("TransferorName", txtTransferorFullName.Text)
        cmdSave.Parameters.AddWithValue("TransferorPremises", txtTransferorPremises.Text)
        cmdSave.Parameters.AddWithValue("TransferorFlat", txtTransferorFlat.Text)
        cmdSave.Parameters.AddWithValue("TransferorRoad", txtTransferorRoad.Text)
        cmdSave.Parameters.AddWithValue("TransferorCity", txtTransferorCity.Text)
        cmdSave.Parameters.AddWithValue("TransferorState", cboTransferorState.Text)
        cmdSave.Parameters.AddWithValue("TransferorPIN", Val(txtTransferorPIN.Text))
        cmdSave.Parameters.AddWithValue("TransferorEmailID", txtTransferorEmail.Text)
        cmdSave.Parameters.AddWithValue("TransferorMobileNo", Val(txtTransferorMobileNo.Text))
        cmdSave.Parameters.AddWithValue("propertyType", cboPropertype.Text)
        cmdSave.Parameters.AddWithValue("PropertyPremises", txtPropertyPremises.Text)
        cmdSave.Parameters.AddWithValue("PropertyFlat", txtPropertyFlat.Text)
        cmdSave.Parameters.AddWithValue("PropertyRoad", txtPropertyRoad.Text)
        cmdSave.Parameters.AddWithValue("PropertyCity", txtPropertyCity.Text)
        cmdSave.Parameters.AddWithValue("PropertyState", cboPropertyState.Text)
        cmdSave.Parameters.AddWithValue("PropertyPIN", Val(txtPropertyPIN.Text))
        ' Dates are saved as the text shown in their boxes, including the mask placeholder if the
        ' date was never entered.
        cmdSave.Parameters.AddWithValue("AgreementDate", txtAgreementDate.Text)
        cmdSave.Parameters.AddWithValue("TotalConsideration", Val(txtTotalConsideration.Text))
        cmdSave.Parameters.AddWithValue("PaymentType", cboPayementType.Text)
        cmdSave.Parameters.AddWithValue("Installment", cboInstallment.Text)
        cmdSave.Parameters.AddWithValue("Lumpsum", cboLumpsum.Text)
        cmdSave.Parameters.AddWithValue("DepositDate", txtDepositDate.Text)
        ' Simultaneous is tested first, so if both boxes are ticked, 0 is saved. The report marks
        ' only chkSetax in the same case. With neither ticked a null is saved, so every later
        ' positional value keeps its place.
        If chkSimultaneousetax.Checked = True Then
            cmdSave.Parameters.AddWithValue("paymentmode", 0)
        ElseIf chketaxPayment.Checked = True Then
            cmdSave.Parameters.AddWithValue("paymentmode", 1)
        Else
            cmdSave.Parameters.AddWithValue("paymentmode", DBNull.Value)
        End If

        cmdSave.Parameters.AddWithValue("TotalAmtPaid", Val(txtTotalAmtPaid.Text))
        cmdSave.Parameters.AddWithValue("TDS", Val(txtTDS.Text))
        cmdSave.Parameters.AddWithValue("TDSRate", Val(txtTDSPer.Text))
        cmdSave.Parameters.AddWithValue("Interest", Val(txtInterest.Text))
        cmdSave.Parameters.AddWithValue("Fee", Val(txtFee.Text))
        cmdSave.Parameters.AddWithValue("TotalPayement", Val(txtTotalPayment.Text))
        cmdSave.Parameters.AddWithValue("AckNo", Val(txtAckNo.Text))

        cmdSave.ExecuteNonQuery()
        trSave.Commit()

L0:
        Exit Sub
L1:
        ' Any error in the save undoes the delete, shows its description and leaves the sub.
        ' Resume L0 clears the error state on the way out.
        If trSave IsNot Nothing Then trSave.Rollback()
        MsgBox("Error at frmForm26QB : SaveForm26QB " & vbCrLf & Err.Description, MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        Resume L0

    End Sub

    ''' <summary>
    ''' Replaces the payment-grid rows for the same key that SaveForm26QB uses. All rows for that
    ''' key are deleted, and then one row is inserted for each filled grid row.
    ''' </summary>
    Private Sub SaveForm26QBDetails()
        Dim strQuery As String
        Dim dsquery As DataSet = New DataSet
        Dim dstable As DataTable = New DataTable
        Dim blnEntrySave As Boolean = False
        ' The delete uses the same five key fields as the header delete, so saving a key again
        ' leaves only the grid rows from this save.
        strQuery = "Delete From [Form 26QB Details] Where AssesseeNo = " & lnAssesseeNo.ToString & " And FY ='" & Replace(lblFY.Text, "'", "''") & "' And ForMonth='" & Replace(cboMonth.Text, "'", "''") & "'  And TransfereePAN='" & Replace(txtTransfereePAN.Text, "'", "''") & "' And TransferorPAN='" & Replace(txtTransferorPAN.Text, "'", "''") & "'"
        RunSql(strQuery)
        ' As in Populate26QB, rows 0 to NonEmptyRowCount-1 are taken in order, and SrNo is stored
        ' as i+1 in text form. With no filled rows, only the delete runs.
        For i As Integer = 0 To sprPaymentDetails_Sheet1.NonEmptyRowCount - 1
            strQuery = "insert into [Form 26QB Details] (AssesseeNo,FY,ForMonth,SrNo,AmtPaid,DateOfPayment,Rate,AmountOfTaxDeducted,DateOfDeduction,TransfereePAN,TransferorPAN)values(@AssesseeNo,@FY,@ForMonth,@SrNo,@AmtPaid,@DateOfPayment,@Rate,@AmountOfTaxDeducted,@DateOfDeduction,@TransfereePAN,@TransferorPAN)"

            If cnChallan.State <> ConnectionState.Open Then
                cnChallan.Open()
            End If

            ' These commands are not given a transaction, so the delete and each insert run as
            ' separate statements.
            Dim cmdSave As OleDbCommand = New OleDbCommand(strQuery, cnChallan)
            cmdSave.Parameters.AddWithValue("AssesseeNo", lnAssesseeNo.ToString)
            cmdSave.Parameters.AddWithValue("FY", lblFY.Text)
            cmdSave.Parameters.AddWithValue("ForMonth", cboMonth.Text)
            cmdSave.Parameters.AddWithValue("SrNo", (i + 1).ToString)
            ' Amounts and rates go through Val, so blank cells are stored as 0. The two date cells
            ' are stored as their displayed text.
            cmdSave.Parameters.AddWithValue("AmtPaid", Val(sprPaymentDetails_Sheet1.Cells(i, 0).Value))
            cmdSave.Parameters.AddWithValue("DateOfPayment", sprPaymentDetails_Sheet1.Cells(i, 1).Text)
            cmdSave.Parameters.AddWithValue("Rate", Val(sprPaymentDetails_Sheet1.Cells(i, 2).Value))
            cmdSave.Parameters.AddWithValue("AmountOfTaxDeducted", Val(sprPaymentDetails_Sheet1.Cells(i, 3).Value))
            cmdSave.Parameters.AddWithValue("DateOfDeduction", sprPaymentDetails_Sheet1.Cells(i, 4).Text)

            cmdSave.Parameters.AddWithValue("TransfereePAN", txtTransfereePAN.Text)
            cmdSave.Parameters.AddWithValue("TransferorPAN", txtTransferorPAN.Text)
            cmdSave.ExecuteNonQuery()
        Next

    End Sub

    ''' <summary>
    ''' Returns the entry fields to their starting values. Combo boxes are set to index -1 so that
    ''' none is selected, and free-text combos are emptied.
    ''' </summary>
    Private Sub ClearForm()
        ' The PAN boxes get ten underscores and the agreement date gets a slashed underscore
        ' pattern, matching the empty look of their input masks. These are the values saved if the
        ' user never types into them.
        txtTransfereePAN.Text = "__________"
        txtTransferorPAN.Text = "__________"
        cboTransfereePANCategory.SelectedIndex = -1
        cboTransferorPANCategory.SelectedIndex = -1
        txtTransfereeFullName.Text = ""
        txtTransferorFullName.Text = ""
        txtTransfereePremises.Text = ""
        txtTransferorPremises.Text = ""
        txtTransfereeFlat.Text = ""
        txtTransferorFlat.Text = ""
        txtTransfereeRoad.Text = ""
        txtTransferorRoad.Text = ""
        txtTransfereeCity.Text = ""
        txtTransferorCity.Text = ""
        cboTransfereeState.SelectedIndex = -1
        cboTransferorState.SelectedIndex = -1
        txtTransfereePIN.Text = ""
        txtTransferorPIN.Text = ""
        txtTransfereeEmail.Text = ""
        txtTransferorEmail.Text = ""
        txtTransfereeMobileNo.Text = ""
        txtTransferorMobileNo.Text = ""
        cboTransferee.SelectedIndex = -1
        cboTransferor.SelectedIndex = -1
        cboPropertype.SelectedIndex = -1
        txtPropertyPremises.Text = ""
        txtPropertyFlat.Text = ""
        txtPropertyRoad.Text = ""
        txtPropertyCity.Text = ""
        cboPropertyState.SelectedIndex = -1
        txtPropertyPIN.Text = ""
        txtAgreementDate.Text = "__/__/____"
        txtTotalConsideration.Text = ""
        cboPayementType.SelectedIndex = -1
        ' The deposit date defaults to today in day/month/year form, unlike the agreement date,
        ' which starts empty.
        txtDepositDate.Text = System.DateTime.Today.ToString("dd/MM/yyyy")
        txtTotalAmtPaid.Text = ""
        txtTDS.Text = ""
        txtInterest.Text = ""
        txtFee.Text = ""
        txtTotalPayment.Text = ""
        txtAmtInWords.Text = ""
        txtAckNo.Text = ""
        ' These three combos are cleared through Text rather than SelectedIndex, which also blanks
        ' any typed value.
        cboTransferorResident.Text = ""
        cboInstallment.Text = ""
        cboLumpsum.Text = ""

    End Sub


End Class
