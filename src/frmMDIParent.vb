Imports SHDocVw

Public Class frmMDIParent
    ''' <summary>
    ''' Starts False in Load and is set True on the first Activated event, so the assessee index is
    ''' opened as a child only once even though Activated fires each time the shell regains focus.
    ''' </summary>
    Public blnMDILoaded As Boolean

    ''' <summary>
    ''' Activated runs after the shell is visible and again whenever it is reactivated; the flag
    ''' check stops the index form from being re-parented and re-shown on every reactivation.
    ''' </summary>
    Private Sub MDIParent_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If blnMDILoaded = False Then
            frmAssesseeIndex.MdiParent = Me
            frmAssesseeIndex.Show()
            blnMDILoaded = True
        End If
    End Sub
    ''' <summary>
    ''' Closing the shell from the frame or taskbar goes through the index form's exit routine
    ''' instead of closing directly.
    ''' </summary>
    Private Sub MDIParent_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Any error raised by the index form's exit routine is swallowed, so execution still
        ' reaches the cancel below and the shell stays open.
        On Error Resume Next
        ' Application.Exit (the prompt's Yes) closes the shell again: no second prompt then.
        If e.CloseReason = CloseReason.ApplicationExitCall Then Exit Sub
        ' Both arguments are Nothing because the button handler is called directly rather than
        ' raised by a click.
        frmAssesseeIndex.btnExit_Click(Nothing, Nothing)
        ' Only Cancel, or a backup that failed, comes back here (Yes exits, No ends): the shell
        ' stays open.
        e.Cancel = True
    End Sub
    ''' <summary>
    ''' Resetting the flag here means the index form is first shown on the Activated event that
    ''' follows Load.
    ''' </summary>
    Private Sub MDIParent_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        blnMDILoaded = False
    End Sub
    Private Sub AboutGalreRenETDSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' ShowDialog blocks until the about box closes, so BringToFront only runs after it has
        ' been dismissed.
        AboutBox.ShowDialog()
        AboutBox.BringToFront()
    End Sub
    Private Sub GalreRenBranchesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Shell raises an error if the process cannot start; Resume Next drops it, so a failed
        ' launch gives no message.
        On Error Resume Next
        ' Passing the address to explorer lets the system's default handler open it, maximized and
        ' focused.
        Shell("explorer http://vendor.example/Contact/ContactUs.aspx", vbMaximizedFocus)
    End Sub
    Private Sub WhatsNewInFVUFVUChangesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        Shell("explorer   https://vendor.example/Temp/New%20FVU%20Features.pdf", vbMaximizedFocus)
    End Sub
    Private Sub WhatsNewInNewVersionNewEnhancementsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        Shell("explorer http://vendor.example/Updates/e-TDS%202015%20Updates.pdf", vbMaximizedFocus)
    End Sub
    Private Sub DownloadLatestTDSExcelTemplateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        Shell("explorer http://www.vendor.example/Temp/TDSTemplate.zip", vbMaximizedFocus)
    End Sub
    ''' <summary>
    ''' The backup utility needs this application closed, so the handler ends the whole process
    ''' instead of returning to the shell.
    ''' </summary>
    Private Sub BackupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The dialog offers only Yes and No, so everything past this check runs only after Yes.
        If MsgBox("You need to close GalreRen Challan Software before starting Backup & Restore Utility.Click Yes to close application Or No to run  backup at later time.", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.No Then Exit Sub
        ' The challan connection is closed first, so this process no longer holds the data open
        ' while the backup tool runs.
        cnChallan.Close()
        ' When the utility is not found next to the executable nothing is launched, but End below
        ' still terminates the application.
        If System.IO.File.Exists(Application.StartupPath & "\GalreRenETDSBackup.exe") = True Then
            ' The utility is started with the single argument BackUp and runs as a separate
            ' process.
            Shell(Application.StartupPath & "\GalreRenETDSBackup.exe BackUp", vbNormalFocus)
        End If
        End
    End Sub


    ''' <summary>
    ''' Opens the online licence page in a new browser window and, when possible, fills in the
    ''' customer number and password and submits the login form.
    ''' </summary>
    Private Sub lblTPCRN_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblTPCRN.LinkClicked
        On Error Resume Next
        ' GetValue returns the empty-string default when the TPW value or its key is missing,
        ' which leads to the prompt below.
        Dim strPassword As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Chartered Information System\GalreRen Forms", "TPW", "")
        If strPassword = "" Then
            ' InputBox also returns an empty string when the user cancels, so a cancelled prompt
            ' leaves the password empty.
            strPassword = InputBox("Please enter Password for your GalreRen Customer Relationship Number (TPCRN)", "GalreRen Customer Login")
            ' Only a Yes answer stores the typed password in the TPW value, so the next click
            ' skips the prompt.
            If MsgBox("Do you want to remember this password for next time?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Chartered Information System\GalreRen Forms", "TPW", strPassword)
            End If
        End If

        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        ' A new Internet Explorer instance is created through COM on every click, placed at the
        ' screen's top-left corner and sized to match this form.
        Dim blnIE As New InternetExplorer
        blnIE.Visible = True
        blnIE.Left = 0
        blnIE.Top = 0
        blnIE.Width = Me.Width
        blnIE.Height = Me.Height
        blnIE.Navigate("https://vendor.example/onlineCRM/LicenseManagement.aspx")
        ' DoEvents keeps this form's message loop running while the browser reports that it is
        ' busy loading.
        Do While blnIE.Busy
            Application.DoEvents()
        Loop
        Do Until blnIE.ReadyState = tagREADYSTATE.READYSTATE_COMPLETE
        Loop
        ' Right returns the whole string when it is shorter than 10 characters, so the length test
        ' passes only when the trimmed label text has at least 10. For example, a label reading
        ' "No: 1234567890" yields 1234567890.
        If Len(Microsoft.VisualBasic.Right(Trim(lblTPCRN.Text), 10)) = 10 Then
            ' With a password, both fields are filled and the submit button is clicked; without
            ' one, only the number is filled and the user finishes logging in.
            If strPassword <> "" Then
                ' The fields are located by the page's server-generated element names inside the
                ' form named form1; if any lookup fails, Resume Next skips that assignment.
                blnIE.Document.Forms("form1").elements("ctl00$ContentPlaceHolder1$txtClientTPCRN").value = Microsoft.VisualBasic.Right(Trim(lblTPCRN.Text), 10)
                blnIE.Document.Forms("form1").elements("ctl00$ContentPlaceHolder1$txtClientPassword").value = strPassword
                blnIE.Document.Forms("form1").elements("ctl00$ContentPlaceHolder1$btnClientSubmit").click()
            Else
                blnIE.Document.Forms("form1").elements("ctl00$ContentPlaceHolder1$txtClientTPCRN").value = Microsoft.VisualBasic.Right(Trim(lblTPCRN.Text), 10)
            End If
        End If
        ' Resume Next lets execution reach this reset even after a failed browser step, so the
        ' wait cursor is always cleared.
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The PAN, TAN and jurisdiction handlers share frmWeb's browser control, so each one replaces
    ''' whatever page that form was showing.
    ''' </summary>
    Private Sub KnowYourPANToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        Dim StrTraceAddress As String
        StrTraceAddress = "https://incometaxindiaefiling.gov.in/e-Filing/Services/KnowYourPanLink.html"
        ' The page is loaded before the form is shown; the two loops pump messages until
        ' navigation is no longer busy and the document reports Complete.
        With frmWeb.WebBrowser1
            ' Suppressing script errors keeps page script faults from opening dialogs over the
            ' application.
            .ScriptErrorsSuppressed = True
            .Navigate(StrTraceAddress)
            While .IsBusy
                Application.DoEvents()
            End While
            While Not .ReadyState = Windows.Forms.WebBrowserReadyState.Complete
                Application.DoEvents()
            End While
        End With
        ' BringToFront is needed because Show does not raise a form that is already open behind
        ' others.
        frmWeb.Show()
        frmWeb.BringToFront()
    End Sub
    ''' <summary>
    ''' Same sequence as the PAN lookup, with a different service page.
    ''' </summary>
    Private Sub KnowYourTANToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        Dim StrTraceAddress As String
        StrTraceAddress = "https://incometaxindiaefiling.gov.in/e-Filing/Services/KnowYourTanLink.html"
        With frmWeb.WebBrowser1
            .ScriptErrorsSuppressed = True
            .Navigate(StrTraceAddress)
            While .IsBusy
                Application.DoEvents()
            End While
            While Not .ReadyState = Windows.Forms.WebBrowserReadyState.Complete
                Application.DoEvents()
            End While
        End With
        frmWeb.Show()
        frmWeb.BringToFront()
    End Sub
    ''' <summary>
    ''' Follows the same load-then-show sequence and then pre-fills the page with the PAN currently
    ''' entered on the assessee index form.
    ''' </summary>
    Private Sub KnowYourJurisdictionalAOToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        Dim StrTraceAddress As String
        StrTraceAddress = "https://incometaxindiaefiling.gov.in/e-Filing/Services/KnowYourJurisdictionLink.html"
        With frmWeb.WebBrowser1
            .ScriptErrorsSuppressed = True
            .Navigate(StrTraceAddress)
            While .IsBusy
                Application.DoEvents()
            End While
            While Not .ReadyState = Windows.Forms.WebBrowserReadyState.Complete
                Application.DoEvents()
            End While
        End With
        ' If the page has no element with id panOfDeductee, GetElementById returns Nothing, the
        ' error is swallowed, and the form is still shown unfilled.
        frmWeb.WebBrowser1.Document.GetElementById("panOfDeductee").SetAttribute("Value", frmAssesseeIndex.txtPAN.Text)
        frmWeb.Show()
        frmWeb.BringToFront()
    End Sub


    ''' <summary>
    ''' Opens the challan 284 form as a child of this shell and labels it with the current value of
    ''' lnAssesseeNo before showing it.
    ''' </summary>
    Private Sub Challan284TaxUnderTheUndisclosedForeignIncomeAndAssetsAndImpositionOfTaxACT2015ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Challan284TaxUnderTheUndisclosedForeignIncomeAndAssetsAndImpositionOfTaxACT2015ToolStripMenuItem.Click
        frmChallan284.MdiParent = Me
        ' The assessee number is copied into the label each time, so an already open form picks up
        ' the currently selected assessee.
        frmChallan284.lblAssesseeNo.Text = lnAssesseeNo
        frmChallan284.Show()
        frmChallan284.BringToFront()

    End Sub
    ''' <summary>
    ''' Same explorer-based download as the other template items; failures are silently ignored.
    ''' </summary>
    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        Shell("explorer https://vendor.example/Temp/Template15G15H.rar", vbMaximizedFocus)
    End Sub
    Private Sub ToolStripMenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        Shell("explorer https://vendor.example/Temp/TDS%20Return%20File%20Details%20Excel%20Template.xls", vbMaximizedFocus)
    End Sub
    Private Sub Form12BATemplateToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        Shell("explorer https://vendor.example/Temp/Form%2012BA%20Template.xls", vbMaximizedFocus)
    End Sub
    ''' <summary>
    ''' Admin users, or any user when password security is off, open the form directly; other users
    ''' go through the access-detail check.
    ''' </summary>
    Private Sub Challan285EqualizationLevyToolStrip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Challan285EqualizationLevyToolStrip.Click
        ' And evaluates both operands, so strAccessLevel is compared even when password security
        ' is disabled.
        If blnEnablePasswordSecurity = True And strAccessLevel <> "Admin" Then
            Dim strAccessDetails As String = ""
            Select Case strAccessDetails
                Case "Yes"
                    frmChallan285.MdiParent = Me
                    frmChallan285.lblAssesseeNo.Text = lnAssesseeNo
                    frmChallan285.Show()
                    frmChallan285.BringToFront()
                ' Both an explicit No and an empty value refuse access and return before the form
                ' is touched.
                Case "No", ""
                    MsgBox("You don't have permission for Challan(s) / Challan Register. Contact your Admin User of Challan Software", MsgBoxStyle.Information)
                    Exit Sub
                ' The form is shown first, so its controls exist, and then every action button is
                ' disabled, leaving a view-only screen.
                Case "Read Only"
                    frmChallan285.MdiParent = Me
                    frmChallan285.lblAssesseeNo.Text = lnAssesseeNo
                    frmChallan285.Show()
                    frmChallan285.BringToFront()
                    frmChallan285.btnBankMaster.Enabled = False
                    frmChallan285.btnDelete.Enabled = False
                    frmChallan285.btnEPayment.Enabled = False
                    frmChallan285.btnEPaymentWeb.Enabled = False
                    frmChallan285.btnNew.Enabled = False
                    frmChallan285.btnPreview.Enabled = False
                    frmChallan285.btnPrint.Enabled = False
                    frmChallan285.btnEPaymentSubSequentDate.Enabled = False
                    frmChallan285.btnViewAck.Enabled = False
                    frmChallan285.btnRefresh.Enabled = False
                Case Else
                    frmChallan285.MdiParent = Me
                    frmChallan285.lblAssesseeNo.Text = lnAssesseeNo
                    frmChallan285.Show()
                    frmChallan285.BringToFront()
            End Select
        Else
            frmChallan285.MdiParent = Me
            frmChallan285.lblAssesseeNo.Text = lnAssesseeNo
            frmChallan285.Show()
            frmChallan285.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Follows the same access pattern as challan 285; in the read-only case it also disables
    ''' cheque printing but has no e-payment buttons to disable.
    ''' </summary>
    Private Sub Challan280ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChallansToolStripMenuItem.Click
        If blnEnablePasswordSecurity = True And strAccessLevel <> "Admin" Then
            Dim strAccessDetails As String = ""
            Select Case strAccessDetails
                Case "Yes"
                    frmChallan280.MdiParent = Me
                    frmChallan280.lblAssesseeNo.Text = lnAssesseeNo
                    frmChallan280.Show()
                    frmChallan280.BringToFront()
                Case "No", ""
                    MsgBox("You don't have permission for Challan(s) / Challan Register. Contact your Admin User of Challan Software", MsgBoxStyle.Information)
                    Exit Sub
                Case "Read Only"
                    frmChallan280.MdiParent = Me
                    frmChallan280.lblAssesseeNo.Text = lnAssesseeNo
                    frmChallan280.Show()
                    frmChallan280.BringToFront()
                    frmChallan280.btnBankMaster.Enabled = False
                    frmChallan280.btnDelete.Enabled = False
                    frmChallan280.btnNew.Enabled = False
                    frmChallan280.btnPreview.Enabled = False
                    frmChallan280.btnPrint.Enabled = False
                    frmChallan280.btnPrintCheque.Enabled = False
                    frmChallan280.btnRefresh.Enabled = False
                Case Else
                    frmChallan280.MdiParent = Me
                    frmChallan280.lblAssesseeNo.Text = lnAssesseeNo
                    frmChallan280.Show()
                    frmChallan280.BringToFront()
            End Select
        Else
            frmChallan280.MdiParent = Me
            frmChallan280.lblAssesseeNo.Text = lnAssesseeNo
            frmChallan280.Show()
            frmChallan280.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Same access check as the other challan forms, applied to the challan 281 form.
    ''' </summary>
    Private Sub Challan281ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Challan281ToolStripMenuItem1.Click

        If blnEnablePasswordSecurity = True And strAccessLevel <> "Admin" Then
            Dim strAccessDetails As String = ""
            Select Case strAccessDetails
                Case "Yes"
                    frmChallan281.MdiParent = Me
                    frmChallan281.lblAssesseeNo.Text = lnAssesseeNo
                    frmChallan281.Show()
                    frmChallan281.BringToFront()
                Case "No", ""
                    MsgBox("You don't have permission for Challan(s) / Challan Register. Contact your Admin User of Challan Software", MsgBoxStyle.Information)
                    Exit Sub
                Case "Read Only"
                    frmChallan281.MdiParent = Me
                    frmChallan281.lblAssesseeNo.Text = lnAssesseeNo
                    frmChallan281.Show()
                    frmChallan281.BringToFront()
                    frmChallan281.btnBankMaster.Enabled = False
                    frmChallan281.btnDelete.Enabled = False
                    frmChallan281.btnNew.Enabled = False
                    frmChallan281.btnPreview.Enabled = False
                    frmChallan281.btnPrint.Enabled = False
                    frmChallan281.btnPrintCheque.Enabled = False
                    frmChallan281.btnRefresh.Enabled = False
                Case Else
                    frmChallan281.MdiParent = Me
                    frmChallan281.lblAssesseeNo.Text = lnAssesseeNo
                    frmChallan281.Show()
                    frmChallan281.BringToFront()
            End Select
        Else
            frmChallan281.MdiParent = Me
            frmChallan281.lblAssesseeNo.Text = lnAssesseeNo
            frmChallan281.Show()
            frmChallan281.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Same access check; the read-only case disables both the e-payment and the cheque-printing
    ''' buttons.
    ''' </summary>
    Private Sub Challan282ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Challan282ToolStripMenuItem.Click
        If blnEnablePasswordSecurity = True And strAccessLevel <> "Admin" Then
            Dim strAccessDetails As String = ""
            Select Case strAccessDetails
                Case "Yes"
                    frmChallan282.MdiParent = Me
                    frmChallan282.lblAssesseeNo.Text = lnAssesseeNo
                    frmChallan282.Show()
                    frmChallan282.BringToFront()
                Case "No", ""
                    MsgBox("You don't have permission for Challan(s) / Challan Register. Contact your Admin User of Challan Software", MsgBoxStyle.Information)
                    Exit Sub
                Case "Read Only"
                    frmChallan282.MdiParent = Me
                    frmChallan282.lblAssesseeNo.Text = lnAssesseeNo
                    frmChallan282.Show()
                    frmChallan282.BringToFront()
                    frmChallan282.btnBankMaster.Enabled = False
                    frmChallan282.btnDelete.Enabled = False
                    frmChallan282.btnEPayment.Enabled = False
                    frmChallan282.btnEPaymentWeb.Enabled = False
                    frmChallan282.btnNew.Enabled = False
                    frmChallan282.btnPreview.Enabled = False
                    frmChallan282.btnPrint.Enabled = False
                    frmChallan282.btnPrintCheque.Enabled = False
                    frmChallan282.btnRefresh.Enabled = False
                Case Else
                    frmChallan282.MdiParent = Me
                    frmChallan282.lblAssesseeNo.Text = lnAssesseeNo
                    frmChallan282.Show()
                    frmChallan282.BringToFront()
            End Select
        Else
            frmChallan282.MdiParent = Me
            frmChallan282.lblAssesseeNo.Text = lnAssesseeNo
            frmChallan282.Show()
            frmChallan282.BringToFront()
        End If
    End Sub
    Private Sub mnuSFTAIRReturnFY201617_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' The 26QB form is opened as a child without setting any assessee label.
    ''' </summary>
    Private Sub ChallancumReturn26QBToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChallancumReturn26QBToolStripMenuItem.Click
        frmForm26QB.MdiParent = Me
        frmForm26QB.Show()
        frmForm26QB.BringToFront()
    End Sub
    ''' <summary>
    ''' MdiParent is not set here, so the register opens with whatever parent the form already has,
    ''' unlike the challan entry forms above.
    ''' </summary>
    Private Sub ChallanRegisterToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChallanRegisterToolStripMenuItem1.Click
        frmChallan.lblAssesseeNo.Text = lnAssesseeNo
        frmChallan.Show()
        frmChallan.BringToFront()
    End Sub
    ''' <summary>
    ''' The rate chart is shown without setting a parent or passing any assessee data.
    ''' </summary>
    Private Sub TDSRateChartToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TDSRateChartToolStripMenuItem.Click
        frmTDSChart.Show()
        frmTDSChart.BringToFront()
    End Sub
    ''' <summary>
    ''' Show followed by BringToFront raises the registration form even if it was already open
    ''' behind other windows.
    ''' </summary>
    Private Sub NewRegistartionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewRegistartionToolStripMenuItem.Click
        frmRegistrationNew.Show()
        frmRegistrationNew.BringToFront()
    End Sub


End Class
