Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Mono.Data.Sqlite
Imports Xunit

' The Challan Register and the TDS Rate Chart, opened from the Report menu: listing, labels,
' saving the bank details, preview and export.
Public Class RegisterChartTests

    ''' <summary>
    ''' Created once and never stopped, so FillDialogs keeps watching through every later test; a
    ''' Windows Forms timer ticks only while the UI thread handles messages, which happens inside
    ''' Pump or a modal dialog's loop.
    ''' </summary>
    Private Shared tmrDialogs As Timer
    ''' <summary>
    ''' Each entry reads "title | pages N"; WatchDialogs clears the list so a test sees only its own
    ''' previews.
    ''' </summary>
    Private Shared ReadOnly Previews As New List(Of String)

    ' Two taxpayers in two groups and a challan of each kind, in the shape the challan forms save.
    Private Shared Function DatabaseWithChallans() As String
        ' Each test gets its own temporary folder and file, so inserts here never leak into
        ' another test.
        Dim strFolder = NewDatabase()
        Using cn As New SqliteConnection("Data Source=" & Path.Combine(strFolder, "GalreRen Challan.mdb"))
            cn.Open()
            Using cmd = cn.CreateCommand()
                ' Challans 1 to 3 belong to taxpayer 1 (Delhi) and challan 4 to taxpayer 2
                ' (Mumbai). Each row has different ChallanNo, TaxApplicable and TypeOfPayment
                ' values so the register's label columns can be checked. The bank fields start as
                ' empty strings for the Save test to fill.
                cmd.CommandText = "Insert Into AssesseeInfo (AssesseeNo, Assessee_Name, PAN, Assessee_Group, HideFlag) Values (1, 'Asha Traders', 'AAAPA1234A', 'Delhi', 0), (2, 'Bina Mills', 'BBBPB1234B', 'Mumbai', 0);" &
                    "Insert Into Challan (ChallanID, AssesseeNo, ChallanNo, AY, ChallanDate, InstallmentNo, TaxApplicable, TypeOfPayment, Total, DateOfPayment, BankBranchName, BSRCode, ChallanSrNo) Values " &
                    "(1, 1, 'ITNS281', '2024-2025', '10/05/2023', 0, '0', '400', 1000, '', '', '', ''), (2, 1, 'ITNS284', '2024-2025', '11/05/2023', 0, '1', '108', 2000, '', '', '', ''), " &
                    "(3, 1, 'ITNS285', '2024-2025', '12/05/2023', 0, '0045', '119', 3000, '', '', '', ''), (4, 2, 'ITNS280', '2024-2025', '13/05/2023', 0, '0020', '100', 4000, '', '', '', '')"
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Return strFolder
    End Function

    ' Watches for the print preview window (closes it, noting its title and page count) and the
    ' next Save dialog (types strFile and presses Save; Nothing presses Cancel), as a user would.
    Private Shared Sub WatchDialogs(ByVal strFile As String)
        ' ChooseFile arms its own timer, which stops after the first file dialog it finds; this
        ' method only adds the preview watcher beside it.
        ChooseFile(strFile)
        Previews.Clear()
        If tmrDialogs Is Nothing Then
            tmrDialogs = New Timer With {.Interval = 50}
            AddHandler tmrDialogs.Tick, AddressOf FillDialogs
            tmrDialogs.Start()
        End If
    End Sub

    ''' <summary>
    ''' Runs on every tick, scanning all open forms, because the preview opens modally and blocks
    ''' the button handler until something closes it.
    ''' </summary>
    Private Shared Sub FillDialogs(ByVal sender As Object, ByVal e As EventArgs)
        For Each frm In Application.OpenForms.Cast(Of Form)().ToList()
            If Not frm.Visible Then Continue For
            If frm.Text.StartsWith("Print preview") Then
                ' The page count is the number of child controls in the window's first
                ' FlowLayoutPanel.
                Previews.Add(frm.Text & " | pages " & frm.Controls.OfType(Of FlowLayoutPanel)().First().Controls.Count)
                ' Setting DialogResult ends the preview's modal loop, so control returns to the
                ' handler that opened it.
                frm.DialogResult = DialogResult.Cancel
            End If
        Next
    End Sub

    Private Shared Function OpenRegister() As VeldeTor.frmChallan
        ' Pump lets the menu handler load and fill the register before the form instance is read
        ' from My.Forms.
        VeldeTor.My.MyProject.Forms.frmMDIParent.ChallanRegisterToolStripMenuItem1.PerformClick()
        Pump()
        Return VeldeTor.My.MyProject.Forms.frmChallan
    End Function

    ' Column ci of each listed row, top to bottom.
    Private Shared Function Column(ByVal frm As VeldeTor.frmChallan, ByVal ci As Integer) As List(Of String)
        ' NonEmptyRowCount limits the read to filled rows. Text gives the displayed strings, so
        ' label columns compare as the user sees them.
        Dim sheet = frm.sprChallanDetails1_Sheet1
        Return Enumerable.Range(0, sheet.NonEmptyRowCount).Select(Function(r) sheet.Cells(r, ci).Text).ToList()
    End Function

    <Fact>
    Public Sub RegisterListsEverySavedChallanWithReadableLabels()
        RunUI(Sub()
                  WriteSettings(DatabaseWithChallans())
                  Start()
                  Dim frm = OpenRegister()

                  Assert.Equal("All", frm.cboGroup.Text)
                  ' With the default "All", every challan is listed by ChallanID descending, from
                  ' 4 down to 1.
                  Assert.Equal({"4", "3", "2", "1"}, Column(frm, 0))
                  Assert.Equal({"INCOME TAX ON COMPANIES", "OTHER TAXES AND DUTIES ON COMMODITIES AND SERVICES", "INCOME TAX (OTHER THAN COMPANIES)", "COMPANY DEDUCTEES"}, Column(frm, 6))
                  Assert.Equal({"Advance Tax", "Equalization levy", "For Other than Companies", "TDS/TCS Regular Assessment (Raised by I.T. Deptt.) "}, Column(frm, 7))
              End Sub)
    End Sub

    <Fact>
    Public Sub RegisterListsTheSelectedTaxpayerOrAGroup()
        RunUI(Sub()
                  Dim strFolder = DatabaseWithChallans()
                  ' Query runs the Insert and returns an empty list. Taxpayer 3 has no
                  ' Assessee_Group, which puts challan 5 under the blank group entry.
                  Query(strFolder, "Insert Into AssesseeInfo (AssesseeNo, Assessee_Name, HideFlag) Values (3, 'Chetan Rao', 0)")
                  Query(strFolder, "Insert Into Challan (ChallanID, AssesseeNo, ChallanNo, AY, Total) Values (5, 3, 'ITNS280', '2024-2025', 500)")
                  WriteSettings(strFolder)
                  Start()
                  Dim lst = VeldeTor.My.MyProject.Forms.frmAssesseeIndex.lstList
                  ' Selecting "Bina Mills" in the index list decides whom "(Selected Assessee)"
                  ' means; Pump lets the selection handlers run.
                  lst.Items.Cast(Of ListViewItem)().First(Function(it) it.Text = "Bina Mills").Selected = True
                  Pump()
                  Dim frm = OpenRegister()

                  frm.cboGroup.Text = "(Selected Assessee)"
                  Pump()
                  ' Only Bina Mills's challan 4 is listed.
                  Assert.Equal({"4"}, Column(frm, 0))
                  frm.cboGroup.Text = "Delhi"
                  Pump()
                  ' For a named group the challans are asserted in ascending order (1, 2, 3),
                  ' unlike the "All" listing.
                  Assert.Equal({"1", "2", "3"}, Column(frm, 0))
                  ' The blank entry stands for taxpayers with no group.
                  frm.cboGroup.SelectedIndex = frm.cboGroup.Items.IndexOf("")
                  ' Only challan 5, whose taxpayer has no group, is listed.
                  Pump()
                  Assert.Equal({"5"}, Column(frm, 0))
              End Sub)
    End Sub

    ' Types into the focused control as the message loop hands keys on: Tab as a key, the rest as
    ' characters, each offered first to PreProcessMessage (dialog keys, shortcut letters).
    Private Shared Sub TypeKeys(ByVal frm As Form, ByVal strKeys As String)
        For Each ch In strKeys
            Dim ctl As Control = frm
            ' Walks down from the form to the innermost control holding focus, which is the one
            ' that receives keyboard input.
            While ctl.Controls.Cast(Of Control)().Any(Function(c) c.ContainsFocus)
                ctl = ctl.Controls.Cast(Of Control)().First(Function(c) c.ContainsFocus)
            End While
            ' &H100 is WM_KEYDOWN and &H102 is WM_CHAR. The wParam carries the character code; for
            ' Tab that is 9, which is also the Tab virtual key.
            Dim msg = Message.Create(ctl.Handle, If(ch = vbTab, &H100, &H102), New IntPtr(AscW(ch)), IntPtr.Zero)
            ' A True result means a dialog key or shortcut consumed the message. Otherwise it goes
            ' to the control's protected WndProc, reached by reflection because it is not public.
            If Not ctl.PreProcessMessage(msg) Then ctl.GetType().GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(ctl, {msg})
            Pump()
        Next
    End Sub

    <Fact>
    Public Sub SaveWritesTheEditedBankDetailsBack()
        RunUI(Sub()
                  Dim strFolder = DatabaseWithChallans()
                  WriteSettings(strFolder)
                  Start()
                  Dim frm = OpenRegister()
                  Dim sheet = frm.sprChallanDetails1_Sheet1
                  ' Row 1 is challan 3 (newest first); its date and branch are typed, Tab between.
                  sheet.ActiveRowIndex = 1
                  ' Typing starts in column 12. Each Tab moves right, so the date lands in 12 and
                  ' the branch in 13.
                  sheet.ActiveColumnIndex = 12
                  frm.sprChallanDetails1.Focus()
                  TypeKeys(frm, "20/05/2023" & vbTab & "City Branch" & vbTab)
                  ' Tab moves between cells inside the spread rather than focus leaving the grid.
                  Assert.True(frm.sprChallanDetails1.Focused)
                  ' The BSR code and serial number for the same row are set directly instead of
                  ' being typed.
                  sheet.Cells(1, 14).Text = "0510002"
                  sheet.Cells(1, 15).Text = "00017"
                  ' Row 2 is challan 2. Its unparseable date is not written back: DateOfPayment
                  ' stays "" in the assertion below.
                  sheet.Cells(2, 12).Text = "not a date"

                  frm.btnSave.PerformClick()
                  Pump()

                  ' Messages is filled by Program's message-box answerer, which clicks OK on this
                  ' box.
                  Assert.Contains("Data Saved Successfully", Messages)
                  Assert.Equal({"20/05/2023|City Branch|0510002|00017"}, Query(strFolder, "Select DateOfPayment || '|' || BankBranchName || '|' || BSRCode || '|' || ChallanSrNo From Challan Where ChallanID = 3"))
                  Assert.Equal({""}, Query(strFolder, "Select DateOfPayment From Challan Where ChallanID = 2"))
                  ' Saving leaves the label columns showing their readable text.
                  Assert.Equal("OTHER TAXES AND DUTIES ON COMMODITIES AND SERVICES", sheet.Cells(1, 6).Text)
              End Sub)
    End Sub

    <Fact>
    Public Sub RegisterPreviewShowsTheGridPagesAndExportWritesTheFile()
        RunUI(Sub()
                  WriteSettings(DatabaseWithChallans())
                  Start()
                  Dim frm = OpenRegister()
                  ' A unique name in the temp folder keeps runs from meeting each other's files.
                  Dim strFile = Path.Combine(Path.GetTempPath(), "register-" & Guid.NewGuid().ToString("N") & ".xls")
                  ' The watchers must be armed before the clicks, because the preview and the Save
                  ' dialog block until answered.
                  WatchDialogs(strFile)

                  frm.btnPreviewOrPrint.PerformClick()
                  Pump()
                  ' The expected title includes "(no printer is installed)", which is how the
                  ' preview is titled when no printer is present.
                  Assert.Equal({"Print preview - GalreRen Challan (no printer is installed) | pages 1"}, Previews)
                  Assert.Equal("Challan Details", frm.sprChallanDetails1_Sheet1.PrintInfo.Header)

                  frm.btnExportToExcel.PerformClick()
                  Pump()
                  ' The message joins the chosen folder and file name with a backslash.
                  Assert.Contains("Report Successfully exported on " & Path.GetDirectoryName(strFile) & "\" & Path.GetFileName(strFile), Messages)
                  Dim strHtml = File.ReadAllText(strFile)
                  ' The .xls file actually holds an HTML table, so it is read as text.
                  Assert.Contains("<table", strHtml)
                  Assert.Contains("Equalization levy", strHtml)
                  ' No .html file may remain beside the chosen file.
                  Assert.False(File.Exists(Path.ChangeExtension(strFile, ".html")))
              End Sub)
    End Sub

    <Fact>
    Public Sub CancelledExportWritesNothing()
        RunUI(Sub()
                  WriteSettings(DatabaseWithChallans())
                  Start()
                  Dim frm = OpenRegister()
                  ' Nothing makes ChooseFile press Cancel.
                  WatchDialogs(Nothing)

                  frm.btnExportToExcel.PerformClick()
                  Pump()

                  ' A cancelled export shows no message box at all, neither success nor error.
                  Assert.Empty(Messages)
              End Sub)
    End Sub

    <Fact>
    Public Sub ChartRadioButtonsShowTheChartOfTheChosenYear()
        RunUI(Sub()
                  WriteSettings(NewDatabase())
                  Start()
                  Dim frmIndex = VeldeTor.My.MyProject.Forms.frmAssesseeIndex
                  ' The year is chosen on the index form, and the chart form reads it from there.
                  frmIndex.cboFY.Text = "2023-2024"
                  VeldeTor.My.MyProject.Forms.frmMDIParent.TDSRateChartToolStripMenuItem.PerformClick()
                  Pump()
                  Dim frm = VeldeTor.My.MyProject.Forms.frmTDSChart
                  ' For 2023-2024 the FY18 grids are shown instead of the older ones.
                  Assert.True(frm.sprSalaryFY18.Visible)
                  Assert.False(frm.sprSalary.Visible)

                  ' Setting Checked raises CheckedChanged at once, so the grids switch before the
                  ' assertion without a Pump.
                  frm.radNonSalary.Checked = True
                  Assert.True(frm.sprNonSalaryFY18.Visible)
                  Assert.False(frm.sprSalaryFY18.Visible)
                  frm.radTCS.Checked = True
                  Assert.True(frm.sprTCSFY18.Visible)
                  frm.radDueDate.Checked = True
                  Assert.True(frm.sprDueDateChart.Visible)

                  ' After the year changes, a radio button must be chosen again before the chart
                  ' follows.
                  frmIndex.cboFY.Text = "2017-2018"
                  frm.radNonSalary.Checked = True
                  Assert.True(frm.sprNonSalary.Visible)
                  Assert.False(frm.sprNonSalaryFY18.Visible)
                  frm.radSalary.Checked = True
                  Assert.True(frm.sprSalary.Visible)
                  frm.radTCS.Checked = True
                  Assert.True(frm.sprTCS.Visible)
                  ' More than five filled rows shows the TCS chart's data was actually loaded, not
                  ' just the grid made visible.
                  Assert.True(frm.sprTCS.ActiveSheet.NonEmptyRowCount > 5)
              End Sub)
    End Sub

    <Fact>
    Public Sub ChartPreviewAndExportTakeTheShownChart()
        RunUI(Sub()
                  WriteSettings(NewDatabase())
                  Start()
                  VeldeTor.My.MyProject.Forms.frmAssesseeIndex.cboFY.Text = "2023-2024"
                  VeldeTor.My.MyProject.Forms.frmMDIParent.TDSRateChartToolStripMenuItem.PerformClick()
                  Pump()
                  Dim frm = VeldeTor.My.MyProject.Forms.frmTDSChart
                  frm.radNonSalary.Checked = True
                  Dim strFile = Path.Combine(Path.GetTempPath(), "chart-" & Guid.NewGuid().ToString("N") & ".xls")
                  WatchDialogs(strFile)

                  frm.btnPreview.PerformClick()
                  Pump()
                  Assert.Single(Previews)
                  ' The preview sets the shown grid's print header to "NonSalary".
                  Assert.Equal("NonSalary", frm.sprNonSalaryFY18.ActiveSheet.PrintInfo.Header)

                  ' This export writes the chart currently shown to the file typed into the Save
                  ' dialog.
                  frm.btnExportCertificate.PerformClick()
                  Pump()
                  Dim strHtml = File.ReadAllText(strFile)
                  Assert.Contains("Nature of payment", strHtml)
                  ' The check is case-sensitive, so the heading must appear exactly as "Nature of
                  ' payment".
                  Assert.DoesNotContain("Nature Of Payment", strHtml)
              End Sub)
    End Sub
End Class
