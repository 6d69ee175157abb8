' Prepares the 284 challan for online payment and keeps its bank and tax fields in step. Two
' buttons open the online challan page, either in the embedded browser on frmWeb or in Chrome
' through DriverForAutomation, and both do nothing but show a message when LicenseType is
' DEMO_EXPIRED. The Chrome path fills the page's fields from this form's text boxes, radio buttons
' and combos. The embedded path only loads the page and calls its sendRequest(284) script. The
' bank combo copies its selected value and text into txtBSRCode and txtPaymentBank, the tax-type
' radios preselect a minor head, and the assessment-year combo renames the cess label.
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Partial Public Class frmChallan284
    Inherits System.Windows.Forms.Form

    Private Sub btnEPaymentWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEPaymentWeb.Click
        If LicenseType = License_Type.DEMO_EXPIRED Then
            MsgBox("Demo Version Expired.Challan will be completly filled with master data for e-Payment." & vbCrLf & "This feature available only with License Version" & vbCrLf & "Pleasse contact Bluefield Software Pvt. Ltd. " & vbCrLf & "PhNo. (0000) 5550100 Fax: (0000) 5550199", MsgBoxStyle.Exclamation)
            Exit Sub
        Else
            WebEPayment()
        End If
    End Sub
    Private Sub WebEPayment()
        ' Any runtime error jumps to WebError, which restores the default cursor and shows the
        ' error text, so the wait cursor is not left behind.
        On Error GoTo WebError
        Me.Cursor = Cursors.WaitCursor
        Dim strChallanPayment As String = "https://onlineservices.tin.egov-nsdl.com/etaxnew/tdsnontds.jsp"
        frmWeb.WebBrowser1.ScriptErrorsSuppressed = True

        frmWeb.lblChallan.Text = "284"
        frmWeb.WebBrowser1.Navigate(strChallanPayment)
        ' Navigate returns before the page loads, so these loops pump messages with DoEvents until
        ' the browser is idle and the document reports Complete. The sendRequest script called
        ' next exists only after the page has loaded.
        While frmWeb.WebBrowser1.IsBusy
            Application.DoEvents()
        End While

        Do Until frmWeb.WebBrowser1.ReadyState = WebBrowserReadyState.Complete
            Application.DoEvents()
        Loop
        ' A javascript: URL runs sendRequest(284) inside the loaded page, and the same two waits
        ' let the resulting page finish loading before frmWeb is shown.
        frmWeb.WebBrowser1.Navigate("javascript:sendRequest(284)")

        While frmWeb.WebBrowser1.IsBusy
            Application.DoEvents()
        End While
        Do Until frmWeb.WebBrowser1.ReadyState = WebBrowserReadyState.Complete
            Application.DoEvents()
        Loop
        frmWeb.Show()
        frmWeb.BringToFront()
        Me.Cursor = Cursors.Default
        Exit Sub
WebError:
        Me.Cursor = Cursors.Default
        MsgBox(Err.Description, MsgBoxStyle.Exclamation)
    End Sub

    Private Sub btnEPaymentWeb_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEPaymentWeb.MouseHover

    End Sub

    Private Sub btnEPaymentWeb_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEPaymentWeb.MouseLeave
    End Sub
    Private Sub cboPaymentBank_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPaymentBank.SelectedIndexChanged
        ' The handler leaves txtBSRCode and txtPaymentBank unchanged when there is no selection,
        ' while blnFillCombo is True, when the text is still "System.Data.DataRowView" (a bound
        ' combo shows this before its display member applies), or when the text is empty.
        If cboPaymentBank.SelectedIndex = -1 Then
            Exit Sub
        End If
        If blnFillCombo = True Then
            Exit Sub
        End If
        If cboPaymentBank.Text = "System.Data.DataRowView" Then
            Exit Sub
        End If
        If cboPaymentBank.Text = "" Then
            Exit Sub
        End If
        ' The bound SelectedValue is used as the BSR code, and the visible text is used as the
        ' bank name.
        txtBSRCode.Text = CStr(cboPaymentBank.SelectedValue)
        txtPaymentBank.Text = cboPaymentBank.Text
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        FillCombo()
    End Sub

    Private Sub btnBankMaster_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBankMaster.MouseHover
    End Sub

    Private Sub btnBankMaster_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBankMaster.MouseLeave
    End Sub

    Private Sub btnRefresh_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefresh.MouseHover
    End Sub

    Private Sub btnRefresh_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefresh.MouseLeave
    End Sub

    Private Sub radCorporationTax_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radCorporationTax.CheckedChanged
        ' Choosing corporation tax also checks rad109. Clearing the radio leaves the minor head as
        ' it is.
        If radCorporationTax.Checked = True Then
            rad109.Checked = True
            Exit Sub
        End If
    End Sub

    Private Sub radIncomeTax_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radIncomeTax.CheckedChanged
        ' Choosing income tax also checks rad108, in the same way as corporation tax checks
        ' rad109.
        If radIncomeTax.Checked = True Then
            rad108.Checked = True
            Exit Sub
        End If
    End Sub

    Private Sub btnEPaymentChrome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEPaymentChrome.Click
        If LicenseType = License_Type.DEMO_EXPIRED Then
            MsgBox("Demo Version Expired.Challan will be completly filled with master data for e-Payment." & vbCrLf & "This feature available only with License Version" & vbCrLf & "Pleasse contact Bluefield Software Pvt. Ltd. " & vbCrLf & "PhNo. (0000) 5550100 Fax: (0000) 5550199", MsgBoxStyle.Exclamation)
            Exit Sub
        Else
            EpaymentByChrome()
        End If
    End Sub
    ''' <summary>
    ''' The steps run in the page's order: load the page, call sendRequest(284), then set the major
    ''' head, address, minor head, state, year, PAN, email and mobile. This method has no error
    ''' handler, so any failure goes back to the click handler.
    ''' </summary>
    Sub EpaymentByChrome()
        Dim drvr As New DriverForAutomation("Chrome")
        drvr.Navigate("https://onlineservices.tin.egov-nsdl.com/etaxnew/tdsnontds.jsp")

        drvr.PerformScript("sendRequest(284)")

        Dim MinorHead As String = ""
        ' The minor head falls back to "108" when neither radio is checked.
        If rad108.Checked = True Then
            MinorHead = "108"
        ElseIf rad109.Checked = True Then
            MinorHead = "109"
        Else
            MinorHead = "108"
        End If
        Dim MajorHead As String = ""
        ' The major head is "0020" for corporation tax and "0021" otherwise. The XPath picks the
        ' radio input whose name and value both match.
        If radCorporationTax.Checked = True Then
            MajorHead = "0020"
        Else
            MajorHead = "0021"
        End If
        drvr.PerformXPath("//input[@name='MajorHead'][@value='" & MajorHead & "']")

        drvr.PerformsendKeysByName("Add_Line1", txtAddress1.Text)
        drvr.PerformsendKeysByName("Add_Line2", txtAddress2.Text)
        drvr.PerformsendKeysByName("Add_Line3", txtAddress3.Text)
        drvr.PerformsendKeysByName("Add_Line4", txtAddress4.Text)
        drvr.PerformsendKeysByName("Add_Line5", txtAddress5.Text)
        drvr.PerformsendKeysByName("Add_PIN", txtPin.Text)
        drvr.PerformXPath("//input[@name='MinorHead'][@value='" & MinorHead & "']")
        ' Every element found by the id or name Add_State gets the same selection, matched by the
        ' visible text of cboState.
        Dim lstElement As IList(Of OpenQA.Selenium.IWebElement) = drvr.getListofElementsbyIdOrName("Add_State")
        For Each element As OpenQA.Selenium.IWebElement In lstElement
            drvr.PerformDropdownUsingWebElement(element, cboState.Text, "Text")
        Next
        lstElement = drvr.getListofElementsbyIdOrName("AssessYear")

        For Each element As OpenQA.Selenium.IWebElement In lstElement
            ' The year is shortened before it is matched by text, so "2019-2020" becomes
            ' "2019-20".
            drvr.PerformDropdownUsingWebElement(element, cboAY.Text.Replace("-20", "-"), "Text")
        Next

        drvr.PerformsendKeysByName("PAN", txtPAN.Text)
        drvr.PerformsendKeysByName("Add_EMAIL", txtEmail.Text)
        drvr.PerformsendKeysByName("Add_MOBILE", txtMobile.Text)

        drvr.DisposeForDriver("Chrome")

    End Sub

    Private Sub cboAY_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAY.SelectedIndexChanged
        ' This compares strings, not numbers. "2018-2019" sorts below "2019-2020" and gets
        ' "Education Cess", while "2020-2021" sorts above it. The comparison holds only for the
        ' yyyy-yyyy format. In a Label, "&&" shows as a single ampersand.
        If cboAY.Text >= "2019-2020" Then
            lblCess.Text = "Health && Education Cess"
            Exit Sub
        Else
            lblCess.Text = "Education Cess"
        End If
    End Sub
End Class
