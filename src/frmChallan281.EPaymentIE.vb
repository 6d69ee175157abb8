Partial Public Class frmChallan281
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the 281 challan page in Internet Explorer with the fields EpaymentByChrome sends to
    ''' Chrome. The browser is left open for the user to finish the payment.
    ''' </summary>
    Private Sub EPayment()
        ' Any failure, such as a missing page element, jumps to IEError, which restores the cursor
        ' and shows the error.
        On Error GoTo IEError

        Me.Cursor = Cursors.WaitCursor
        WebBrowser1 = New SHDocVw.InternetExplorer
        WebBrowser1.Visible = True
        WebBrowser1.Navigate("https://onlineservices.tin.egov-nsdl.com/etaxnew/tdsnontds.jsp")
        ' ReadyState 4 means the page is complete, and DoEvents keeps the form responsive while
        ' waiting.
        While WebBrowser1.Busy Or WebBrowser1.ReadyState <> 4
            Application.DoEvents()
        End While
        ' Runs the page's sendRequest script with 281. The wait below lets the resulting form load
        ' before Forms(0) is read.
        WebBrowser1.Navigate("javascript:sendRequest(281)")
        While WebBrowser1.Busy Or WebBrowser1.ReadyState <> 4
            Application.DoEvents()
        End While

        With WebBrowser1.Document.Forms(0)
            ' Gives 0020 when radCompany is checked, otherwise 0021.
            .elements("MajorHead").value = IIf(radCompany.Checked, "0020", "0021")
            ' If neither minor head option is checked, the page's own value stays.
            If radTaxPayer.Checked = True Then .elements("MinorHead").value = "200"
            If radRegularAssessment.Checked = True Then .elements("MinorHead").value = "400"
            .elements("Add_Line1").value = txtAddress1.Text
            .elements("Add_Line2").value = txtAddress2.Text
            .elements("Add_Line3").value = txtAddress3.Text
            .elements("Add_Line4").value = txtAddress4.Text
            .elements("Add_Line5").value = txtAddress5.Text
            .elements("Add_PIN").value = txtPin.Text
            ' Subtracting one turns the encoded state number into a zero-based list index.
            .elements("Add_State").SelectedIndex = Val(EncodeStateForEpayment2(cboState.Text)) - 1
            ' For example, "2024-2025" becomes "2024-25".
            .elements("AssessYear").value = cboAY.Text.Replace("-20", "-")
            .elements("TAN").value = txtTAN.Text
            .elements("Add_EMAIL").value = txtEmail.Text
            .elements("Add_MOBILE").value = txtMobile.Text
            ' Only the three-character code, such as "94C", is encoded.
            If cboNatureOfPayment.SelectedIndex >= 0 Then .elements("NaturePayment").value = EncodeNatureOfPayment(cboNatureOfPayment.Text.Substring(0, 3))
        End With

        Me.Cursor = Cursors.Default
        Exit Sub
IEError:
        Me.Cursor = Cursors.Default
        MsgBox(Err.Description, MsgBoxStyle.Exclamation)
    End Sub
End Class
