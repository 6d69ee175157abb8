' Shows challan records in a spreadsheet grid for the current assessee, for one assessee group or
' for all assessees, and turns stored tax head and payment type codes into readable labels. It
' also writes four bank payment columns back to the Challan table. Load fills the group list
' before the grid, because LoadChallan picks its query from the group box text. Each group change
' or save reloads the grid. Grid column positions follow the select list in LoadChallan, and
' SaveChallan reads columns 0 and 12 to 15 by those positions.
Imports System.Data.OleDb
Imports FarPoint.Win.Spread.CellType.NumberCellType
Imports FarPoint.Win.Spread.CellType.CheckBoxCellType
Public Class frmChallan

    ' Under Mono, setting MdiParent in Load (while the window is first being shown) re-creates the
    ' window and never returns; setting it just before, as the shell's challan menus do, does not.
    Protected Overrides Sub SetVisibleCore(ByVal value As Boolean)
        If value AndAlso MdiParent Is Nothing Then MdiParent = frmMDIParent
        MyBase.SetVisibleCore(value)
    End Sub

    Private Sub frmChallan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = frmMDIParent
        Me.BackColor = frmAssesseeIndex.BackColor
        ' LoadGroup must run first. Its change of SelectedIndex from none to 0 raises
        ' SelectedIndexChanged, which already fills the grid once before the explicit LoadChallan
        ' call below fills it again.
        LoadGroup()
        LoadChallan()
        Me.Text += "- " + strAssesseeName

    End Sub


    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        SaveChallan()
    End Sub
    Private Sub LoadGroup()
        ' The two fixed entries stay at indices 0 and 1, ahead of the database groups. LoadChallan
        ' matches them by text.
        cboGroup.Items.Clear()
        cboGroup.Items.Add("All")
        cboGroup.Items.Add("(Selected Assessee)")

        Dim str = "Select Distinct Assessee_Group From AssesseeInfo"
        Dim rsAssesseeGroup As OleDbDataReader = GetReader(str)
        While rsAssesseeGroup.Read
            ' A null group is listed as an empty entry. LoadChallan turns an empty selection into
            ' a match on both '' and Is Null.
            cboGroup.Items.Add(IIf(IsDBNull(rsAssesseeGroup.Item("Assessee_Group")), "", rsAssesseeGroup.Item("Assessee_Group")))
        End While
        rsAssesseeGroup.Close()
        ' Index 0 is "All", so the form opens showing every assessee's challans.
        cboGroup.SelectedIndex = 0
    End Sub
    Private Sub SaveChallan()
        ' The whole Challan table is loaded so that edited grid rows can be found by key and
        ' written back in one update.
        Dim strsql = "Select * From Challan "
        Dim dt As DataTable = GetTable(strsql)
        For i As Integer = 0 To sprChallanDetails1_Sheet1.NonEmptyRowCount - 1
            ' Column 0 holds ChallanID. Val of a blank or non-numeric cell gives 0, so such grid
            ' rows are skipped and never looked up.
            Dim ChallanID As Long = CLng(Val(sprChallanDetails1_Sheet1.Cells(i, 0).Value))
            If ChallanID > 0 Then
                Dim dr As DataRow
                dr = dt.Select("ChallanID=" & ChallanID.ToString())(0)
                ' Unparseable text leaves the stored DateOfPayment as it was. A valid date is
                ' stored as text with the day first, then the month, both as two digits.
                If IsDate(sprChallanDetails1_Sheet1.Cells(i, 12).Text) Then
                    dr("DateOfPayment") = CDate(sprChallanDetails1_Sheet1.Cells(i, 12).Text).ToString("dd/MM/yyyy")
                End If
                ' Columns 13 to 15 are copied as text every time, so clearing a cell clears the
                ' stored value. Columns 6 and 7 are never written back, so the labels that
                ' LoadChallan puts there do not reach the table.
                dr("BankBranchName") = sprChallanDetails1_Sheet1.Cells(i, 13).Text
                dr("BSRCode") = sprChallanDetails1_Sheet1.Cells(i, 14).Text
                dr("ChallanSrNo") = sprChallanDetails1_Sheet1.Cells(i, 15).Text

            End If
        Next

        ' The update is made with the same query that filled the table, and only after every row
        ' has been copied into it.
        UpdateDataSet(strsql, dt)
        MsgBox("Data Saved Successfully")
        ' Reloading rebuilds the grid from the saved data and applies the code labels again.
        LoadChallan()
    End Sub

    Private Sub LoadChallan()
        ' The three branches select the same columns in the same order, so the grid layout does
        ' not change between them. Only the selected-assessee and group queries sort by ascending
        ' ChallanID. The All query sorts descending.
        If cboGroup.Text = "(Selected Assessee)" Then
            ' The literal '' fills column 8, which keeps Total at 9 and the four editable bank
            ' columns at 12 to 15, where SaveChallan expects them.
            strsql = "Select ChallanID,ChallanNo,AY,Quarter,ChallanDate,InstallmentNo, TaxApplicable,TypeOfPayment,'',Total,ChqDate,DrawnOnBank,DateOfPayment,BankBranchName,BSRCode,ChallanSrNo " & _
                    " From Challan Where AssesseeNo =" + lblAssesseeNo.Text + " Order By ChallanID"
        Else
            If cboGroup.Text = "All" Then
                strsql = "Select ChallanID,ChallanNo,AY,Quarter,ChallanDate,InstallmentNo, TaxApplicable,TypeOfPayment,'',Total,ChqDate,DrawnOnBank,DateOfPayment,BankBranchName,BSRCode,ChallanSrNo " & _
                    " From Challan Where AssesseeNo IN (Select AssesseeNo From AssesseeInfo ) Order By ChallanID Desc"
            Else
                ' Single quotes in the group name are doubled before being placed in the literal.
                ' For example, O'Neil becomes O''Neil.
                strsql = "Select ChallanID,ChallanNo,AY,Quarter,ChallanDate,InstallmentNo, TaxApplicable,TypeOfPayment,'',Total,ChqDate,DrawnOnBank,DateOfPayment,BankBranchName,BSRCode,ChallanSrNo" & _
            " From Challan Where AssesseeNo IN (Select AssesseeNo From AssesseeInfo Where Assessee_Group='" + cboGroup.Text.Replace("'", "''") + "'" + If(cboGroup.Text = "", " Or Assessee_Group Is Null", "") + ") Order By ChallanID"
            End If
        End If
        Dim dtChallan As DataTable = GetTable(strsql)
        ' Setting RowCount to 0 before binding clears the rows left from the previous query.
        sprChallanDetails1_Sheet1.RowCount = 0
        sprChallanDetails1_Sheet1.DataSource = dtChallan
        ' The row count is set to the table size only when there are more than five rows.
        If dtChallan.Rows.Count > 5 Then
            sprChallanDetails1_Sheet1.RowCount = dtChallan.Rows.Count
        End If
        ' NonEmptyRowCount limits the relabelling to rows that hold data.
        For i = 0 To sprChallanDetails1_Sheet1.NonEmptyRowCount - 1
            ' The same tax code means different text under each challan number, for example 0020
            ' under 280 and under 281. Codes are matched as text, so leading zeros count. Codes
            ' not listed are shown unchanged. The challan forms store the number as "ITNS281".
            Select Case sprChallanDetails1_Sheet1.Cells(i, 1).Text.Replace("ITNS", "")
                Case "280"
                    ' For a row whose challan number is "ITNS280" and whose head is "0021", the
                    ' stripped key "280" selects this branch, and column 6 then reads "INCOME TAX
                    ' (OTHER THAN COMPANIES)".
                    Select Case sprChallanDetails1_Sheet1.Cells(i, 6).Text
                        Case "0020"
                            sprChallanDetails1_Sheet1.Cells(i, 6).Text = "INCOME TAX ON COMPANIES"
                        Case "0021"
                            sprChallanDetails1_Sheet1.Cells(i, 6).Text = "INCOME TAX (OTHER THAN COMPANIES)"
                    End Select
                    ' Column 7 holds TypeOfPayment. Challan numbers 280 and 282 give codes 100,
                    ' 300 and 400 the same labels.
                    Select Case sprChallanDetails1_Sheet1.Cells(i, 7).Text
                        Case "100"
                            sprChallanDetails1_Sheet1.Cells(i, 7).Text = "Advance Tax"
                        Case "300"
                            sprChallanDetails1_Sheet1.Cells(i, 7).Text = "Self Assessment Tax"
                        Case "400"
                            sprChallanDetails1_Sheet1.Cells(i, 7).Text = "Tax on Regular Assessment"
                        Case "102"
                            sprChallanDetails1_Sheet1.Cells(i, 7).Text = "Surtax"
                        Case "106"
                            sprChallanDetails1_Sheet1.Cells(i, 7).Text = "Tax on Distributed Profits of Domestic companies"
                        Case "107"
                            sprChallanDetails1_Sheet1.Cells(i, 7).Text = "Tax on Distributed Income to Unit Holders"
                    End Select
                Case "281"
                    ' The 281 and 284 forms store 0 (company) or 1 (other) for the head.
                    Select Case sprChallanDetails1_Sheet1.Cells(i, 6).Text
                        Case "0020", "0"
                            sprChallanDetails1_Sheet1.Cells(i, 6).Text = "COMPANY DEDUCTEES"
                        Case "0021", "1"
                            sprChallanDetails1_Sheet1.Cells(i, 6).Text = "NON COMPANY DEDUCTEES"
                    End Select
                    ' Under 281, code 400 gets a TDS/TCS label, not the "Tax on Regular
                    ' Assessment" label used under 280 and 282.
                    Select Case sprChallanDetails1_Sheet1.Cells(i, 7).Text
                        Case "200"
                            sprChallanDetails1_Sheet1.Cells(i, 7).Text = "TDS/TCS Payable by Taxpayer"
                        Case "400"
                            sprChallanDetails1_Sheet1.Cells(i, 7).Text = "TDS/TCS Regular Assessment (Raised by I.T. Deptt.) "
                    End Select
                Case "282"
                    Select Case sprChallanDetails1_Sheet1.Cells(i, 6).Text
                        Case "0023"
                            sprChallanDetails1_Sheet1.Cells(i, 6).Text = "HOTEL RECEIPTS TAX"
                        Case "0024"
                            sprChallanDetails1_Sheet1.Cells(i, 6).Text = "INTEREST TAX"
                        Case "0028"
                            sprChallanDetails1_Sheet1.Cells(i, 6).Text = "EXPENDITURE/OTHER TAX"
                        Case "0034"
                            sprChallanDetails1_Sheet1.Cells(i, 6).Text = "SECURITIES TRANSACTION TAX"
                        Case "0031"
                            sprChallanDetails1_Sheet1.Cells(i, 6).Text = "ESTATE DUTY"
                        Case "0032"
                            sprChallanDetails1_Sheet1.Cells(i, 6).Text = "WEALTH TAX"
                        Case "0033"
                            sprChallanDetails1_Sheet1.Cells(i, 6).Text = "GIFT TAX"
                    End Select
                    Select Case sprChallanDetails1_Sheet1.Cells(i, 7).Text
                        Case "100"
                            sprChallanDetails1_Sheet1.Cells(i, 7).Text = "Advance Tax"
                        Case "300"
                            sprChallanDetails1_Sheet1.Cells(i, 7).Text = "Self Assessment Tax"
                        Case "400"
                            sprChallanDetails1_Sheet1.Cells(i, 7).Text = "Tax on Regular Assessment"
                    End Select
                ' Heads for 284 use the same company and non-company income tax wording as 280,
                ' and they also accept the single-digit codes.
                Case "284"
                    Select Case sprChallanDetails1_Sheet1.Cells(i, 6).Text
                        Case "0020", "0"
                            sprChallanDetails1_Sheet1.Cells(i, 6).Text = "INCOME TAX ON COMPANIES"
                        Case "0021", "1"
                            sprChallanDetails1_Sheet1.Cells(i, 6).Text = "INCOME TAX (OTHER THAN COMPANIES)"
                    End Select
                    Select Case sprChallanDetails1_Sheet1.Cells(i, 7).Text
                        Case "109"
                            sprChallanDetails1_Sheet1.Cells(i, 7).Text = "For Companies"
                        Case "108"
                            sprChallanDetails1_Sheet1.Cells(i, 7).Text = "For Other than Companies"
                    End Select
                Case "285"
                    Select Case sprChallanDetails1_Sheet1.Cells(i, 6).Text
                        Case "0045"
                            sprChallanDetails1_Sheet1.Cells(i, 6).Text = "OTHER TAXES AND DUTIES ON COMMODITIES AND SERVICES"
                    End Select
                    Select Case sprChallanDetails1_Sheet1.Cells(i, 7).Text
                        Case "119"
                            sprChallanDetails1_Sheet1.Cells(i, 7).Text = "Equalization levy"
                    End Select
            End Select
        Next
        ' Widths are measured after relabelling, so each column is sized to its longest label and
        ' not to the raw code.
        For i = 0 To sprChallanDetails1_Sheet1.ColumnCount - 1
            sprChallanDetails1_Sheet1.Columns.Item(i).Width = sprChallanDetails1_Sheet1.Columns.Item(i).GetPreferredWidth()
        Next
    End Sub
    Private Sub btnPreviewOrPrint_Click(sender As Object, e As EventArgs) Handles btnPreviewOrPrint.Click
        ' Prints or previews the grid as it is shown, with labels in place of codes, under the two
        ' given titles.
        GalreRen_TDS.PrintSpreadSheet(Me.sprChallanDetails1, "Challan Details", "GalreRen Challan")
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub cboGroup_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboGroup.SelectedIndexChanged
        ' Each selection change runs a fresh query for the chosen group. Unsaved edits in the grid
        ' are replaced.
        LoadChallan()
    End Sub

    Private Sub btnClose_MouseHover(sender As Object, e As EventArgs) Handles btnClose.MouseHover
    End Sub

    Private Sub btnClose_MouseLeave(sender As Object, e As EventArgs) Handles btnClose.MouseLeave
    End Sub

    Private Sub btnPreviewOrPrint_MouseHover(sender As Object, e As EventArgs) Handles btnPreviewOrPrint.MouseHover
    End Sub

    Private Sub btnPreviewOrPrint_MouseLeave(sender As Object, e As EventArgs) Handles btnPreviewOrPrint.MouseLeave
    End Sub

    Private Sub btnSave_MouseHover(sender As Object, e As EventArgs) Handles btnSave.MouseHover
    End Sub

    Private Sub btnSave_MouseLeave(sender As Object, e As EventArgs) Handles btnSave.MouseLeave
    End Sub

    Private Sub btnExportToExcel_Click(sender As Object, e As EventArgs) Handles btnExportToExcel.Click
        ' The export takes the grid control itself, so it receives the labelled grid contents and
        ' not the raw table.
        Call ExportSpreadsheetToExcel(sprChallanDetails1)
    End Sub
End Class
