Partial Public Class frmChallan285
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the 285 challan page in Internet Explorer with the fields EpaymentByChrome sends to
    ''' Chrome. The browser is left open for the user to finish the payment.
    ''' </summary>
    Private Sub Epayment()
        ' Any failure from here on, including a total that CDbl cannot convert, jumps to IEError.
        On Error GoTo IEError

        Me.Cursor = Cursors.WaitCursor
        WebBrowser1 = New SHDocVw.InternetExplorer
        WebBrowser1.Visible = True
        WebBrowser1.Navigate("https://onlineservices.tin.egov-nsdl.com/etaxnew/tdsnontds.jsp")
        ' Waits with no timeout, pumping messages, until the page is idle and complete.
        While WebBrowser1.Busy Or WebBrowser1.ReadyState <> 4
            Application.DoEvents()
        End While
        ' Runs the page's script with 285 to open that challan form, then waits again before the
        ' form is read.
        WebBrowser1.Navigate("javascript:sendRequest(285)")
        While WebBrowser1.Busy Or WebBrowser1.ReadyState <> 4
            Application.DoEvents()
        End While

        With WebBrowser1.Document.Forms(0)
            .elements("Add_Line1").value = txtAddress1.Text
            .elements("Add_Line2").value = txtAddress2.Text
            .elements("Add_Line3").value = txtAddress3.Text
            .elements("Add_Line4").value = txtAddress4.Text
            .elements("Add_Line5").value = txtAddress5.Text
            .elements("Add_PIN").value = txtPin.Text
            ' The page's state list is indexed from zero, so the encoded state number is reduced
            ' by one.
            .elements("Add_State").SelectedIndex = Val(EncodeStateForEpayment2(cboState.Text)) - 1
            ' For example, "2019-2020" becomes "2019-20".
            .elements("FinancialYearId").value = lblFY.Text.Replace("-20", "-")
            .elements("PAN").value = txtPAN.Text
            .elements("Add_EMAIL").value = txtEmail.Text
            .elements("Add_MOBILE").value = txtMobile.Text
            .elements("Equalization_Levy").value = txtEqualisationLevy.Text
            .elements("Interest").value = txtInterest.Text
            .elements("Penalty").value = txtPenalty.Text
            .elements("OtherTax").value = txtOther.Text

            ' The total goes in the place groups, and the payment mode, as EpaymentByChrome sends them.
            Dim p As Double
            ' An empty total counts as 0.
            If txtTotal.Text = "" Then p = 0.0 Else p = CDbl(txtTotal.Text)
            ' Peels off crores, lakhs, thousands, hundreds and tens in turn, each time subtracting
            ' what was taken. For example, 12345678 gives Crores 1, Lakh 23, Thousands 45,
            ' Hundreds 6, Tens 7 and Ones 8. A group that comes out 0 is not written, so the page
            ' keeps its own value there.
            Dim m As Double = Int(p / 10000000) : If m > 0 Then .elements("Crores").value = CStr(m)
            p = p - m * 10000000
            m = Int(p / 100000) : If m > 0 Then .elements("Lakh").value = CStr(m)
            p = p - m * 100000
            m = Int(p / 1000) : If m > 0 Then .elements("Thousands").value = CStr(m)
            p = p - m * 1000
            m = Int(p / 100) : If m > 0 Then .elements("Hundreds").value = CStr(m)
            p = p - m * 100
            m = Int(p / 10) : If m > 0 Then .elements("Tens").value = CStr(m)
            p = p - m * 10
            ' Ones is always written, even when it is 0. It gets whatever remains, including any
            ' fraction of the total.
            .elements("Ones").value = CStr(p)
            ' If neither radio is checked, PaymentMode keeps the page's value.
            If radEpayImmediate.Checked = True Then .elements("PaymentMode").value = "Immediate"
            If radEPaySubsequentDate.Checked = True Then .elements("PaymentMode").value = "SubsequentDate"
        End With

        Me.Cursor = Cursors.Default
        Exit Sub
IEError:
        ' The cursor is restored on the error path as well, before the message is shown.
        Me.Cursor = Cursors.Default
        MsgBox(Err.Description, MsgBoxStyle.Exclamation)
    End Sub
End Class
