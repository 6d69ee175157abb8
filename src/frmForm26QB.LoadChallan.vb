' Loads one stored Form 26QB record into this form's entry controls. LoadForm26QB builds a query
' from three things: the assessee number held in GalreRen_TDS, the financial year shown in lblFY,
' and a month. When the challan list entry carries pipe-separated parts, the query also filters on
' the transferee and transferor PANs. It fetches matching rows through Connect.GetTable and copies
' the first row's columns into text boxes, combo boxes, option buttons and check boxes. When
' nothing matches, every control keeps its current value.
Imports RestSharp

Partial Public Class frmForm26QB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only row 0 of the result is read, so if several records match, the rest are ignored.
    ''' </summary>
    Private Sub LoadForm26QB()
        Dim strSQL As String
        ' A list entry shaped as month|transferee PAN|transferor PAN narrows the match to a single
        ' deal. Parts 0, 1 and 2 are trimmed before use, so an entry containing a pipe needs all
        ' three parts, because index 2 is always read.
        If cboChallanList.Text.Contains("|") Then
            ' Each text value has its single quotes doubled before it goes inside a quoted SQL
            ' literal. The assessee number is inserted unquoted, as a number.
            strSQL = "Select * From [Form 26QB] Where AssesseeNo = " & GalreRen_TDS.lnAssesseeNo.ToString & " And FY = '" & Replace(lblFY.Text, "'", "''") & "' And ForMonth ='" & Replace(Trim(cboChallanList.Text.Split("|")(0)), "'", "''") & "' And TransfereePAN='" & Replace(Trim(cboChallanList.Text.Split("|")(1)), "'", "''") & "' And TransferorPAN='" & Replace(Trim(cboChallanList.Text.Split("|")(2)), "'", "''") & "'"
        Else
            ' Without a pipe, only the month chosen in cboMonth is used, and the query can return
            ' more than one record.
            strSQL = "Select * From [Form 26QB] Where AssesseeNo = " & GalreRen_TDS.lnAssesseeNo.ToString & " And FY = '" & Replace(lblFY.Text, "'", "''") & "' And ForMonth ='" & Replace(cboMonth.Text, "'", "''") & "'"
        End If
        Dim TP2 As DataTable = Connect.GetTable(strSQL)
        If TP2.Rows.Count > 0 Then
            ' Val turns the stored code into a number. A value of 1 or "1" selects optMajor1, and
            ' anything else, including a null that becomes an empty string and then 0, selects
            ' optMajor2.
            If Val(TP2.Rows(0)("TaxApplicableCode").ToString) = 1 Then
                optMajor1.Checked = True
            Else
                optMajor2.Checked = True
            End If
            ' Each IIf replaces a database null with an empty string before the value reaches the
            ' control, because assigning DBNull to Text would fail.
            txtTransfereePAN.Text = IIf(IsDBNull(TP2.Rows(0)("TransfereePAN")), "", TP2.Rows(0)("TransfereePAN"))
            ' For combo boxes, an empty or null value clears the selection through SelectedIndex
            ' -1 instead of setting empty text. A non-empty value is written to Text, and that
            ' text may match none of the list items.
            If IIf(IsDBNull(TP2.Rows(0)("TransfereePANCatagory")), "", TP2.Rows(0)("TransfereePANCatagory")).ToString = "" Then
                cboTransfereePANCategory.SelectedIndex = -1
            Else
                cboTransfereePANCategory.Text = IIf(IsDBNull(TP2.Rows(0)("TransfereePANCatagory")), "", TP2.Rows(0)("TransfereePANCatagory"))
            End If
            txtTransfereeFullName.Text = IIf(IsDBNull(TP2.Rows(0)("TransfereeName")), "", TP2.Rows(0)("TransfereeName"))
            If IIf(IsDBNull(TP2.Rows(0)("MoreThanOneTransferee")), "", TP2.Rows(0)("MoreThanOneTransferee")).ToString = "" Then
                cboTransferee.SelectedIndex = -1
            Else
                cboTransferee.Text = IIf(IsDBNull(TP2.Rows(0)("MoreThanOneTransferee")), "", TP2.Rows(0)("MoreThanOneTransferee"))
            End If
            txtTransfereePremises.Text = IIf(IsDBNull(TP2.Rows(0)("TransfereePremises")), "", TP2.Rows(0)("TransfereePremises"))
            txtTransfereeFlat.Text = IIf(IsDBNull(TP2.Rows(0)("TransfereeFlat")), "", TP2.Rows(0)("TransfereeFlat"))
            txtTransfereeRoad.Text = IIf(IsDBNull(TP2.Rows(0)("TransfereeRoad")), "", TP2.Rows(0)("TransfereeRoad"))
            txtTransfereeCity.Text = IIf(IsDBNull(TP2.Rows(0)("TransfereeCity")), "", TP2.Rows(0)("TransfereeCity"))
            If IIf(IsDBNull(TP2.Rows(0)("TransfereeState")), "", TP2.Rows(0)("TransfereeState")).ToString = "" Then
                cboTransfereeState.SelectedIndex = -1
            Else
                cboTransfereeState.Text = IIf(IsDBNull(TP2.Rows(0)("TransfereeState")), "", TP2.Rows(0)("TransfereeState"))
            End If
            ' Lumpsum and Installment skip the null check and call ToString directly, and a DBNull
            ' value gives an empty string there.
            cboLumpsum.Text = TP2.Rows(0)("Lumpsum").ToString
            cboInstallment.Text = TP2.Rows(0)("Installment").ToString
            txtTransfereePIN.Text = IIf(IsDBNull(TP2.Rows(0)("TransfereePIN")), "", TP2.Rows(0)("TransfereePIN"))
            txtTransfereeEmail.Text = IIf(IsDBNull(TP2.Rows(0)("TransfereeEmailID")), "", TP2.Rows(0)("TransfereeEmailID"))
            txtTransfereeMobileNo.Text = IIf(IsDBNull(TP2.Rows(0)("TransfereeMobileNo")), "", TP2.Rows(0)("TransfereeMobileNo"))
            txtTransferorPAN.Text = IIf(IsDBNull(TP2.Rows(0)("TransferorPAN")), "", TP2.Rows(0)("TransferorPAN"))
            If IIf(IsDBNull(TP2.Rows(0)("TransferorPANCatagory")), "", TP2.Rows(0)("TransferorPANCatagory")).ToString = "" Then
                cboTransferorPANCategory.SelectedIndex = -1
            Else
                cboTransferorPANCategory.Text = IIf(IsDBNull(TP2.Rows(0)("TransferorPANCatagory")), "", TP2.Rows(0)("TransferorPANCatagory"))
            End If
            ' TransferorResident is copied the same way as Lumpsum, with no null check.
            cboTransferorResident.Text = TP2.Rows(0)("TransferorResident").ToString
            txtTransferorFullName.Text = IIf(IsDBNull(TP2.Rows(0)("TransferorName")), "", TP2.Rows(0)("TransferorName"))
            If IIf(IsDBNull(TP2.Rows(0)("MoreThanOneTransferor")), "", TP2.Rows(0)("MoreThanOneTransferor")).ToString = "" Then
                cboTransferor.SelectedIndex = -1
            Else
                cboTransferor.Text = IIf(IsDBNull(TP2.Rows(0)("MoreThanOneTransferor")), "", TP2.Rows(0)("MoreThanOneTransferor"))
            End If
            txtTransferorPremises.Text = IIf(IsDBNull(TP2.Rows(0)("TransferorPremises")), "", TP2.Rows(0)("TransferorPremises"))
            txtTransferorFlat.Text = IIf(IsDBNull(TP2.Rows(0)("TransferorFlat")), "", TP2.Rows(0)("TransferorFlat"))
            txtTransferorRoad.Text = IIf(IsDBNull(TP2.Rows(0)("TransferorRoad")), "", TP2.Rows(0)("TransferorRoad"))
            txtTransferorCity.Text = IIf(IsDBNull(TP2.Rows(0)("TransferorCity")), "", TP2.Rows(0)("TransferorCity"))
            If IIf(IsDBNull(TP2.Rows(0)("TransferorState")), "", TP2.Rows(0)("TransferorState")).ToString = "" Then
                cboTransferorState.SelectedIndex = -1
            Else
                cboTransferorState.Text = IIf(IsDBNull(TP2.Rows(0)("TransferorState")), "", TP2.Rows(0)("TransferorState"))
            End If
            txtTransferorPIN.Text = IIf(IsDBNull(TP2.Rows(0)("TransferorPIN")), "", TP2.Rows(0)("TransferorPIN"))
            txtTransferorEmail.Text = IIf(IsDBNull(TP2.Rows(0)("TransferorEmailID")), "", TP2.Rows(0)("TransferorEmailID"))
            txtTransferorMobileNo.Text = IIf(IsDBNull(TP2.Rows(0)("TransferorMobileNo")), "", TP2.Rows(0)("TransferorMobileNo"))
            ' The property type and state follow the same rule as the other combo boxes: an empty
            ' or null value clears the selection.
            If IIf(IsDBNull(TP2.Rows(0)("propertyType")), "", TP2.Rows(0)("propertyType")).ToString = "" Then
                cboPropertype.SelectedIndex = -1
            Else
                cboPropertype.Text = IIf(IsDBNull(TP2.Rows(0)("propertyType")), "", TP2.Rows(0)("propertyType"))
            End If
            txtPropertyPremises.Text = IIf(IsDBNull(TP2.Rows(0)("PropertyPremises")), "", TP2.Rows(0)("PropertyPremises"))
            txtPropertyFlat.Text = IIf(IsDBNull(TP2.Rows(0)("PropertyFlat")), "", TP2.Rows(0)("PropertyFlat"))
            txtPropertyRoad.Text = IIf(IsDBNull(TP2.Rows(0)("PropertyRoad")), "", TP2.Rows(0)("PropertyRoad"))
            txtPropertyCity.Text = IIf(IsDBNull(TP2.Rows(0)("PropertyCity")), "", TP2.Rows(0)("PropertyCity"))
            If IIf(IsDBNull(TP2.Rows(0)("PropertyState")), "", TP2.Rows(0)("PropertyState")).ToString = "" Then
                cboPropertyState.SelectedIndex = -1
            Else
                cboPropertyState.Text = IIf(IsDBNull(TP2.Rows(0)("PropertyState")), "", TP2.Rows(0)("PropertyState"))
            End If
            txtPropertyPIN.Text = IIf(IsDBNull(TP2.Rows(0)("PropertyPIN")), "", TP2.Rows(0)("PropertyPIN"))
            If IIf(IsDBNull(TP2.Rows(0)("PaymentType")), "", TP2.Rows(0)("PaymentType")).ToString = "" Then
                cboPayementType.SelectedIndex = -1
            Else
                cboPayementType.Text = IIf(IsDBNull(TP2.Rows(0)("PaymentType")), "", TP2.Rows(0)("PaymentType"))
            End If
            ' The deposit date is written only when the stored value parses as a date. Otherwise
            ' the date box keeps whatever it already shows.
            If IsDate(IIf(IsDBNull(TP2.Rows(0)("DepositDate")), "", TP2.Rows(0)("DepositDate")).ToString) Then txtDepositDate.Text = IIf(IsDBNull(TP2.Rows(0)("DepositDate")), "__/__/____", TP2.Rows(0)("DepositDate"))
            ' The agreement date uses the same date check, so a null or unparsable value leaves
            ' txtAgreementDate unchanged.
            If IsDate(IIf(IsDBNull(TP2.Rows(0)("AgreementDate")), "", TP2.Rows(0)("AgreementDate")).ToString) Then txtAgreementDate.Text = IIf(IsDBNull(TP2.Rows(0)("AgreementDate")), "", TP2.Rows(0)("AgreementDate"))
            ' Amounts pass through Val and CStr, so a null or non-numeric value shows as "0".
            ' Trailing zeros are also dropped: a stored 12500.50 appears as "12500.5".
            txtTotalConsideration.Text = CStr(Val(IIf(IsDBNull(TP2.Rows(0)("TotalConsideration")), "", TP2.Rows(0)("TotalConsideration"))))
            txtTotalAmtPaid.Text = CStr(Val(IIf(IsDBNull(TP2.Rows(0)("TotalAmtPaid")), "", TP2.Rows(0)("TotalAmtPaid"))))
            txtTDS.Text = CStr(Val(IIf(IsDBNull(TP2.Rows(0)("TDS")), "", TP2.Rows(0)("TDS"))))
            txtTDSPer.Text = CStr(Val(IIf(IsDBNull(TP2.Rows(0)("TDSRate")), "", TP2.Rows(0)("TDSRate"))))
            txtInterest.Text = CStr(Val(IIf(IsDBNull(TP2.Rows(0)("Interest")), "", TP2.Rows(0)("Interest"))))
            txtFee.Text = CStr(Val(IIf(IsDBNull(TP2.Rows(0)("Fee")), "", TP2.Rows(0)("Fee"))))
            ' The total payment is read from the column spelled TotalPayement, which is the name
            ' this query uses.
            txtTotalPayment.Text = CStr(Val(IIf(IsDBNull(TP2.Rows(0)("TotalPayement")), "", TP2.Rows(0)("TotalPayement"))))
            ' The acknowledgement number also goes through Val, so a stored string such as "0012"
            ' shows as "12" and any letters from the first non-digit onward are lost.
            txtAckNo.Text = CStr(Val(IIf(IsDBNull(TP2.Rows(0)("AckNo")), "", TP2.Rows(0)("AckNo"))))
            ' PaymentMode 0 ticks the simultaneous e-tax box and 1 ticks the e-tax payment box,
            ' and each clears the other. A null or any other value leaves both check boxes as they
            ' were.
            If Not IsDBNull(TP2.Rows(0)("PaymentMode")) Then
                If TP2.Rows(0)("PaymentMode") = 0 Then
                    chkSimultaneousetax.Checked = True
                    chketaxPayment.Checked = False
                ElseIf TP2.Rows(0)("PaymentMode") = 1 Then
                    chketaxPayment.Checked = True
                    chkSimultaneousetax.Checked = False
                End If
            End If
        End If
    End Sub

End Class
