' Stand-in for the cell, column, row and header parts of a FarPoint Spread sheet
' (FarPoint.Win.Spread.Cell, Column, Row and their collections). Cells keep their value, text,
' spans, colours, fonts, borders and cell types. Written from how src calls them.
Imports System.Globalization
Imports FarPoint.Win.Spread.CellType

Namespace FarPoint.Win.Spread

    ''' <summary>
    ''' One cell of a sheet or of its column header. Text is Value formatted by the cell type that
    ''' applies (the cell's, else its column's); setting Text parses it into Value.
    ''' </summary>
    Public Class Cell
        Private ReadOnly mOwner As CellCollection
        Private ReadOnly mRow As Integer
        Private ReadOnly mColumn As Integer
        Private mValue As Object
        Private mBackColor As Color = Color.Empty
        Private mBorder As FarPoint.Win.LineBorder
        Private mCellType As BaseCellType
        Private mColumnSpan As Integer = 1
        Private mRowSpan As Integer = 1
        Private mFont As Font
        Private mHorizontalAlignment As CellHorizontalAlignment = CellHorizontalAlignment.General
        Private mVerticalAlignment As CellVerticalAlignment = CellVerticalAlignment.General
        Private mParseFormatString As String = ""
        Private mLocked As Nullable(Of Boolean)

        Friend Sub New(ByVal owner As CellCollection, ByVal row As Integer, ByVal column As Integer)
            mOwner = owner
            mRow = row
            mColumn = column
        End Sub

        Friend ReadOnly Property RowIndex() As Integer
            Get
                Return mRow
            End Get
        End Property

        Friend ReadOnly Property ColumnIndex() As Integer
            Get
                Return mColumn
            End Get
        End Property

        Public Property Value() As Object
            Get
                Return mValue
            End Get
            Set(ByVal value As Object)
                If TypeOf value Is DBNull Then value = Nothing
                If Object.Equals(mValue, value) Then Exit Property
                mValue = value
                mOwner.OnValueChanged(Me)
            End Set
        End Property

        Public Property Text() As String
            Get
                Return EffectiveCellType.Format(mValue)
            End Get
            Set(ByVal value As String)
                Dim cellType As BaseCellType = EffectiveCellType
                Dim number As Double
                If TypeOf cellType Is GeneralCellType AndAlso mParseFormatString.Length > 0 AndAlso value IsNot Nothing AndAlso Double.TryParse(value.Trim(), NumberStyles.Number, CultureInfo.CurrentCulture, number) Then
                    Me.Value = number
                Else
                    Me.Value = cellType.Parse(value)
                End If
            End Set
        End Property

        ''' <summary>Clears the cell's value (and so its text).</summary>
        Public Sub ResetText()
            Me.Value = Nothing
        End Sub

        Public Property BackColor() As Color
            Get
                Return mBackColor
            End Get
            Set(ByVal value As Color)
                mBackColor = value
                mOwner.OnLookChanged()
            End Set
        End Property

        Public Property Border() As FarPoint.Win.LineBorder
            Get
                Return mBorder
            End Get
            Set(ByVal value As FarPoint.Win.LineBorder)
                mBorder = value
                mOwner.OnLookChanged()
            End Set
        End Property

        Public Property CellType() As BaseCellType
            Get
                Return mCellType
            End Get
            Set(ByVal value As BaseCellType)
                mCellType = value
                mOwner.OnLookChanged()
            End Set
        End Property

        ''' <summary>How many columns the cell covers, from itself to the right.</summary>
        Public Property ColumnSpan() As Integer
            Get
                Return mColumnSpan
            End Get
            Set(ByVal value As Integer)
                mColumnSpan = Math.Max(1, value)
                mOwner.OnLookChanged()
            End Set
        End Property

        ''' <summary>How many rows the cell covers, from itself down.</summary>
        Public Property RowSpan() As Integer
            Get
                Return mRowSpan
            End Get
            Set(ByVal value As Integer)
                mRowSpan = Math.Max(1, value)
                mOwner.OnLookChanged()
            End Set
        End Property

        Public Property Font() As Font
            Get
                Return mFont
            End Get
            Set(ByVal value As Font)
                mFont = value
                mOwner.OnLookChanged()
            End Set
        End Property

        Public Property HorizontalAlignment() As CellHorizontalAlignment
            Get
                Return mHorizontalAlignment
            End Get
            Set(ByVal value As CellHorizontalAlignment)
                mHorizontalAlignment = value
                mOwner.OnLookChanged()
            End Set
        End Property

        Public Property VerticalAlignment() As CellVerticalAlignment
            Get
                Return mVerticalAlignment
            End Get
            Set(ByVal value As CellVerticalAlignment)
                mVerticalAlignment = value
                mOwner.OnLookChanged()
            End Set
        End Property

        ''' <summary>
        ''' The .NET number format ("N", "n" ...) that typed text of a cell with no cell type is read
        ''' with: text that reads as a number under it is held as a Double.
        ''' </summary>
        Public Property ParseFormatString() As String
            Get
                Return mParseFormatString
            End Get
            Set(ByVal value As String)
                mParseFormatString = If(value, "")
            End Set
        End Property

        ''' <summary>Whether the user may not edit the cell: the cell's own setting, else its column's.</summary>
        Public Property Locked() As Boolean
            Get
                If mLocked.HasValue Then Return mLocked.Value
                Dim col As Column = mOwner.ColumnOf(mColumn)
                Return col IsNot Nothing AndAlso col.Locked
            End Get
            Set(ByVal value As Boolean)
                mLocked = value
            End Set
        End Property

        ''' <summary>The cell type that applies: the cell's own, else its column's, else plain text.</summary>
        Friend ReadOnly Property EffectiveCellType() As BaseCellType
            Get
                If mCellType IsNot Nothing Then Return mCellType
                Dim col As Column = mOwner.ColumnOf(mColumn)
                If col IsNot Nothing AndAlso col.CellType IsNot Nothing Then Return col.CellType
                Return GeneralCellType.Instance
            End Get
        End Property

        Friend ReadOnly Property HasValue() As Boolean
            Get
                If mValue Is Nothing Then Return False
                If TypeOf mValue Is String AndAlso CStr(mValue).Length = 0 Then Return False
                Return True
            End Get
        End Property

        ''' <summary>Sets the value without raising CellChanged (used when binding data).</summary>
        Friend Sub LoadValue(ByVal value As Object)
            If TypeOf value Is DBNull Then value = Nothing
            mValue = value
        End Sub

        Friend Shared Function IsNumber(ByVal value As Object) As Boolean
            Return TypeOf value Is Double OrElse TypeOf value Is Single OrElse TypeOf value Is Decimal OrElse TypeOf value Is Integer OrElse TypeOf value Is Long OrElse TypeOf value Is Short OrElse TypeOf value Is Byte
        End Function
    End Class

    ''' <summary>The cell type of a cell that names none: its value shown as it is.</summary>
    Friend Class GeneralCellType
        Inherits BaseCellType

        Public Shared ReadOnly Instance As New GeneralCellType()
    End Class

    ''' <summary>The cells of a sheet (or of its column header), reached by row and column.</summary>
    Public Class CellCollection
        Private ReadOnly mSheet As SheetView
        Private ReadOnly mIsHeader As Boolean
        Private ReadOnly mCells As New Dictionary(Of Long, Cell)

        Friend Sub New(ByVal sheet As SheetView, ByVal isHeader As Boolean)
            mSheet = sheet
            mIsHeader = isHeader
        End Sub

        ''' <summary>The cell at (row, column); the same object each time.</summary>
        Public Function [Get](ByVal row As Integer, ByVal column As Integer) As Cell
            If row < 0 Then Throw New ArgumentOutOfRangeException("row")
            If column < 0 Then Throw New ArgumentOutOfRangeException("column")
            Dim key As Long = MakeKey(row, column)
            Dim found As Cell = Nothing
            If Not mCells.TryGetValue(key, found) Then
                found = New Cell(Me, row, column)
                mCells.Add(key, found)
            End If
            Return found
        End Function

        Default Public ReadOnly Property Item(ByVal row As Integer, ByVal column As Integer) As Cell
            Get
                Return [Get](row, column)
            End Get
        End Property

        ''' <summary>The cell at (row, column) if it was ever reached, else Nothing.</summary>
        Friend Function Find(ByVal row As Integer, ByVal column As Integer) As Cell
            Dim found As Cell = Nothing
            mCells.TryGetValue(MakeKey(row, column), found)
            Return found
        End Function

        Friend ReadOnly Property AllCells() As IEnumerable(Of Cell)
            Get
                Return mCells.Values
            End Get
        End Property

        ''' <summary>Drops the cells at or beyond the given row or column.</summary>
        Friend Sub Trim(ByVal rowCount As Integer, ByVal columnCount As Integer)
            Dim gone As New List(Of Long)
            For Each pair In mCells
                If pair.Value.RowIndex >= rowCount OrElse pair.Value.ColumnIndex >= columnCount Then gone.Add(pair.Key)
            Next
            For Each key In gone
                mCells.Remove(key)
            Next
        End Sub

        ''' <summary>The sheet column whose settings apply to a cell; header cells take none.</summary>
        Friend Function ColumnOf(ByVal column As Integer) As Column
            If mIsHeader Then Return Nothing
            Return mSheet.Columns.Find(column)
        End Function

        Friend Sub OnValueChanged(ByVal changed As Cell)
            If mIsHeader Then
                mSheet.Invalidate()
            Else
                mSheet.OnCellChanged(changed.RowIndex, changed.ColumnIndex)
            End If
        End Sub

        Friend Sub OnLookChanged()
            mSheet.Invalidate()
        End Sub

        Private Shared Function MakeKey(ByVal row As Integer, ByVal column As Integer) As Long
            Return (CLng(row) << 32) Or CLng(column)
        End Function
    End Class

    ''' <summary>A column of a sheet, of its column header or of its row header.</summary>
    Public Class Column
        Private ReadOnly mSheet As SheetView
        Private ReadOnly mIndex As Integer
        Private ReadOnly mFallback As Column
        Private mWidth As Nullable(Of Single)
        Private mLabel As String = ""
        Private mLocked As Nullable(Of Boolean)
        Private mVisible As Boolean = True
        Private mBackColor As Color = Color.Empty
        Private mForeColor As Color = Color.Empty
        Private mFont As Font
        Private mCellType As BaseCellType
        Private mHorizontalAlignment As CellHorizontalAlignment = CellHorizontalAlignment.General
        Private mVerticalAlignment As CellVerticalAlignment = CellVerticalAlignment.General
        Private mAllowAutoFilter As Boolean
        Private mResizable As Boolean = True
        Private mVisualStyles As FarPoint.Win.VisualStyles = FarPoint.Win.VisualStyles.Off
        Private ReadOnly mDataColumn As Boolean

        ''' <param name="sheet">The sheet the column belongs to.</param>
        ''' <param name="index">Its index, or -1 for a collection's Default column.</param>
        ''' <param name="fallback">The Default column whose settings apply where this one sets none.</param>
        ''' <param name="dataColumn">True for a column of the sheet's cells (its Label is the header text).</param>
        Friend Sub New(ByVal sheet As SheetView, ByVal index As Integer, ByVal fallback As Column, ByVal dataColumn As Boolean, ByVal defaultWidth As Single)
            mSheet = sheet
            mIndex = index
            mFallback = fallback
            mDataColumn = dataColumn
            If fallback Is Nothing Then mWidth = defaultWidth
        End Sub

        Public Property Width() As Single
            Get
                If mWidth.HasValue Then Return mWidth.Value
                Return mFallback.Width
            End Get
            Set(ByVal value As Single)
                mWidth = Math.Max(0.0F, value)
                mSheet.Invalidate()
            End Set
        End Property

        ''' <summary>The header text of the column (the last column header row's cell).</summary>
        Public Property Label() As String
            Get
                If mDataColumn AndAlso mIndex >= 0 AndAlso mSheet.ColumnHeader.RowCount > 0 Then
                    Return mSheet.ColumnHeader.Cells.Get(mSheet.ColumnHeader.RowCount - 1, mIndex).Text
                End If
                Return mLabel
            End Get
            Set(ByVal value As String)
                If mDataColumn AndAlso mIndex >= 0 AndAlso mSheet.ColumnHeader.RowCount > 0 Then
                    mSheet.ColumnHeader.Cells.Get(mSheet.ColumnHeader.RowCount - 1, mIndex).Value = value
                Else
                    mLabel = If(value, "")
                End If
                mSheet.Invalidate()
            End Set
        End Property

        Public Property Locked() As Boolean
            Get
                If mLocked.HasValue Then Return mLocked.Value
                If mFallback IsNot Nothing Then Return mFallback.Locked
                Return False
            End Get
            Set(ByVal value As Boolean)
                mLocked = value
                mSheet.Invalidate()
            End Set
        End Property

        Public Property Visible() As Boolean
            Get
                Return mVisible
            End Get
            Set(ByVal value As Boolean)
                mVisible = value
                mSheet.Invalidate()
            End Set
        End Property

        Public Property BackColor() As Color
            Get
                If mBackColor.IsEmpty AndAlso mFallback IsNot Nothing Then Return mFallback.BackColor
                Return mBackColor
            End Get
            Set(ByVal value As Color)
                mBackColor = value
                mSheet.Invalidate()
            End Set
        End Property

        Public Property ForeColor() As Color
            Get
                If mForeColor.IsEmpty AndAlso mFallback IsNot Nothing Then Return mFallback.ForeColor
                Return mForeColor
            End Get
            Set(ByVal value As Color)
                mForeColor = value
                mSheet.Invalidate()
            End Set
        End Property

        Public Property Font() As Font
            Get
                If mFont Is Nothing AndAlso mFallback IsNot Nothing Then Return mFallback.Font
                Return mFont
            End Get
            Set(ByVal value As Font)
                mFont = value
                mSheet.Invalidate()
            End Set
        End Property

        Public Property CellType() As BaseCellType
            Get
                If mCellType Is Nothing AndAlso mFallback IsNot Nothing Then Return mFallback.CellType
                Return mCellType
            End Get
            Set(ByVal value As BaseCellType)
                mCellType = value
                mSheet.Invalidate()
            End Set
        End Property

        Public Property HorizontalAlignment() As CellHorizontalAlignment
            Get
                If mHorizontalAlignment = CellHorizontalAlignment.General AndAlso mFallback IsNot Nothing Then Return mFallback.HorizontalAlignment
                Return mHorizontalAlignment
            End Get
            Set(ByVal value As CellHorizontalAlignment)
                mHorizontalAlignment = value
                mSheet.Invalidate()
            End Set
        End Property

        Public Property VerticalAlignment() As CellVerticalAlignment
            Get
                If mVerticalAlignment = CellVerticalAlignment.General AndAlso mFallback IsNot Nothing Then Return mFallback.VerticalAlignment
                Return mVerticalAlignment
            End Get
            Set(ByVal value As CellVerticalAlignment)
                mVerticalAlignment = value
                mSheet.Invalidate()
            End Set
        End Property

        ''' <summary>Kept; the grid draws no filter buttons.</summary>
        Public Property AllowAutoFilter() As Boolean
            Get
                Return mAllowAutoFilter
            End Get
            Set(ByVal value As Boolean)
                mAllowAutoFilter = value
            End Set
        End Property

        ''' <summary>Kept; columns are not resized by dragging.</summary>
        Public Property Resizable() As Boolean
            Get
                Return mResizable
            End Get
            Set(ByVal value As Boolean)
                mResizable = value
            End Set
        End Property

        ''' <summary>
        ''' In this stub VisualStyles is only stored: unlike the other setters of Column, it does
        ''' not call Invalidate, and nothing in this file reads it back. In Spread, the setting
        ''' changes whether the column's header cells are drawn with the system's visual styles.
        ''' </summary>
        Public Property VisualStyles() As FarPoint.Win.VisualStyles
            Get
                Return mVisualStyles
            End Get
            Set(ByVal value As FarPoint.Win.VisualStyles)
                mVisualStyles = value
            End Set
        End Property

        ''' <summary>The width that shows the whole label and the longest cell text of the column on one line.</summary>
        Public Function GetPreferredWidth() As Single
            If Not mDataColumn OrElse mIndex < 0 Then Return Width
            Return mSheet.PreferredColumnWidth(mIndex)
        End Function
    End Class

    ''' <summary>The columns of a sheet or of one of its headers.</summary>
    Public Class ColumnCollection
        Private ReadOnly mSheet As SheetView
        Private ReadOnly mDataColumns As Boolean
        Private ReadOnly mCount As Func(Of Integer)
        Private ReadOnly mDefault As Column
        Private ReadOnly mColumns As New Dictionary(Of Integer, Column)

        Friend Sub New(ByVal sheet As SheetView, ByVal dataColumns As Boolean, ByVal defaultWidth As Single, ByVal count As Func(Of Integer))
            mSheet = sheet
            mDataColumns = dataColumns
            mCount = count
            mDefault = New Column(sheet, -1, Nothing, dataColumns, defaultWidth)
        End Sub

        ''' <summary>The column whose settings apply to every column that sets none itself.</summary>
        Public ReadOnly Property [Default]() As Column
            Get
                Return mDefault
            End Get
        End Property

        Public Function [Get](ByVal index As Integer) As Column
            If index < 0 Then Throw New ArgumentOutOfRangeException("index")
            Dim found As Column = Nothing
            If Not mColumns.TryGetValue(index, found) Then
                found = New Column(mSheet, index, mDefault, mDataColumns, 0)
                mColumns.Add(index, found)
            End If
            Return found
        End Function

        Default Public ReadOnly Property Item(ByVal index As Integer) As Column
            Get
                Return [Get](index)
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return mCount()
            End Get
        End Property

        ''' <summary>The column if it was ever reached, else the Default column.</summary>
        Friend Function Find(ByVal index As Integer) As Column
            Dim found As Column = Nothing
            If mColumns.TryGetValue(index, found) Then Return found
            Return mDefault
        End Function

        Friend Sub Trim(ByVal count As Integer)
            Dim gone As New List(Of Integer)
            For Each index In mColumns.Keys
                If index >= count Then gone.Add(index)
            Next
            For Each index In gone
                mColumns.Remove(index)
            Next
        End Sub
    End Class

    ''' <summary>A row of a sheet or of its column header.</summary>
    Public Class Row
        Private ReadOnly mSheet As SheetView
        Private ReadOnly mFallback As Row
        Private mHeight As Nullable(Of Single)
        Private mVisualStyles As FarPoint.Win.VisualStyles = FarPoint.Win.VisualStyles.Off

        Friend Sub New(ByVal sheet As SheetView, ByVal fallback As Row, ByVal defaultHeight As Single)
            mSheet = sheet
            mFallback = fallback
            If fallback Is Nothing Then mHeight = defaultHeight
        End Sub

        Public Property Height() As Single
            Get
                If mHeight.HasValue Then Return mHeight.Value
                Return mFallback.Height
            End Get
            Set(ByVal value As Single)
                mHeight = Math.Max(0.0F, value)
                mSheet.Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' Only stored here, as on Column: setting it does not call Invalidate, and no code in this
        ''' file reads it. In Spread, the row's VisualStyles setting changes how its header cells
        ''' are drawn.
        ''' </summary>
        Public Property VisualStyles() As FarPoint.Win.VisualStyles
            Get
                Return mVisualStyles
            End Get
            Set(ByVal value As FarPoint.Win.VisualStyles)
                mVisualStyles = value
            End Set
        End Property
    End Class

    ''' <summary>The rows of a sheet or of its column header. Setting Count adds or drops rows at the end.</summary>
    Public Class RowCollection
        Private ReadOnly mSheet As SheetView
        Private ReadOnly mGetCount As Func(Of Integer)
        Private ReadOnly mSetCount As Action(Of Integer)
        Private ReadOnly mDefault As Row
        Private ReadOnly mRows As New Dictionary(Of Integer, Row)

        Friend Sub New(ByVal sheet As SheetView, ByVal defaultHeight As Single, ByVal getCount As Func(Of Integer), ByVal setCount As Action(Of Integer))
            mSheet = sheet
            mGetCount = getCount
            mSetCount = setCount
            mDefault = New Row(sheet, Nothing, defaultHeight)
        End Sub

        Public ReadOnly Property [Default]() As Row
            Get
                Return mDefault
            End Get
        End Property

        Public Function [Get](ByVal index As Integer) As Row
            If index < 0 Then Throw New ArgumentOutOfRangeException("index")
            Dim found As Row = Nothing
            If Not mRows.TryGetValue(index, found) Then
                found = New Row(mSheet, mDefault, 0)
                mRows.Add(index, found)
            End If
            Return found
        End Function

        Default Public ReadOnly Property Item(ByVal index As Integer) As Row
            Get
                Return [Get](index)
            End Get
        End Property

        Public Property Count() As Integer
            Get
                Return mGetCount()
            End Get
            Set(ByVal value As Integer)
                mSetCount(value)
            End Set
        End Property

        Friend Function Find(ByVal index As Integer) As Row
            Dim found As Row = Nothing
            If mRows.TryGetValue(index, found) Then Return found
            Return mDefault
        End Function

        Friend Sub Trim(ByVal count As Integer)
            Dim gone As New List(Of Integer)
            For Each index In mRows.Keys
                If index >= count Then gone.Add(index)
            Next
            For Each index In gone
                mRows.Remove(index)
            Next
        End Sub
    End Class

    ''' <summary>The look shared by a header's cells. Parent names the look it starts from; kept only.</summary>
    Public Class StyleInfo
        Private ReadOnly mSheet As SheetView
        Private mBackColor As Color = Color.Empty
        Private mParent As String = ""
        Private mVisualStyles As FarPoint.Win.VisualStyles = FarPoint.Win.VisualStyles.Off

        Friend Sub New(ByVal sheet As SheetView)
            mSheet = sheet
        End Sub

        Public Property BackColor() As Color
            Get
                Return mBackColor
            End Get
            Set(ByVal value As Color)
                mBackColor = value
                mSheet.Invalidate()
            End Set
        End Property

        Public Property Parent() As String
            Get
                Return mParent
            End Get
            Set(ByVal value As String)
                mParent = If(value, "")
            End Set
        End Property

        ''' <summary>
        ''' Stored without calling Invalidate, unlike BackColor above, and nothing in this file
        ''' reads it. In Spread, a header style's VisualStyles setting affects how the header cells
        ''' that use it are drawn.
        ''' </summary>
        Public Property VisualStyles() As FarPoint.Win.VisualStyles
            Get
                Return mVisualStyles
            End Get
            Set(ByVal value As FarPoint.Win.VisualStyles)
                mVisualStyles = value
            End Set
        End Property
    End Class

    ''' <summary>The header row(s) above the columns: labels, spans and fonts of their own.</summary>
    Public Class ColumnHeader
        Private ReadOnly mSheet As SheetView
        Private ReadOnly mCells As CellCollection
        Private ReadOnly mRows As RowCollection
        Private ReadOnly mColumns As ColumnCollection
        Private ReadOnly mDefaultStyle As StyleInfo
        Private mRowCount As Integer = 1
        Private mVisible As Boolean = True

        Friend Sub New(ByVal sheet As SheetView)
            mSheet = sheet
            mCells = New CellCollection(sheet, True)
            mRows = New RowCollection(sheet, 20.0F, Function() mRowCount, Sub(n) Me.RowCount = n)
            mColumns = New ColumnCollection(sheet, False, 60.0F, Function() sheet.ColumnCount)
            mDefaultStyle = New StyleInfo(sheet)
        End Sub

        Public ReadOnly Property Cells() As CellCollection
            Get
                Return mCells
            End Get
        End Property

        Public ReadOnly Property Rows() As RowCollection
            Get
                Return mRows
            End Get
        End Property

        Public ReadOnly Property Columns() As ColumnCollection
            Get
                Return mColumns
            End Get
        End Property

        Public ReadOnly Property DefaultStyle() As StyleInfo
            Get
                Return mDefaultStyle
            End Get
        End Property

        Public Property RowCount() As Integer
            Get
                Return mRowCount
            End Get
            Set(ByVal value As Integer)
                If value < 0 Then Throw New ArgumentOutOfRangeException("value")
                mRowCount = value
                mCells.Trim(value, Integer.MaxValue)
                mRows.Trim(value)
                mSheet.Invalidate()
            End Set
        End Property

        Public Property Visible() As Boolean
            Get
                Return mVisible
            End Get
            Set(ByVal value As Boolean)
                mVisible = value
                mSheet.Invalidate()
            End Set
        End Property
    End Class

    ''' <summary>The header column(s) left of the rows, showing row numbers.</summary>
    Public Class RowHeader
        Private ReadOnly mSheet As SheetView
        Private ReadOnly mColumns As ColumnCollection
        Private ReadOnly mDefaultStyle As StyleInfo
        Private mColumnCount As Integer = 1
        Private mVisible As Boolean = True

        Friend Sub New(ByVal sheet As SheetView)
            mSheet = sheet
            mColumns = New ColumnCollection(sheet, False, 36.0F, Function() mColumnCount)
            mDefaultStyle = New StyleInfo(sheet)
        End Sub

        Public ReadOnly Property Columns() As ColumnCollection
            Get
                Return mColumns
            End Get
        End Property

        Public ReadOnly Property DefaultStyle() As StyleInfo
            Get
                Return mDefaultStyle
            End Get
        End Property

        Public Property ColumnCount() As Integer
            Get
                Return mColumnCount
            End Get
            Set(ByVal value As Integer)
                If value < 0 Then Throw New ArgumentOutOfRangeException("value")
                mColumnCount = value
                mColumns.Trim(value)
                mSheet.Invalidate()
            End Set
        End Property

        Public Property Visible() As Boolean
            Get
                Return mVisible
            End Get
            Set(ByVal value As Boolean)
                mVisible = value
                mSheet.Invalidate()
            End Set
        End Property
    End Class

    ''' <summary>How PrintSheet prints a sheet.</summary>
    Public Class PrintInfo
        Private mHeader As String = ""
        Private mFooter As String = ""
        Private mJobName As String = ""
        Private mShowShadows As Boolean = True
        Private mShowBorder As Boolean = True
        Private mShowColor As Boolean = True
        Private mUseMax As Boolean = True
        Private mPreview As Boolean
        Private mShowPrintDialog As Boolean

        Public Sub New()
        End Sub

        ''' <summary>Text printed centred above the grid on every page.</summary>
        Public Property Header() As String
            Get
                Return mHeader
            End Get
            Set(ByVal value As String)
                mHeader = If(value, "")
            End Set
        End Property

        ''' <summary>Text printed centred below the grid on every page, with the page number.</summary>
        Public Property Footer() As String
            Get
                Return mFooter
            End Get
            Set(ByVal value As String)
                mFooter = If(value, "")
            End Set
        End Property

        ''' <summary>The document name of the print job.</summary>
        Public Property JobName() As String
            Get
                Return mJobName
            End Get
            Set(ByVal value As String)
                mJobName = If(value, "")
            End Set
        End Property

        ''' <summary>Whether header cells are printed shaded.</summary>
        Public Property ShowShadows() As Boolean
            Get
                Return mShowShadows
            End Get
            Set(ByVal value As Boolean)
                mShowShadows = value
            End Set
        End Property

        ''' <summary>Whether a frame is printed round the grid.</summary>
        Public Property ShowBorder() As Boolean
            Get
                Return mShowBorder
            End Get
            Set(ByVal value As Boolean)
                mShowBorder = value
            End Set
        End Property

        ''' <summary>Whether cell colours are printed; otherwise black on white.</summary>
        Public Property ShowColor() As Boolean
            Get
                Return mShowColor
            End Get
            Set(ByVal value As Boolean)
                mShowColor = value
            End Set
        End Property

        ''' <summary>True prints only up to the last row and column holding data; False prints every row and column.</summary>
        Public Property UseMax() As Boolean
            Get
                Return mUseMax
            End Get
            Set(ByVal value As Boolean)
                mUseMax = value
            End Set
        End Property

        ''' <summary>Whether PrintSheet shows a print preview instead of printing at once.</summary>
        Public Property Preview() As Boolean
            Get
                Return mPreview
            End Get
            Set(ByVal value As Boolean)
                mPreview = value
            End Set
        End Property

        ''' <summary>Whether PrintSheet asks for the printer first.</summary>
        Public Property ShowPrintDialog() As Boolean
            Get
                Return mShowPrintDialog
            End Get
            Set(ByVal value As Boolean)
                mShowPrintDialog = value
            End Set
        End Property
    End Class

End Namespace
