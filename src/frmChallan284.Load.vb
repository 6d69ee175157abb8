' Fills an ITNS 284 payment challan from the assessee index form, recomputes cess and total as
' amounts are typed, and lists saved challans of this kind for the chosen assessment year. On load
' it copies master details, clears the amount boxes, loads the list, reads stored margins and
' binds the payment bank combo. FillMaster must run before LoadList, because the list query
' filters on the cboAY text that FillMaster sets.
Imports VB = Microsoft.VisualBasic
Partial Public Class frmChallan284
    Inherits System.Windows.Forms.Form

    Private Sub txtIncomeTax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIncomeTax.TextChanged

        ' Years are compared as text, and the first matching Case wins: 2019-2020 on gets 4%, the
        ' three listed years 2%, 2008-2009 to 2018-2019 3%. Earlier or blank years match nothing,
        ' which leaves the cess as it was. For example, tax 10000 and surcharge 500 in 2020-2021
        ' give 10500 * 0.04 = 420.
        Select Case cboAY.Text
            Case Is >= "2019-2020"
                ' Val counts blank or non-numeric text as 0. Math.Round rounds halves to even, so
                ' 12.5 becomes 12.
                txtEduCess.Text = Math.Round((Val(Me.txtIncomeTax.Text) + Val(Me.txtSurcharge.Text)) * 0.04)
            Case "2005-2006", "2006-2007", "2007-2008"
                txtEduCess.Text = Math.Round((Val(Me.txtIncomeTax.Text) + Val(Me.txtSurcharge.Text)) * 0.02)
            Case Is >= "2008-2009"
                txtEduCess.Text = Math.Round((Val(Me.txtIncomeTax.Text) + Val(Me.txtSurcharge.Text)) * 0.03)
        End Select

        ' Writing txtEduCess above already raised its TextChanged and summed the total once; this
        ' sum repeats it with the same values.
        txtTotal.Text = Val(txtIncomeTax.Text) + Val(Me.txtSurcharge.Text) + Val(txtEduCess.Text) + Val(txtInterest.Text) + Val(txtPenalty.Text) + Val(Me.txtOther.Text)
    End Sub


    ''' <summary>
    ''' Mirrors the income tax handler, so a change to either amount recomputes the cess.
    ''' </summary>
    Private Sub txtSurcharge_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSurcharge.TextChanged
        Select Case cboAY.Text
            Case Is >= "2019-2020"
                txtEduCess.Text = Math.Round((Val(Me.txtIncomeTax.Text) + Val(Me.txtSurcharge.Text)) * 0.04)
            Case "2005-2006", "2006-2007", "2007-2008"
                txtEduCess.Text = Math.Round((Val(Me.txtIncomeTax.Text) + Val(Me.txtSurcharge.Text)) * 0.02)
            Case Is >= "2008-2009"
                txtEduCess.Text = Math.Round((Val(Me.txtIncomeTax.Text) + Val(Me.txtSurcharge.Text)) * 0.03)
        End Select

        txtTotal.Text = Val(txtIncomeTax.Text) + Val(txtSurcharge.Text) + Val(Me.txtEduCess.Text) + Val(Me.txtInterest.Text) + Val(Me.txtPenalty.Text) + Val(Me.txtOther.Text)
    End Sub

    ''' <summary>
    ''' Interest, penalty and other only feed the total; none of them affects the cess.
    ''' </summary>
    Private Sub txtEduCess_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEduCess.TextChanged
        txtTotal.Text = Val(txtIncomeTax.Text) + Val(txtSurcharge.Text) + Val(Me.txtEduCess.Text) + Val(Me.txtInterest.Text) + Val(Me.txtPenalty.Text) + Val(Me.txtOther.Text)
    End Sub

    Private Sub txtInterest_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInterest.TextChanged
        txtTotal.Text = Val(txtIncomeTax.Text) + Val(txtSurcharge.Text) + Val(Me.txtEduCess.Text) + Val(Me.txtInterest.Text) + Val(Me.txtPenalty.Text) + Val(Me.txtOther.Text)
    End Sub

    Private Sub txtPenalty_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPenalty.TextChanged
        txtTotal.Text = Val(txtIncomeTax.Text) + Val(txtSurcharge.Text) + Val(Me.txtEduCess.Text) + Val(Me.txtInterest.Text) + Val(Me.txtPenalty.Text) + Val(Me.txtOther.Text)
    End Sub

    Private Sub txtOther_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOther.TextChanged
        txtTotal.Text = Val(txtIncomeTax.Text) + Val(txtSurcharge.Text) + Val(Me.txtEduCess.Text) + Val(Me.txtInterest.Text) + Val(Me.txtPenalty.Text) + Val(Me.txtOther.Text)
    End Sub

    Private Sub frmChallan284_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Cursor = Cursors.WaitCursor

        Me.MdiParent = frmMDIParent
        Me.BackColor = frmAssesseeIndex.BackColor

        ' Both lists are filled before FillMaster sets cboAY and cboState by text.
        cboAY.Items.AddRange(GalreRen_TDS.strChallanAY)
        cboState.Items.AddRange(GalreRen_TDS.arrStateList)

        FillMaster()
        ' Clearing the amounts raises their TextChanged handlers, which brings the total back to
        ' 0.
        ResetChallan()
        LoadList()

        Dim sngMargin As Short
        ' sngMargin goes in the first position for the left margin and the second for the top, and
        ' its value after each call fills that box.
        GetMargin("Challan284", sngMargin, 0)
        txtLeft.Text = CInt(sngMargin)

        GetMargin("Challan284", 0, sngMargin)
        txtTop.Text = CInt(sngMargin)

        blnMarginChange = False '' reset
        FillCombo()

        Me.Text = Me.Text & "- " & strAssesseeName
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub FillCombo()

        Me.Cursor = Cursors.WaitCursor
        ' The flag stays True only while the combo is bound, since setting DataSource can raise
        ' selection events.
        blnFillCombo = True

        ' Distinct Bank and Credit_Card pairs are selected, so a bank with two Credit_Card values
        ' appears twice. Empty or null banks are left out.
        strsql = "SELECT DISTINCT Bank,Credit_Card FROM AssesseeInfo WHERE Bank <> '' AND Bank IS NOT NULL ORDER BY Bank"
        Dim tblPaymentBank As DataTable = GetTable(strsql)

        If tblPaymentBank.Rows.Count > 0 Then
            cboPaymentBank.DataSource = tblPaymentBank
            cboPaymentBank.DisplayMember = "Bank"
            cboPaymentBank.ValueMember = "Credit_Card"
            ' Without this, binding would preselect the first bank.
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
        ' & binds looser than +, so the year is incremented before it is joined: a year text
        ' ending "2019" gives "2019-2020".
        cboAY.Text = VB.Right(frmAssesseeIndex.cboFY.Text, 4) & "-" & Val(VB.Right(frmAssesseeIndex.cboFY.Text, 4)) + 1

    End Sub

    Private Sub ResetChallan()
        lblChallanID.Text = -1
        txtIncomeTax.Text = ""
        txtSurcharge.Text = ""
        txtEduCess.Text = ""
        txtInterest.Text = ""
        txtPenalty.Text = ""
        txtOther.Text = ""
        txtChequeNo.Text = ""
        mskChequeDate.Text = "__/__/____"
        cboBankName.SelectedIndex = -1
        cboPaymentBank.SelectedIndex = -1
        txtPaymentBank.Text = ""
        txtBSRCode.Text = ""
        mskPaymentDate.Text = "__/__/____"
        txtChallanNo.Text = ""
        ' The challan date defaults to today, in the dd/MM/yyyy form used by the mask.
        mskChallanDate.Text = Date.Today.ToString("dd/MM/yyyy")
    End Sub


    Private Sub LoadList()

        Me.Cursor = Cursors.WaitCursor

        ' Quotes in the year are doubled to keep the SQL literal intact, and Val turns a
        ' non-numeric assessee number into 0.
        Dim strsql As String = "Select * From Challan " & _
        " Where AssesseeNo=" & Val(lblAssesseeNo.Text) & _
        " And ChallanNo='ITNS284' And AY ='" & cboAY.Text.Replace("'", "''") & "'"

        Dim tblChallanList As DataTable = GetTable(strsql)
        cboChallanList.Items.Clear()
        For i As Integer = 0 To tblChallanList.Rows.Count - 1

            Dim strType As String = ""
            ' Type codes other than 108 and 109 leave the type part blank.
            Select Case tblChallanList.Rows(i).Item("TypeOfPayment").ToString
                Case "108"
                    strType = "Other than Company(108)"
                Case "109"
                    strType = "Company(109)"
            End Select

            ' A null AY or ChallanID becomes blank and a null Total becomes 0, giving items such
            ' as "AY 2019-2020 | Company(109) | Rs.420 | 7".
            Dim str284 As String = "AY " & IIf(IsDBNull(tblChallanList.Rows(i).Item("AY")), "", tblChallanList.Rows(i).Item("AY")).ToString & " | " & strType & " | Rs." & IIf(IsDBNull(tblChallanList.Rows(i).Item("Total")), 0, tblChallanList.Rows(i).Item("Total")).ToString & " | " & _
            IIf(IsDBNull(tblChallanList.Rows(i).Item("ChallanID")), "", tblChallanList.Rows(i).Item("ChallanID")).ToString

            cboChallanList.Items.Add(str284)
        Next

        Me.Cursor = Cursors.Default
    End Sub
End Class
