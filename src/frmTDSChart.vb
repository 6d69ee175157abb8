' Shows a TDS/TCS reference chart inside the MDI shell as one of several FarPoint Spread grids.
' There is one grid per category (salary, non-salary, TCS, due dates), and each category except
' due dates has one grid for years from 2018-2019 on and one for earlier years. Each radio
' button's CheckedChanged handler hides the other grids and docks its own to fill the form, and
' Load checks the salary button so a grid shows from the start. Preview and export repeat the same
' year-and-button test to pick the grid, so those tests must stay in step with the radio handlers.
Imports FarPoint.Win.Spread

Partial Public Class frmTDSChart
    Inherits System.Windows.Forms.Form

    ' Under Mono, setting MdiParent in Load (while the window is first being shown) re-creates the
    ' window and never returns; setting it just before, as the shell's challan menus do, does not.
    Protected Overrides Sub SetVisibleCore(ByVal value As Boolean)
        If value AndAlso MdiParent Is Nothing Then MdiParent = frmMDIParent
        MyBase.SetVisibleCore(value)
    End Sub

    Private Sub frmTDSChart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        MdiParent = frmMDIParent
        ' Takes its background colour from the assessee index form so the chart matches it.
        BackColor = frmAssesseeIndex.BackColor

        If blnNoTheme = False Then
        End If
        ' Checking salary raises radSalary's CheckedChanged when its state changes, and that
        ' handler picks and docks the salary grid for the current year.
        radSalary.Checked = True

    End Sub

    ''' <summary>
    ''' Runs on both check and uncheck of its button, since Checked is never read; each run hides
    ''' every other grid, the due-date chart included.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radSalary.CheckedChanged
        ' The financial year on the assessee index form is compared as a string, which works only
        ' while years keep the "YYYY-YYYY" form: "2017-2018" sorts below "2018-2019" and selects
        ' the older grid, while "2019-2020" sorts above it and selects the FY18 grid.
        If frmAssesseeIndex.cboFY.Text >= "2018-2019" Then
            sprSalaryFY18.Visible = True
            ' Bringing the grid to the front keeps it above any sibling grid that stays visible in
            ' the same area.
            sprSalaryFY18.BringToFront()
            sprSalary.Visible = False
            sprNonSalary.Visible = False
            sprNonSalaryFY18.Visible = False
            sprTCS.Visible = False
            sprTCSFY18.Visible = False
            sprDueDateChart.Visible = False

            ' Fill docking makes the current grid take the form's client area.
            sprSalaryFY18.Dock = DockStyle.Fill
        Else
            sprSalary.Visible = True
            sprSalary.BringToFront()
            sprSalaryFY18.Visible = False
            sprNonSalary.Visible = False
            sprNonSalaryFY18.Visible = False
            sprTCS.Visible = False
            sprTCSFY18.Visible = False
            sprDueDateChart.Visible = False

            sprSalary.Dock = DockStyle.Fill
        End If
    End Sub

    ''' <summary>
    ''' Same year test and show-one-hide-the-rest pattern as the salary handler, for the non-salary
    ''' grids.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radNonSalary.CheckedChanged
        If frmAssesseeIndex.cboFY.Text >= "2018-2019" Then
            sprNonSalaryFY18.Visible = True
            sprNonSalaryFY18.BringToFront()
            sprNonSalary.Visible = False
            sprSalary.Visible = False
            sprSalaryFY18.Visible = False
            sprDueDateChart.Visible = False
            sprTCS.Visible = False
            sprTCSFY18.Visible = False

            sprNonSalaryFY18.Dock = DockStyle.Fill
        Else
            sprNonSalary.Visible = True
            sprNonSalary.BringToFront()
            sprNonSalaryFY18.Visible = False
            sprSalary.Visible = False
            sprSalaryFY18.Visible = False
            sprDueDateChart.Visible = False
            sprTCS.Visible = False
            sprTCSFY18.Visible = False

            sprNonSalary.Dock = DockStyle.Fill
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the TCS grids; the title used when printing them is "tcs".
    ''' </summary>
    Private Sub RadioButton4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radTCS.CheckedChanged
        If frmAssesseeIndex.cboFY.Text >= "2018-2019" Then
            sprTCSFY18.Visible = True
            sprTCSFY18.BringToFront()
            sprTCS.Visible = False
            sprSalary.Visible = False
            sprSalaryFY18.Visible = False
            sprNonSalary.Visible = False
            sprNonSalaryFY18.Visible = False
            sprDueDateChart.Visible = False

            sprTCSFY18.Dock = DockStyle.Fill
        Else
            sprTCS.Visible = True
            sprTCS.BringToFront()
            sprTCSFY18.Visible = False
            sprSalary.Visible = False
            sprSalaryFY18.Visible = False
            sprNonSalary.Visible = False
            sprNonSalaryFY18.Visible = False
            sprDueDateChart.Visible = False

            sprTCS.Dock = DockStyle.Fill
        End If
    End Sub

    ''' <summary>
    ''' Picks the grid by the same year test and checked button as the radio handlers; if no button
    ''' is checked, nothing is printed.
    ''' </summary>
    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        If frmAssesseeIndex.cboFY.Text >= "2018-2019" Then
            If radSalary.Checked = True Then
                ' The second argument is the heading passed to PrintSpreadSheet; the third is the
                ' same for every chart.
                Call PrintSpreadSheet(sprSalaryFY18, "Salary", "GalreRen Challan")
            ElseIf radNonSalary.Checked = True Then
                Call PrintSpreadSheet(sprNonSalaryFY18, "NonSalary", "GalreRen Challan")
            ElseIf radTCS.Checked = True Then
                Call PrintSpreadSheet(sprTCSFY18, "tcs", "GalreRen Challan")
            ElseIf radDueDate.Checked = True Then
                ' The due-date chart is one grid for all years, so both branches print it with the
                ' same heading.
                Call PrintSpreadSheet(sprDueDateChart, "TDS/TCS Due Date Chart w.e.f. 01-06-2016", "GalreRen Challan")
            End If
        Else
            If radSalary.Checked = True Then
                Call PrintSpreadSheet(sprSalary, "Salary", "GalreRen Challan")
            ElseIf radNonSalary.Checked = True Then
                Call PrintSpreadSheet(sprNonSalary, "NonSalary", "GalreRen Challan")
            ElseIf radTCS.Checked = True Then
                Call PrintSpreadSheet(sprTCS, "tcs", "GalreRen Challan")
            ElseIf radDueDate.Checked = True Then
                Call PrintSpreadSheet(sprDueDateChart, "TDS/TCS Due Date Chart w.e.f. 01-06-2016", "GalreRen Challan")
            End If
        End If
    End Sub

    Private Sub btnClose_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.MouseHover
    End Sub

    Private Sub btnClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.MouseLeave
    End Sub

    Private Sub btnExportCertificate_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExportCertificate.MouseHover
    End Sub

    Private Sub btnExportCertificate_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExportCertificate.MouseLeave
    End Sub

    Private Sub btnPreview_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPreview.MouseHover
    End Sub

    Private Sub btnPreview_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPreview.MouseLeave
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Closes this MDI child form.
        Me.Close()
    End Sub

    Private Sub btnExportCertificate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportCertificate.Click
        ' Chooses the grid for Excel export with the same rules as preview, so preview and export
        ' always act on the same chart.
        If frmAssesseeIndex.cboFY.Text >= "2018-2019" Then
            If radSalary.Checked = True Then
                Call ExportSpreadsheetToExcel(sprSalaryFY18)
            ElseIf radNonSalary.Checked = True Then
                Call ExportSpreadsheetToExcel(sprNonSalaryFY18)
            ElseIf radTCS.Checked = True Then
                Call ExportSpreadsheetToExcel(sprTCSFY18)
            ElseIf radDueDate.Checked = True Then
                ' The due-date chart has no year variant, so it is exported from both branches.
                Call ExportSpreadsheetToExcel(sprDueDateChart)
            End If
        Else
            If radSalary.Checked = True Then
                Call ExportSpreadsheetToExcel(sprSalary)
            ElseIf radNonSalary.Checked = True Then
                Call ExportSpreadsheetToExcel(sprNonSalary)
            ElseIf radTCS.Checked = True Then
                Call ExportSpreadsheetToExcel(sprTCS)
            ElseIf radDueDate.Checked = True Then
                Call ExportSpreadsheetToExcel(sprDueDateChart)
            End If
        End If
    End Sub

    Private Sub radDueDate_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles radDueDate.CheckedChanged
        ' Unlike the other handlers, it does not test the year, because there is only one due-date
        ' grid.
        sprDueDateChart.Visible = True
        sprDueDateChart.Dock = DockStyle.Fill
        ' Fill docking plus BringToFront put the chart on top, so it covers any grid left visible
        ' beneath it.
        sprDueDateChart.BringToFront()

        sprSalary.Visible = False
        sprNonSalary.Visible = False
        sprTCS.Visible = False
    End Sub

End Class
