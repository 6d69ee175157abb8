''' <summary>
''' About dialog that fills its labels with the product version, license identifiers, startup folder
''' and database path when it loads. Its click handlers pass web addresses or folder paths to
''' explorer through Shell. The activation button opens the registration form and then closes this
''' dialog.
''' </summary>
Public NotInheritable Class AboutBox

    Private Sub OKButton_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Me.Close()
    End Sub

    Private Sub picFaceBook_Click(sender As Object, e As EventArgs) Handles picFaceBook.Click
        ' With On Error Resume Next, a failed Shell call is ignored and the click simply does
        ' nothing.
        On Error Resume Next
        Shell("explorer https://www.facebook.com/examplecompany", AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub piCTwiter_Click(sender As Object, e As EventArgs) Handles piCTwiter.Click

    End Sub

    Private Sub picGTalk_Click(sender As Object, e As EventArgs) Handles picGTalk.Click
        On Error Resume Next
        Shell("explorer   https://plus.google.com/000000000000000000000/posts?hl=en", AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub lnkCompanyProfile_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkCompanyProfile.LinkClicked
        On Error Resume Next
        Shell("explorer http://downloads.example/Product/PPTs/Company%20Profile.ppsx", AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub lnkWebsite_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkWebsite.LinkClicked
        On Error Resume Next
        Shell("explorer http://www.company.example", AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub butActivateProduct_Click(sender As Object, e As EventArgs) Handles butActivateProduct.Click
        ' If Show or BringToFront fails, control jumps to errhand before Me.Close runs, so the
        ' dialog stays open after the message.
        On Error GoTo errhand
        frmRegistrationNew.Show()
        frmRegistrationNew.BringToFront()
        Me.Close()
exitHere:
        Exit Sub
errhand:
        MsgBox("Error at AboutBox - butActivateProduct_Click", MsgBoxStyle.Information)
        Resume exitHere
    End Sub

    Private Sub lblProgramPath_Click(sender As Object, e As EventArgs) Handles lblProgramPath.Click

        On Error Resume Next
        ' The path is wrapped in quotes so a folder name with spaces reaches explorer as a single
        ' argument.
        Shell("explorer """ & lblProgramPath.Text & """", AppWinStyle.MaximizedFocus)

    End Sub

    Private Sub AboutBox_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' These values are read once, on Load, so the labels show the license and path values as
        ' they were when the dialog opened.
        lblProductVersion.Text = Application.ProductVersion
        lblTPCRN.Text = LicenseUserId
        lblSiteKey.Text = LicenseSiteKey
        lblProgramPath.Text = Application.StartupPath
        LinkLabel1.Text = DBPath
        Dim bValid As Boolean
        bValid = True

        lblLicenseType.Text = "License Version"
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' This handler has no On Error statement, so an exception from Shell is not suppressed
        ' here.
        Shell("explorer """ & LinkLabel1.Text & """", AppWinStyle.MaximizedFocus)
    End Sub
End Class
