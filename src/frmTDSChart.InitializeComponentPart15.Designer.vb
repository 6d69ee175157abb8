Partial Class frmTDSChart
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart15()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTDSChart))
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.sprDueDateChart_Sheet1.Cells.Get(16, 0).Value = "31st December - (Quarter-3)"
        Me.sprDueDateChart_Sheet1.Cells.Get(16, 1).Value = "15th January of F.Y."
        Me.sprDueDateChart_Sheet1.Cells.Get(17, 0).Value = "31st March - (Quarter-4)"
        TextCellType11.WordWrap = True
        Me.sprDueDateChart_Sheet1.Cells.Get(17, 1).CellType = TextCellType11
        Me.sprDueDateChart_Sheet1.Cells.Get(17, 1).Value = "30th April of the F.Y. immediately following the F.Y. in which declaration is made"
        Me.sprDueDateChart_Sheet1.Cells.Get(18, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.sprDueDateChart_Sheet1.Cells.Get(18, 0).ColumnSpan = 2
        Me.sprDueDateChart_Sheet1.Cells.Get(18, 0).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sprDueDateChart_Sheet1.Cells.Get(18, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprDueDateChart_Sheet1.Cells.Get(18, 0).Value = "TDS Payment Due Date As per Rule 30"
        Me.sprDueDateChart_Sheet1.Cells.Get(18, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDueDateChart_Sheet1.Cells.Get(19, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprDueDateChart_Sheet1.Cells.Get(19, 0).ColumnSpan = 2
        Me.sprDueDateChart_Sheet1.Cells.Get(19, 0).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sprDueDateChart_Sheet1.Cells.Get(19, 0).Value = "For Government Deductor"
        Me.sprDueDateChart_Sheet1.Cells.Get(20, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.sprDueDateChart_Sheet1.Cells.Get(20, 0).Value = "Particular"
        Me.sprDueDateChart_Sheet1.Cells.Get(20, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.sprDueDateChart_Sheet1.Cells.Get(20, 1).Value = "Due Date"
        Me.sprDueDateChart_Sheet1.Cells.Get(21, 0).Value = "Without Production of Challan"
        Me.sprDueDateChart_Sheet1.Cells.Get(21, 1).Value = "On the same day"
        Me.sprDueDateChart_Sheet1.Cells.Get(22, 0).Value = "Production of Challan"
        TextCellType12.WordWrap = True
        Me.sprDueDateChart_Sheet1.Cells.Get(22, 1).CellType = TextCellType12
        Me.sprDueDateChart_Sheet1.Cells.Get(22, 1).Value = "On or before 7 days from the end of the month in which the deduction is made or inc" & _
    "ome-tax is due under sub-section (1A) of section 192"
        Me.sprDueDateChart_Sheet1.Cells.Get(22, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprDueDateChart_Sheet1.Cells.Get(23, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprDueDateChart_Sheet1.Cells.Get(23, 0).ColumnSpan = 2
        Me.sprDueDateChart_Sheet1.Cells.Get(23, 0).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprDueDateChart_Sheet1.Cells.Get(23, 0).Value = "For Non-Government Deductor"
        Me.sprDueDateChart_Sheet1.Cells.Get(24, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.sprDueDateChart_Sheet1.Cells.Get(24, 0).Value = "Particular"
        Me.sprDueDateChart_Sheet1.Cells.Get(24, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.sprDueDateChart_Sheet1.Cells.Get(24, 1).Value = "Due Date"
        Me.sprDueDateChart_Sheet1.Cells.Get(25, 0).Value = "Income or amount is credited or paid in the month of March"
        Me.sprDueDateChart_Sheet1.Cells.Get(25, 1).Value = "On or before 30th April"
        Me.sprDueDateChart_Sheet1.Cells.Get(26, 0).Value = "In any other case"
        TextCellType13.Multiline = True
        TextCellType13.WordWrap = True
        Me.sprDueDateChart_Sheet1.Cells.Get(26, 1).CellType = TextCellType13
        Me.sprDueDateChart_Sheet1.Cells.Get(26, 1).Value = resources.GetString("resource.Value7")
        Me.sprDueDateChart_Sheet1.Cells.Get(26, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprDueDateChart_Sheet1.Cells.Get(27, 0).Value = "Any sum deducted under section 194-IA "
        TextCellType14.WordWrap = True
        Me.sprDueDateChart_Sheet1.Cells.Get(27, 1).CellType = TextCellType14
        Me.sprDueDateChart_Sheet1.Cells.Get(27, 1).Value = "Within a period of 30 Day from the end of the month in which the deduction is made " & _
    "and shall be accompanied by a challan-cum-statement in Form No. 26QB.]"
        Me.sprDueDateChart_Sheet1.Cells.Get(28, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.sprDueDateChart_Sheet1.Cells.Get(28, 0).ColumnSpan = 2
        Me.sprDueDateChart_Sheet1.Cells.Get(28, 0).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprDueDateChart_Sheet1.Cells.Get(28, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprDueDateChart_Sheet1.Cells.Get(28, 0).Value = "TCS Payment Due Date As per Rule 37CA (Section 206C)"
        Me.sprDueDateChart_Sheet1.Cells.Get(29, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.sprDueDateChart_Sheet1.Cells.Get(29, 0).Value = "Particular"
        Me.sprDueDateChart_Sheet1.Cells.Get(29, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.sprDueDateChart_Sheet1.Cells.Get(29, 1).Value = "Due Date"
        Me.sprDueDateChart_Sheet1.Cells.Get(30, 0).Value = "Without Production of Challan"
        Me.sprDueDateChart_Sheet1.Cells.Get(30, 1).Value = "On the same day"
        Me.sprDueDateChart_Sheet1.Cells.Get(31, 0).Value = "Production of Challan"
        TextCellType15.WordWrap = True
        Me.sprDueDateChart_Sheet1.Cells.Get(31, 1).CellType = TextCellType15
        Me.sprDueDateChart_Sheet1.Cells.Get(31, 1).Value = "On or before 7 days from the end of the month in which collection is made"
        Me.sprDueDateChart_Sheet1.Cells.Get(31, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprDueDateChart_Sheet1.Cells.Get(32, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.sprDueDateChart_Sheet1.Cells.Get(32, 0).ColumnSpan = 2
        Me.sprDueDateChart_Sheet1.Cells.Get(32, 0).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprDueDateChart_Sheet1.Cells.Get(32, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprDueDateChart_Sheet1.Cells.Get(32, 0).Value = "Form 24G Statement Due Date"
        Me.sprDueDateChart_Sheet1.Cells.Get(33, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.sprDueDateChart_Sheet1.Cells.Get(33, 0).Value = "Particular"
        Me.sprDueDateChart_Sheet1.Cells.Get(33, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.sprDueDateChart_Sheet1.Cells.Get(33, 1).Value = "Due Date"
        Me.sprDueDateChart_Sheet1.Cells.Get(34, 0).Value = "For the Month of March"
        Me.sprDueDateChart_Sheet1.Cells.Get(34, 1).Value = "On or before the 30th day of April"
        Me.sprDueDateChart_Sheet1.Cells.Get(35, 0).Value = "Any other case"
        Me.sprDueDateChart_Sheet1.Cells.Get(35, 1).Value = "On or before 15 days from the end of relevant month"
        Me.sprDueDateChart_Sheet1.ColumnHeader.Cells.Get(0, 0).ColumnSpan = 2
        Me.sprDueDateChart_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sprDueDateChart_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "GalreRen - TDS TCS Due Date Chart w.e.f. 01-06-2016"
        Me.sprDueDateChart_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprDueDateChart_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprDueDateChart_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.sprDueDateChart_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprDueDateChart_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprDueDateChart_Sheet1.ColumnHeader.Rows.Get(0).Height = 28.0!
        Me.sprDueDateChart_Sheet1.Columns.Get(0).Label = "GalreRen - TDS TCS Due Date Chart w.e.f. 01-06-2016"
        Me.sprDueDateChart_Sheet1.Columns.Get(0).Width = 351.0!
        Me.sprDueDateChart_Sheet1.Columns.Get(1).Width = 409.0!
        Me.sprDueDateChart_Sheet1.GrayAreaBackColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprDueDateChart_Sheet1.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.Black)
        Me.sprDueDateChart_Sheet1.RowHeader.Columns.Default.Resizable = True
        Me.sprDueDateChart_Sheet1.RowHeader.Visible = False
        Me.sprDueDateChart_Sheet1.Rows.Get(5).Height = 55.0!
        Me.sprDueDateChart_Sheet1.Rows.Get(11).Height = 39.0!
        Me.sprDueDateChart_Sheet1.Rows.Get(17).Height = 39.0!
        Me.sprDueDateChart_Sheet1.Rows.Get(22).Height = 49.0!
        Me.sprDueDateChart_Sheet1.Rows.Get(26).Height = 65.0!
        Me.sprDueDateChart_Sheet1.Rows.Get(27).Height = 61.0!
        Me.sprDueDateChart_Sheet1.Rows.Get(31).Height = 41.0!
        Me.sprDueDateChart_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.Black)
        Me.sprDueDateChart_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        Me.sprDueDateChart.SetViewportTopRow(0, 0, 5)
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(1644, 902)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmTDSChart"
        Me.Text = "TDS Rate Chart"
        CType(Me.sprSalary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSalary_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.sprTCS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprTCS_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprNonSalary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprNonSalary_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.sprSalaryFY18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSalaryFY18_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprNonSalaryFY18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprNonSalaryFY18_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprTCSFY18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprTCSFY18_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprDueDateChart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprDueDateChart_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
