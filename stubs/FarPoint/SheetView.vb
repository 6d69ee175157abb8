' Stand-in for the sheet of the FarPoint Spread grid control (FarPoint.Win.Spread.SheetView):
' rows and columns of cells, headers, a bound DataTable, the CellChanged event, and SaveHtml.
' Written from how src calls it.
Imports System.ComponentModel
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Text
Imports FarPoint.Win.Spread.CellType

Namespace FarPoint.Win.Spread

    ''' <summary>One sheet of a spread: its cells, columns, rows and headers.</summary>
    Public Class SheetView
        Implements ISupportInitialize

        ''' <summary>Raised when a cell's value changes, by the user or by code.</summary>
        Public Event CellChanged As EventHandler(Of SheetViewEventArgs)

        Private mCells As CellCollection
        Private mColumns As ColumnCollection
        Private mRows As RowCollection
        Private mColumnHeader As ColumnHeader
        Private mRowHeader As RowHeader
        Private mSheetCornerStyle As StyleInfo
        Private mPrintInfo As PrintInfo
        Private mRowCount As Integer
        Private mColumnCount As Integer
        Private mSheetName As String
        Private mReferenceStyle As Model.ReferenceStyle
        Private mDataSource As Object
        Private mBoundRowCount As Integer
        Private mDataAutoCellTypes As Boolean
        Private mDataAutoHeadings As Boolean
        Private mDataAutoSizeColumns As Boolean
        Private mGrayAreaBackColor As Color
        Private mLockBackColor As Color
        Private mGroupBarBackColor As Color
        Private mHorizontalGridLine As GridLine
        Private mVerticalGridLine As GridLine
        Private mFrozenRowCount As Integer
        Private mProtect As Boolean
        Private mZoomFactor As Single
        Private mOperationMode As OperationMode
        Private mActiveRow As Integer
        Private mActiveColumn As Integer
        Private mHasSelection As Boolean
        Private mInitializing As Integer
        Private mParent As FpSpread

        Public Sub New()
            Reset()
        End Sub

        ''' <summary>Empties the sheet and puts every setting back to its starting value.</summary>
        Public Sub Reset()
            mCells = New CellCollection(Me, False)
            mColumns = New ColumnCollection(Me, True, 60.0F, Function() mColumnCount)
            mRows = New RowCollection(Me, 20.0F, Function() mRowCount, Sub(n) Me.RowCount = n)
            mColumnHeader = New ColumnHeader(Me)
            mRowHeader = New RowHeader(Me)
            mSheetCornerStyle = New StyleInfo(Me)
            mPrintInfo = New PrintInfo()
            mRowCount = 0
            mColumnCount = 0
            mSheetName = "Sheet1"
            mReferenceStyle = Model.ReferenceStyle.A1
            mDataSource = Nothing
            mBoundRowCount = 0
            mDataAutoCellTypes = True
            mDataAutoHeadings = True
            mDataAutoSizeColumns = True
            mGrayAreaBackColor = SystemColors.ControlDark
            mLockBackColor = Color.Empty
            mGroupBarBackColor = SystemColors.ControlDark
            mHorizontalGridLine = New GridLine(GridLineType.Flat, Color.LightGray)
            mVerticalGridLine = New GridLine(GridLineType.Flat, Color.LightGray)
            mFrozenRowCount = 0
            mProtect = True
            mZoomFactor = 1.0F
            mOperationMode = OperationMode.Normal
            mActiveRow = 0
            mActiveColumn = 0
            mHasSelection = False
            Invalidate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInitializing += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If mInitializing > 0 Then mInitializing -= 1
            Invalidate()
        End Sub

#Region "Parts"

        Public ReadOnly Property Cells() As CellCollection
            Get
                Return mCells
            End Get
        End Property

        Public ReadOnly Property Columns() As ColumnCollection
            Get
                Return mColumns
            End Get
        End Property

        Public ReadOnly Property Rows() As RowCollection
            Get
                Return mRows
            End Get
        End Property

        Public ReadOnly Property ColumnHeader() As ColumnHeader
            Get
                Return mColumnHeader
            End Get
        End Property

        Public ReadOnly Property RowHeader() As RowHeader
            Get
                Return mRowHeader
            End Get
        End Property

        Public ReadOnly Property SheetCornerStyle() As StyleInfo
            Get
                Return mSheetCornerStyle
            End Get
        End Property

        Public ReadOnly Property PrintInfo() As PrintInfo
            Get
                Return mPrintInfo
            End Get
        End Property

#End Region

#Region "Size"

        ''' <summary>
        ''' The number of rows. Lowering it drops the rows (values and settings) past the new end;
        ''' while a table is bound, its rows are never dropped (the count stays at least the table's).
        ''' </summary>
        Public Property RowCount() As Integer
            Get
                Return mRowCount
            End Get
            Set(ByVal value As Integer)
                If value < 0 Then Throw New ArgumentOutOfRangeException("value")
                If mDataSource IsNot Nothing Then value = Math.Max(value, mBoundRowCount)
                If value < mRowCount Then
                    mCells.Trim(value, Integer.MaxValue)
                    mRows.Trim(value)
                End If
                mRowCount = value
                If mActiveRow >= mRowCount Then mActiveRow = Math.Max(0, mRowCount - 1)
                Invalidate()
            End Set
        End Property

        ''' <summary>The number of columns. Lowering it drops the columns past the new end.</summary>
        Public Property ColumnCount() As Integer
            Get
                Return mColumnCount
            End Get
            Set(ByVal value As Integer)
                If value < 0 Then Throw New ArgumentOutOfRangeException("value")
                If value < mColumnCount Then
                    mCells.Trim(Integer.MaxValue, value)
                    mColumns.Trim(value)
                    mColumnHeader.Cells.Trim(Integer.MaxValue, value)
                End If
                mColumnCount = value
                If mActiveColumn >= mColumnCount Then mActiveColumn = Math.Max(0, mColumnCount - 1)
                Invalidate()
            End Set
        End Property

        ''' <summary>One past the last row that holds a value (0 for an empty sheet).</summary>
        Public ReadOnly Property NonEmptyRowCount() As Integer
            Get
                Dim count As Integer = 0
                For Each c In mCells.AllCells
                    If c.RowIndex < mRowCount AndAlso c.ColumnIndex < mColumnCount AndAlso c.RowIndex >= count AndAlso c.HasValue Then
                        count = c.RowIndex + 1
                    End If
                Next
                Return count
            End Get
        End Property

#End Region

#Region "Data binding"

        ''' <summary>
        ''' Binding a DataTable (or a DataView) fills the sheet with its rows and columns: RowCount and
        ''' ColumnCount become the table's, and each cell holds the field's value (DBNull as empty). With
        ''' DataAutoHeadings the column labels become the field names, with DataAutoCellTypes number,
        ''' date and yes/no fields get number, date and check box cells, and with DataAutoSizeColumns
        ''' each column is sized to its content. The sheet keeps its own copy: later edits of the
        ''' cells do not reach the table. Setting Nothing unbinds and keeps the cells.
        ''' </summary>
        Public Property DataSource() As Object
            Get
                Return mDataSource
            End Get
            Set(ByVal value As Object)
                Dim table As DataTable = Nothing
                If TypeOf value Is DataTable Then
                    table = CType(value, DataTable)
                ElseIf TypeOf value Is DataView Then
                    table = CType(value, DataView).ToTable()
                ElseIf value IsNot Nothing Then
                    ' Only a DataTable or a DataView is accepted, and anything else throws. Spread
                    ' itself can also bind other list sources, such as a DataSet.
                    Throw New ArgumentException("DataSource takes a DataTable or a DataView.", "value")
                End If
                mDataSource = Nothing
                mBoundRowCount = 0
                If table IsNot Nothing Then Bind(table)
                mDataSource = value
            End Set
        End Property

        Private Sub Bind(ByVal table As DataTable)
            mCells.Trim(0, 0)
            Me.RowCount = table.Rows.Count
            mBoundRowCount = table.Rows.Count
            Me.ColumnCount = table.Columns.Count
            For c As Integer = 0 To table.Columns.Count - 1
                Dim dataColumn As DataColumn = table.Columns(c)
                If mDataAutoHeadings Then mColumns.Get(c).Label = dataColumn.ColumnName
                If mDataAutoCellTypes Then
                    Dim autoType As BaseCellType = CellTypeFor(dataColumn.DataType)
                    If autoType IsNot Nothing Then mColumns.Get(c).CellType = autoType
                End If
                For r As Integer = 0 To table.Rows.Count - 1
                    ' Field values are copied into the cells once. Spread's own bound sheet stays
                    ' tied to its data source, so edits there reach the data, but edits here do
                    ' not.
                    mCells.Get(r, c).LoadValue(table.Rows(r)(c))
                Next
            Next
            If mDataAutoSizeColumns Then
                For c As Integer = 0 To mColumnCount - 1
                    mColumns.Get(c).Width = PreferredColumnWidth(c)
                Next
            End If
            Invalidate()
        End Sub

        Private Shared Function CellTypeFor(ByVal dataType As Type) As BaseCellType
            If dataType Is GetType(DateTime) Then Return New DateTimeCellType()
            If dataType Is GetType(Boolean) Then Return New CheckBoxCellType()
            If dataType Is GetType(Double) OrElse dataType Is GetType(Single) OrElse dataType Is GetType(Decimal) Then Return New NumberCellType()
            If dataType Is GetType(Integer) OrElse dataType Is GetType(Long) OrElse dataType Is GetType(Short) OrElse dataType Is GetType(Byte) Then
                Dim whole As New NumberCellType()
                whole.DecimalPlaces = 0
                Return whole
            End If
            Return Nothing
        End Function

        Public Property DataAutoCellTypes() As Boolean
            Get
                Return mDataAutoCellTypes
            End Get
            Set(ByVal value As Boolean)
                mDataAutoCellTypes = value
            End Set
        End Property

        Public Property DataAutoHeadings() As Boolean
            Get
                Return mDataAutoHeadings
            End Get
            Set(ByVal value As Boolean)
                mDataAutoHeadings = value
            End Set
        End Property

        Public Property DataAutoSizeColumns() As Boolean
            Get
                Return mDataAutoSizeColumns
            End Get
            Set(ByVal value As Boolean)
                mDataAutoSizeColumns = value
            End Set
        End Property

#End Region

#Region "Settings"

        Public Property SheetName() As String
            Get
                Return mSheetName
            End Get
            Set(ByVal value As String)
                mSheetName = If(value, "")
            End Set
        End Property

        ''' <summary>A1 labels unnamed columns A, B, C ...; R1C1 labels them 1, 2, 3 ...</summary>
        Public Property ReferenceStyle() As Model.ReferenceStyle
            Get
                Return mReferenceStyle
            End Get
            Set(ByVal value As Model.ReferenceStyle)
                mReferenceStyle = value
                Invalidate()
            End Set
        End Property

        ''' <summary>The colour of the area right of and below the last cell.</summary>
        Public Property GrayAreaBackColor() As Color
            Get
                Return mGrayAreaBackColor
            End Get
            Set(ByVal value As Color)
                mGrayAreaBackColor = value
                Invalidate()
            End Set
        End Property

        ''' <summary>The colour of locked cells that set no colour of their own.</summary>
        Public Property LockBackColor() As Color
            Get
                Return mLockBackColor
            End Get
            Set(ByVal value As Color)
                mLockBackColor = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Kept; the grid shows no group bar.</summary>
        Public Property GroupBarBackColor() As Color
            Get
                Return mGroupBarBackColor
            End Get
            Set(ByVal value As Color)
                mGroupBarBackColor = value
            End Set
        End Property

        Public Property HorizontalGridLine() As GridLine
            Get
                Return mHorizontalGridLine
            End Get
            Set(ByVal value As GridLine)
                mHorizontalGridLine = value
                Invalidate()
            End Set
        End Property

        Public Property VerticalGridLine() As GridLine
            Get
                Return mVerticalGridLine
            End Get
            Set(ByVal value As GridLine)
                mVerticalGridLine = value
                Invalidate()
            End Set
        End Property

        ''' <summary>The number of top rows that stay in view while the rest scroll.</summary>
        Public Property FrozenRowCount() As Integer
            Get
                Return mFrozenRowCount
            End Get
            Set(ByVal value As Integer)
                mFrozenRowCount = Math.Max(0, value)
                Invalidate()
            End Set
        End Property

        ''' <summary>Whether Locked cells are kept from editing (True); False lets every cell be edited.</summary>
        Public Property Protect() As Boolean
            Get
                Return mProtect
            End Get
            Set(ByVal value As Boolean)
                mProtect = value
            End Set
        End Property

        ''' <summary>The scale the sheet is drawn at (1 = full size).</summary>
        Public Property ZoomFactor() As Single
            Get
                Return mZoomFactor
            End Get
            Set(ByVal value As Single)
                If value <= 0 Then Throw New ArgumentOutOfRangeException("value")
                mZoomFactor = value
                Invalidate()
            End Set
        End Property

        Public Property OperationMode() As OperationMode
            Get
                Return mOperationMode
            End Get
            Set(ByVal value As OperationMode)
                mOperationMode = value
                If mParent IsNot Nothing Then mParent.EndEditing(True)
            End Set
        End Property

#End Region

#Region "Active cell and selection"

        Public Property ActiveRowIndex() As Integer
            Get
                Return mActiveRow
            End Get
            Set(ByVal value As Integer)
                mActiveRow = Math.Max(0, value)
                Invalidate()
            End Set
        End Property

        Public Property ActiveColumnIndex() As Integer
            Get
                Return mActiveColumn
            End Get
            Set(ByVal value As Integer)
                mActiveColumn = Math.Max(0, value)
                Invalidate()
            End Set
        End Property

        ''' <summary>Whether the cell is selected: the user selects the cell they click or move to.</summary>
        Public Function IsSelected(ByVal row As Integer, ByVal column As Integer) As Boolean
            ' At most one cell counts as selected: the active cell, after SelectCell. Spread
            ' itself keeps selected ranges that can cover many cells.
            Return mHasSelection AndAlso row = mActiveRow AndAlso column = mActiveColumn
        End Function

        ''' <summary>Makes a cell the active, selected cell.</summary>
        Friend Sub SelectCell(ByVal row As Integer, ByVal column As Integer)
            mActiveRow = row
            mActiveColumn = column
            mHasSelection = True
            Invalidate()
        End Sub

        Friend ReadOnly Property HasSelection() As Boolean
            Get
                Return mHasSelection
            End Get
        End Property

        ''' <summary>Whether the user may edit the cell.</summary>
        Friend Function CanEdit(ByVal row As Integer, ByVal column As Integer) As Boolean
            If mOperationMode <> OperationMode.Normal Then Return False
            If row < 0 OrElse row >= mRowCount OrElse column < 0 OrElse column >= mColumnCount Then Return False
            If mProtect AndAlso mCells.Get(row, column).Locked Then Return False
            Return True
        End Function

#End Region

#Region "Owner and events"

        Friend Property Parent() As FpSpread
            Get
                Return mParent
            End Get
            Set(ByVal value As FpSpread)
                mParent = value
            End Set
        End Property

        Friend Sub Invalidate()
            If mParent IsNot Nothing Then mParent.OnSheetChanged(Me)
        End Sub

        Friend Sub OnCellChanged(ByVal row As Integer, ByVal column As Integer)
            Invalidate()
            If mInitializing > 0 Then Exit Sub
            RaiseEvent CellChanged(Me, New SheetViewEventArgs(row, column))
        End Sub

        ''' <summary>The font cells use when neither they nor their column name one.</summary>
        Friend ReadOnly Property BaseFont() As Font
            Get
                If mParent IsNot Nothing Then Return mParent.Font
                Return Control.DefaultFont
            End Get
        End Property

        ''' <summary>The label of a column header cell, or the default label of the column (A, B ... or 1, 2 ...).</summary>
        Friend Function DefaultColumnLabel(ByVal column As Integer) As String
            If mReferenceStyle = Model.ReferenceStyle.R1C1 Then Return (column + 1).ToString(CultureInfo.InvariantCulture)
            Dim label As String = ""
            Dim n As Integer = column + 1
            While n > 0
                Dim remainder As Integer = (n - 1) Mod 26
                label = ChrW(AscW("A"c) + remainder) & label
                n = (n - 1) \ 26
            End While
            Return label
        End Function

        ''' <summary>The width that fits the column's label and its longest cell text on one line.</summary>
        Friend Function PreferredColumnWidth(ByVal column As Integer) As Single
            Dim widest As Single = 0
            Using bmp As New Bitmap(1, 1)
                Using g As Graphics = Graphics.FromImage(bmp)
                    Dim format As StringFormat = StringFormat.GenericTypographic
                    For hr As Integer = 0 To mColumnHeader.RowCount - 1
                        Dim hc As Cell = mColumnHeader.Cells.Find(hr, column)
                        If hc IsNot Nothing AndAlso hc.ColumnSpan = 1 Then
                            widest = Math.Max(widest, g.MeasureString(hc.Text, If(hc.Font, BaseFont), PointF.Empty, format).Width)
                        End If
                    Next
                    Dim colFont As Font = If(mColumns.Find(column).Font, BaseFont)
                    For Each c In mCells.AllCells
                        If c.ColumnIndex = column AndAlso c.RowIndex < mRowCount AndAlso c.ColumnSpan = 1 AndAlso c.HasValue Then
                            For Each line In c.Text.Split(New String() {vbCrLf, vbLf}, StringSplitOptions.None)
                                widest = Math.Max(widest, g.MeasureString(line, If(c.Font, colFont), PointF.Empty, format).Width)
                            Next
                        End If
                    Next
                End Using
            End Using
            Return CSng(Math.Ceiling(widest)) + 8.0F
        End Function

#End Region

#Region "HTML"

        ''' <summary>
        ''' Writes the sheet as an HTML page holding one table: the column header rows (when shown),
        ''' then every row, each starting with its row number when the row header is shown. Hidden
        ''' columns are left out; spans, cell colours, alignment and bold fonts are kept.
        ''' </summary>
        Public Sub SaveHtml(ByVal fileName As String)
            Dim visibleColumns As New List(Of Integer)
            For c As Integer = 0 To mColumnCount - 1
                If mColumns.Find(c).Visible Then visibleColumns.Add(c)
            Next
            Dim html As New StringBuilder()
            html.AppendLine("<html>")
            html.AppendLine("<head><meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8""><title>" & WebUtility.HtmlEncode(mSheetName) & "</title></head>")
            html.AppendLine("<body>")
            html.AppendLine("<table border=""1"" cellspacing=""0"" cellpadding=""2"">")
            If mColumnHeader.Visible Then
                Dim headerCovered As Dictionary(Of Long, Long) = CoveredCells(mColumnHeader.Cells, mColumnHeader.RowCount)
                For hr As Integer = 0 To mColumnHeader.RowCount - 1
                    html.Append("<tr>")
                    If mRowHeader.Visible Then html.Append("<th></th>")
                    For Each c In visibleColumns
                        If headerCovered.ContainsKey(CellKey(hr, c)) Then Continue For
                        Dim hc As Cell = mColumnHeader.Cells.Find(hr, c)
                        Dim text As String = If(hc Is Nothing, "", hc.Text)
                        If text.Length = 0 AndAlso hr = mColumnHeader.RowCount - 1 AndAlso (hc Is Nothing OrElse hc.ColumnSpan = 1) Then text = DefaultColumnLabel(c)
                        html.Append("<th").Append(SpanAttributes(hc, hr, c, mColumnHeader.RowCount, visibleColumns)).Append(">")
                        html.Append(HtmlText(text)).Append("</th>")
                    Next
                    html.AppendLine("</tr>")
                Next
            End If
            Dim covered As Dictionary(Of Long, Long) = CoveredCells(mCells, mRowCount)
            For r As Integer = 0 To mRowCount - 1
                html.Append("<tr>")
                If mRowHeader.Visible Then html.Append("<th>").Append(r + 1).Append("</th>")
                For Each c In visibleColumns
                    If covered.ContainsKey(CellKey(r, c)) Then Continue For
                    Dim cell As Cell = mCells.Find(r, c)
                    html.Append("<td").Append(SpanAttributes(cell, r, c, mRowCount, visibleColumns)).Append(CellStyle(cell, r, c)).Append(">")
                    html.Append(If(cell Is Nothing, "", HtmlText(cell.Text))).Append("</td>")
                Next
                html.AppendLine("</tr>")
            Next
            html.AppendLine("</table>")
            html.AppendLine("</body>")
            html.AppendLine("</html>")
            File.WriteAllText(fileName, html.ToString(), New UTF8Encoding(False))
        End Sub

        Private Shared Function HtmlText(ByVal text As String) As String
            If text.Length = 0 Then Return "&nbsp;"
            Return WebUtility.HtmlEncode(text).Replace(vbCrLf, "<br>").Replace(vbLf, "<br>").Replace(vbCr, "<br>")
        End Function

        Private Shared Function SpanAttributes(ByVal cell As Cell, ByVal row As Integer, ByVal column As Integer, ByVal rowCount As Integer, ByVal visibleColumns As List(Of Integer)) As String
            If cell Is Nothing Then Return ""
            Dim attributes As String = ""
            If cell.ColumnSpan > 1 Then
                Dim shown As Integer = 0
                For Each c In visibleColumns
                    If c >= column AndAlso c < column + cell.ColumnSpan Then shown += 1
                Next
                If shown > 1 Then attributes &= " colspan=""" & shown & """"
            End If
            Dim rows As Integer = Math.Min(cell.RowSpan, rowCount - row)
            If rows > 1 Then attributes &= " rowspan=""" & rows & """"
            Return attributes
        End Function

        Private Function CellStyle(ByVal cell As Cell, ByVal row As Integer, ByVal column As Integer) As String
            Dim styles As New List(Of String)
            Dim back As Color = CellBackColor(cell, row, column)
            If Not back.IsEmpty AndAlso back.A > 0 Then styles.Add("background-color:" & ColorTranslator.ToHtml(Color.FromArgb(back.R, back.G, back.B)))
            Select Case CellHAlign(cell, column)
                Case StringAlignment.Center
                    styles.Add("text-align:center")
                Case StringAlignment.Far
                    styles.Add("text-align:right")
            End Select
            Dim f As Font = CellFont(cell, column)
            If f IsNot Nothing AndAlso f.Bold Then styles.Add("font-weight:bold")
            If styles.Count = 0 Then Return ""
            Return " style=""" & String.Join(";", styles) & """"
        End Function

#End Region

#Region "Look of a cell (shared by drawing, printing and HTML)"

        Friend Shared Function CellKey(ByVal row As Integer, ByVal column As Integer) As Long
            Return (CLng(row) << 32) Or CLng(column)
        End Function

        ''' <summary>The cells hidden under another cell's span: each covered cell's key (CellKey) with the key of the cell covering it.</summary>
        Friend Function CoveredCells(ByVal store As CellCollection, ByVal rowCount As Integer) As Dictionary(Of Long, Long)
            Dim covered As New Dictionary(Of Long, Long)
            For Each c In store.AllCells
                If (c.ColumnSpan > 1 OrElse c.RowSpan > 1) AndAlso c.RowIndex < rowCount AndAlso c.ColumnIndex < mColumnCount AndAlso Not covered.ContainsKey(CellKey(c.RowIndex, c.ColumnIndex)) Then
                    Dim anchor As Long = CellKey(c.RowIndex, c.ColumnIndex)
                    For r As Integer = c.RowIndex To Math.Min(rowCount, c.RowIndex + c.RowSpan) - 1
                        For col As Integer = c.ColumnIndex To Math.Min(mColumnCount, c.ColumnIndex + c.ColumnSpan) - 1
                            If r <> c.RowIndex OrElse col <> c.ColumnIndex Then covered(CellKey(r, col)) = anchor
                        Next
                    Next
                End If
            Next
            Return covered
        End Function

        ''' <summary>The colour a cell is filled with: its own, else its column's, else LockBackColor when locked; Empty for none.</summary>
        Friend Function CellBackColor(ByVal cell As Cell, ByVal row As Integer, ByVal column As Integer) As Color
            If cell IsNot Nothing AndAlso Not cell.BackColor.IsEmpty AndAlso cell.BackColor.A > 0 Then Return cell.BackColor
            Dim col As Column = mColumns.Find(column)
            If Not col.BackColor.IsEmpty AndAlso col.BackColor.A > 0 Then Return col.BackColor
            If Not mLockBackColor.IsEmpty AndAlso mProtect AndAlso If(cell IsNot Nothing, cell.Locked, col.Locked) Then Return mLockBackColor
            Return Color.Empty
        End Function

        Friend Function CellForeColor(ByVal column As Integer) As Color
            Dim col As Column = mColumns.Find(column)
            If Not col.ForeColor.IsEmpty Then Return col.ForeColor
            Return SystemColors.WindowText
        End Function

        Friend Function CellFont(ByVal cell As Cell, ByVal column As Integer) As Font
            If cell IsNot Nothing AndAlso cell.Font IsNot Nothing Then Return cell.Font
            Dim col As Column = mColumns.Find(column)
            If col.Font IsNot Nothing Then Return col.Font
            Return BaseFont
        End Function

        ''' <summary>The cell's, else its column's alignment; otherwise numbers go right and text left.</summary>
        Friend Function CellHAlign(ByVal cell As Cell, ByVal column As Integer) As StringAlignment
            Dim align As CellHorizontalAlignment = CellHorizontalAlignment.General
            If cell IsNot Nothing Then align = cell.HorizontalAlignment
            If align = CellHorizontalAlignment.General Then align = mColumns.Find(column).HorizontalAlignment
            Select Case align
                Case CellHorizontalAlignment.Left
                    Return StringAlignment.Near
                Case CellHorizontalAlignment.Center
                    Return StringAlignment.Center
            End Select
            If cell IsNot Nothing AndAlso (cell.EffectiveCellType.AlignsRight OrElse (TypeOf cell.EffectiveCellType Is GeneralCellType AndAlso Cell.IsNumber(cell.Value))) Then Return StringAlignment.Far
            Return StringAlignment.Near
        End Function

        Friend Function CellVAlign(ByVal cell As Cell, ByVal column As Integer) As StringAlignment
            Dim align As CellVerticalAlignment = CellVerticalAlignment.General
            If cell IsNot Nothing Then align = cell.VerticalAlignment
            If align = CellVerticalAlignment.General Then align = mColumns.Find(column).VerticalAlignment
            If align = CellVerticalAlignment.Top Then Return StringAlignment.Near
            Return StringAlignment.Center
        End Function

#End Region

    End Class

End Namespace
