' Stand-in for the FarPoint Spread grid control (FarPoint.Win.Spread.FpSpread): a Control that
' holds sheets, draws the active sheet as a plain grid with its headers, lets the user move about
' and edit unlocked cells in a plain in-place editor, raises Advance and KeyDown, and prints.
' Written from how src calls it.
Imports System.ComponentModel
Imports FarPoint.Win.Spread.CellType

Namespace FarPoint.Win.Spread

    ''' <summary>The sheets of a spread.</summary>
    Public Class SheetViewCollection
        Private ReadOnly mOwner As FpSpread
        Private ReadOnly mSheets As New List(Of SheetView)

        Friend Sub New(ByVal owner As FpSpread)
            mOwner = owner
        End Sub

        Public Sub AddRange(ByVal sheets() As SheetView)
            For Each sheet In sheets
                sheet.Parent = mOwner
                mSheets.Add(sheet)
            Next
            mOwner.Invalidate()
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return mSheets.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As SheetView
            Get
                Return mSheets(index)
            End Get
        End Property
    End Class

    ''' <summary>The spread control: shows its active sheet.</summary>
    Public Class FpSpread
        Inherits Control
        Implements ISupportInitialize

        ''' <summary>Raised when the user moves on past the last cell (AdvanceNext True) or back before the first.</summary>
        Public Event Advance As EventHandler(Of AdvanceEventArgs)

        Private ReadOnly mSheets As SheetViewCollection
        Private ReadOnly mInputMap As New InputMap()
        Private ReadOnly mVScroll As New VScrollBar()
        Private ReadOnly mHScroll As New HScrollBar()
        Private mActiveSheetIndex As Integer
        Private mAbout As String = ""
        Private mEditModeReplace As Boolean
        Private mHorizontalScrollBarPolicy As ScrollBarPolicy = ScrollBarPolicy.AsNeeded
        Private mVerticalScrollBarPolicy As ScrollBarPolicy = ScrollBarPolicy.AsNeeded
        Private mTextTipAppearance As New TipAppearance()
        Private mVisualStyles As FarPoint.Win.VisualStyles = FarPoint.Win.VisualStyles.Off
        Private mBorderStyle As BorderStyle = BorderStyle.Fixed3D
        Private mClipboardOptions As ClipboardOptions = ClipboardOptions.AllHeaders
        Private mTopRow As Integer
        Private mLeftColumn As Integer
        Private mEditor As Control
        Private mEditRow As Integer
        Private mEditColumn As Integer
        Private mUpdatingScrollBars As Boolean

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            mSheets = New SheetViewCollection(Me)
            BackColor = SystemColors.Control
            mVScroll.Visible = False
            mHScroll.Visible = False
            mVScroll.TabStop = False
            mHScroll.TabStop = False
            AddHandler mVScroll.Scroll, AddressOf ScrollBar_Scroll
            AddHandler mHScroll.Scroll, AddressOf ScrollBar_Scroll
            Controls.Add(mVScroll)
            Controls.Add(mHScroll)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

#Region "Properties"

        Public ReadOnly Property Sheets() As SheetViewCollection
            Get
                Return mSheets
            End Get
        End Property

        ''' <summary>The sheet shown, or Nothing when the spread has none.</summary>
        Public Property ActiveSheet() As SheetView
            Get
                If mActiveSheetIndex < 0 OrElse mActiveSheetIndex >= mSheets.Count Then Return Nothing
                Return mSheets(mActiveSheetIndex)
            End Get
            Set(ByVal value As SheetView)
                For i As Integer = 0 To mSheets.Count - 1
                    If mSheets(i) Is value Then ActiveSheetIndex = i
                Next
            End Set
        End Property

        Public Property ActiveSheetIndex() As Integer
            Get
                Return mActiveSheetIndex
            End Get
            Set(ByVal value As Integer)
                EndEditing(True)
                mActiveSheetIndex = value
                mTopRow = 0
                mLeftColumn = 0
                Invalidate()
            End Set
        End Property

        ''' <summary>The version text the designer writes; kept.</summary>
        Public Property About() As String
            Get
                Return mAbout
            End Get
            Set(ByVal value As String)
                mAbout = If(value, "")
            End Set
        End Property

        ''' <summary>True: typing into a cell replaces its text; False: the typed text is added at the end.</summary>
        Public Property EditModeReplace() As Boolean
            Get
                Return mEditModeReplace
            End Get
            Set(ByVal value As Boolean)
                mEditModeReplace = value
            End Set
        End Property

        Public Property HorizontalScrollBarPolicy() As ScrollBarPolicy
            Get
                Return mHorizontalScrollBarPolicy
            End Get
            Set(ByVal value As ScrollBarPolicy)
                mHorizontalScrollBarPolicy = value
                Invalidate()
            End Set
        End Property

        Public Property VerticalScrollBarPolicy() As ScrollBarPolicy
            Get
                Return mVerticalScrollBarPolicy
            End Get
            Set(ByVal value As ScrollBarPolicy)
                mVerticalScrollBarPolicy = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Kept; no tips are shown.</summary>
        Public Property TextTipAppearance() As TipAppearance
            Get
                Return mTextTipAppearance
            End Get
            Set(ByVal value As TipAppearance)
                mTextTipAppearance = value
            End Set
        End Property

        ''' <summary>Kept; the grid is always drawn plain.</summary>
        Public Property VisualStyles() As FarPoint.Win.VisualStyles
            Get
                Return mVisualStyles
            End Get
            Set(ByVal value As FarPoint.Win.VisualStyles)
                mVisualStyles = value
            End Set
        End Property

        Public Property BorderStyle() As BorderStyle
            Get
                Return mBorderStyle
            End Get
            Set(ByVal value As BorderStyle)
                mBorderStyle = value
                PerformLayout()
                Invalidate()
            End Set
        End Property

        ''' <summary>Ctrl+C copies the active cell's text; AllHeaders puts its column label on the line before.</summary>
        Public Property ClipboardOptions() As ClipboardOptions
            Get
                Return mClipboardOptions
            End Get
            Set(ByVal value As ClipboardOptions)
                mClipboardOptions = value
            End Set
        End Property

        ''' <summary>The key map the control looks a pressed key up in before its own keys.</summary>
        Public Function GetInputMap(ByVal mode As InputMapMode) As InputMap
            ' The mode argument is ignored and the same map is returned for every mode, unlike
            ' Spread, which keeps a separate input map for each InputMapMode. A key mapped through
            ' either mode therefore applies whether the grid itself or an editor inside it has the
            ' focus.
            Return mInputMap
        End Function

#End Region

#Region "Viewport"

        ''' <summary>Scrolls the view so that the given row is the first scrolling row shown.</summary>
        Public Sub SetViewportTopRow(ByVal rowViewportIndex As Integer, ByVal columnViewportIndex As Integer, ByVal row As Integer)
            ' Both viewport indices are ignored because this stub draws a single viewport, whereas
            ' Spread can split a sheet into several viewports and scrolls only the one named. The
            ' row is not checked against the row count here; ComputeLayout clamps it when drawing.
            mTopRow = Math.Max(0, row)
            Invalidate()
        End Sub

        ''' <summary>Scrolls the view so that the given column is the first shown.</summary>
        Public Sub SetViewportLeftColumn(ByVal rowViewportIndex As Integer, ByVal columnViewportIndex As Integer, ByVal column As Integer)
            ' The viewport indices are ignored here as well, unlike Spread, which scrolls only the
            ' named column viewport.
            mLeftColumn = Math.Max(0, column)
            Invalidate()
        End Sub

        ''' <summary>Makes a viewport the active one; the grid has a single viewport.</summary>
        Public Sub SetActiveViewport(ByVal sheetIndex As Integer, ByVal rowViewportIndex As Integer, ByVal columnViewportIndex As Integer)
            ' This only repaints and keeps no viewport state, unlike Spread, where the named
            ' viewport becomes the active one.
            Invalidate()
        End Sub

#End Region

#Region "Layout"

        ''' <summary>Where the parts of the active sheet lie, in unzoomed units from the grid's top left.</summary>
        Private Class ViewLayout
            Public Renderer As SheetRenderer
            Public Zoom As Single = 1
            Public Origin As PointF
            Public HeaderHeight As Single
            Public RowHeaderWidth As Single
            Public ViewWidth As Single
            Public ViewHeight As Single
            Public FrozenRows As Integer
            Public FrozenHeight As Single
            Public TopRow As Integer
            Public LastRow As Integer
            Public LeftColumn As Integer
            Public LastColumn As Integer
        End Class

        Private Function BorderWidth() As Integer
            Select Case mBorderStyle
                Case BorderStyle.FixedSingle
                    Return 1
                Case BorderStyle.Fixed3D
                    Return 2
            End Select
            Return 0
        End Function

        ''' <summary>The area the grid is drawn in, less the border and the scroll bars shown.</summary>
        Private Function GridArea() As Rectangle
            Dim b As Integer = BorderWidth()
            Dim area As New Rectangle(b, b, Math.Max(0, ClientSize.Width - 2 * b), Math.Max(0, ClientSize.Height - 2 * b))
            If mVScroll.Visible Then area.Width = Math.Max(0, area.Width - mVScroll.Width)
            If mHScroll.Visible Then area.Height = Math.Max(0, area.Height - mHScroll.Height)
            Return area
        End Function

        Private Function ComputeLayout(ByVal sheet As SheetView) As ViewLayout
            Dim layout As New ViewLayout()
            layout.Renderer = New SheetRenderer(sheet, True, True)
            layout.Zoom = sheet.ZoomFactor
            Dim area As Rectangle = GridArea()
            layout.Origin = New PointF(area.X / layout.Zoom, area.Y / layout.Zoom)
            layout.ViewWidth = area.Width / layout.Zoom
            layout.ViewHeight = area.Height / layout.Zoom
            layout.HeaderHeight = layout.Renderer.HeaderHeight()
            layout.RowHeaderWidth = layout.Renderer.RowHeaderWidth()
            layout.FrozenRows = Math.Min(sheet.FrozenRowCount, sheet.RowCount)
            layout.FrozenHeight = layout.Renderer.RowOffset(0, layout.FrozenRows)
            layout.TopRow = Math.Max(layout.FrozenRows, Math.Min(mTopRow, sheet.RowCount - 1))
            Dim bottom As Single = layout.HeaderHeight + layout.FrozenHeight
            layout.LastRow = layout.TopRow - 1
            While layout.LastRow + 1 < sheet.RowCount AndAlso bottom < layout.ViewHeight
                layout.LastRow += 1
                bottom += layout.Renderer.RowHeight(layout.LastRow)
            End While
            layout.LeftColumn = Math.Max(0, Math.Min(mLeftColumn, sheet.ColumnCount - 1))
            Dim right As Single = layout.RowHeaderWidth
            layout.LastColumn = layout.LeftColumn - 1
            While layout.LastColumn + 1 < sheet.ColumnCount AndAlso right < layout.ViewWidth
                layout.LastColumn += 1
                right += layout.Renderer.ColumnWidth(layout.LastColumn)
            End While
            Return layout
        End Function

        ''' <summary>Shows, hides and sets the scroll bars for the active sheet.</summary>
        Private Sub UpdateScrollBars()
            If mUpdatingScrollBars Then Exit Sub
            mUpdatingScrollBars = True
            Try
                Dim sheet As SheetView = ActiveSheet
                Dim needV As Boolean = False
                Dim needH As Boolean = False
                If sheet IsNot Nothing Then
                    Dim renderer As New SheetRenderer(sheet, True, True)
                    Dim zoom As Single = sheet.ZoomFactor
                    Dim b As Integer = BorderWidth()
                    Dim frozen As Integer = Math.Min(sheet.FrozenRowCount, sheet.RowCount)
                    Dim totalHeight As Single = (renderer.HeaderHeight() + renderer.RowOffset(0, sheet.RowCount)) * zoom
                    Dim totalWidth As Single = (renderer.RowHeaderWidth() + renderer.ColumnOffset(0, sheet.ColumnCount)) * zoom
                    Dim width As Integer = ClientSize.Width - 2 * b
                    Dim height As Integer = ClientSize.Height - 2 * b
                    For pass As Integer = 1 To 2
                        ' Only AsNeeded can show a bar, so Always hides it just as Never does. In
                        ' Spread, Always keeps the scroll bar shown whatever the size of the
                        ' sheet.
                        needV = mVerticalScrollBarPolicy = ScrollBarPolicy.AsNeeded AndAlso totalHeight > height - If(needH, mHScroll.Height, 0)
                        needH = mHorizontalScrollBarPolicy = ScrollBarPolicy.AsNeeded AndAlso totalWidth > width - If(needV, mVScroll.Width, 0)
                    Next
                    If needV Then
                        mVScroll.Minimum = frozen
                        mVScroll.Maximum = Math.Max(frozen, sheet.RowCount - 1)
                        mVScroll.LargeChange = Math.Max(1, CInt(Math.Floor((height / zoom - renderer.HeaderHeight() - renderer.RowOffset(0, frozen)) / Math.Max(1.0F, renderer.RowHeight(frozen)))))
                        mVScroll.SmallChange = 1
                        mVScroll.Value = Math.Max(mVScroll.Minimum, Math.Min(mTopRow, mVScroll.Maximum))
                    ElseIf mTopRow > 0 AndAlso totalHeight <= height Then
                        mTopRow = 0
                    End If
                    If needH Then
                        mHScroll.Minimum = 0
                        mHScroll.Maximum = Math.Max(0, sheet.ColumnCount - 1)
                        mHScroll.LargeChange = 1
                        mHScroll.SmallChange = 1
                        mHScroll.Value = Math.Max(0, Math.Min(mLeftColumn, mHScroll.Maximum))
                    ElseIf mLeftColumn > 0 AndAlso totalWidth <= width Then
                        mLeftColumn = 0
                    End If
                    mVScroll.SetBounds(ClientSize.Width - b - mVScroll.Width, b, mVScroll.Width, Math.Max(0, height - If(needH, mHScroll.Height, 0)))
                    mHScroll.SetBounds(b, ClientSize.Height - b - mHScroll.Height, Math.Max(0, width - If(needV, mVScroll.Width, 0)), mHScroll.Height)
                End If
                If mVScroll.Visible <> needV Then mVScroll.Visible = needV
                If mHScroll.Visible <> needH Then mHScroll.Visible = needH
            Finally
                mUpdatingScrollBars = False
            End Try
        End Sub

        Private Sub ScrollBar_Scroll(ByVal sender As Object, ByVal e As ScrollEventArgs)
            EndEditing(True)
            If sender Is mVScroll Then
                mTopRow = e.NewValue
            Else
                mLeftColumn = e.NewValue
            End If
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            Dim sheet As SheetView = ActiveSheet
            If sheet Is Nothing OrElse Not mVScroll.Visible Then Exit Sub
            EndEditing(True)
            Dim layout As ViewLayout = ComputeLayout(sheet)
            mTopRow = Math.Max(layout.FrozenRows, Math.Min(layout.TopRow - Math.Sign(e.Delta) * 3, sheet.RowCount - 1))
            Invalidate()
        End Sub

        ''' <summary>The cell (the one whose span covers it) under a point of the control, or False when none.</summary>
        Private Function HitTest(ByVal point As Point, ByRef row As Integer, ByRef column As Integer) As Boolean
            Dim sheet As SheetView = ActiveSheet
            If sheet Is Nothing Then Return False
            Dim layout As ViewLayout = ComputeLayout(sheet)
            Dim x As Single = point.X / layout.Zoom - layout.Origin.X - layout.RowHeaderWidth
            Dim y As Single = point.Y / layout.Zoom - layout.Origin.Y - layout.HeaderHeight
            If x < 0 OrElse y < 0 OrElse x >= layout.ViewWidth - layout.RowHeaderWidth OrElse y >= layout.ViewHeight - layout.HeaderHeight Then Return False
            row = -1
            If y < layout.FrozenHeight Then
                Dim top As Single = 0
                For r As Integer = 0 To layout.FrozenRows - 1
                    top += layout.Renderer.RowHeight(r)
                    If y < top Then row = r : Exit For
                Next
            Else
                Dim top As Single = layout.FrozenHeight
                For r As Integer = layout.TopRow To layout.LastRow
                    top += layout.Renderer.RowHeight(r)
                    If y < top Then row = r : Exit For
                Next
            End If
            column = -1
            Dim left As Single = 0
            For c As Integer = layout.LeftColumn To layout.LastColumn
                left += layout.Renderer.ColumnWidth(c)
                If x < left Then column = c : Exit For
            Next
            If row < 0 OrElse column < 0 Then Return False
            layout.Renderer.AnchorOf(row, column)
            Return True
        End Function

        ''' <summary>Where a cell lies on the control (zoomed), or an empty rectangle when it is out of view.</summary>
        Private Function CellRectangle(ByVal row As Integer, ByVal column As Integer) As Rectangle
            Dim sheet As SheetView = ActiveSheet
            If sheet Is Nothing Then Return Rectangle.Empty
            Dim layout As ViewLayout = ComputeLayout(sheet)
            Dim firstRow As Integer = If(row < layout.FrozenRows, 0, layout.TopRow)
            Dim top As Single = layout.Origin.Y + layout.HeaderHeight + If(row < layout.FrozenRows, 0, layout.FrozenHeight)
            Dim bounds As RectangleF = layout.Renderer.CellBounds(row, column, firstRow, layout.LeftColumn, layout.Origin.X + layout.RowHeaderWidth, top)
            Return Rectangle.Round(New RectangleF(bounds.X * layout.Zoom, bounds.Y * layout.Zoom, bounds.Width * layout.Zoom, bounds.Height * layout.Zoom))
        End Function

        ''' <summary>Scrolls so that a cell is in view.</summary>
        Private Sub ScrollIntoView(ByVal row As Integer, ByVal column As Integer)
            Dim sheet As SheetView = ActiveSheet
            If sheet Is Nothing Then Exit Sub
            Dim layout As ViewLayout = ComputeLayout(sheet)
            If row >= layout.FrozenRows Then
                If row < layout.TopRow Then
                    mTopRow = row
                ElseIf row >= layout.LastRow AndAlso layout.LastRow > layout.TopRow Then
                    Dim rowBottom As Single = layout.HeaderHeight + layout.FrozenHeight + layout.Renderer.RowOffset(layout.TopRow, row + 1)
                    Dim top As Integer = layout.TopRow
                    While rowBottom > layout.ViewHeight AndAlso top < row
                        rowBottom -= layout.Renderer.RowHeight(top)
                        top += 1
                    End While
                    mTopRow = top
                End If
            End If
            If column < layout.LeftColumn Then
                mLeftColumn = column
            ElseIf column >= layout.LastColumn AndAlso layout.LastColumn > layout.LeftColumn Then
                Dim columnRight As Single = layout.RowHeaderWidth + layout.Renderer.ColumnOffset(layout.LeftColumn, column + 1)
                mLeftColumn = layout.LeftColumn
                While columnRight > layout.ViewWidth AndAlso mLeftColumn < column
                    columnRight -= layout.Renderer.ColumnWidth(mLeftColumn)
                    mLeftColumn += 1
                End While
            End If
        End Sub

#End Region

#Region "Painting"

        Friend Sub OnSheetChanged(ByVal sheet As SheetView)
            If sheet Is ActiveSheet Then Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim sheet As SheetView = ActiveSheet
            If sheet IsNot Nothing Then
                UpdateScrollBars()
                Dim layout As ViewLayout = ComputeLayout(sheet)
                Dim g As Graphics = e.Graphics
                Dim state = g.Save()
                g.SetClip(GridArea(), Drawing2D.CombineMode.Intersect)
                g.ScaleTransform(layout.Zoom, layout.Zoom)
                Dim renderer As SheetRenderer = layout.Renderer
                Dim left As Single = layout.Origin.X
                Dim top As Single = layout.Origin.Y
                If sheet.GrayAreaBackColor.A > 0 Then
                    Using gray As New SolidBrush(sheet.GrayAreaBackColor)
                        g.FillRectangle(gray, left, top, layout.ViewWidth, layout.ViewHeight)
                    End Using
                End If
                If layout.RowHeaderWidth > 0 AndAlso layout.HeaderHeight > 0 Then renderer.DrawCorner(g, left, top)
                renderer.DrawColumnHeader(g, layout.LeftColumn, layout.LastColumn, left + layout.RowHeaderWidth, top)
                Dim cellsTop As Single = top + layout.HeaderHeight
                renderer.DrawRowHeader(g, 0, layout.FrozenRows - 1, left, cellsTop)
                renderer.DrawCells(g, 0, layout.FrozenRows - 1, layout.LeftColumn, layout.LastColumn, left + layout.RowHeaderWidth, cellsTop)
                renderer.DrawRowHeader(g, layout.TopRow, layout.LastRow, left, cellsTop + layout.FrozenHeight)
                renderer.DrawCells(g, layout.TopRow, layout.LastRow, layout.LeftColumn, layout.LastColumn, left + layout.RowHeaderWidth, cellsTop + layout.FrozenHeight)
                g.Restore(state)
                If sheet.HasSelection AndAlso sheet.ActiveRowIndex < sheet.RowCount AndAlso sheet.ActiveColumnIndex < sheet.ColumnCount Then
                    Dim active As Rectangle = CellRectangle(sheet.ActiveRowIndex, sheet.ActiveColumnIndex)
                    Dim clip As Rectangle = GridArea()
                    If active.IntersectsWith(clip) Then
                        Dim state2 = g.Save()
                        g.SetClip(clip, Drawing2D.CombineMode.Intersect)
                        Using pen As New Pen(SystemColors.Highlight, 2)
                            g.DrawRectangle(pen, active.X + 1, active.Y + 1, active.Width - 2, active.Height - 2)
                        End Using
                        g.Restore(state2)
                    End If
                End If
            End If
            Select Case mBorderStyle
                Case BorderStyle.FixedSingle
                    ControlPaint.DrawBorder(e.Graphics, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
                Case BorderStyle.Fixed3D
                    ControlPaint.DrawBorder3D(e.Graphics, ClientRectangle, Border3DStyle.Sunken)
            End Select
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            EndEditing(True)
            Invalidate()
        End Sub

#End Region

#Region "Moving about"

        Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
            Select Case keyData And Keys.KeyCode
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.Tab, Keys.Enter, Keys.Escape, Keys.Home, Keys.End, Keys.PageUp, Keys.PageDown
                    Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        ''' <summary>Typed characters are the grid's (they start editing), not the form's shortcut letters.</summary>
        Protected Overrides Function IsInputChar(ByVal charCode As Char) As Boolean
            Return True
        End Function

        ''' <summary>While a cell is edited, Enter, Tab and Escape reach the spread here rather than the form.</summary>
        Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
            If mEditor IsNot Nothing Then
                Select Case keyData
                    Case Keys.Enter
                        EndEditing(True)
                        MoveDown()
                        Return True
                    Case Keys.Tab
                        EndEditing(True)
                        MoveNext()
                        Return True
                    Case Keys.Shift Or Keys.Tab
                        EndEditing(True)
                        MovePrevious()
                        Return True
                    Case Keys.Escape
                        EndEditing(False)
                        Return True
                End Select
            End If
            Return MyBase.ProcessDialogKey(keyData)
        End Function

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled Then Exit Sub
            Dim sheet As SheetView = ActiveSheet
            If sheet Is Nothing OrElse sheet.RowCount = 0 OrElse sheet.ColumnCount = 0 Then Exit Sub
            Dim action As SpreadActions
            If mInputMap.TryGetAction(e.KeyData, action) Then
                If action = SpreadActions.StartEditing Then StartEditing(Nothing)
                e.Handled = True
                Exit Sub
            End If
            Dim row As Integer = sheet.ActiveRowIndex
            Dim column As Integer = sheet.ActiveColumnIndex
            Select Case e.KeyData
                Case Keys.Up
                    GoTo_(row - 1, column)
                Case Keys.Down
                    GoTo_(row + 1, column)
                Case Keys.Left
                    GoTo_(row, column - 1)
                Case Keys.Right
                    GoTo_(row, column + 1)
                Case Keys.Home
                    GoTo_(row, 0)
                Case Keys.End
                    GoTo_(row, sheet.ColumnCount - 1)
                Case Keys.PageUp
                    ' PageUp and PageDown move a fixed ten rows, unlike Spread, which moves by the
                    ' number of rows visible in the view.
                    GoTo_(row - 10, column)
                Case Keys.PageDown
                    GoTo_(row + 10, column)
                Case Keys.Tab
                    MoveNext()
                Case Keys.Shift Or Keys.Tab
                    MovePrevious()
                Case Keys.Enter
                    MoveDown()
                Case Keys.Space
                    If TypeOf sheet.Cells.Get(row, column).EffectiveCellType Is CheckBoxCellType AndAlso sheet.CanEdit(row, column) Then ToggleCheck(row, column)
                Case Keys.Control Or Keys.C
                    CopyActiveCell()
                Case Else
                    Exit Sub
            End Select
            e.Handled = True
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse Char.IsControl(e.KeyChar) Then Exit Sub
            Dim sheet As SheetView = ActiveSheet
            If sheet Is Nothing OrElse Not sheet.CanEdit(sheet.ActiveRowIndex, sheet.ActiveColumnIndex) Then Exit Sub
            Dim cell As Cell = sheet.Cells.Get(sheet.ActiveRowIndex, sheet.ActiveColumnIndex)
            If TypeOf cell.EffectiveCellType Is CheckBoxCellType Then Exit Sub
            If Not cell.EffectiveCellType.AcceptsChar(e.KeyChar) Then
                e.Handled = True
                Exit Sub
            End If
            StartEditing(If(mEditModeReplace, e.KeyChar.ToString(), cell.Text & e.KeyChar))
            e.Handled = True
        End Sub

        ''' <summary>Makes a cell active, within the sheet, and brings it into view.</summary>
        Private Sub GoTo_(ByVal row As Integer, ByVal column As Integer)
            Dim sheet As SheetView = ActiveSheet
            If sheet Is Nothing OrElse sheet.RowCount = 0 OrElse sheet.ColumnCount = 0 Then Exit Sub
            row = Math.Max(0, Math.Min(row, sheet.RowCount - 1))
            column = Math.Max(0, Math.Min(column, sheet.ColumnCount - 1))
            sheet.SelectCell(row, column)
            ScrollIntoView(row, column)
            Invalidate()
        End Sub

        Private Function NextVisibleColumn(ByVal sheet As SheetView, ByVal column As Integer, ByVal stepBy As Integer) As Integer
            Dim c As Integer = column + stepBy
            While c >= 0 AndAlso c < sheet.ColumnCount AndAlso Not sheet.Columns.Find(c).Visible
                c += stepBy
            End While
            Return c
        End Function

        ''' <summary>Tab: the next cell to the right, then the first of the next row; past the last cell, Advance.</summary>
        Private Sub MoveNext()
            Dim sheet As SheetView = ActiveSheet
            If sheet Is Nothing Then Exit Sub
            Dim row As Integer = sheet.ActiveRowIndex
            Dim column As Integer = NextVisibleColumn(sheet, sheet.ActiveColumnIndex, 1)
            If column >= sheet.ColumnCount Then
                row += 1
                column = NextVisibleColumn(sheet, -1, 1)
            End If
            If row >= sheet.RowCount Then
                RaiseEvent Advance(Me, New AdvanceEventArgs(True))
                If row >= sheet.RowCount Then Exit Sub
            End If
            GoTo_(row, column)
        End Sub

        ''' <summary>Shift+Tab: the next cell to the left, then the last of the row above; before the first cell, Advance.</summary>
        Private Sub MovePrevious()
            Dim sheet As SheetView = ActiveSheet
            If sheet Is Nothing Then Exit Sub
            Dim row As Integer = sheet.ActiveRowIndex
            Dim column As Integer = NextVisibleColumn(sheet, sheet.ActiveColumnIndex, -1)
            If column < 0 Then
                row -= 1
                column = NextVisibleColumn(sheet, sheet.ColumnCount, -1)
            End If
            If row < 0 Then
                RaiseEvent Advance(Me, New AdvanceEventArgs(False))
                Exit Sub
            End If
            GoTo_(row, column)
        End Sub

        ''' <summary>Enter: the cell below; below the last row, Advance.</summary>
        Private Sub MoveDown()
            Dim sheet As SheetView = ActiveSheet
            If sheet Is Nothing Then Exit Sub
            Dim row As Integer = sheet.ActiveRowIndex + 1
            If row >= sheet.RowCount Then
                RaiseEvent Advance(Me, New AdvanceEventArgs(True))
                If row >= sheet.RowCount Then Exit Sub
            End If
            GoTo_(row, sheet.ActiveColumnIndex)
        End Sub

        ''' <summary>
        ''' Only the active cell is copied, unlike Spread, which copies the whole selected range as
        ''' tab-separated rows. Any option other than NoHeaders adds the column label, so
        ''' ColumnHeaders, RowHeaders and AllHeaders all give the same result here. When the
        ''' resulting text is empty, the clipboard is left unchanged.
        ''' </summary>
        Private Sub CopyActiveCell()
            Dim sheet As SheetView = ActiveSheet
            Dim text As String = sheet.Cells.Get(sheet.ActiveRowIndex, sheet.ActiveColumnIndex).Text
            If mClipboardOptions <> ClipboardOptions.NoHeaders Then text = sheet.Columns.Get(sheet.ActiveColumnIndex).Label & vbCrLf & text
            If text.Length > 0 Then Clipboard.SetText(text)
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            EndEditing(True)
            Focus()
            Dim row, column As Integer
            If e.Button <> MouseButtons.Left OrElse Not HitTest(e.Location, row, column) Then Exit Sub
            Dim sheet As SheetView = ActiveSheet
            sheet.SelectCell(row, column)
            ' A single left click on any editable cell that is not a check box opens the editor at
            ' once. In Spread, a click by default only selects the cell, and editing starts on a
            ' double click or when a key is typed.
            If sheet.CanEdit(row, column) Then
                If TypeOf sheet.Cells.Get(row, column).EffectiveCellType Is CheckBoxCellType Then
                    ToggleCheck(row, column)
                Else
                    StartEditing(Nothing)
                End If
            End If
        End Sub

        Private Sub ToggleCheck(ByVal row As Integer, ByVal column As Integer)
            Dim cell As Cell = ActiveSheet.Cells.Get(row, column)
            cell.Value = Not CheckBoxCellType.IsChecked(cell.Value)
        End Sub

#End Region

#Region "Editing"

        ''' <summary>Opens the in-place editor on the active cell, holding the given text (Nothing: the cell's text).</summary>
        Private Sub StartEditing(ByVal startText As String)
            Dim sheet As SheetView = ActiveSheet
            If sheet Is Nothing Then Exit Sub
            Dim row As Integer = sheet.ActiveRowIndex
            Dim column As Integer = sheet.ActiveColumnIndex
            If Not sheet.CanEdit(row, column) Then Exit Sub
            EndEditing(True)
            ScrollIntoView(row, column)
            Dim cell As Cell = sheet.Cells.Get(row, column)
            Dim cellType As BaseCellType = cell.EffectiveCellType
            If TypeOf cellType Is CheckBoxCellType Then Exit Sub
            Dim bounds As Rectangle = CellRectangle(row, column)
            Dim editor As Control
            Dim combo As ComboBoxCellType = TryCast(cellType, ComboBoxCellType)
            If combo IsNot Nothing Then
                Dim box As New ComboBox()
                box.DropDownStyle = ComboBoxStyle.DropDown
                box.Items.AddRange(combo.Items)
                editor = box
            Else
                Dim box As New TextBox()
                box.BorderStyle = BorderStyle.None
                Dim textType As TextCellType = TryCast(cellType, TextCellType)
                If textType IsNot Nothing Then
                    box.MaxLength = textType.MaxLength
                    box.Multiline = textType.Multiline
                End If
                editor = box
            End If
            editor.Font = sheet.CellFont(cell, column)
            editor.Text = If(startText, cell.Text)
            editor.Bounds = Rectangle.Inflate(bounds, -2, -2)
            AddHandler editor.KeyPress, AddressOf Editor_KeyPress
            AddHandler editor.LostFocus, AddressOf Editor_LostFocus
            mEditor = editor
            mEditRow = row
            mEditColumn = column
            Controls.Add(editor)
            editor.BringToFront()
            editor.Focus()
            Dim textBox As TextBox = TryCast(editor, TextBox)
            If textBox IsNot Nothing Then
                textBox.SelectionStart = textBox.TextLength
                textBox.SelectionLength = 0
            End If
        End Sub

        ''' <summary>Closes the editor; with commit changed text becomes the cell's (raising CellChanged when the value changes).</summary>
        Friend Sub EndEditing(ByVal commit As Boolean)
            Dim editor As Control = mEditor
            If editor Is Nothing Then Exit Sub
            mEditor = Nothing
            Dim text As String = editor.Text
            RemoveHandler editor.KeyPress, AddressOf Editor_KeyPress
            RemoveHandler editor.LostFocus, AddressOf Editor_LostFocus
            ' The grid takes the focus before the editor goes, so its removal passes the focus nowhere else.
            If editor.Focused Then Focus()
            Controls.Remove(editor)
            editor.Dispose()
            Dim sheet As SheetView = ActiveSheet
            If commit AndAlso sheet IsNot Nothing AndAlso mEditRow < sheet.RowCount AndAlso mEditColumn < sheet.ColumnCount Then
                Dim cell As Cell = sheet.Cells.Get(mEditRow, mEditColumn)
                If text <> cell.Text Then cell.Text = text
            End If
            Invalidate()
        End Sub

        Private Sub Editor_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
            Dim sheet As SheetView = ActiveSheet
            If sheet Is Nothing Then Exit Sub
            If Not sheet.Cells.Get(mEditRow, mEditColumn).EffectiveCellType.AcceptsChar(e.KeyChar) Then e.Handled = True
        End Sub

        Private Sub Editor_LostFocus(ByVal sender As Object, ByVal e As EventArgs)
            If sender Is mEditor AndAlso Not (TypeOf sender Is ComboBox AndAlso CType(sender, ComboBox).DroppedDown) Then EndEditing(True)
        End Sub

#End Region

#Region "Printing"

        ''' <summary>Prints a sheet as its PrintInfo says: a preview, or straight to the printer (asking first with ShowPrintDialog).</summary>
        Public Sub PrintSheet(ByVal sheetIndex As Integer)
            EndEditing(True)
            ' A negative index prints only the active sheet, unlike Spread, where -1 prints every
            ' sheet.
            Dim sheet As SheetView = If(sheetIndex < 0, ActiveSheet, mSheets(sheetIndex))
            If sheet Is Nothing Then Exit Sub
            Dim printer As New SheetPrinter(sheet, Me)
            printer.Run()
        End Sub

#End Region

    End Class

End Namespace
