' Drives a tax-challan form that loads one stored challan row into its controls, writes the
' controls back to the Challan table, deletes rows and opens browser windows that pre-fill online
' challan pages. Choosing an item in cboChallanList puts its ID into lblChallanID. LoadChallan,
' SaveChallan and btnDelete_Click all read that label as their key, and a blank or zero ID stands
' for a challan not yet saved. The shared field strTypeOFPayment is set by a radio-button handler
' and read on save. Both browser routines replace the shared WebBrowser1 field with a new window
' on every call.
Partial Public Class frmChallan285
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens a separate browser window and pre-fills the offline challan form. A failure, such as a
    ''' missing browser, form or field, ends the fill with its message and resets the cursor.
    ''' </summary>
    Private Sub EpaymentSubSequentDate()
        On Error GoTo IEError

        Me.Cursor = Cursors.WaitCursor
        WebBrowser1 = New SHDocVw.InternetExplorer
        WebBrowser1.Visible = True
        WebBrowser1.AddressBar = False
        WebBrowser1.Width = My.Computer.Screen.WorkingArea.Width
        WebBrowser1.Height = My.Computer.Screen.WorkingArea.Height
        WebBrowser1.Left = 0
        WebBrowser1.Top = 0
        WebBrowser1.Navigate("https://onlineservices.tin.egov-nsdl.com/etaxnew/PopServletOfflineChallan285")

        ' Pumps this form's message queue until the page stops loading, so the UI keeps repainting
        ' and can take clicks while it waits.
        While WebBrowser1.Busy
            Application.DoEvents()
        End While

        ' ReadyState 4 is the complete state, and only then does Document hold the form that the
        ' next lines look up by name.
        While WebBrowser1.ReadyState <> 4
            Application.DoEvents()
        End While

        ' Forms and elements are resolved by late binding at run time, so a renamed form or field
        ' raises an error that jumps to IEError.
        WebBrowser1.Document.Forms("OfflineSbi").elements("PANPurchaser").value = txtPAN.Text

        ' Index 1 picks the second entry of the page's year list, whatever cboAY holds.
        WebBrowser1.Document.Forms("OfflineSbi").elements("FinancialYear").SelectedIndex = 1
        WebBrowser1.Document.Forms("OfflineSbi").elements("ack_no").value = txtAckNo.Text

        Me.Cursor = Cursors.Default
        Exit Sub
IEError:
        Me.Cursor = Cursors.Default
        MsgBox(Err.Description, MsgBoxStyle.Exclamation)


    End Sub

    ''' <summary>
    ''' Opens the acknowledgement lookup page in a new window and fills in PAN, year and total from
    ''' this form. It uses the same wait-then-fill steps and the same error path as
    ''' EpaymentSubSequentDate.
    ''' </summary>
    Private Sub ViewAcknowledgement()
        On Error GoTo IEError

        Me.Cursor = Cursors.WaitCursor
        WebBrowser1 = New SHDocVw.InternetExplorer
        WebBrowser1.Visible = True
        WebBrowser1.AddressBar = False
        WebBrowser1.Width = My.Computer.Screen.WorkingArea.Width
        WebBrowser1.Height = My.Computer.Screen.WorkingArea.Height
        WebBrowser1.Left = 0
        WebBrowser1.Top = 0
        WebBrowser1.Navigate("https://onlineservices.tin.egov-nsdl.com/etaxnew/FetchAckNoChallan285")

        While WebBrowser1.Busy
            Application.DoEvents()
        End While

        While WebBrowser1.ReadyState <> 4
            Application.DoEvents()
        End While

        WebBrowser1.Document.Forms("FetchAckNo").elements("PAN").value = txtPAN.Text
        ' As in EpaymentSubSequentDate, the second year option is chosen regardless of cboAY.
        WebBrowser1.Document.Forms("FetchAckNo").elements("FinancialYear").SelectedIndex = 1
        WebBrowser1.Document.Forms("FetchAckNo").elements("Total").value = txtTotal.Text

        Me.Cursor = Cursors.Default
        Exit Sub
IEError:
        Me.Cursor = Cursors.Default
        MsgBox(Err.Description, MsgBoxStyle.Exclamation)


    End Sub


    Private Sub btnEPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEPayment.Click
        ' An expired demo only shows a notice, and every other license type goes straight on to
        ' Epayment.
        If GalreRen_TDS.LicenseType = GalreRen_TDS.License_Type.DEMO_EXPIRED Then
            MsgBox("Demo Version Expired.Challan will be completly filled with master data for e-Payment." & vbNewLine & "This feature available only with License Version" & vbNewLine & "Pleasse contact Example Software Pvt. Ltd. " & vbNewLine & "PhNo. (0000) 5550100 Fax: (0000) 5550199", MsgBoxStyle.Exclamation)
        Else
            Epayment()
        End If
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        ResetChallan()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Me.Cursor = Cursors.WaitCursor
        SaveChallan()
        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Updates the challan row keyed by lblChallanID, or inserts one when no row matches. After an
    ''' insert it reselects the new entry in the list.
    ''' </summary>
    Private Sub SaveChallan()

        Dim strSQL As String
        Dim dRow As DataRow
        Dim blnbrand As Boolean = False


        Me.Cursor = Cursors.WaitCursor
        ' Val turns a blank or non-numeric label into 0, so an unsaved challan is looked up with
        ' ID 0.
        strSQL = "Select * From Challan  Where ChallanID=" & Val(lblChallanID.Text)
        Dim dTable As DataTable = Connect.GetTable(strSQL)

        If dTable.Rows.Count = 0 Then
            ' NewRow only builds a detached row with the table's schema, so the later row count
            ' still reads zero until the row is added.
            dRow = dTable.NewRow
        Else
            dRow = dTable.Rows(0)
        End If

        dRow("AssesseeNo") = Val(lblAssesseeNo.Text)
        dRow("AY") = cboAY.Text
        dRow("ChallanNo") = "ITNS285"

        ' Dates are stored as dd/MM/yyyy text. An unparsable mask leaves the column at its
        ' previous value or its column default.
        If IsDate(mskChallanDate.Text) Then
            dRow("ChallanDate") = CDate(mskChallanDate.Text).ToString("dd/MM/yyyy")
        End If

        dRow("InstallmentNo") = 0

        dRow("TaxApplicable") = "0045"
        dRow("TypeOfPayment") = strTypeOFPayment

        ' Optional columns are tested first so this code works against tables without them. The
        ' levy is written to IncomeTax as well, which LoadChallan relies on.
        If dTable.Columns.Contains("EqualizationLevy") Then
            dRow("EqualizationLevy") = Val(txtEqualisationLevy.Text)
        End If

        dRow("IncomeTax") = Val(txtEqualisationLevy.Text)
        dRow("Surcharge") = 0
        dRow("Interest") = Val(txtInterest.Text)
        dRow("Penalty") = Val(txtPenalty.Text)
        dRow("Other") = Val(txtOther.Text)
        dRow("Total") = Val(txtTotal.Text)


        dRow("ChqNo") = txtChequeNo.Text
        If IsDate(mskChequeDate.Text) Then
            dRow("ChqDate") = CDate(mskChequeDate.Text).ToString("dd/MM/yyyy")
        End If

        dRow("DrawnOnBank") = cboBankName.Text


        If IsDate(mskPaymentDate.Text) Then
            dRow("DateOfPayment") = CDate(mskPaymentDate.Text).ToString("dd/MM/yyyy")
        End If

        dRow("BankBranchName") = txtPaymentBank.Text

        dRow("BSRCode") = txtBSRCode.Text
        dRow("ChallanSrNo") = txtChallanNo.Text

        dRow("EducationCess") = 0

        dRow("TypeOFPayment") = strTypeOFPayment

        If dTable.Columns.Contains("AckNo") Then
            dRow("AckNo") = txtAckNo.Text
        End If

        ' 1 means immediate and 2 means subsequent-date payment. With neither button checked, the
        ' column keeps its earlier value.
        If dTable.Columns.Contains("EPaymentType") Then
            If radEpayImmediate.Checked = True Then
                dRow("EPaymentType") = 1
            End If

            If radEPaySubsequentDate.Checked = True Then
                dRow("EPaymentType") = 2
            End If
        End If

        ' This is true only for an insert, because dRow has not been attached yet.
        If dTable.Rows.Count = 0 Then
            dTable.Rows.Add(dRow)
            blnbrand = True
        End If

        ' The same SELECT text goes along with the table to persist the row.
        Connect.UpdateDataSet(strSQL, dTable)
        If blnbrand = True Then
            ' After an insert the list is reloaded and its last entry selected. That raises
            ' SelectedIndexChanged, which reloads the form through LoadChallan.
            LoadList()
            cboChallanList.SelectedIndex = cboChallanList.Items.Count - 1
        End If

        Me.Cursor = Cursors.Default
        blnbrand = False
    End Sub


    ''' <summary>
    ''' Only this handler sets strTypeOFPayment. It also fires on unchecking, so once set the value
    ''' stays "119".
    ''' </summary>
    Private Sub radAdvTax_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radLevyPayablebyTaxPayer.CheckedChanged
        strTypeOFPayment = "119"
    End Sub

    Private Sub cboChallanList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboChallanList.SelectedIndexChanged
        Dim strData(5) As String

        ' The index is -1 when the list is cleared or nothing is chosen, and nothing is loaded
        ' then.
        If cboChallanList.SelectedIndex = -1 Then Exit Sub

        ' Each item needs at least four |-separated parts, the fourth holding the ChallanID. For
        ' example, "A | B | C | 17" sets lblChallanID to "17".
        strData = Split(cboChallanList.Text, "|")
        lblChallanID.Text = strData(3).Trim
        LoadChallan()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim strSQL As String

        ' A blank or zero ID means no saved challan is shown, so nothing is deleted.
        If Val(lblChallanID.Text) <= 0 Then Exit Sub

        strSQL = "Delete From Challan Where ChallanID=" & Val(lblChallanID.Text)
        DataGateway.ExecuteQueryMaster(strSQL)
        MsgBox("Challan Deleted", MsgBoxStyle.Information)
        ' Refreshes the list so the deleted challan no longer appears in it.
        LoadList()

    End Sub

    ''' <summary>
    ''' Copies the row for lblChallanID into the controls. When no row exists, it resets them for a
    ''' new challan.
    ''' </summary>
    Private Sub LoadChallan()
        Dim strSQL As String

        Me.Cursor = Cursors.WaitCursor

        strSQL = "Select * From Challan  Where ChallanID=" & Val(lblChallanID.Text)

        Dim dTable As DataTable = Connect.GetTable(strSQL)

        If dTable.Rows.Count > 0 Then
            ' DBNull is swapped for an empty string, which IsDate rejects, so a missing date shows
            ' the empty mask.
            If IsDate(IIf(IsDBNull(dTable.Rows(0).Item("ChallanDate")), "", dTable.Rows(0).Item("ChallanDate"))) Then
                mskChallanDate.Text = CDate(IIf(IsDBNull(dTable.Rows(0).Item("ChallanDate")), "", dTable.Rows(0).Item("ChallanDate"))).ToString("dd/MM/yyyy")
            Else
                mskChallanDate.Text = "__/__/____"
            End If
            radOtherTaxesAndDuties.Checked = True
            ' Tables without the EqualizationLevy column fall back to IncomeTax.
            If dTable.Columns.Contains("EqualizationLevy") Then
                txtEqualisationLevy.Text = Val(IIf(IsDBNull(dTable.Rows(0).Item("EqualizationLevy")), 0, dTable.Rows(0).Item("EqualizationLevy")))
            Else
                ' SaveChallan keeps the levy in IncomeTax as well.
                txtEqualisationLevy.Text = Val(IIf(IsDBNull(dTable.Rows(0).Item("IncomeTax")), 0, dTable.Rows(0).Item("IncomeTax")))
            End If
            ' A DBNull amount becomes 0 and is shown as "0", so a stored row never shows blank
            ' amounts.
            txtInterest.Text = Val(IIf(IsDBNull(dTable.Rows(0).Item("Interest")), 0, dTable.Rows(0).Item("Interest")))
            txtPenalty.Text = Val(IIf(IsDBNull(dTable.Rows(0).Item("Penalty")), 0, dTable.Rows(0).Item("Penalty")))
            txtOther.Text = Val(IIf(IsDBNull(dTable.Rows(0).Item("Other")), 0, dTable.Rows(0).Item("Other")))
            txtTotal.Text = Val(IIf(IsDBNull(dTable.Rows(0).Item("Total")), 0, dTable.Rows(0).Item("Total")))

            txtChequeNo.Text = IIf(IsDBNull(dTable.Rows(0).Item("ChqNo")), "", dTable.Rows(0).Item("ChqNo"))
            If IsDate(IIf(IsDBNull(dTable.Rows(0).Item("ChqDate")), "", dTable.Rows(0).Item("ChqDate"))) Then
                mskChequeDate.Text = CDate(IIf(IsDBNull(dTable.Rows(0).Item("ChqDate")), "", dTable.Rows(0).Item("ChqDate"))).ToString("dd/MM/yyyy")
            Else
                mskChequeDate.Text = "__/__/____"
            End If

            ' A blank stored bank name clears the selection instead of setting empty text.
            If IIf(IsDBNull(dTable.Rows(0).Item("DrawnOnBank")), "", dTable.Rows(0).Item("DrawnOnBank")) <> "" Then
                cboBankName.Text = IIf(IsDBNull(dTable.Rows(0).Item("DrawnOnBank")), "", dTable.Rows(0).Item("DrawnOnBank"))
            Else
                cboBankName.SelectedIndex = -1
            End If

            If IsDate(IIf(IsDBNull(dTable.Rows(0).Item("DateOfPayment")), "", dTable.Rows(0).Item("DateOfPayment"))) Then
                mskPaymentDate.Text = CDate(IIf(IsDBNull(dTable.Rows(0).Item("DateOfPayment")), "", dTable.Rows(0).Item("DateOfPayment"))).ToString("dd/MM/yyyy")
            Else
                mskPaymentDate.Text = "__/__/____"
            End If

            txtPaymentBank.Text = IIf(IsDBNull(dTable.Rows(0).Item("BankBranchName")), "", dTable.Rows(0).Item("BankBranchName"))

            txtBSRCode.Text = IIf(IsDBNull(dTable.Rows(0).Item("BSRCode")), "", dTable.Rows(0).Item("BSRCode"))
            txtChallanNo.Text = IIf(IsDBNull(dTable.Rows(0).Item("ChallanSrNo")), "", dTable.Rows(0).Item("ChallanSrNo"))

            Dim CurType As String
            ' Only "119" selects a button here, and any other code leaves radOtherTaxesAndDuties
            ' as it was set above.
            CurType = dTable.Rows(0).Item("TypeOfPayment").ToString

            If CurType = "119" Then
                radLevyPayablebyTaxPayer.Checked = True
            End If

            If dTable.Columns.Contains("AckNo") Then
                txtAckNo.Text = IIf(IsDBNull(dTable.Rows(0).Item("AckNo")), "", dTable.Rows(0).Item("AckNo"))
            Else
                txtAckNo.Text = ""
            End If

            If dTable.Columns.Contains("EPaymentType") Then
                ' DBNull.ToString gives an empty string, which Val reads as 0, so a missing or
                ' unknown value leaves both radio buttons unchanged.
                If Val(dTable.Rows(0).Item("EPaymentType").ToString) = 1 Then
                    radEpayImmediate.Checked = True
                End If
                If Val(dTable.Rows(0).Item("EPaymentType").ToString) = 2 Then
                    radEPaySubsequentDate.Checked = True
                End If
            End If

        Else
            ' With no matching row, the challan date defaults to today and every input is blanked.
            mskChallanDate.Text = DateTime.Today.ToString("dd/MM/yyyy")
            txtEqualisationLevy.Text = ""
            txtInterest.Text = ""
            txtPenalty.Text = ""
            txtOther.Text = ""
            txtTotal.Text = ""
            txtChequeNo.Text = ""
            mskChequeDate.Text = "__/__/____"
            cboBankName.SelectedIndex = -1
            mskPaymentDate.Text = "__/__/____"
            cboPaymentBank.SelectedIndex = -1
            txtPaymentBank.Text = ""
            txtBSRCode.Text = ""
            txtChallanNo.Text = ""
            txtEqualisationLevy.Text = ""
            txtAckNo.Text = ""

        End If


        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub


End Class
