' Runs the taxpayer index screen: on load it reads the settings file, opens the database and
' refreshes its schema, then fills the group, bank, state and year lists and the taxpayer list,
' and shows the licence details. The list is rebuilt in two places: LoadAssesseeList filters by
' the selected group, and picSearch_Click filters by a search field and text, falling back to
' LoadAssesseeList when the text is empty. Both rebuild the same four ListView columns and update
' the shared count, lnAssesseeCount and strMobileNumbers. The remaining handlers give input fields
' a white background while editable and a lavender one on leave, and swap toolbar pictures with
' their hover twins.
Imports System.IO
Imports System.Data
Imports System.Data.OleDb

Imports System.ServiceModel.Syndication
Imports System.Xml
Imports System.Globalization
Imports System.Media
Imports FarPoint.Win.Spread
Imports RestSharp
Imports Newtonsoft.Json
Imports System.Threading

Partial Public Class frmAssesseeIndex
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the theme number for this computer as an upsert keyed on the machine name: it looks
    ''' for a row first, then inserts or updates. For example, index 3 on a machine with no row runs
    ''' an Insert with Theme 3, and a later call with 5 updates that same row instead of adding a
    ''' second one.
    ''' </summary>
    Private Sub UpdateThemeIndex(intIndex As Short)
        Dim strSQL As String
        Dim tblThemeIndex As DataTable
        Dim blnINS As Boolean

        strSQL = "Select * From ThemeIndex Where ComputerName ='" & My.Computer.Name.ToString & "'"
        tblThemeIndex = GetTable(strSQL)

        blnINS = False
        ' A table with no rows means this computer has never saved a theme, so the row must be
        ' created rather than updated.
        If tblThemeIndex.Rows.Count = 0 Then blnINS = True

        If blnINS = True Then
            strSQL = "Insert INTO ThemeIndex (ComputerName,Theme) Values('" & My.Computer.Name.ToString & "', " & intIndex.ToString & ")"
        Else
            strSQL = "Update ThemeIndex Set Theme=" & intIndex.ToString & " Where ComputerName='" & My.Computer.Name.ToString & "'"
        End If

        RunSql(strSQL)
    End Sub
    ''' <summary>
    ''' Each toolbar icon has a twin hover picture; hovering shows the twin and hides the plain
    ''' icon.
    ''' </summary>
    Private Sub picDelete_MouseHover(sender As Object, e As EventArgs) Handles picDelete.MouseHover
        picDeleteMouseOver.Visible = True
        picDelete.Visible = False
    End Sub

    Private Sub picWinCalc_MouseHover(sender As Object, e As EventArgs) Handles picWinCalc.MouseHover
        picWinCalcMouseOver.Visible = True
        picWinCalc.Visible = False
    End Sub

    ''' <summary>
    ''' Wired to both the plain and the hover picture, because the hover picture is the one under
    ''' the mouse when the user clicks.
    ''' </summary>
    Private Sub picTPCalc_Click(sender As Object, e As EventArgs) Handles picTPCalc.Click, picTPCalcMouseOver.Click
        ' With Resume Next, a missing or failing calculator program is ignored without any
        ' message.
        On Error Resume Next

        Shell(Application.StartupPath & "\GalreRen Calc.exe", AppWinStyle.NormalFocus)
    End Sub

    Private Sub picTPCalc_MouseHover(sender As Object, e As EventArgs) Handles picTPCalc.MouseHover
        picTPCalcMouseOver.Visible = True
        picTPCalc.Visible = False
    End Sub

    Private Sub picHelp_MouseHover(sender As Object, e As EventArgs) Handles picHelp.MouseHover
        picHelpMouseOver.Visible = True
        picHelp.Visible = False
    End Sub

    Private Sub picLiveUpdate_MouseHover(sender As Object, e As EventArgs) Handles picLiveUpdate.MouseHover
        picLiveUpdateMouseOver.Visible = True
        picLiveUpdate.Visible = False
    End Sub

    Private Sub picAutoBAckup_MouseHover(sender As Object, e As EventArgs) Handles picAutoBAckup.MouseHover
        picAutoBackupMouseover.Visible = True
        picAutoBAckup.Visible = False
    End Sub

    Private Sub picAbout_MouseHover(sender As Object, e As EventArgs) Handles picAbout.MouseHover
        picAboutMouseOver.Visible = True
        picAbout.Visible = False
    End Sub

    ''' <summary>
    ''' Leave is handled on the hover picture because the plain icon is hidden while the mouse is
    ''' over it, so only the twin can report the mouse leaving.
    ''' </summary>
    Private Sub picAboutMouseOver_MouseLeave(sender As Object, e As EventArgs) Handles picAboutMouseOver.MouseLeave
        picAboutMouseOver.Visible = False
        picAbout.Visible = True
    End Sub

    Private Sub picAutoBackupMouseover_MouseLeave(sender As Object, e As EventArgs) Handles picAutoBackupMouseover.MouseLeave
        picAutoBackupMouseover.Visible = False
        picAutoBAckup.Visible = True
    End Sub

    Private Sub picDeleteMouseOver_MouseLeave(sender As Object, e As EventArgs) Handles picDeleteMouseOver.MouseLeave
        picDeleteMouseOver.Visible = False
        picDelete.Visible = True
    End Sub

    Private Sub picWinCalcMouseOver_MouseLeave(sender As Object, e As EventArgs) Handles picWinCalcMouseOver.MouseLeave
        picWinCalcMouseOver.Visible = False
        picWinCalc.Visible = True
    End Sub

    Private Sub picTPCalcMouseOver_MouseLeave(sender As Object, e As EventArgs) Handles picTPCalcMouseOver.MouseLeave
        picTPCalcMouseOver.Visible = False
        picTPCalc.Visible = True
    End Sub

    Private Sub picHelpMouseOver_MouseLeave(sender As Object, e As EventArgs) Handles picHelpMouseOver.MouseLeave
        picHelpMouseOver.Visible = False
        picHelp.Visible = True
    End Sub

    Private Sub picLiveUpdateMouseOver_MouseLeave(sender As Object, e As EventArgs) Handles picLiveUpdateMouseOver.MouseLeave
        picLiveUpdateMouseOver.Visible = False
        picLiveUpdate.Visible = True
    End Sub

    ''' <summary>
    ''' Entry fields share one pattern: Enter selects all the text so typing replaces it, GotFocus
    ''' turns the field white only when it can be edited, and Leave restores the lavender background
    ''' (242, 236, 255).
    ''' </summary>
    Private Sub txtPAN_Enter(sender As Object, e As EventArgs) Handles txtPAN.Enter
        txtPAN.SelectAll()
    End Sub

    Private Sub txtPAN_GotFocus(sender As Object, e As EventArgs) Handles txtPAN.GotFocus
        If txtPAN.ReadOnly = False Then txtPAN.BackColor = Color.White
    End Sub

    Private Sub txtPAN_Leave(sender As Object, e As EventArgs) Handles txtPAN.Leave
        txtPAN.BackColor = Color.FromArgb(242, 236, 255)
    End Sub

    ''' <summary>
    ''' Lets the user choose a picture and uses it as the background of the form and its three group
    ''' boxes.
    ''' </summary>
    Private Sub ApplyThemeToolStripMenuItem_Click(sender As Object, e As EventArgs)

        On Error Resume Next
        Dim OpenFileDialog1 As New OpenFileDialog()

        OpenFileDialog1.Filter = "Image files (*.png)|*.png|All files (*.*)|*.*"
        OpenFileDialog1.ShowDialog()

        ' A cancelled dialog leaves FileName empty, so FromFile fails. Each failing line is
        ' skipped and the current images stay. One copy of the file's image is shared by all controls.
        Dim imgOld() As Image = {Me.BackgroundImage, grpIndex.BackgroundImage, grpToolbar.BackgroundImage, grpSearch.BackgroundImage}
        Dim imgFile As Image = Image.FromFile(OpenFileDialog1.FileName)
        If imgFile Is Nothing Then Exit Sub
        ' The picture is drawn into a new Bitmap so the loaded file image can be disposed at once,
        ' which releases the file that Image.FromFile keeps open.
        Dim imgTheme As Image = New Bitmap(imgFile)
        imgFile.Dispose()
        Me.BackgroundImage = imgTheme
        grpIndex.BackgroundImage = imgTheme
        grpToolbar.BackgroundImage = imgTheme
        grpSearch.BackgroundImage = imgTheme
        ' Old images are disposed only after the new one is in place, and never the new image
        ' itself, so no control is left showing a disposed image.
        For Each imgPrev As Image In imgOld
            If imgPrev IsNot Nothing AndAlso imgPrev IsNot imgTheme Then imgPrev.Dispose()
        Next
    End Sub

    Private Sub mskDOB_Enter(sender As Object, e As EventArgs) Handles mskDOB.Enter
        mskDOB.SelectAll()
    End Sub

    Private Sub mskDOB_GotFocus(sender As Object, e As EventArgs) Handles mskDOB.GotFocus
        If mskDOB.ReadOnly = False Then mskDOB.BackColor = Color.White
    End Sub

    Private Sub mskDOB_Leave(sender As Object, e As EventArgs) Handles mskDOB.Leave
        mskDOB.BackColor = Color.FromArgb(242, 236, 255)
    End Sub

    Private Sub cboStatus_Enter(sender As Object, e As EventArgs) Handles cboStatus.Enter
        cboStatus.SelectAll()
    End Sub

    Private Sub cboStatus_GotFocus(sender As Object, e As EventArgs) Handles cboStatus.GotFocus
        If cboStatus.Enabled = True Then cboStatus.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Pressing Delete clears the choice by setting SelectedIndex to -1; the other combo boxes use
    ''' the same rule.
    ''' </summary>
    Private Sub cboStatus_KeyDown(sender As Object, e As KeyEventArgs) Handles cboStatus.KeyDown
        If e.KeyCode = Keys.Delete Then cboStatus.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Makes dates on the current thread format and parse as day/month/year with a slash, for
    ''' example the fifth of March shown as 05/03 followed by the year.
    ''' </summary>
    Private Sub ChangeDateFormat()
        On Error Resume Next
        ' A CultureInfo built from a name can be changed, unlike the one CurrentCulture returns,
        ' so the pattern changes below work on it.
        Dim oldCI As CultureInfo = New CultureInfo(CultureInfo.CurrentCulture.Name)
        ' CType to the same type yields the same object, so newCI and oldCI are one culture and
        ' the changes apply to it.
        Dim newCI As CultureInfo = CType(oldCI, CultureInfo)
        newCI.DateTimeFormat.ShortDatePattern = "dd/MM/yyyy"
        newCI.DateTimeFormat.DateSeparator = "/"
        ' Only the UI thread, which runs this code, gets the new culture; other threads keep their
        ' own.
        System.Threading.Thread.CurrentThread.CurrentCulture = newCI
    End Sub

    ''' <summary>
    ''' Order matters here: settings give the database path, the connection must be open before the
    ''' schema update and any query, and the lists must be filled before the taxpayer list and
    ''' licence fields are read.
    ''' </summary>
    Private Sub frmAssesseeIndex_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim strApplicationSettingFilePath As String
        Dim clsUpdateDB As GalreRenUpdate.clsUpdateDB

        WindowState = FormWindowState.Maximized

        strSWversion = System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.Major.ToString & "." & System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.Minor.ToString & "." & System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.Revision.ToString()

        blnUpdateSW = True

        cboFY.Items.AddRange(strFYList)

        strComputerName = My.Computer.Name.ToString

        ' Dir returns an empty string when the file is missing; in that case a new settings file
        ' is created instead of being read.
        If FileSystem.Dir(Application.StartupPath & "\ApplicationSetting.xml", FileAttribute.Normal) <> "" Then
            strApplicationSettingFilePath = Application.StartupPath & "\ApplicationSetting.xml"
            dsApplicationSetting.ReadXml(strApplicationSettingFilePath)
        Else
            CreateApplicationSetting()
        End If
        ' The path comes from the first row of table 0 whose KeyName is DBPath; with no such row
        ' DBPath keeps its earlier value.
        If dsApplicationSetting.Tables(0).Select("KeyName ='DBPath'").Length > 0 Then DBPath = dsApplicationSetting.Tables(0).Select("KeyName ='DBPath'")(0).Item("KeyValue")
        ChangeDateFormat()

        ' With no path, or a connection that did not open, the settings form is shown and loading
        ' stops. The schema update, lists and licence details below are then skipped until Check
        ' Connection succeeds and the shell shows the main screen afresh.
        If DBPath <> "" Then
            MakeConnection()
            If cnChallan.State <> ConnectionState.Open Then
                frmApplicationSetting.Show()
                frmApplicationSetting.BringToFront()
                Exit Sub
            End If
        Else
            frmApplicationSetting.Show()
            frmApplicationSetting.BringToFront()
            Exit Sub
        End If

        ' The database structure is brought up to date before any list query runs against it.
        clsUpdateDB = New GalreRenUpdate.clsUpdateDB
        clsUpdateDB.ChangeDB()

        ' DoEvents lets the form repaint between the slow steps of loading.
        System.Windows.Forms.Application.DoEvents()

        LoadGroup()
        FillBank()
        ' The states are listed before the first taxpayer is loaded, so its state shows.
        cboState.Items.AddRange(arrStateList)

        ' With the group list just rebuilt, setting index 0 selects "(All)" and raises
        ' SelectedIndexChanged, which loads the taxpayer list.
        cboGroup.SelectedIndex = 0
        cboFY.SelectedIndex = 0

        LoadAssesseeList()

        System.Windows.Forms.Application.DoEvents()

        LicenseShow()

        strCurrentFinancialYear = GetFYFromdate()
        ' The previous year is built from the first four characters of the current one: a current
        ' year starting with year N gives "(N-1)-N". The current string must start with a
        ' four-digit year.
        strPreviousFinancialYear = CStr(Val(strCurrentFinancialYear.Substring(0, 4)) - 1) & "-" & strCurrentFinancialYear.Substring(0, 4)

        frmMDIParent.lblLicenseFY.Text = LicenseFY
        frmMDIParent.lblTPCRN.Text = LicenseUserId

        ' Only the licensed build shows the licence year in the title; other builds show the
        ' product name and version.
        If LicenseType = License_Type.LIC_VERSION Then
            Me.Text = "Version " & strSWversion & " License Upto F.Y. " & LicenseFY
            frmMDIParent.lblLicenseStatus.Text = "License Version"
        Else
            Me.Text = "GalreRen Challan Version " & System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.Major.ToString & "." & System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.Minor.ToString & "." & System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.Revision.ToString()
        End If

        ' With no licence year, the renewal link and the year selection are left unchanged.
        If LicenseFY <> "" Then
            ' The renewal link is hidden when the licence year includes the newest year in the
            ' list.
            If LicenseFY.Contains(cboFY.Items(0)) = True Then
                lnRenewalRequest.Visible = False
            End If

            ' The licensed year is selected when it is the newest one; otherwise the second entry
            ' is chosen, so the year list needs at least two items.
            If LicenseFY = cboFY.Items(0) Then
                cboFY.SelectedIndex = 0
            Else
                cboFY.SelectedIndex = 1
            End If
        End If

        ' The taxpayer detail fields start locked, so the user cannot edit them until they are
        ' unlocked.
        LockAssesseeInfo(True)
    End Sub

    Private Sub txtLName_GotFocus(sender As Object, e As EventArgs) Handles txtLName.GotFocus
        If txtLName.ReadOnly = False Then txtLName.BackColor = Color.White
    End Sub

    Private Sub txtLName_Leave(sender As Object, e As EventArgs) Handles txtLName.Leave
        txtLName.BackColor = Color.FromArgb(242, 236, 255)
    End Sub
    Private Sub txtOfficeName_Enter(sender As Object, e As EventArgs) Handles txtOfficeName.Enter
        txtOfficeName.SelectAll()
    End Sub

    Private Sub txtOfficeName_GotFocus(sender As Object, e As EventArgs) Handles txtOfficeName.GotFocus
        If txtOfficeName.ReadOnly = False Then txtOfficeName.BackColor = Color.White
    End Sub

    Private Sub txtOfficeName_Leave(sender As Object, e As EventArgs) Handles txtOfficeName.Leave
        txtOfficeName.BackColor = Color.FromArgb(242, 236, 255)
    End Sub

    Private Sub txtFlat_Enter(sender As Object, e As EventArgs) Handles txtFlat.Enter
        txtFlat.SelectAll()
    End Sub

    Private Sub txtFlat_GotFocus(sender As Object, e As EventArgs) Handles txtFlat.GotFocus
        If txtFlat.ReadOnly = False Then txtFlat.BackColor = Color.White
    End Sub

    Private Sub txtFlat_Leave(sender As Object, e As EventArgs) Handles txtFlat.Leave
        txtFlat.BackColor = Color.FromArgb(242, 236, 255)
    End Sub
    Private Sub txtPremises_Enter(sender As Object, e As EventArgs)
        txtPremises.SelectAll()
    End Sub
    Private Sub txtPremises_GotFocus(sender As Object, e As EventArgs)
        If txtPremises.ReadOnly = False Then txtPremises.BackColor = Color.White
    End Sub
    Private Sub txtPremises_Leave(sender As Object, e As EventArgs)
        txtPremises.BackColor = Color.FromArgb(242, 236, 255)
    End Sub
    ''' <summary>
    ''' Despite their names, these three handlers are wired to txtPremises and act on it.
    ''' </summary>
    Private Sub txtRoad_Enter(sender As Object, e As EventArgs) Handles txtPremises.Enter
        txtPremises.SelectAll()
    End Sub

    Private Sub txtRoad_GotFocus(sender As Object, e As EventArgs) Handles txtPremises.GotFocus
        If txtPremises.ReadOnly = False Then txtPremises.BackColor = Color.White
    End Sub

    Private Sub txtRoad_Leave(sender As Object, e As EventArgs) Handles txtPremises.Leave
        txtPremises.BackColor = Color.FromArgb(242, 236, 255)
    End Sub

    Private Sub txtCity_Enter(sender As Object, e As EventArgs) Handles txtCity.Enter
        txtCity.SelectAll()
    End Sub

    Private Sub txtCity_GotFocus(sender As Object, e As EventArgs) Handles txtCity.GotFocus
        If txtCity.ReadOnly = False Then txtCity.BackColor = Color.White
    End Sub

    Private Sub txtCity_Leave(sender As Object, e As EventArgs) Handles txtCity.Leave
        txtCity.BackColor = Color.FromArgb(242, 236, 255)
    End Sub

    Private Sub txtDistrict_Enter(sender As Object, e As EventArgs) Handles txtDistrict.Enter
        txtDistrict.SelectAll()
    End Sub

    Private Sub txtDistrict_Leave(sender As Object, e As EventArgs) Handles txtDistrict.Leave
        txtDistrict.BackColor = Color.FromArgb(242, 236, 255)
    End Sub

    Private Sub mskPIN_Enter(sender As Object, e As EventArgs) Handles mskPIN.Enter
        mskPIN.SelectAll()
    End Sub

    Private Sub mskPIN_GotFocus(sender As Object, e As EventArgs) Handles mskPIN.GotFocus
        If mskPIN.ReadOnly = False Then mskPIN.BackColor = Color.White
    End Sub

    Private Sub mskPIN_Leave(sender As Object, e As EventArgs) Handles mskPIN.Leave
        mskPIN.BackColor = Color.FromArgb(242, 236, 255)
    End Sub

    Private Sub cboState_Enter(sender As Object, e As EventArgs) Handles cboState.Enter
        cboState.SelectAll()
    End Sub

    ''' <summary>
    ''' cboState and cboFY turn white on focus without checking whether they can be edited.
    ''' </summary>
    Private Sub cboState_GotFocus(sender As Object, e As EventArgs) Handles cboState.GotFocus
        cboState.BackColor = Color.White
    End Sub

    Private Sub cboState_KeyDown(sender As Object, e As KeyEventArgs) Handles cboState.KeyDown
        If e.KeyCode = Keys.Delete Then cboState.SelectedIndex = -1
    End Sub

    Private Sub txtSTD1_Enter(sender As Object, e As EventArgs) Handles txtSTD1.Enter
        txtSTD1.SelectAll()
    End Sub

    Private Sub txtFileNo_Enter(sender As Object, e As EventArgs) Handles txtFileNo.Enter
        txtFileNo.SelectAll()
    End Sub

    Private Sub txtFileNo_GotFocus(sender As Object, e As EventArgs) Handles txtFileNo.GotFocus
        If txtFileNo.ReadOnly = False Then txtFileNo.BackColor = Color.White
    End Sub

    Private Sub txtRemark_Enter(sender As Object, e As EventArgs) Handles txtRemark.Enter
        txtRemark.SelectAll()
    End Sub

    Private Sub txtRemark_GotFocus(sender As Object, e As EventArgs) Handles txtRemark.GotFocus
        If txtRemark.ReadOnly = False Then txtRemark.BackColor = Color.White
    End Sub

    Private Sub txtSearch_Enter(sender As Object, e As EventArgs) Handles txtSearch.Enter
        txtSearch.SelectAll()
    End Sub

    Private Sub txtSearch_GotFocus(sender As Object, e As EventArgs) Handles txtSearch.GotFocus
        If txtSearch.ReadOnly = False Then txtSearch.BackColor = Color.White
    End Sub

    Private Sub txtTAN_Enter(sender As Object, e As EventArgs) Handles txtTAN.Enter
        txtTAN.SelectAll()
    End Sub

    Private Sub txtTAN_GotFocus(sender As Object, e As EventArgs) Handles txtTAN.GotFocus
        If txtTAN.ReadOnly = False Then txtTAN.BackColor = Color.White
    End Sub

    Private Sub cboFY_Enter(sender As Object, e As EventArgs) Handles cboFY.Enter
        cboFY.SelectAll()
    End Sub

    Private Sub cboFY_GotFocus(sender As Object, e As EventArgs) Handles cboFY.GotFocus
        cboFY.BackColor = Color.White
    End Sub

    Private Sub cboGender_Enter(sender As Object, e As EventArgs) Handles cboGender.Enter
        cboGender.SelectAll()
    End Sub

    Private Sub cboGender_GotFocus(sender As Object, e As EventArgs) Handles cboGender.GotFocus
        If cboGender.Enabled = True Then cboGender.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Despite their names, these cboGroupMain handlers are wired to cboBank and act on it.
    ''' </summary>
    Private Sub cboGroupMain_Enter(sender As Object, e As EventArgs) Handles cboBank.Enter
        cboBank.SelectAll()
    End Sub

    Private Sub cboGroupMain_GotFocus(sender As Object, e As EventArgs) Handles cboBank.GotFocus
        If cboBank.Enabled = True Then cboBank.BackColor = Color.White
    End Sub

    Private Sub cboResStatus_Enter(sender As Object, e As EventArgs) Handles cboResStatus.Enter
        cboResStatus.SelectAll()
    End Sub

    Private Sub cboResStatus_GotFocus(sender As Object, e As EventArgs) Handles cboResStatus.GotFocus
        If cboResStatus.Enabled = True Then cboResStatus.BackColor = Color.White
    End Sub

    Private Sub cboWard_Enter(sender As Object, e As EventArgs) Handles cboWard.Enter
        cboWard.SelectAll()
    End Sub

    Private Sub cboFY_Leave(sender As Object, e As EventArgs) Handles cboFY.Leave
        cboFY.BackColor = Color.FromArgb(242, 236, 255)
    End Sub

    Private Sub cboGender_KeyDown(sender As Object, e As KeyEventArgs) Handles cboGender.KeyDown
        If e.KeyCode = Keys.Delete Then cboGender.SelectedIndex = -1
    End Sub

    Private Sub cboGender_Leave(sender As Object, e As EventArgs) Handles cboGender.Leave
        cboGender.BackColor = Color.FromArgb(242, 236, 255)
    End Sub

    Private Sub cboGroupMain_KeyDown(sender As Object, e As KeyEventArgs) Handles cboBank.KeyDown
        If e.KeyCode = Keys.Delete Then cboBank.SelectedIndex = -1
    End Sub

    Private Sub cboGroupMain_Leave(sender As Object, e As EventArgs) Handles cboBank.Leave
        cboBank.BackColor = Color.FromArgb(242, 236, 255)
    End Sub

    Private Sub cboResStatus_KeyDown(sender As Object, e As KeyEventArgs) Handles cboResStatus.KeyDown
        If e.KeyCode = Keys.Delete Then cboResStatus.SelectedIndex = -1
    End Sub

    Private Sub cboResStatus_Leave(sender As Object, e As EventArgs) Handles cboResStatus.Leave
        cboResStatus.BackColor = Color.FromArgb(242, 236, 255)
    End Sub

    Private Sub cboWard_KeyDown(sender As Object, e As KeyEventArgs) Handles cboWard.KeyDown
        If e.KeyCode = Keys.Delete Then cboWard.SelectedIndex = -1
    End Sub

    Private Sub cboWard_Leave(sender As Object, e As EventArgs) Handles cboWard.Leave
        cboWard.BackColor = Color.FromArgb(242, 236, 255)
    End Sub

    Private Sub txtFileNo_Leave(sender As Object, e As EventArgs) Handles txtFileNo.Leave
        txtFileNo.BackColor = Color.FromArgb(242, 236, 255)
    End Sub

    Private Sub txtRemark_Leave(sender As Object, e As EventArgs) Handles txtRemark.Leave
        txtRemark.BackColor = Color.FromArgb(242, 236, 255)
    End Sub

    ''' <summary>
    ''' Pressing Enter in the search box runs the same search as clicking the search picture.
    ''' </summary>
    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then Call picSearch_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Turns the chosen search label into a column name and builds a LIKE pattern, then clears the
    ''' list and passes the search to picSearch_Click, which builds its own query from cboSearch and
    ''' txtSearch.
    ''' </summary>
    Public Sub AssesseeSearchBy()
        Dim strFlag As String = String.Empty

        If cboSearch.Text = "Name" Then
            strFlag = "AssesseeName"
        End If
        If cboSearch.Text = "PAN" Then
            strFlag = "PAN"
        End If
        If cboSearch.Text = "File No." Then
            strFlag = "File_No"
        End If
        If cboSearch.Text = "Mobile No" Then
            strFlag = "PAMobileNo"
        End If
        If cboSearch.Text = "MICR Code" Then
            strFlag = ""
        End If
        If cboSearch.Text = "IFSC Code" Then
            strFlag = ""
        End If

        lstList.Items.Clear()
        ' Single quotes are doubled so the text stays inside the SQL literal, and the % on each
        ' side matches it anywhere. For example, A'B becomes '%A''B%'.
        Dim strLike As String = ("%" & txtSearch.Text.Replace("'", "''") & "%").ToString
        strsql = "select * from AssesseeInfo" & " where " & strFlag.Trim & " like " & "'" & strLike & "'"

        picSearch_Click(Me, EventArgs.Empty)
    End Sub

    Private Sub txtSearch_Leave(sender As Object, e As EventArgs) Handles txtSearch.Leave
        txtSearch.BackColor = Color.FromArgb(242, 236, 255)
    End Sub

    Private Sub txtTAN_Leave(sender As Object, e As EventArgs) Handles txtTAN.Leave
        If CheckTAN(txtTAN.Text) = False Then
            txtTAN.BackColor = Color.LightPink
        End If
    End Sub

    ''' <summary>
    ''' Fills the list with the taxpayers in the selected group, sorted by name, and updates the
    ''' count label and lnAssesseeCount.
    ''' </summary>
    Sub LoadAssesseeList()
        Dim tblAssesseeList As DataTable = New DataTable, strsql As String, strQUR As String = "", strHide_FlagNew As String = "(HideFlag is null or HideFlag=0)", i, intIndex As Integer

        ' "(All)" applies no filter, "(Others)" matches an empty group, and any other entry is
        ' matched exactly as a group name, with quotes doubled.
        Select Case cboGroup.Text
            Case "(All)"
                strsql = "SELECT Assessee_Name, PAN,AssesseeNo FROM AssesseeInfo"
            Case "(Others)"
                strsql = "SELECT Assessee_Name, PAN,AssesseeNo FROM AssesseeInfo WHERE Assessee_Group = '' "
            Case Else
                strsql = "SELECT Assessee_Name, PAN,AssesseeNo FROM AssesseeInfo WHERE Assessee_Group = '" & cboGroup.Text.Replace("'", "''") & "' "
        End Select

        If IsNothing(strsql) = False Then
            strsql = strsql & " Order By Assessee_Name; "
            tblAssesseeList = GetTable(strsql)
            If IsNothing(tblAssesseeList) = False Then
                ' Clear removes the columns as well as the items, so the four columns are added
                ' again on every reload.
                lstList.Clear()
                lstList.View = View.Details
                lstList.FullRowSelect = True
                lstList.HeaderStyle = ColumnHeaderStyle.Nonclickable
                ' The second column is headed Branch but shows PAN. AssesseeNo and MarkSMS have
                ' width 0, so they stay hidden but can still be read from each item.
                lstList.Columns.Add("Name", 300, HorizontalAlignment.Left)
                lstList.Columns.Add("Branch", 150, HorizontalAlignment.Left)
                lstList.Columns.Add("AssesseeNo", 0, HorizontalAlignment.Left)
                lstList.Columns.Add("MarkSMS", 0, HorizontalAlignment.Left)
                intIndex = 0

                ' The mobile-number list is reset on each reload, so numbers collected from an
                ' earlier list are not carried over.
                strMobileNumbers = ""

                For i = 0 To tblAssesseeList.Rows.Count - 1
                    ' Each item holds three values, name, PAN and AssesseeNo, in column order; the
                    ' fourth column gets no value here.
                    lstList.Items.Add(New ListViewItem(New String() {tblAssesseeList.Rows(i)("Assessee_Name").ToString, tblAssesseeList.Rows(i)("PAN").ToString, tblAssesseeList.Rows(i)("AssesseeNo").ToString}))
                Next i

                ' The first item is selected and scrolled into view; an empty result leaves
                ' nothing selected.
                If lstList.Items.Count > 0 Then
                    lstList.Items(intIndex).Selected = True
                    lstList.Items(intIndex).EnsureVisible()
                End If

                lblNoOfAssessee.Text = "Assessee Count :" & tblAssesseeList.Rows.Count.ToString
                lblNoOfAssessee.Visible = True

                lnAssesseeCount = tblAssesseeList.Rows.Count

                tblAssesseeList.Dispose()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the group filter and the group picker from the distinct group names stored in
    ''' AssesseeInfo.
    ''' </summary>
    Sub LoadGroup()
        On Error GoTo ErrorHandler

        strsql = "Select Distinct Assessee_Group as AGroup From AssesseeInfo Order by Assessee_Group"

        Dim tblGroup As DataTable

        tblGroup = GetTable(strsql)
        cboGroup.Items.Clear()
        cboGroupMain.Items.Clear()
        ' Three fixed entries come first in the filter list, so index 0 is always "(All)";
        ' cboGroupMain gets only the real group names.
        cboGroup.Items.Add("(All)")
        cboGroup.Items.Add("Filter")
        cboGroup.Items.Add("Mark for SMS")

        Dim i As Integer
        For i = 0 To tblGroup.Rows.Count - 1
            ' Blank group names are skipped, so taxpayers without a group add no empty entry.
            If tblGroup.Rows(i)("AGroup").ToString <> "" Then
                cboGroup.Items.Add(tblGroup.Rows(i)("AGroup").ToString)
                cboGroupMain.Items.Add(tblGroup.Rows(i)("AGroup").ToString)
            End If
        Next

        tblGroup.Dispose()

GoBack:
        Exit Sub

' Any error shows a message naming this routine and then leaves through GoBack, so loading
' continues with whatever lists were filled.
ErrorHandler:
        MsgBox("Error at frmAssesseeIndex : LoadGroup" & vbCrLf & Err.Description, MsgBoxStyle.Information)
        Resume GoBack
    End Sub

    ''' <summary>
    ''' Binds the bank combo to the distinct non-empty bank names saved on taxpayer records, sorted
    ''' by name.
    ''' </summary>
    Private Sub FillBank()
        Me.Cursor = Cursors.WaitCursor

        strsql = "SELECT DISTINCT Bank FROM AssesseeInfo WHERE Bank <> '' AND Bank IS NOT NULL ORDER BY Bank"
        Dim cboDS As DataTable

        cboDS = GetTable(strsql)

        ' With no bank names the combo keeps its earlier contents and binding.
        If cboDS.Rows.Count > 0 Then
            cboBank.DataSource = cboDS
            cboBank.DisplayMember = "Bank"
            cboBank.ValueMember = "Bank"
            ' The index is set to -1 after binding because binding would otherwise select the
            ' first bank.
            cboBank.SelectedIndex = -1
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cboGroup_Enter(sender As Object, e As EventArgs) Handles cboGroup.Enter
        cboGroup.SelectAll()
    End Sub

    Private Sub cboGroup_KeyDown(sender As Object, e As KeyEventArgs) Handles cboGroup.KeyDown
        If e.KeyCode = Keys.Delete Then cboGroup.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' The list is disabled while it reloads, so the user cannot click items that are being
    ''' cleared.
    ''' </summary>
    Public Sub cboGroup_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboGroup.SelectedIndexChanged
        lstList.Enabled = False
        LoadAssesseeList()
        lstList.Enabled = True
    End Sub
    ''' <summary>
    ''' Lists the taxpayers whose chosen field contains the search text anywhere, in the same layout
    ''' as LoadAssesseeList but without sorting.
    ''' </summary>
    Private Sub picSearch_Click(sender As Object, e As EventArgs) Handles picSearch.Click
        Dim strsql1 As String
        ' VB treats Nothing as an empty string in this comparison, so an empty search box reloads
        ' the group list instead of searching.
        If txtSearch.Text <> Nothing Then
            Dim tblAssesseeList As DataTable
            Dim i, intIndex As Integer

            ' The search label selects the column: Name, PAN, TAN, File No., Mobile No (the Cell
            ' column) or Office Name. Any other label leaves strsql1 Nothing, so nothing is
            ' searched and the list stays as it is.
            Select Case cboSearch.Text
                Case "Name"
                    strsql1 = "SELECT Assessee_Name, PAN,AssesseeNo FROM AssesseeInfo where Assessee_Name like '%" & txtSearch.Text.Replace("'", "''") & "%'"
                Case "PAN"
                    strsql1 = "SELECT Assessee_Name, PAN,AssesseeNo FROM AssesseeInfo where PAN like '%" & txtSearch.Text.Replace("'", "''") & "%'"
                Case "TAN"
                    strsql1 = "SELECT Assessee_Name, PAN,AssesseeNo FROM AssesseeInfo where TAN like '%" & txtSearch.Text.Replace("'", "''") & "%'"
                Case "File No."
                    strsql1 = "SELECT Assessee_Name, PAN,AssesseeNo FROM AssesseeInfo where File_No like '%" & txtSearch.Text.Replace("'", "''") & "%'"
                Case "Mobile No"
                    strsql1 = "SELECT Assessee_Name, PAN,AssesseeNo FROM AssesseeInfo where Cell like '%" & txtSearch.Text.Replace("'", "''") & "%'"
                Case "Office Name"
                    strsql1 = "SELECT Assessee_Name, PAN,AssesseeNo FROM AssesseeInfo where Office_Name like '%" & txtSearch.Text.Replace("'", "''") & "%'"
            End Select

            If IsNothing(strsql1) = False Then
                tblAssesseeList = GetTable(strsql1)
                If IsNothing(tblAssesseeList) = False Then
                    lstList.Clear()
                    lstList.View = View.Details
                    lstList.FullRowSelect = True
                    lstList.HeaderStyle = ColumnHeaderStyle.Nonclickable
                    lstList.Columns.Add("Name", 300, HorizontalAlignment.Left)
                    lstList.Columns.Add("Branch", 150, HorizontalAlignment.Left)
                    lstList.Columns.Add("AssesseeNo", 0, HorizontalAlignment.Left)
                    lstList.Columns.Add("MarkSMS", 0, HorizontalAlignment.Left)
                    intIndex = 0

                    strMobileNumbers = ""

                    ' The rows are added as in LoadAssesseeList, and the count label and
                    ' lnAssesseeCount show the number of matches.
                    For i = 0 To tblAssesseeList.Rows.Count - 1
                        lstList.Items.Add(New ListViewItem(New String() {tblAssesseeList.Rows(i)("Assessee_Name").ToString, tblAssesseeList.Rows(i)("PAN").ToString, tblAssesseeList.Rows(i)("AssesseeNo").ToString}))
                    Next i

                    If lstList.Items.Count > 0 Then
                        lstList.Items(intIndex).Selected = True
                        lstList.Items(intIndex).EnsureVisible()
                    End If

                    lblNoOfAssessee.Text = "Assessee Count :" & tblAssesseeList.Rows.Count.ToString
                    lblNoOfAssessee.Visible = True

                    lnAssesseeCount = tblAssesseeList.Rows.Count

                    tblAssesseeList.Dispose()
                End If
            End If
        Else
            LoadAssesseeList()
        End If
    End Sub
End Class
