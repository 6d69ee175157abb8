' Part of the stand-in for the FarPoint Spread grid control: prints a sheet through
' System.Drawing.Printing, as its PrintInfo says (header, footer, preview, print dialog).
Imports System.Drawing.Printing

Namespace FarPoint.Win.Spread

    ''' <summary>Prints one sheet: the header text, the grid (scaled to the page width, split by rows over pages) and the footer text.</summary>
    Friend Class SheetPrinter
        Private ReadOnly mSheet As SheetView
        Private ReadOnly mOwner As Control
        Private ReadOnly mInfo As PrintInfo
        Private mRenderer As SheetRenderer
        Private mLastRow As Integer
        Private mLastColumn As Integer
        Private mPageStarts As List(Of Integer)
        Private mPage As Integer
        Private mScale As Single

        Public Sub New(ByVal sheet As SheetView, ByVal owner As Control)
            mSheet = sheet
            mOwner = owner
            mInfo = sheet.PrintInfo
        End Sub

        Public Sub Run()
            Using document As New PrintDocument()
                document.DocumentName = If(mInfo.JobName.Length > 0, mInfo.JobName, mSheet.SheetName)
                AddHandler document.BeginPrint, AddressOf Document_BeginPrint
                AddHandler document.PrintPage, AddressOf Document_PrintPage
                If mInfo.Preview Then
                    If New PrinterSettings().IsValid Then
                        Using preview As New PrintPreviewDialog()
                            preview.Document = document
                            preview.Text = document.DocumentName
                            preview.WindowState = FormWindowState.Maximized
                            preview.ShowDialog(mOwner.FindForm())
                        End Using
                    Else
                        ShowPagesWithoutPrinter(document)
                    End If
                Else
                    If mInfo.ShowPrintDialog Then
                        Using dialog As New PrintDialog()
                            dialog.Document = document
                            dialog.UseEXDialog = True
                            If dialog.ShowDialog(mOwner.FindForm()) <> DialogResult.OK Then Exit Sub
                        End Using
                    End If
                    document.Print()
                End If
            End Using
        End Sub

        ''' <summary>
        ''' With no printer installed the print preview dialog cannot lay out pages, so the pages are
        ''' drawn onto A4 pictures (1/100 inch a pixel, half-inch margins) and shown in a plain window instead.
        ''' </summary>
        Private Sub ShowPagesWithoutPrinter(ByVal document As PrintDocument)
            Dim pageBounds As New Rectangle(0, 0, 827, 1169)
            Dim marginBounds As Rectangle = Rectangle.Inflate(pageBounds, -50, -50)
            Dim pages As New List(Of Bitmap)
            Document_BeginPrint(document, New PrintEventArgs())
            Dim more As Boolean = True
            While more
                Dim page As New Bitmap(pageBounds.Width, pageBounds.Height)
                page.SetResolution(100, 100)
                Using g As Graphics = Graphics.FromImage(page)
                    g.Clear(Color.White)
                    Dim args As New PrintPageEventArgs(g, marginBounds, pageBounds, document.DefaultPageSettings)
                    Document_PrintPage(document, args)
                    more = args.HasMorePages
                End Using
                pages.Add(page)
            End While
            Using window As New Form()
                window.Text = "Print preview - " & document.DocumentName & " (no printer is installed)"
                window.StartPosition = FormStartPosition.CenterScreen
                window.Size = New Size(900, 700)
                window.ShowInTaskbar = False
                Dim view As New FlowLayoutPanel()
                view.Dock = DockStyle.Fill
                view.AutoScroll = True
                view.FlowDirection = FlowDirection.TopDown
                view.WrapContents = False
                view.BackColor = SystemColors.AppWorkspace
                For Each page In pages
                    Dim picture As New PictureBox()
                    picture.Image = page
                    picture.Size = page.Size
                    picture.Margin = New Padding(10)
                    view.Controls.Add(picture)
                Next
                Dim closeButton As New Button()
                closeButton.Text = "Close"
                closeButton.Dock = DockStyle.Bottom
                closeButton.DialogResult = DialogResult.Cancel
                window.CancelButton = closeButton
                window.Controls.Add(view)
                window.Controls.Add(closeButton)
                window.ShowDialog(mOwner.FindForm())
            End Using
            For Each page In pages
                page.Dispose()
            Next
        End Sub

        Private Sub Document_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs)
            mRenderer = New SheetRenderer(mSheet, mInfo.ShowColor, mInfo.ShowShadows)
            If mInfo.UseMax Then
                mLastRow = -1
                mLastColumn = -1
                For Each cell In mSheet.Cells.AllCells
                    If cell.RowIndex < mSheet.RowCount AndAlso cell.ColumnIndex < mSheet.ColumnCount AndAlso cell.HasValue Then
                        mLastRow = Math.Max(mLastRow, Math.Min(mSheet.RowCount, cell.RowIndex + cell.RowSpan) - 1)
                        mLastColumn = Math.Max(mLastColumn, Math.Min(mSheet.ColumnCount, cell.ColumnIndex + cell.ColumnSpan) - 1)
                    End If
                Next
            Else
                mLastRow = mSheet.RowCount - 1
                mLastColumn = mSheet.ColumnCount - 1
            End If
            If mLastColumn < 0 Then mLastColumn = mSheet.ColumnCount - 1
            mPageStarts = Nothing
            mPage = 0
        End Sub

        Private Function TextHeight(ByVal g As Graphics, ByVal text As String, ByVal font As Font, ByVal width As Single) As Single
            If text.Length = 0 Then Return 0
            Return g.MeasureString(text, font, CInt(width)).Height + 6
        End Function

        ''' <summary>Splits the rows over pages of the given height, once the page size is known.</summary>
        Private Sub Paginate(ByVal bodyHeight As Single)
            mPageStarts = New List(Of Integer)
            mPageStarts.Add(0)
            Dim used As Single = 0
            For r As Integer = 0 To mLastRow
                Dim height As Single = mRenderer.RowHeight(r) * mScale
                If used > 0 AndAlso used + height > bodyHeight Then
                    mPageStarts.Add(r)
                    used = 0
                End If
                used += height
            Next
        End Sub

        Private Sub Document_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
            Dim g As Graphics = e.Graphics
            Dim bounds As RectangleF = e.MarginBounds
            Dim font As Font = mSheet.BaseFont
            Using titleFont As New Font(font.FontFamily, font.Size + 2, FontStyle.Bold)
                Dim headerHeight As Single = TextHeight(g, mInfo.Header, titleFont, bounds.Width)
                Dim footerHeight As Single = TextHeight(g, mInfo.Footer, font, bounds.Width)
                Dim gridWidth As Single = mRenderer.RowHeaderWidth() + mRenderer.ColumnOffset(0, mLastColumn + 1)
                If mPageStarts Is Nothing Then
                    ' A sheet wider than the page is shrunk to fit one page width, and only rows
                    ' are split over pages; Spread itself can also split columns over pages, in
                    ' the order its PrintInfo.PageOrder sets.
                    mScale = If(gridWidth > bounds.Width, bounds.Width / gridWidth, 1.0F)
                    Paginate(bounds.Height - headerHeight - footerHeight - mRenderer.HeaderHeight() * mScale)
                End If
                Using format As New StringFormat()
                    format.Alignment = StringAlignment.Center
                    ' The header and footer strings are drawn exactly as they stand. Spread itself
                    ' reads slash codes in them, such as /p for the page number, but this stub
                    ' prints those codes as plain text.
                    If headerHeight > 0 Then g.DrawString(mInfo.Header, titleFont, Brushes.Black, New RectangleF(bounds.X, bounds.Y, bounds.Width, headerHeight), format)
                    If footerHeight > 0 Then g.DrawString(mInfo.Footer, font, Brushes.Black, New RectangleF(bounds.X, bounds.Bottom - footerHeight + 6, bounds.Width, footerHeight), format)
                End Using
                Dim firstRow As Integer = mPageStarts(mPage)
                Dim lastRow As Integer = If(mPage + 1 < mPageStarts.Count, mPageStarts(mPage + 1) - 1, mLastRow)
                Dim state = g.Save()
                g.TranslateTransform(bounds.X, bounds.Y + headerHeight)
                g.ScaleTransform(mScale, mScale)
                Dim rowHeaderWidth As Single = mRenderer.RowHeaderWidth()
                Dim columnHeaderHeight As Single = mRenderer.HeaderHeight()
                If rowHeaderWidth > 0 AndAlso columnHeaderHeight > 0 Then mRenderer.DrawCorner(g, 0, 0)
                mRenderer.DrawColumnHeader(g, 0, mLastColumn, rowHeaderWidth, 0)
                If lastRow >= firstRow Then
                    mRenderer.DrawRowHeader(g, firstRow, lastRow, 0, columnHeaderHeight)
                    mRenderer.DrawCells(g, firstRow, lastRow, 0, mLastColumn, rowHeaderWidth, columnHeaderHeight)
                End If
                If mInfo.ShowBorder Then
                    g.DrawRectangle(Pens.Black, 0, 0, gridWidth, columnHeaderHeight + mRenderer.RowOffset(firstRow, lastRow + 1))
                End If
                g.Restore(state)
            End Using
            mPage += 1
            e.HasMorePages = mPage < mPageStarts.Count
        End Sub

    End Class

End Namespace
