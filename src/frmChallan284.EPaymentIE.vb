Partial Public Class frmChallan284
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the 284 challan page in Internet Explorer with the fields EpaymentByChrome sends to
    ''' Chrome. The browser is left open for the user to finish the payment.
    ''' </summary>
    Private Sub Epayment()
        ' Any failure from here on, such as Internet Explorer not starting, no form on the page or
        ' a field name the page lacks, jumps to IEError.
        On Error GoTo IEError

        Me.Cursor = Cursors.WaitCursor
        WebBrowser1 = New SHDocVw.InternetExplorer
        WebBrowser1.Visible = True
        WebBrowser1.Navigate("https://onlineservices.tin.egov-nsdl.com/etaxnew/tdsnontds.jsp")
        ' The wait has no timeout. It pumps messages so the form stays responsive, and spins until
        ' the browser is idle and the page is complete.
        While WebBrowser1.Busy Or WebBrowser1.ReadyState <> 4
            Application.DoEvents()
        End While
        ' Runs the page's own script with 284 to open that challan form. The second wait lets the
        ' form load before Forms(0) is read.
        WebBrowser1.Navigate("javascript:sendRequest(284)")
        While WebBrowser1.Busy Or WebBrowser1.ReadyState <> 4
            Application.DoEvents()
        End While

        With WebBrowser1.Document.Forms(0)
            ' Corporation tax gives major head "0020", anything else "0021". Radio 109 gives minor
            ' head "109", anything else "108".
            .elements("MajorHead").value = IIf(radCorporationTax.Checked, "0020", "0021")
            .elements("MinorHead").value = IIf(rad109.Checked, "109", "108")
            .elements("Add_Line1").value = txtAddress1.Text
            .elements("Add_Line2").value = txtAddress2.Text
            .elements("Add_Line3").value = txtAddress3.Text
            .elements("Add_Line4").value = txtAddress4.Text
            .elements("Add_Line5").value = txtAddress5.Text
            .elements("Add_PIN").value = txtPin.Text
            ' The page's state list is indexed from zero, so the encoded state number is reduced
            ' by one.
            .elements("Add_State").SelectedIndex = Val(EncodeStateForEpayment2(cboState.Text)) - 1
            ' Shortens the year to the page's format. For example, "2019-2020" becomes "2019-20".
            .elements("AssessYear").value = cboAY.Text.Replace("-20", "-")
            .elements("PAN").value = txtPAN.Text
            .elements("Add_EMAIL").value = txtEmail.Text
            .elements("Add_MOBILE").value = txtMobile.Text
        End With

        Me.Cursor = Cursors.Default
        Exit Sub
IEError:
        Me.Cursor = Cursors.Default
        MsgBox(Err.Description, MsgBoxStyle.Exclamation)
    End Sub
End Class
