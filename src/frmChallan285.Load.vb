' Sets up an equalisation-levy challan form for the current assessee. On load, FillMaster copies
' the assessee's details and assessment year from frmAssesseeIndex, ResetChallan clears the
' payment fields, and LoadList lists this assessee's saved ITNS285 challans for that year. The
' saved print margins are then restored and the payment-bank list is bound. FillMaster must run
' before LoadList because the list query filters on cboAY, which FillMaster sets. The four amount
' boxes share one summing formula, so txtTotal is recomputed whenever any of them changes.
Partial Public Class frmChallan285
    Inherits System.Windows.Forms.Form

#Region " Variable Declaration "
#End Region


#Region " Total Payment For All AY "

    ''' <summary>
    ''' Despite its name, this handles txtEqualisationLevy. Val reads the leading number of each box
    ''' and gives 0 for empty or non-numeric text, so "100", "", "25.5" and "abc" total 125.5.
    ''' </summary>
    Private Sub txtIncomeTax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEqualisationLevy.TextChanged
        Me.txtTotal.Text = Val(Me.txtEqualisationLevy.Text) + Val(Me.txtInterest.Text) + Val(Me.txtPenalty.Text) + Val(Me.txtOther.Text)
    End Sub

    Private Sub txtInterest_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInterest.TextChanged
        Me.txtTotal.Text = Val(Me.txtEqualisationLevy.Text) + Val(Me.txtInterest.Text) + Val(Me.txtPenalty.Text) + Val(Me.txtOther.Text)
    End Sub

    Private Sub txtPenalty_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPenalty.TextChanged
        Me.txtTotal.Text = Val(Me.txtEqualisationLevy.Text) + Val(Me.txtInterest.Text) + Val(Me.txtPenalty.Text) + Val(Me.txtOther.Text)
    End Sub

    Private Sub txtOther_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOther.TextChanged
        Me.txtTotal.Text = Val(Me.txtEqualisationLevy.Text) + Val(Me.txtInterest.Text) + Val(Me.txtPenalty.Text) + Val(Me.txtOther.Text)
    End Sub

#End Region

#Region " Challan Form Load Event "
    Private Sub frmChallan285_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Me.MdiParent = frmMDIParent
        Me.BackColor = frmAssesseeIndex.BackColor
        cboAY.Items.AddRange(strChallanAY)
        cboState.Items.AddRange(arrStateList)

        ' The order matters: cboAY gets its year in FillMaster, and only then can LoadList query
        ' by it.
        FillMaster()
        ResetChallan()
        LoadList()

        ' The margins saved for this challan are read back; with none saved both boxes show "0".
        Dim shtLeft As Short
        Dim shtTop As Short
        GetMargin("Challan285", shtLeft, shtTop)
        txtLeft.Text = shtLeft
        txtTop.Text = shtTop


        ' The flag is cleared only after the margin boxes are filled, so the form starts with no
        ' pending margin change.
        blnMarginChange = False
        FillCombo()

        Me.Text = Me.Text & "- " & strAssesseeName

        Me.Cursor = Cursors.Default
    End Sub
#End Region

#Region " Fill Combo "

    Private Sub FillCombo()
        Me.Cursor = Cursors.WaitCursor

        Dim dtFill As DataTable
        ' This flag stays True while the bank list is bound, because setting DataSource can raise
        ' selection events.
        blnFillCombo = True

        ' DISTINCT covers both columns, so a bank stored with two different Credit_Card values
        ' appears twice.
        strsql = "SELECT DISTINCT Bank,Credit_Card FROM AssesseeInfo WHERE Bank <> '' AND Bank IS NOT NULL ORDER BY Bank"
        dtFill = Connect.GetTable(strsql)
        ' When no rows come back, the combo keeps whatever it held before.
        If dtFill.Rows.Count > 0 Then
            Me.cboPaymentBank.DataSource = dtFill
            Me.cboPaymentBank.DisplayMember = "Bank"
            Me.cboPaymentBank.ValueMember = "Credit_Card"
            ' Binding selects the first row, so the selection is cleared to leave no bank chosen.
            Me.cboPaymentBank.SelectedIndex = -1
        End If

        Me.Cursor = Cursors.Default

        blnFillCombo = False
    End Sub

#End Region

#Region " Fill Master "

    Private Sub FillMaster()
        ' If an assignment fails, execution skips it and continues with the remaining fields.
        On Error Resume Next
        Me.txtPAN.Text = frmAssesseeIndex.txtPAN.Text
        Me.txtName.Text = strAssesseeName
        Me.txtAddress1.Text = frmAssesseeIndex.txtFlat.Text
        Me.txtAddress2.Text = frmAssesseeIndex.txtPremises.Text
        Me.txtAddress5.Text = frmAssesseeIndex.txtCity.Text & ", Dist: " & frmAssesseeIndex.txtDistrict.Text
        Me.txtPin.Text = frmAssesseeIndex.mskPIN.Text
        Me.cboState.Text = frmAssesseeIndex.cboState.Text
        Me.txtPhone.Text = frmAssesseeIndex.txtSTD1.Text & "-" & frmAssesseeIndex.txtPhone1.Text
        Me.txtEmail.Text = frmAssesseeIndex.txtEmail1.Text

        ' The last four characters of the financial-year text are taken as year Y, and the
        ' assessment year is written as "Y-(Y+1)".
        Me.cboAY.Text = Microsoft.VisualBasic.Right(frmAssesseeIndex.cboFY.Text, 4) & "-" & Val(Microsoft.VisualBasic.Right(frmAssesseeIndex.cboFY.Text, 4)) + 1
    End Sub

#End Region

#Region " Reset Challan"
    Private Sub ResetChallan()
        Me.radEpayImmediate.Checked = True
        Me.lblChallanID.Text = -1

        Me.txtEqualisationLevy.Text = ""
        Me.txtInterest.Text = ""
        Me.txtPenalty.Text = ""
        Me.txtOther.Text = ""

        Me.txtChequeNo.Text = ""
        Me.mskChequeDate.Text = "__/__/____"
        Me.cboBankName.SelectedIndex = -1

        Me.cboPaymentBank.SelectedIndex = -1
        Me.txtPaymentBank.Text = ""
        Me.txtBSRCode.Text = ""
        Me.mskPaymentDate.Text = "__/__/____"

        Me.txtChallanNo.Text = ""
        ' The challan date defaults to today in the same dd/MM/yyyy layout as the masked box.
        Me.mskChallanDate.Text = Date.Today.ToString("dd/MM/yyyy")

        Me.txtAckNo.Text = ""
    End Sub
#End Region

#Region " Load List as per AY "
    Private Sub LoadList()
        Me.Cursor = Cursors.WaitCursor

        Dim strTDS, strDetail As String
        Dim i As Integer
        Dim dtList As DataTable

        ' Single quotes in the year are doubled for the SQL literal. A non-numeric assessee number
        ' becomes 0.
        strTDS = "Select * From Challan Where AssesseeNo=" & Val(Me.lblAssesseeNo.Text) & " And ChallanNo='ITNS285' And AY ='" & Replace(Me.cboAY.Text, "'", "''") & "'"
        dtList = Connect.GetTable(strTDS)
        Me.cboChallanList.Items.Clear()

        For i = 0 To dtList.Rows.Count - 1
            Dim strTDSCode As String = ""
            Dim strTDSCodeRow As String = dtList.Rows(i).Item("TypeOfPayment").ToString()
            ' Only payment code "119" gets a label, so any other code leaves the middle segment of
            ' the entry blank.
            If strTDSCodeRow = "119" Then
                strTDSCode = "Equalization Levy"
            End If
            ' Each entry reads "AY <AY> | <type> | Rs.<Total> | <ChallanID>". A null AY or
            ' ChallanID becomes empty and a null Total becomes 0, so a row with Total 5000 and
            ' ChallanID 7 ends in "Rs.5000 | 7".
            strDetail = "AY " & IIf(IsDBNull(dtList.Rows(i).Item("AY")), "", dtList.Rows(i).Item("AY")).ToString() & " | " & strTDSCode & " | Rs." & IIf(IsDBNull(dtList.Rows(i).Item("Total")), 0, dtList.Rows(i).Item("Total")).ToString() & " | " & IIf(IsDBNull(dtList.Rows(i).Item("ChallanID")), "", dtList.Rows(i).Item("ChallanID")).ToString()
            Me.cboChallanList.Items.Add(strDetail)

        Next
        Me.Cursor = Cursors.Default
    End Sub

#End Region

End Class
