Partial Class frmTDSChart
    Inherits System.Windows.Forms.Form


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()

        sprSalary_Sheet1.Cells.Get(24, 9).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(24, 9).Border = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame)
        sprSalary_Sheet1.Cells.Get(24, 9).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        sprSalary_Sheet1.Cells.Get(24, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSalary_Sheet1.Cells.Get(24, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center

        sprSalary_Sheet1.Cells.Get(24, 10).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(24, 10).Border = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame)
        sprSalary_Sheet1.Cells.Get(24, 10).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        sprSalary_Sheet1.Cells.Get(24, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSalary_Sheet1.Cells.Get(24, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center

        sprSalary_Sheet1.Cells.Get(25, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(253, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(25, 0).Value = "194I"

        sprSalary_Sheet1.Cells.Get(25, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(25, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(25, 2).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        sprSalary_Sheet1.Cells.Get(25, 2).Value = "Rent to resident"
        sprSalary_Sheet1.Cells.Get(25, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center

        Dim CellType49 As New FarPoint.Win.Spread.CellType.TextCellType()
        sprSalary_Sheet1.Cells.Get(25, 3).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(25, 3).CellType = CellType49
        sprSalary_Sheet1.Cells.Get(25, 3).RowSpan = 3
        sprSalary_Sheet1.Cells.Get(25, 3).Value = "Rs.180000"

        sprSalary_Sheet1.Cells.Get(25, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(25, 5).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(25, 6).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(25, 7).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(25, 8).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(25, 8).Border = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame)
        sprSalary_Sheet1.Cells.Get(25, 8).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        sprSalary_Sheet1.Cells.Get(25, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSalary_Sheet1.Cells.Get(25, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center

        sprSalary_Sheet1.Cells.Get(25, 9).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(25, 9).Border = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame)
        sprSalary_Sheet1.Cells.Get(25, 9).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        sprSalary_Sheet1.Cells.Get(25, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSalary_Sheet1.Cells.Get(25, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center

        sprSalary_Sheet1.Cells.Get(25, 10).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(25, 10).Border = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame)
        sprSalary_Sheet1.Cells.Get(25, 10).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        sprSalary_Sheet1.Cells.Get(25, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSalary_Sheet1.Cells.Get(25, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center

        sprSalary_Sheet1.Cells.Get(26, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(253, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(26, 0).RowSpan = 2

        sprSalary_Sheet1.Cells.Get(26, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(26, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSalary_Sheet1.Cells.Get(26, 1).Value = "a"
        sprSalary_Sheet1.Cells.Get(26, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprSalary_Sheet1.Cells.Get(26, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(26, 2).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        sprSalary_Sheet1.Cells.Get(26, 2).Value = "Rent of plant and machinery"
        sprSalary_Sheet1.Cells.Get(26, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center

        Dim CellType50 As New FarPoint.Win.Spread.CellType.TextCellType()
        sprSalary_Sheet1.Cells.Get(26, 3).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(26, 3).Border = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame)
        sprSalary_Sheet1.Cells.Get(26, 3).CellType = CellType50

        sprSalary_Sheet1.Cells.Get(26, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(26, 4).ParseFormatString = "n"
        sprSalary_Sheet1.Cells.Get(26, 4).Value = 2
        sprSalary_Sheet1.Cells.Get(26, 5).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(26, 5).Value = "-"
        sprSalary_Sheet1.Cells.Get(26, 6).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(26, 6).Value = "-"
        sprSalary_Sheet1.Cells.Get(26, 7).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(26, 7).ParseFormatString = "n"
        sprSalary_Sheet1.Cells.Get(26, 7).Value = 2
        sprSalary_Sheet1.Cells.Get(26, 8).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(26, 8).Border = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame)
        sprSalary_Sheet1.Cells.Get(26, 8).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        sprSalary_Sheet1.Cells.Get(26, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSalary_Sheet1.Cells.Get(26, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center

        sprSalary_Sheet1.Cells.Get(26, 9).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(26, 9).Border = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame)
        sprSalary_Sheet1.Cells.Get(26, 9).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        sprSalary_Sheet1.Cells.Get(26, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSalary_Sheet1.Cells.Get(26, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center

        sprSalary_Sheet1.Cells.Get(26, 10).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(26, 10).Border = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame)
        sprSalary_Sheet1.Cells.Get(26, 10).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        sprSalary_Sheet1.Cells.Get(26, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSalary_Sheet1.Cells.Get(26, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center

        sprSalary_Sheet1.Cells.Get(27, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(253, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(27, 0).Border = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame)

        sprSalary_Sheet1.Cells.Get(27, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(27, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSalary_Sheet1.Cells.Get(27, 1).Value = "b"
        sprSalary_Sheet1.Cells.Get(27, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprSalary_Sheet1.Cells.Get(27, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(27, 2).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        sprSalary_Sheet1.Cells.Get(27, 2).Value = "Rent of land or building or furniture or fitting"
        sprSalary_Sheet1.Cells.Get(27, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim CellType52 As New FarPoint.Win.Spread.CellType.TextCellType()
        sprSalary_Sheet1.Cells.Get(27, 3).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(27, 3).Border = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame)
        sprSalary_Sheet1.Cells.Get(27, 3).CellType = CellType52

        sprSalary_Sheet1.Cells.Get(27, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(27, 4).ParseFormatString = "n"
        sprSalary_Sheet1.Cells.Get(27, 4).Value = 10

        sprSalary_Sheet1.Cells.Get(27, 5).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(27, 5).Value = "-"

        sprSalary_Sheet1.Cells.Get(27, 6).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(27, 6).Value = "-"
        sprSalary_Sheet1.Cells.Get(27, 7).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(27, 7).ParseFormatString = "n"
        sprSalary_Sheet1.Cells.Get(27, 7).Value = 10
        sprSalary_Sheet1.Cells.Get(27, 8).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(27, 8).Border = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame)
        sprSalary_Sheet1.Cells.Get(27, 8).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        sprSalary_Sheet1.Cells.Get(27, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSalary_Sheet1.Cells.Get(27, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center

        sprSalary_Sheet1.Cells.Get(27, 9).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(27, 9).Border = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame)
        sprSalary_Sheet1.Cells.Get(27, 9).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        sprSalary_Sheet1.Cells.Get(27, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSalary_Sheet1.Cells.Get(27, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center

        sprSalary_Sheet1.Cells.Get(27, 10).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(27, 10).Border = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame)
        sprSalary_Sheet1.Cells.Get(27, 10).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        sprSalary_Sheet1.Cells.Get(27, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSalary_Sheet1.Cells.Get(27, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center

        sprSalary_Sheet1.Cells.Get(28, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(253, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(28, 0).Value = "194IB"

        sprSalary_Sheet1.Cells.Get(28, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))

        sprSalary_Sheet1.Cells.Get(28, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(28, 2).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        sprSalary_Sheet1.Cells.Get(28, 2).Value = "Payment of Rent to resident by Individuals or a HUF (other than those covered under 44AB of the Act),"

        sprSalary_Sheet1.Cells.Get(28, 3).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(28, 3).Value = "Rs. 50000 w.e.f. 01/06/2017"
        sprSalary_Sheet1.Cells.Get(28, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(28, 4).ParseFormatString = "n"
        sprSalary_Sheet1.Cells.Get(28, 4).Value = "5"

        sprSalary_Sheet1.Cells.Get(28, 5).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(28, 5).Value = "-"
        sprSalary_Sheet1.Cells.Get(28, 6).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(28, 6).Value = "-"

        sprSalary_Sheet1.Cells.Get(28, 7).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(28, 7).ParseFormatString = "n"
        sprSalary_Sheet1.Cells.Get(28, 7).Value = "5"
        sprSalary_Sheet1.Cells.Get(29, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(253, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(29, 0).Value = "194IC"

        sprSalary_Sheet1.Cells.Get(29, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(29, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(29, 2).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        sprSalary_Sheet1.Cells.Get(29, 2).Value = "Payment under specified agreement"
        sprSalary_Sheet1.Cells.Get(29, 3).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(29, 3).Value = "w.e.f. 01/06/2017"
        sprSalary_Sheet1.Cells.Get(29, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(29, 4).ParseFormatString = "n"
        sprSalary_Sheet1.Cells.Get(29, 4).Value = "10"
        sprSalary_Sheet1.Cells.Get(29, 5).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(29, 5).Value = "-"
        sprSalary_Sheet1.Cells.Get(29, 6).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(29, 6).Value = "-"

        sprSalary_Sheet1.Cells.Get(29, 7).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(29, 7).ParseFormatString = "n"
        sprSalary_Sheet1.Cells.Get(29, 7).Value = "10"

        sprSalary_Sheet1.Cells.Get(30, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(253, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(30, 0).RowSpan = 2
        sprSalary_Sheet1.Cells.Get(30, 0).Value = "194J"

        sprSalary_Sheet1.Cells.Get(30, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(30, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSalary_Sheet1.Cells.Get(30, 1).RowSpan = 2
        sprSalary_Sheet1.Cells.Get(30, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center


        sprSalary_Sheet1.Cells.Get(30, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))
        Dim CellType51 As New FarPoint.Win.Spread.CellType.TextCellType()
        CellType51.Multiline = True
        CellType51.WordWrap = True
        sprSalary_Sheet1.Cells.Get(30, 2).CellType = CellType51
        sprSalary_Sheet1.Cells.Get(30, 2).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        sprSalary_Sheet1.Cells.Get(30, 2).Value = "Professional fees,technical fees,royalty(or with effect from july 1,2012 remuneration to director) paied or payeble to resident"
        sprSalary_Sheet1.Cells.Get(30, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center

        sprSalary_Sheet1.Cells.Get(30, 3).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))
        Dim CellType53 As New FarPoint.Win.Spread.CellType.TextCellType()
        sprSalary_Sheet1.Cells.Get(30, 3).CellType = CellType53
        sprSalary_Sheet1.Cells.Get(30, 3).Value = "Rs.30000"
        sprSalary_Sheet1.Cells.Get(30, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(30, 4).ParseFormatString = "n"
        sprSalary_Sheet1.Cells.Get(30, 4).Value = 10
        sprSalary_Sheet1.Cells.Get(30, 5).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(30, 5).Value = "-"
        sprSalary_Sheet1.Cells.Get(30, 6).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(30, 6).Value = "-"
        sprSalary_Sheet1.Cells.Get(30, 7).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(30, 7).ParseFormatString = "n"
        sprSalary_Sheet1.Cells.Get(30, 7).Value = 10
        sprSalary_Sheet1.Cells.Get(30, 8).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(30, 8).Border = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame)
        sprSalary_Sheet1.Cells.Get(30, 8).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        sprSalary_Sheet1.Cells.Get(30, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSalary_Sheet1.Cells.Get(30, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center

        sprSalary_Sheet1.Cells.Get(30, 9).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(30, 9).Border = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame)
        sprSalary_Sheet1.Cells.Get(30, 9).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        sprSalary_Sheet1.Cells.Get(30, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSalary_Sheet1.Cells.Get(30, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center

        sprSalary_Sheet1.Cells.Get(30, 10).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(30, 10).Border = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame)
        sprSalary_Sheet1.Cells.Get(30, 10).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        sprSalary_Sheet1.Cells.Get(30, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSalary_Sheet1.Cells.Get(30, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center

        sprSalary_Sheet1.Cells.Get(31, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(31, 2).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        sprSalary_Sheet1.Cells.Get(31, 2).Value = "In case of payments received or credited to a payee, being a person engaged only in the business of operation of call center"

        sprSalary_Sheet1.Cells.Get(31, 3).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))
        Dim CellType54 As New FarPoint.Win.Spread.CellType.TextCellType()
        sprSalary_Sheet1.Cells.Get(31, 3).CellType = CellType54
        sprSalary_Sheet1.Cells.Get(31, 3).Value = "Rs.30000 w.e.f. 01/06/2017"
        sprSalary_Sheet1.Cells.Get(31, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(31, 4).ParseFormatString = "n"
        sprSalary_Sheet1.Cells.Get(31, 4).Value = "2"
        sprSalary_Sheet1.Cells.Get(31, 5).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(31, 5).Value = "-"
        sprSalary_Sheet1.Cells.Get(31, 6).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(31, 6).Value = "-"

        sprSalary_Sheet1.Cells.Get(31, 7).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(31, 7).ParseFormatString = "n"
        sprSalary_Sheet1.Cells.Get(31, 7).Value = "2"

        sprSalary_Sheet1.Cells.Get(32, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(253, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(32, 0).Value = "194LA"

        sprSalary_Sheet1.Cells.Get(32, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))

        sprSalary_Sheet1.Cells.Get(32, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))
        Dim CellType55 As New FarPoint.Win.Spread.CellType.TextCellType()
        CellType55.Multiline = True
        CellType55.WordWrap = True
        sprSalary_Sheet1.Cells.Get(32, 2).CellType = CellType55
        sprSalary_Sheet1.Cells.Get(32, 2).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        sprSalary_Sheet1.Cells.Get(32, 2).Value = "Payment of compensation to aresident or acquisition of certain immovable property"
        sprSalary_Sheet1.Cells.Get(32, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center

        sprSalary_Sheet1.Cells.Get(32, 3).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))

        Dim CellType56 As New FarPoint.Win.Spread.CellType.TextCellType()
        CellType56.MaxLength = 1000
        CellType56.Multiline = True
        CellType56.WordWrap = True
        sprSalary_Sheet1.Cells.Get(32, 3).CellType = CellType56

        sprSalary_Sheet1.Cells.Get(32, 3).Value = "Rs. 200000" & Chr(13) & Chr(10) & "Rs. 250000 w.e.f. 01/06/2016"
        sprSalary_Sheet1.Cells.Get(32, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(32, 4).ParseFormatString = "n"
        sprSalary_Sheet1.Cells.Get(32, 4).Value = 10
        sprSalary_Sheet1.Cells.Get(32, 5).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(32, 5).Value = "-"
        sprSalary_Sheet1.Cells.Get(32, 6).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(32, 6).Value = "-"
        sprSalary_Sheet1.Cells.Get(32, 7).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(32, 7).ParseFormatString = "n"
        sprSalary_Sheet1.Cells.Get(32, 7).Value = 10
        sprSalary_Sheet1.Cells.Get(32, 8).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(32, 8).Border = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame)
        sprSalary_Sheet1.Cells.Get(32, 8).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        sprSalary_Sheet1.Cells.Get(32, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSalary_Sheet1.Cells.Get(32, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center

        sprSalary_Sheet1.Cells.Get(32, 9).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(32, 9).Border = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame)
        sprSalary_Sheet1.Cells.Get(32, 9).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        sprSalary_Sheet1.Cells.Get(32, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSalary_Sheet1.Cells.Get(32, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center

        sprSalary_Sheet1.Cells.Get(32, 10).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(32, 10).Border = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame)
        sprSalary_Sheet1.Cells.Get(32, 10).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        sprSalary_Sheet1.Cells.Get(32, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSalary_Sheet1.Cells.Get(32, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center

        sprSalary_Sheet1.Cells.Get(33, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(253, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(33, 0).Value = "194LBA"
        sprSalary_Sheet1.Cells.Get(33, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))

        sprSalary_Sheet1.Cells.Get(33, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(33, 2).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        sprSalary_Sheet1.Cells.Get(33, 2).Value = "Payment of the nature referred to in sub-clause (a) of clause (23FC) by Business Trust to resident unit holder (  applicable from Oct 1, 2014 )"

        sprSalary_Sheet1.Cells.Get(33, 3).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))
        Dim CellType57 As New FarPoint.Win.Spread.CellType.TextCellType()
        sprSalary_Sheet1.Cells.Get(33, 3).CellType = CellType57

        sprSalary_Sheet1.Cells.Get(33, 3).Value = "-"
        sprSalary_Sheet1.Cells.Get(33, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(33, 4).ParseFormatString = "n"
        sprSalary_Sheet1.Cells.Get(33, 4).Value = 10
        sprSalary_Sheet1.Cells.Get(33, 5).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(33, 5).Value = "-"
        sprSalary_Sheet1.Cells.Get(33, 6).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(33, 6).Value = "-"
        sprSalary_Sheet1.Cells.Get(33, 7).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(33, 7).ParseFormatString = "n"
        sprSalary_Sheet1.Cells.Get(33, 7).Value = 10
        sprSalary_Sheet1.Cells.Get(33, 8).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(33, 8).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        sprSalary_Sheet1.Cells.Get(33, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSalary_Sheet1.Cells.Get(33, 8).ParseFormatString = "N"
        sprSalary_Sheet1.Cells.Get(33, 8).Value = "5.15"
        sprSalary_Sheet1.Cells.Get(33, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center

        sprSalary_Sheet1.Cells.Get(33, 9).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(33, 9).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        sprSalary_Sheet1.Cells.Get(33, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSalary_Sheet1.Cells.Get(33, 9).ParseFormatString = "N"
        sprSalary_Sheet1.Cells.Get(33, 9).Value = "5.15"
        sprSalary_Sheet1.Cells.Get(33, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center

        sprSalary_Sheet1.Cells.Get(33, 10).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(33, 10).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        sprSalary_Sheet1.Cells.Get(33, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSalary_Sheet1.Cells.Get(33, 10).ParseFormatString = "N"
        sprSalary_Sheet1.Cells.Get(33, 10).Value = "5.253"
        sprSalary_Sheet1.Cells.Get(33, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center

        sprSalary_Sheet1.Cells.Get(34, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(253, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(34, 0).Value = "194LBB"

        sprSalary_Sheet1.Cells.Get(34, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(34, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(34, 2).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        sprSalary_Sheet1.Cells.Get(34, 2).Value = "Income in respect of units of investment fund w.e.f.June 1,2015"

        sprSalary_Sheet1.Cells.Get(34, 3).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))
        Dim CellType58 As New FarPoint.Win.Spread.CellType.TextCellType()
        sprSalary_Sheet1.Cells.Get(34, 3).CellType = CellType58

        sprSalary_Sheet1.Cells.Get(34, 3).Value = "-"
        sprSalary_Sheet1.Cells.Get(34, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(34, 4).ParseFormatString = "n"
        sprSalary_Sheet1.Cells.Get(34, 4).Value = 10
        sprSalary_Sheet1.Cells.Get(34, 5).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(34, 5).Value = "-"
        sprSalary_Sheet1.Cells.Get(34, 6).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(34, 6).Value = "-"
        sprSalary_Sheet1.Cells.Get(34, 7).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(34, 7).ParseFormatString = "n"
        sprSalary_Sheet1.Cells.Get(34, 7).Value = 10
        sprSalary_Sheet1.Cells.Get(34, 8).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(34, 8).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        sprSalary_Sheet1.Cells.Get(34, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSalary_Sheet1.Cells.Get(34, 8).ParseFormatString = "N"
        sprSalary_Sheet1.Cells.Get(34, 8).Value = 10.3R
        sprSalary_Sheet1.Cells.Get(34, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center

        sprSalary_Sheet1.Cells.Get(34, 9).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(34, 9).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        sprSalary_Sheet1.Cells.Get(34, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSalary_Sheet1.Cells.Get(34, 9).ParseFormatString = "N"
        sprSalary_Sheet1.Cells.Get(34, 9).Value = 10.3R
        sprSalary_Sheet1.Cells.Get(34, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center

        sprSalary_Sheet1.Cells.Get(34, 10).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(34, 10).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        sprSalary_Sheet1.Cells.Get(34, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSalary_Sheet1.Cells.Get(34, 10).ParseFormatString = "N"
        sprSalary_Sheet1.Cells.Get(34, 10).Value = 10.506R
        sprSalary_Sheet1.Cells.Get(34, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center

        sprSalary_Sheet1.Cells.Get(35, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(253, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(35, 0).Value = "194LBC"

        sprSalary_Sheet1.Cells.Get(35, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(35, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(35, 2).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        sprSalary_Sheet1.Cells.Get(35, 2).Value = "Where any income is payable to an investor in respect of an investment in a securitisation trust specified in clause (d) of the Explanation occurring after section 115TCA (wef 01/06/2016)"
        sprSalary_Sheet1.Cells.Get(35, 3).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))
        Dim CellType59 As New FarPoint.Win.Spread.CellType.TextCellType()
        sprSalary_Sheet1.Cells.Get(35, 3).CellType = CellType59

        sprSalary_Sheet1.Cells.Get(35, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(35, 4).Value = "-"
        sprSalary_Sheet1.Cells.Get(35, 5).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(35, 5).Value = "-"
        sprSalary_Sheet1.Cells.Get(35, 6).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(35, 6).Value = "-"
        sprSalary_Sheet1.Cells.Get(35, 7).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(35, 7).Value = "-"
        sprSalary_Sheet1.Cells.Get(35, 8).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(35, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSalary_Sheet1.Cells.Get(35, 8).Value = "-"
        sprSalary_Sheet1.Cells.Get(35, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center

        sprSalary_Sheet1.Cells.Get(35, 9).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(35, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSalary_Sheet1.Cells.Get(35, 9).Value = "-"
        sprSalary_Sheet1.Cells.Get(35, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprSalary_Sheet1.Cells.Get(35, 10).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(35, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSalary_Sheet1.Cells.Get(35, 10).Value = "-"
        sprSalary_Sheet1.Cells.Get(35, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center

        sprSalary_Sheet1.Cells.Get(36, 0).RowSpan = 3
        sprSalary_Sheet1.Cells.Get(36, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(36, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSalary_Sheet1.Cells.Get(36, 1).Value = "a"
        sprSalary_Sheet1.Cells.Get(36, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprSalary_Sheet1.Cells.Get(36, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(36, 2).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        sprSalary_Sheet1.Cells.Get(36, 2).Value = "Resident Individual /HUF"
        sprSalary_Sheet1.Cells.Get(36, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprSalary_Sheet1.Cells.Get(36, 3).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))
        Dim CellType60 As New FarPoint.Win.Spread.CellType.TextCellType()
        sprSalary_Sheet1.Cells.Get(36, 3).CellType = CellType60

        sprSalary_Sheet1.Cells.Get(36, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(36, 4).Value = "25"
        sprSalary_Sheet1.Cells.Get(36, 5).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(36, 5).Value = "-"
        sprSalary_Sheet1.Cells.Get(36, 6).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(36, 6).Value = "-"
        sprSalary_Sheet1.Cells.Get(36, 7).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(36, 7).Value = "25"
        sprSalary_Sheet1.Cells.Get(36, 8).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(36, 8).ColumnSpan = 4
        sprSalary_Sheet1.Cells.Get(36, 8).RowSpan = 2
        sprSalary_Sheet1.Cells.Get(36, 9).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(36, 10).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))


        sprSalary_Sheet1.Cells.Get(37, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(37, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSalary_Sheet1.Cells.Get(37, 1).Value = "b"
        sprSalary_Sheet1.Cells.Get(37, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprSalary_Sheet1.Cells.Get(37, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(37, 2).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        sprSalary_Sheet1.Cells.Get(37, 2).Value = "Resident Other"
        sprSalary_Sheet1.Cells.Get(37, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprSalary_Sheet1.Cells.Get(37, 3).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))
        Dim CellType61 As New FarPoint.Win.Spread.CellType.TextCellType()
        sprSalary_Sheet1.Cells.Get(37, 3).CellType = CellType61

        sprSalary_Sheet1.Cells.Get(37, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(37, 4).Value = "30"
        sprSalary_Sheet1.Cells.Get(37, 5).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(37, 5).Value = "-"
        sprSalary_Sheet1.Cells.Get(37, 6).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(37, 6).Value = "-"
        sprSalary_Sheet1.Cells.Get(37, 7).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(37, 7).Value = "30"
        sprSalary_Sheet1.Cells.Get(37, 8).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(37, 9).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(37, 10).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(38, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(38, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSalary_Sheet1.Cells.Get(38, 1).Value = "c"
        sprSalary_Sheet1.Cells.Get(38, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprSalary_Sheet1.Cells.Get(38, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(38, 2).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        sprSalary_Sheet1.Cells.Get(38, 2).Value = "Non Resident"
        sprSalary_Sheet1.Cells.Get(38, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprSalary_Sheet1.Cells.Get(38, 3).BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(253, Byte), Integer))
        Dim CellType62 As New FarPoint.Win.Spread.CellType.TextCellType()
        sprSalary_Sheet1.Cells.Get(38, 3).CellType = CellType62

        sprSalary_Sheet1.Cells.Get(38, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(38, 4).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        sprSalary_Sheet1.Cells.Get(38, 4).Value = "-"
        sprSalary_Sheet1.Cells.Get(38, 5).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(38, 5).Value = "-"
        sprSalary_Sheet1.Cells.Get(38, 6).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(38, 6).Value = "-"

        sprSalary_Sheet1.Cells.Get(38, 7).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(38, 7).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        sprSalary_Sheet1.Cells.Get(38, 7).Value = "-"
        sprSalary_Sheet1.Cells.Get(38, 8).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(38, 8).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        sprSalary_Sheet1.Cells.Get(38, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSalary_Sheet1.Cells.Get(38, 8).Value = "Rate in Force"
        sprSalary_Sheet1.Cells.Get(38, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center

        sprSalary_Sheet1.Cells.Get(38, 9).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(38, 10).BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(231, Byte), Integer))
        sprSalary_Sheet1.Cells.Get(38, 10).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        sprSalary_Sheet1.Cells.Get(38, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSalary_Sheet1.Cells.Get(38, 10).Value = "Rate in Force"
        sprSalary_Sheet1.Cells.Get(38, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center


        sprSalary_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer))
        sprSalary_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        sprSalary_Sheet1.ColumnHeader.Visible = False
        sprSalary_Sheet1.Columns.Get(0).BackColor = System.Drawing.Color.Transparent
        sprSalary_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        sprSalary_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSalary_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprSalary_Sheet1.Columns.Get(0).Width = 50.0!
        sprSalary_Sheet1.Columns.Get(1).Width = 23.0!
        sprSalary_Sheet1.Columns.Get(2).BackColor = System.Drawing.Color.Thistle
        Dim CellType63 As New FarPoint.Win.Spread.CellType.TextCellType()

        CellType63.Multiline = True
        CellType63.WordWrap = True
        sprSalary_Sheet1.Columns.Get(2).CellType = CellType63
        sprSalary_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        sprSalary_Sheet1.Columns.Get(2).Width = 371.0!
        sprSalary_Sheet1.Columns.Get(3).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        sprSalary_Sheet1.Columns.Get(3).ForeColor = System.Drawing.Color.Black
        sprSalary_Sheet1.Columns.Get(3).Width = 185.0!
        sprSalary_Sheet1.Columns.Get(4).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Dim CellType64 As New FarPoint.Win.Spread.CellType.TextCellType()

        CellType64.Multiline = True
        CellType64.WordWrap = True
        sprSalary_Sheet1.Columns.Get(4).CellType = CellType64
        sprSalary_Sheet1.Columns.Get(4).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        sprSalary_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSalary_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprSalary_Sheet1.Columns.Get(4).Width = 56.0!
        sprSalary_Sheet1.Columns.Get(5).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Dim CellType65 As New FarPoint.Win.Spread.CellType.TextCellType()

        CellType65.Multiline = True
        CellType65.WordWrap = True
        sprSalary_Sheet1.Columns.Get(5).CellType = CellType65
        sprSalary_Sheet1.Columns.Get(5).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        sprSalary_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSalary_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprSalary_Sheet1.Columns.Get(5).Width = 47.0!
        sprSalary_Sheet1.Columns.Get(6).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Dim CellType66 As New FarPoint.Win.Spread.CellType.TextCellType()

        CellType66.Multiline = True
        CellType66.WordWrap = True
        sprSalary_Sheet1.Columns.Get(6).CellType = CellType66
        sprSalary_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSalary_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprSalary_Sheet1.Columns.Get(6).Width = 40.0!
        sprSalary_Sheet1.Columns.Get(7).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Dim CellType67 As New FarPoint.Win.Spread.CellType.TextCellType()

        CellType67.Multiline = True
        CellType67.WordWrap = True
        sprSalary_Sheet1.Columns.Get(7).CellType = CellType67
        sprSalary_Sheet1.Columns.Get(7).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        sprSalary_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSalary_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprSalary_Sheet1.Columns.Get(7).Width = 98.0!
        sprSalary_Sheet1.Columns.Get(8).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Dim CellType68 As New FarPoint.Win.Spread.CellType.TextCellType()

        CellType68.Multiline = True
        CellType68.WordWrap = True
        sprSalary_Sheet1.Columns.Get(8).CellType = CellType68
        sprSalary_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        sprSalary_Sheet1.Columns.Get(8).Width = 95.0!
        sprSalary_Sheet1.Columns.Get(9).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
    End Sub

End Class
