' Part of the stand-in for the FarPoint Spread grid control: draws a sheet (cells, column header,
' row numbers) as a plain grid, for the screen and for the printer alike.
Imports FarPoint.Win.Spread.CellType

Namespace FarPoint.Win.Spread

    ''' <summary>Draws blocks of a sheet's rows and columns onto a Graphics.</summary>
    Friend Class SheetRenderer
        Private ReadOnly mSheet As SheetView
        Private ReadOnly mCovered As Dictionary(Of Long, Long)
        Private ReadOnly mHeaderCovered As Dictionary(Of Long, Long)
        Private ReadOnly mShowColor As Boolean
        Private ReadOnly mShowShadows As Boolean

        ''' <param name="showColor">False draws every cell black on white (for printing).</param>
        ''' <param name="showShadows">False leaves header cells unshaded (for printing).</param>
        Public Sub New(ByVal sheet As SheetView, ByVal showColor As Boolean, ByVal showShadows As Boolean)
            mSheet = sheet
            mShowColor = showColor
            mShowShadows = showShadows
            mCovered = sheet.CoveredCells(sheet.Cells, sheet.RowCount)
            mHeaderCovered = sheet.CoveredCells(sheet.ColumnHeader.Cells, sheet.ColumnHeader.RowCount)
        End Sub

#Region "Sizes"

        Public Function ColumnWidth(ByVal column As Integer) As Single
            Dim col As Column = mSheet.Columns.Find(column)
            If Not col.Visible Then Return 0
            Return col.Width
        End Function

        Public Function RowHeight(ByVal row As Integer) As Single
            Return mSheet.Rows.Find(row).Height
        End Function

        Public Function HeaderHeight() As Single
            If Not mSheet.ColumnHeader.Visible Then Return 0
            Dim total As Single = 0
            For hr As Integer = 0 To mSheet.ColumnHeader.RowCount - 1
                total += mSheet.ColumnHeader.Rows.Find(hr).Height
            Next
            Return total
        End Function

        Public Function RowHeaderWidth() As Single
            If Not mSheet.RowHeader.Visible Then Return 0
            Dim total As Single = 0
            For i As Integer = 0 To mSheet.RowHeader.ColumnCount - 1
                total += mSheet.RowHeader.Columns.Find(i).Width
            Next
            Return total
        End Function

        ''' <summary>The distance from the left of column fromColumn to the left of column column (negative when it lies left).</summary>
        Public Function ColumnOffset(ByVal fromColumn As Integer, ByVal column As Integer) As Single
            Dim total As Single = 0
            If column >= fromColumn Then
                For c As Integer = fromColumn To column - 1
                    total += ColumnWidth(c)
                Next
            Else
                For c As Integer = column To fromColumn - 1
                    total -= ColumnWidth(c)
                Next
            End If
            Return total
        End Function

        Public Function RowOffset(ByVal fromRow As Integer, ByVal row As Integer) As Single
            Dim total As Single = 0
            If row >= fromRow Then
                For r As Integer = fromRow To row - 1
                    total += RowHeight(r)
                Next
            Else
                For r As Integer = row To fromRow - 1
                    total -= RowHeight(r)
                Next
            End If
            Return total
        End Function

        ''' <summary>The cell whose span covers (row, column), or (row, column) itself.</summary>
        Public Sub AnchorOf(ByRef row As Integer, ByRef column As Integer)
            Dim anchor As Long
            If mCovered.TryGetValue(SheetView.CellKey(row, column), anchor) Then
                row = CInt(anchor >> 32)
                column = CInt(anchor And &HFFFFFFFFL)
            End If
        End Sub

        ''' <summary>The rectangle of a cell and its span, given where the block's first cell lies.</summary>
        Public Function CellBounds(ByVal row As Integer, ByVal column As Integer, ByVal firstRow As Integer, ByVal firstColumn As Integer, ByVal x As Single, ByVal y As Single) As RectangleF
            Dim cell As Cell = mSheet.Cells.Find(row, column)
            Dim rowSpan As Integer = 1
            Dim columnSpan As Integer = 1
            If cell IsNot Nothing Then
                rowSpan = Math.Max(1, Math.Min(cell.RowSpan, mSheet.RowCount - row))
                columnSpan = Math.Max(1, Math.Min(cell.ColumnSpan, mSheet.ColumnCount - column))
            End If
            Dim left As Single = x + ColumnOffset(firstColumn, column)
            Dim top As Single = y + RowOffset(firstRow, row)
            Return New RectangleF(left, top, ColumnOffset(column, column + columnSpan), RowOffset(row, row + rowSpan))
        End Function

#End Region

#Region "Drawing"

        ''' <summary>Draws rows firstRow..lastRow and columns firstColumn..lastColumn with the first cell's top left at (x, y).</summary>
        Public Sub DrawCells(ByVal g As Graphics, ByVal firstRow As Integer, ByVal lastRow As Integer, ByVal firstColumn As Integer, ByVal lastColumn As Integer, ByVal x As Single, ByVal y As Single)
            If lastRow < firstRow OrElse lastColumn < firstColumn Then Exit Sub
            Dim state = g.Save()
            g.SetClip(New RectangleF(x, y, ColumnOffset(firstColumn, lastColumn + 1), RowOffset(firstRow, lastRow + 1)), Drawing2D.CombineMode.Intersect)
            Dim drawn As New HashSet(Of Long)
            For r As Integer = firstRow To lastRow
                For c As Integer = firstColumn To lastColumn
                    If ColumnWidth(c) <= 0 Then Continue For
                    Dim ar As Integer = r
                    Dim ac As Integer = c
                    AnchorOf(ar, ac)
                    If drawn.Add(SheetView.CellKey(ar, ac)) Then
                        DrawCell(g, ar, ac, CellBounds(ar, ac, firstRow, firstColumn, x, y))
                    End If
                Next
            Next
            g.Restore(state)
        End Sub

        Private Sub DrawCell(ByVal g As Graphics, ByVal row As Integer, ByVal column As Integer, ByVal bounds As RectangleF)
            If bounds.Width <= 0 OrElse bounds.Height <= 0 Then Exit Sub
            Dim cell As Cell = mSheet.Cells.Find(row, column)
            Dim back As Color = mSheet.CellBackColor(cell, row, column)
            If back.IsEmpty OrElse Not mShowColor Then back = SystemColors.Window
            Using brush As New SolidBrush(back)
                g.FillRectangle(brush, bounds)
            End Using
            Dim cellType As BaseCellType = GeneralCellType.Instance
            If cell IsNot Nothing Then
                cellType = cell.EffectiveCellType
            ElseIf mSheet.Columns.Find(column).CellType IsNot Nothing Then
                cellType = mSheet.Columns.Find(column).CellType
            End If
            Dim textType As TextCellType = TryCast(cellType, TextCellType)
            If textType IsNot Nothing AndAlso textType.BackgroundImage IsNot Nothing Then textType.BackgroundImage.Draw(g, bounds)
            If TypeOf cellType Is CheckBoxCellType Then
                Dim box As Integer = 13
                Dim boxRect As New Rectangle(CInt(bounds.X + (bounds.Width - box) / 2), CInt(bounds.Y + (bounds.Height - box) / 2), box, box)
                ControlPaint.DrawCheckBox(g, boxRect, If(cell IsNot Nothing AndAlso CheckBoxCellType.IsChecked(cell.Value), ButtonState.Checked Or ButtonState.Flat, ButtonState.Normal Or ButtonState.Flat))
            ElseIf cell IsNot Nothing Then
                Dim text As String = cell.Text
                If text.Length > 0 Then
                    Dim fore As Color = If(mShowColor, mSheet.CellForeColor(column), Color.Black)
                    Using format As New StringFormat()
                        format.Alignment = mSheet.CellHAlign(cell, column)
                        format.LineAlignment = mSheet.CellVAlign(cell, column)
                        format.Trimming = StringTrimming.None
                        If textType Is Nothing OrElse Not textType.WordWrap Then format.FormatFlags = StringFormatFlags.NoWrap
                        Using brush As New SolidBrush(fore)
                            g.DrawString(text, mSheet.CellFont(cell, column), brush, RectangleF.Inflate(bounds, -2, -1), format)
                        End Using
                    End Using
                End If
            End If
            Using vertical As New Pen(If(mSheet.VerticalGridLine IsNot Nothing, mSheet.VerticalGridLine.LineColor, Color.LightGray))
                g.DrawLine(vertical, bounds.Right - 1, bounds.Top, bounds.Right - 1, bounds.Bottom - 1)
            End Using
            Using horizontal As New Pen(If(mSheet.HorizontalGridLine IsNot Nothing, mSheet.HorizontalGridLine.LineColor, Color.LightGray))
                g.DrawLine(horizontal, bounds.Left, bounds.Bottom - 1, bounds.Right - 1, bounds.Bottom - 1)
            End Using
            If cell IsNot Nothing AndAlso cell.Border IsNot Nothing Then
                Using line As New Pen(If(mShowColor, cell.Border.LineColor, Color.Black))
                    g.DrawRectangle(line, bounds.X, bounds.Y, bounds.Width - 1, bounds.Height - 1)
                End Using
            End If
        End Sub

        Private Function HeaderBack(ByVal style As StyleInfo) As Color
            If Not mShowShadows Then Return SystemColors.Window
            If mShowColor AndAlso Not style.BackColor.IsEmpty AndAlso style.BackColor.A > 0 Then Return style.BackColor
            Return SystemColors.Control
        End Function

        Private Sub DrawHeaderBox(ByVal g As Graphics, ByVal bounds As RectangleF, ByVal back As Color, ByVal text As String, ByVal font As Font)
            If bounds.Width <= 0 OrElse bounds.Height <= 0 Then Exit Sub
            Using brush As New SolidBrush(back)
                g.FillRectangle(brush, bounds)
            End Using
            If text.Length > 0 Then
                Using format As New StringFormat()
                    format.Alignment = StringAlignment.Center
                    format.LineAlignment = StringAlignment.Center
                    Using brush As New SolidBrush(If(mShowColor, SystemColors.ControlText, Color.Black))
                        g.DrawString(text, font, brush, RectangleF.Inflate(bounds, -2, -1), format)
                    End Using
                End Using
            End If
            Using line As New Pen(If(mShowColor, SystemColors.ControlDark, Color.Black))
                g.DrawLine(line, bounds.Right - 1, bounds.Top, bounds.Right - 1, bounds.Bottom - 1)
                g.DrawLine(line, bounds.Left, bounds.Bottom - 1, bounds.Right - 1, bounds.Bottom - 1)
            End Using
        End Sub

        ''' <summary>Draws the column header rows over columns firstColumn..lastColumn, with column firstColumn's left at x.</summary>
        Public Sub DrawColumnHeader(ByVal g As Graphics, ByVal firstColumn As Integer, ByVal lastColumn As Integer, ByVal x As Single, ByVal y As Single)
            If Not mSheet.ColumnHeader.Visible OrElse lastColumn < firstColumn Then Exit Sub
            Dim header As ColumnHeader = mSheet.ColumnHeader
            Dim state = g.Save()
            g.SetClip(New RectangleF(x, y, ColumnOffset(firstColumn, lastColumn + 1), HeaderHeight()), Drawing2D.CombineMode.Intersect)
            Dim back As Color = HeaderBack(header.DefaultStyle)
            Dim drawn As New HashSet(Of Long)
            For hr As Integer = 0 To header.RowCount - 1
                For c As Integer = firstColumn To lastColumn
                    If ColumnWidth(c) <= 0 Then Continue For
                    Dim key As Long = SheetView.CellKey(hr, c)
                    Dim anchor As Long
                    If mHeaderCovered.TryGetValue(key, anchor) Then key = anchor
                    If Not drawn.Add(key) Then Continue For
                    Dim ar As Integer = CInt(key >> 32)
                    Dim ac As Integer = CInt(key And &HFFFFFFFFL)
                    Dim hc As Cell = header.Cells.Find(ar, ac)
                    Dim rowSpan As Integer = 1
                    Dim columnSpan As Integer = 1
                    Dim text As String = ""
                    Dim font As Font = mSheet.BaseFont
                    If hc IsNot Nothing Then
                        rowSpan = Math.Max(1, Math.Min(hc.RowSpan, header.RowCount - ar))
                        columnSpan = Math.Max(1, Math.Min(hc.ColumnSpan, mSheet.ColumnCount - ac))
                        text = hc.Text
                        If hc.Font IsNot Nothing Then font = hc.Font
                    End If
                    If text.Length = 0 AndAlso ar = header.RowCount - 1 AndAlso columnSpan = 1 Then text = mSheet.DefaultColumnLabel(ac)
                    Dim top As Single = y
                    For i As Integer = 0 To ar - 1
                        top += header.Rows.Find(i).Height
                    Next
                    Dim height As Single = 0
                    For i As Integer = ar To ar + rowSpan - 1
                        height += header.Rows.Find(i).Height
                    Next
                    Dim bounds As New RectangleF(x + ColumnOffset(firstColumn, ac), top, ColumnOffset(ac, ac + columnSpan), height)
                    DrawHeaderBox(g, bounds, back, text, font)
                Next
            Next
            g.Restore(state)
        End Sub

        ''' <summary>Draws the row numbers of rows firstRow..lastRow, with row firstRow's top at y.</summary>
        Public Sub DrawRowHeader(ByVal g As Graphics, ByVal firstRow As Integer, ByVal lastRow As Integer, ByVal x As Single, ByVal y As Single)
            If Not mSheet.RowHeader.Visible Then Exit Sub
            Dim back As Color = HeaderBack(mSheet.RowHeader.DefaultStyle)
            Dim width As Single = RowHeaderWidth()
            Dim top As Single = y
            For r As Integer = firstRow To lastRow
                Dim height As Single = RowHeight(r)
                ' Each row header box shows the row number r + 1 across the full header width,
                ' whatever text the row header cells hold. In Spread itself, text set on a row
                ' header cell replaces that number.
                DrawHeaderBox(g, New RectangleF(x, top, width, height), back, (r + 1).ToString(), mSheet.BaseFont)
                top += height
            Next
        End Sub

        ''' <summary>Draws the box where the column header meets the row header.</summary>
        Public Sub DrawCorner(ByVal g As Graphics, ByVal x As Single, ByVal y As Single)
            DrawHeaderBox(g, New RectangleF(x, y, RowHeaderWidth(), HeaderHeight()), HeaderBack(mSheet.SheetCornerStyle), "", mSheet.BaseFont)
        End Sub

#End Region

    End Class

End Namespace
