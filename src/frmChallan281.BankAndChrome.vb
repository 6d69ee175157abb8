' Drives the Challan 281 form's bank lookup, its running totals, printing and two e-payment paths.
' FillCombo binds the bank list, and blnFillCombo mutes the selection handler while that binding
' runs. The amount boxes' TextChanged handlers all rebuild txtTotal from the same seven fields,
' and the surcharge handler also recomputes the cess first. The two e-payment buttons share a
' license gate and then either script a browser through the online form or pass the amounts to
' clsITD. Printing loads the report into the shared Report.ReportToView and fills it before
' frmPrint shows it.
Imports System.Data.OleDb
Partial Public Class frmChallan281
    Inherits System.Windows.Forms.Form

    Private Sub FillCombo()
        ' Each bank row pairs the displayed Bank with its Credit_Card value, which the selection
        ' handler later copies into the BSR code box. If the query returns no rows, the combo
        ' keeps whatever it was bound to before.
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' Setting DataSource and SelectedIndex raises SelectedIndexChanged, so this flag must stay
        ' set until binding ends, or the text boxes would be overwritten mid-bind.
        blnFillCombo = True
        strsql = "SELECT DISTINCT Bank,Credit_Card FROM AssesseeInfo WHERE Bank <> '' AND Bank IS NOT NULL ORDER BY Bank"
        Dim adoTable As DataTable = GetTable(strsql)
        If adoTable.Rows.Count > 0 Then
            cboPaymentBank.DataSource = adoTable
            cboPaymentBank.DisplayMember = "Bank"
            cboPaymentBank.ValueMember = "Credit_Card"
            ' Clearing the selection leaves the combo blank, so a refresh never picks a bank for
            ' the user.
            cboPaymentBank.SelectedIndex = -1
        End If
        Me.Cursor = System.Windows.Forms.Cursors.Default
        blnFillCombo = False
    End Sub

    Private Sub cboPaymentBank_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPaymentBank.SelectedIndexChanged
        If cboPaymentBank.SelectedIndex = -1 Then Exit Sub
        If blnFillCombo Then Exit Sub
        ' While binding, Text can briefly hold the row type's name rather than a bank, and copying
        ' that would put junk into the text boxes.
        If cboPaymentBank.Text = "System.Data.DataRowView" Then Exit Sub
        If cboPaymentBank.Text <> "" Then
            txtBSRCode.Text = cboPaymentBank.SelectedValue
            txtPaymentBank.Text = cboPaymentBank.Text
        End If
    End Sub
    Private Sub btnRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ' Rebinds from the database, so banks added elsewhere appear without reopening the form.
        FillCombo()
    End Sub

    Private Sub btnRefresh_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefresh.MouseHover
    End Sub

    Private Sub btnRefresh_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefresh.MouseLeave
    End Sub
    Private Sub btnBankMaster_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBankMaster.MouseHover
    End Sub

    Private Sub btnBankMaster_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBankMaster.MouseLeave
    End Sub


    Private Sub txtFees_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFees.TextChanged
        ' Val reads leading digits and gives 0 for empty or non-numeric text, so a blank box
        ' counts as zero instead of failing.
        txtTotal.Text = Val(txtIncomeTax.Text) + Val(txtFees.Text) + Val(txtSurcharge.Text) + Val(txtEduCess.Text) + Val(txtInterest.Text) + Val(txtPenalty.Text) + Val(txtOther.Text)
    End Sub

    Private Sub txtSurcharge_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSurcharge.TextChanged
        ' Only natures starting 92A, 92B or 92C get their cess recomputed; for others the cess box
        ' keeps what was typed.
        If cboNatureOfPayment.Text.StartsWith("92A") Or cboNatureOfPayment.Text.StartsWith("92B") Or cboNatureOfPayment.Text.StartsWith("92C") Then
            ' This is a string comparison, which orders correctly only while years keep the same
            ' "YYYY-YYYY" form; "2020-2021" picks 4%, "2018-2019" picks 3%.
            If cboAY.Text >= "2019-2020" Then
                ' Example: tax 10000 and surcharge 1000 give 11000 × 0.04 = 440. Math.Round
                ' defaults to banker's rounding, so x.5 goes to the even neighbour.
                txtEduCess.Text = Math.Round((Val(txtIncomeTax.Text) + Val(txtSurcharge.Text)) * 0.04)
            Else
                txtEduCess.Text = Math.Round((Val(txtIncomeTax.Text) + Val(txtSurcharge.Text)) * 0.03)
            End If
        End If
        ' Setting txtEduCess above already raised its own TextChanged, which set the total; this
        ' repeat still matters when the cess text did not change.
        txtTotal.Text = Val(txtIncomeTax.Text) + Val(txtFees.Text) + Val(txtSurcharge.Text) + Val(txtEduCess.Text) + Val(txtInterest.Text) + Val(txtPenalty.Text) + Val(txtOther.Text)
    End Sub

    Private Sub txtEduCess_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEduCess.TextChanged
        txtTotal.Text = Val(txtIncomeTax.Text) + Val(txtFees.Text) + Val(txtSurcharge.Text) + Val(txtEduCess.Text) + Val(txtInterest.Text) + Val(txtPenalty.Text) + Val(txtOther.Text)
    End Sub

    Private Sub txtInterest_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInterest.TextChanged
        txtTotal.Text = Val(txtIncomeTax.Text) + Val(txtFees.Text) + Val(txtSurcharge.Text) + Val(txtEduCess.Text) + Val(txtInterest.Text) + Val(txtPenalty.Text) + Val(txtOther.Text)
    End Sub

    Private Sub txtPenalty_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPenalty.TextChanged
        txtTotal.Text = Val(txtIncomeTax.Text) + Val(txtFees.Text) + Val(txtSurcharge.Text) + Val(txtEduCess.Text) + Val(txtInterest.Text) + Val(txtPenalty.Text) + Val(txtOther.Text)
    End Sub

    Private Sub txtOther_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOther.TextChanged
        txtTotal.Text = Val(txtIncomeTax.Text) + Val(txtFees.Text) + Val(txtSurcharge.Text) + Val(txtEduCess.Text) + Val(txtInterest.Text) + Val(txtPenalty.Text) + Val(txtOther.Text)
    End Sub


    Private Sub btnChromeEPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChromeEPayment.Click

        If LicenseType = License_Type.DEMO_EXPIRED Then
            MsgBox("Demo Version Expired.Challan will be completly filled with master data for e-Payment." & vbCrLf & "This feature available only with License Version" & vbCrLf & "Pleasse contact Sample Vendor Co. " & vbCrLf & "PhNo. (000) 0000000 Fax: (000) 0000001", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Runs only past the license gate, and nothing reads values back from the page.
        EpaymentByChrome()

    End Sub

    Public Sub EpaymentByChrome()
        ' Comparing a String to Nothing is also true for "", so an unset or empty choice both fall
        ' back to Chrome.
        If strWebbrowser = Nothing Then strWebbrowser = "Chrome"
        Dim objDriver As DriverForAutomation = New DriverForAutomation(strWebbrowser)
        Try
            objDriver.Navigate("https://onlineservices.tin.egov-nsdl.com/etaxnew/tdsnontds.jsp")

            ' Steps run in page order: the script call first brings up the 281 form, so the radio
            ' and field lookups below find their elements.
            objDriver.PerformScript("sendRequest(281)")
            If radCompany.Checked = True Then
                objDriver.PerformXPath("//input[@name='MajorHead'][@value='0020']") 'FOR RADIOBUTTON
            Else
                objDriver.PerformXPath("//input[@name='MajorHead'][@value='0021']") 'FOR RADIOBUTTON
            End If

            If radTaxPayer.Checked = True Then
                objDriver.PerformXPath("//input[@name='MinorHead'][@value='200']") 'FOR RADIOBUTTON
            ElseIf radRegularAssessment.Checked = True Then
                objDriver.PerformXPath("//input[@name='MinorHead'][@value='400']") 'FOR RADIOBUTTON
            End If

            objDriver.PerformsendKeysByName("Add_Line1", txtAddress1.Text)
            objDriver.PerformsendKeysByName("Add_Line2", txtAddress2.Text)
            objDriver.PerformsendKeysByName("Add_Line3", txtAddress3.Text)
            objDriver.PerformsendKeysByName("Add_Line4", txtAddress4.Text)
            objDriver.PerformsendKeysByName("Add_Line5", txtAddress5.Text)
            objDriver.PerformsendKeysByName("Add_PIN", txtPin.Text)
            objDriver.PerformDropdownselectByTextByXPath("//*[@id='div_state_error']/div/select", cboState.Text.ToUpper())
            ' The page lists years in short form: "2019-2020" becomes "2019-20".
            objDriver.PerformDropdownselectByTextByXPath("//*[@id='div_assessment_error']/div/select", cboAY.Text.Replace("-20", "-"))

            objDriver.PerformsendKeysByName("TAN", txtTAN.Text)
            objDriver.PerformsendKeysByName("Add_EMAIL", txtEmail.Text)

            objDriver.PerformsendKeysByName("Add_MOBILE", txtMobile.Text)
            If cboNatureOfPayment.SelectedIndex >= 0 Then
                ' The combo text begins with its three-character code, and only that code is
                ' encoded and sent.
                objDriver.PerformsendKeysByName("NaturePayment", EncodeNatureOfPayment(cboNatureOfPayment.Text.Substring(0, 3)))
            End If

            ' These clicks match on value alone, without the name filter used above, and repeat
            ' the head choices after the text fields are filled.
            If radCompany.Checked = True Then
                objDriver.PerformXPath("//input[@value='0020']") 'FOR RADIOBUTTON
            Else
                objDriver.PerformXPath("//input[@value='0021']") 'FOR RADIOBUTTON
            End If

            If radTaxPayer.Checked = True Then
                objDriver.PerformXPath("//input[@value='200']") 'FOR RADIOBUTTON
            ElseIf radRegularAssessment.Checked = True Then
                objDriver.PerformXPath("//input[@value='400']") 'FOR RADIOBUTTON
            End If
        Finally
            ' The driver is disposed once filling ends, whether or not every field was sent.
            objDriver.DisposeForDriver(strWebbrowser)
        End Try
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        If blnMarginChange Then
            ' Margins are saved only when they were edited, and the flag is cleared so the next
            ' print does not write them again.
            AddUpdateMargin("Challan281", Val(txtLeft.Text), Val(txtTop.Text))
            blnMarginChange = False
        End If
        Report.ReportToView = Nothing
        ' A new document replaces the shared one, so frmPrint always shows the latest load rather
        ' than an older report.
        Report.ReportToView = New CrystalDecisions.CrystalReports.Engine.ReportDocument()
        Report.ReportToView.Load(System.Windows.Forms.Application.StartupPath & "\Reports\Challan281.rpt", CrystalDecisions.Shared.OpenReportMethod.OpenReportByDefault)
        ' Must follow Load, which supplies the report it fills, and precede Show.
        Populate281()
        Report.ReportToView.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4

        ' PageMargins is a structure, so its fields start at zero; right and bottom margins stay
        ' 0.
        Dim pgMargins As CrystalDecisions.Shared.PageMargins
        ' The boxes hold millimetres, and 56.7 converts them to twips: 10 mm gives 567.
        pgMargins.leftMargin = Val(txtLeft.Text) * 56.7
        pgMargins.topMargin = Val(txtTop.Text) * 56.7
        Report.ReportToView.PrintOptions.ApplyPageMargins(pgMargins)
        frmPrint.Show()

    End Sub

    Private Sub btnEpayInctax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEpayInctax.Click

        If LicenseType = License_Type.DEMO_EXPIRED Then
            MsgBox("Demo Version Expired.Challan will be completly filled with master data for e-Payment." & vbCrLf & "This feature available only with License Version" & vbCrLf & "Pleasse contact Sample Vendor Co. " & vbCrLf & "PhNo. (000) 0000000 Fax: (000) 0000001", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim natureofpayment As String = ""
        If cboNatureOfPayment.Text <> "" Then
            natureofpayment = cboNatureOfPayment.Text.Substring(0, 3)
        End If
        ' Val yields Doubles that are implicitly stored as strings, so an empty amount is sent as
        ' "0".
        Dim PayData() As String = {natureofpayment, Val(txtIncomeTax.Text), Val(txtSurcharge.Text), Val(txtEduCess.Text), Val(txtInterest.Text), Val(txtPenalty.Text), Val(txtOther.Text), Val(txtTotal.Text)}
        Dim objChallan As New clsITD

        ' Login uses the TAN and password from the assessee index form, so that form must already
        ' be loaded with them.
        objChallan.loginITD("281", frmAssesseeIndex.txtTAN.Text, frmAssesseeIndex.txtpwdTAN.Text, cboAY.Text, PayData)

    End Sub

End Class
