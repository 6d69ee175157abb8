' Stand-in for the Crystal Reports viewer control (CrystalDecisions.Windows.Forms): it shows the
' loaded report's text objects with the text the program set, suppressed ones hidden, on
' plain pages laid out from the report's paper size, orientation and margins. Its Print button
' prints the same pages through System.Drawing.Printing; Export saves the text objects to a
' text file.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.IO
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits UserControl

        Private ReadOnly m_ToolBar As New ToolStrip
        Private ReadOnly m_PrintButton As New ToolStripButton("Print")
        Private ReadOnly m_ExportButton As New ToolStripButton("Export")
        Private ReadOnly m_Pages As New PagePanel
        Private m_ReportSource As Object

        Public Sub New()
            m_Pages.Dock = DockStyle.Fill
            m_Pages.Viewer = Me
            m_ToolBar.Dock = DockStyle.Top
            m_ToolBar.Items.Add(m_PrintButton)
            m_ToolBar.Items.Add(m_ExportButton)
            AddHandler m_PrintButton.Click, AddressOf PrintButton_Click
            AddHandler m_ExportButton.Click, AddressOf ExportButton_Click
            Me.Controls.Add(m_Pages)
            Me.Controls.Add(m_ToolBar)
        End Sub

        ''' <summary>The report to show: a loaded ReportDocument.</summary>
        Public Property ReportSource() As Object
            Get
                Return m_ReportSource
            End Get
            Set(ByVal value As Object)
                m_ReportSource = value
                m_Pages.AutoScrollPosition = New Point(0, 0)
                m_Pages.Invalidate()
            End Set
        End Property

        Public Property ShowPrintButton() As Boolean
            Get
                Return m_PrintButton.Visible
            End Get
            Set(ByVal value As Boolean)
                m_PrintButton.Visible = value
            End Set
        End Property

        Public Property ShowExportButton() As Boolean
            Get
                Return m_ExportButton.Visible
            End Get
            Set(ByVal value As Boolean)
                m_ExportButton.Visible = value
            End Set
        End Property

        ' Designer settings of the real control. The plain viewer has one view, no group tree
        ' and no record selection, so these are only kept.
        Public Property ActiveViewIndex() As Integer = -1
        Public Property DisplayGroupTree() As Boolean = True
        Public Property SelectionFormula() As String = ""
        Public Property ViewTimeSelectionFormula() As String = ""

        Friend ReadOnly Property Report() As ReportDocument
            Get
                Dim doc As ReportDocument = TryCast(m_ReportSource, ReportDocument)
                If doc Is Nothing OrElse Not doc.IsLoaded Then Return Nothing
                Return doc
            End Get
        End Property

        Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim doc As ReportDocument = Report
            If doc Is Nothing Then Return
            Try
                Using printDoc As PrintDocument = ReportPage.CreatePrintDocument(doc)
                    Using dlg As New PrintDialog
                        dlg.Document = printDoc
                        dlg.UseEXDialog = True
                        If dlg.ShowDialog(Me) = DialogResult.OK Then printDoc.Print()
                    End Using
                End Using
            Catch ex As Exception
                MessageBox.Show(Me, "The report could not be printed: " & ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Sub

        Private Sub ExportButton_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim doc As ReportDocument = Report
            If doc Is Nothing Then Return
            Using dlg As New SaveFileDialog
                dlg.Filter = "Text file (*.txt)|*.txt"
                dlg.FileName = doc.Title & ".txt"
                If dlg.ShowDialog(Me) <> DialogResult.OK Then Return
                Try
                    Dim lines As New List(Of String)
                    For Each item As TextObject In ReportPage.VisibleObjects(doc)
                        lines.Add(item.Name & vbTab & item.Text)
                    Next
                    File.WriteAllLines(dlg.FileName, lines.ToArray())
                Catch ex As Exception
                    MessageBox.Show(Me, "The report could not be exported: " & ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try
            End Using
        End Sub

        ''' <summary>The scrolling area that paints the report's pages one under another.</summary>
        Private Class PagePanel
            Inherits Panel

            Friend Viewer As CrystalReportViewer
            Private Const Gap As Integer = 12

            Public Sub New()
                Me.DoubleBuffered = True
                Me.AutoScroll = True
                Me.BackColor = SystemColors.AppWorkspace
            End Sub

            Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
                MyBase.OnPaint(e)
                Dim doc As ReportDocument = Viewer.Report
                If doc Is Nothing Then Return
                Dim pageSize As Size = ReportPage.PageSize(doc)
                Dim g As Graphics = e.Graphics
                g.TranslateTransform(Me.AutoScrollPosition.X, Me.AutoScrollPosition.Y)
                Dim top As Integer = Gap
                Dim nextIndex As Integer = 0
                Do
                    Dim page As New Rectangle(Gap, top, pageSize.Width, pageSize.Height)
                    g.FillRectangle(Brushes.White, page)
                    g.DrawRectangle(Pens.Black, page)
                    nextIndex = ReportPage.DrawPage(g, doc, page.Location, nextIndex)
                    top += pageSize.Height + Gap
                Loop While nextIndex >= 0
                Dim needed As New Size(pageSize.Width + 2 * Gap, top)
                If Me.AutoScrollMinSize <> needed Then Me.AutoScrollMinSize = needed
            End Sub
        End Class
    End Class

    ''' <summary>
    ''' Lays out a report's visible text objects on pages, in hundredths of an inch (one screen
    ''' pixel in the viewer): the report's name, then one line per object with its name and text.
    ''' </summary>
    Friend Module ReportPage
        Private ReadOnly NameFont As New Font(FontFamily.GenericSansSerif, 7.5!)
        Private ReadOnly TextFont As New Font(FontFamily.GenericSansSerif, 9.0!)
        Private ReadOnly TitleFont As New Font(FontFamily.GenericSansSerif, 11.0!, FontStyle.Bold)
        Private Const Inset As Single = 40.0!
        Private Const NameColumn As Single = 190.0!

        Friend Function VisibleObjects(ByVal doc As ReportDocument) As List(Of TextObject)
            Dim list As New List(Of TextObject)
            For Each item As ReportObject In doc.ReportDefinition.ReportObjects
                Dim textItem As TextObject = TryCast(item, TextObject)
                If textItem IsNot Nothing AndAlso Not textItem.ObjectFormat.EnableSuppress Then list.Add(textItem)
            Next
            Return list
        End Function

        ''' <summary>The page size from the report's paper size and orientation.</summary>
        Friend Function PageSize(ByVal doc As ReportDocument) As Size
            Dim result As Size
            If doc.PrintOptions.PaperSize = Global.CrystalDecisions.Shared.PaperSize.PaperA4 Then
                result = New Size(827, 1169)
            Else
                result = New Size(850, 1100)
            End If
            If doc.PrintOptions.PaperOrientation = PaperOrientation.Landscape Then result = New Size(result.Height, result.Width)
            Return result
        End Function

        ''' <summary>
        ''' Draws one page whose top-left corner is at origin, starting with the visible object at
        ''' firstIndex. Returns the index of the first object left for the next page, or -1.
        ''' </summary>
        Friend Function DrawPage(ByVal g As Graphics, ByVal doc As ReportDocument, ByVal origin As PointF, ByVal firstIndex As Integer) As Integer
            Dim items As List(Of TextObject) = VisibleObjects(doc)
            Dim size As Size = PageSize(doc)
            Dim margins As PageMargins = doc.PrintOptions.Margins
            ' Margins are twips (1/1440 inch); 14.4 twips make a hundredth of an inch.
            Dim left As Single = origin.X + Inset + Math.Max(0, margins.leftMargin) / 14.4!
            Dim top As Single = origin.Y + Inset + Math.Max(0, margins.topMargin) / 14.4!
            Dim right As Single = origin.X + size.Width - Inset
            Dim bottom As Single = origin.Y + size.Height - Inset
            Dim textWidth As Single = Math.Max(50.0!, right - left - NameColumn)

            Dim y As Single = top
            If firstIndex = 0 Then
                g.DrawString(doc.Title, TitleFont, Brushes.Black, left, y)
                y += g.MeasureString(doc.Title, TitleFont).Height + 8
            End If
            Dim index As Integer = firstIndex
            While index < items.Count
                Dim item As TextObject = items(index)
                Dim textHeight As Single = g.MeasureString(If(item.Text = "", " ", item.Text), TextFont, CInt(textWidth)).Height
                Dim lineHeight As Single = Math.Max(textHeight, g.MeasureString(item.Name, NameFont).Height) + 4
                If y + lineHeight > bottom AndAlso index > firstIndex Then Return index
                g.DrawString(item.Name, NameFont, Brushes.Gray, left, y + 1)
                g.DrawString(item.Text, TextFont, Brushes.Black, New RectangleF(left + NameColumn, y, textWidth, textHeight + 1))
                y += lineHeight
                index += 1
            End While
            Return -1
        End Function

        ''' <summary>
        ''' A print job for the report's pages on the report's paper and orientation; with a first and
        ''' last page number (1-based, 0 for none) only those pages reach the printer.
        ''' </summary>
        Friend Function CreatePrintDocument(ByVal doc As ReportDocument, Optional ByVal firstPage As Integer = 0, Optional ByVal lastPage As Integer = 0) As PrintDocument
            Dim printDoc As New PrintDocument
            printDoc.DocumentName = doc.Title
            printDoc.OriginAtMargins = False
            If doc.PrintOptions.PaperSize = Global.CrystalDecisions.Shared.PaperSize.PaperA4 Then
                printDoc.DefaultPageSettings.PaperSize = New Global.System.Drawing.Printing.PaperSize("A4", 827, 1169)
            End If
            printDoc.DefaultPageSettings.Landscape = (doc.PrintOptions.PaperOrientation = PaperOrientation.Landscape)
            Dim nextIndex As Integer = 0
            Dim pageNo As Integer = 0
            AddHandler printDoc.BeginPrint, Sub(sender As Object, e As PrintEventArgs)
                                                nextIndex = 0
                                                pageNo = 0
                                            End Sub
            AddHandler printDoc.PrintPage,
                Sub(sender As Object, e As PrintPageEventArgs)
                    ' Pages before the first wanted one are laid out on a scratch picture only.
                    Do While pageNo + 1 < firstPage AndAlso nextIndex >= 0
                        Using scratch As New Bitmap(1, 1), g As Graphics = Graphics.FromImage(scratch)
                            g.PageUnit = GraphicsUnit.Display
                            nextIndex = DrawPage(g, doc, PointF.Empty, nextIndex)
                        End Using
                        pageNo += 1
                    Loop
                    ' Printer graphics use hundredths of an inch, the unit of the layout.
                    If nextIndex >= 0 Then nextIndex = DrawPage(e.Graphics, doc, New PointF(-e.PageSettings.HardMarginX, -e.PageSettings.HardMarginY), nextIndex)
                    pageNo += 1
                    e.HasMorePages = (nextIndex >= 0) AndAlso (lastPage <= 0 OrElse pageNo < lastPage)
                End Sub
            Return printDoc
        End Function
    End Module

End Namespace
