' Stand-in for the cell types of the FarPoint Spread grid control (FarPoint.Win.Spread.CellType):
' text, number, date, check box and combo cells. Each turns a cell's Value into the text shown
' and parses typed text back into a Value. Written from how src calls them.
Imports System.Globalization

Namespace FarPoint.Win.Spread.CellType

    ''' <summary>Which characters a text cell accepts from the keyboard.</summary>
    Public Enum CharacterSet
        Ascii = 0
        Numeric = 1
    End Enum

    ''' <summary>How a date cell shows its value.</summary>
    Public Enum DateTimeFormat
        ShortDate = 0
        UserDefined = 1
    End Enum

    ''' <summary>What every cell type shares: formatting a Value as text and parsing text into a Value.</summary>
    Public MustInherit Class BaseCellType

        ''' <summary>The text shown for a value; Nothing and DBNull show as "".</summary>
        Friend Overridable Function Format(ByVal value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            Return Convert.ToString(value, CultureInfo.CurrentCulture)
        End Function

        ''' <summary>The value for typed text. Text that does not fit the type is kept as the string.</summary>
        Friend Overridable Function Parse(ByVal text As String) As Object
            If text Is Nothing OrElse text.Length = 0 Then Return Nothing
            Return text
        End Function

        ''' <summary>Whether a typed character is let into the editor.</summary>
        Friend Overridable Function AcceptsChar(ByVal c As Char) As Boolean
            Return True
        End Function

        ''' <summary>Whether a value counts as a number when the cell aligns by content.</summary>
        Friend Overridable ReadOnly Property AlignsRight() As Boolean
            Get
                Return False
            End Get
        End Property
    End Class

    ''' <summary>A plain text cell.</summary>
    Public Class TextCellType
        Inherits BaseCellType

        Private mMaxLength As Integer = 255
        Private mMultiline As Boolean
        Private mWordWrap As Boolean
        Private mCharacterSet As CharacterSet = CharacterSet.Ascii
        Private mBackgroundImage As FarPoint.Win.Picture

        Public Sub New()
        End Sub

        ''' <summary>The most characters the editor takes.</summary>
        Public Property MaxLength() As Integer
            Get
                Return mMaxLength
            End Get
            Set(ByVal value As Integer)
                mMaxLength = value
            End Set
        End Property

        ''' <summary>Whether the editor takes line breaks (Ctrl+Enter).</summary>
        Public Property Multiline() As Boolean
            Get
                Return mMultiline
            End Get
            Set(ByVal value As Boolean)
                mMultiline = value
            End Set
        End Property

        ''' <summary>Whether long text wraps onto further lines inside the cell.</summary>
        Public Property WordWrap() As Boolean
            Get
                Return mWordWrap
            End Get
            Set(ByVal value As Boolean)
                mWordWrap = value
            End Set
        End Property

        ''' <summary>Numeric lets only digits into the editor.</summary>
        Public Property CharacterSet() As CharacterSet
            Get
                Return mCharacterSet
            End Get
            Set(ByVal value As CharacterSet)
                mCharacterSet = value
            End Set
        End Property

        ''' <summary>A picture drawn behind the text.</summary>
        Public Property BackgroundImage() As FarPoint.Win.Picture
            Get
                Return mBackgroundImage
            End Get
            Set(ByVal value As FarPoint.Win.Picture)
                mBackgroundImage = value
            End Set
        End Property

        Friend Overrides Function AcceptsChar(ByVal c As Char) As Boolean
            If mCharacterSet = CharacterSet.Numeric Then Return Char.IsDigit(c) OrElse Char.IsControl(c)
            Return True
        End Function
    End Class

    ''' <summary>A number cell: typed text is parsed as a Double and shown with DecimalPlaces decimals.</summary>
    Public Class NumberCellType
        Inherits BaseCellType

        Private mDecimalPlaces As Integer = 2
        Private mMaximumValue As Double = 99999999999999.0R
        Private mMinimumValue As Double = -99999999999999.0R

        Public Sub New()
        End Sub

        Public Property DecimalPlaces() As Integer
            Get
                Return mDecimalPlaces
            End Get
            Set(ByVal value As Integer)
                mDecimalPlaces = value
            End Set
        End Property

        ''' <summary>Typed numbers above this are brought down to it.</summary>
        Public Property MaximumValue() As Double
            Get
                Return mMaximumValue
            End Get
            Set(ByVal value As Double)
                mMaximumValue = value
            End Set
        End Property

        ''' <summary>Typed numbers below this are brought up to it.</summary>
        Public Property MinimumValue() As Double
            Get
                Return mMinimumValue
            End Get
            Set(ByVal value As Double)
                mMinimumValue = value
            End Set
        End Property

        Friend Overrides Function Format(ByVal value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            Dim number As Double
            If TryNumber(value, number) Then
                Return number.ToString("F" & Math.Max(0, mDecimalPlaces).ToString(CultureInfo.InvariantCulture), CultureInfo.CurrentCulture)
            End If
            Return Convert.ToString(value, CultureInfo.CurrentCulture)
        End Function

        Friend Overrides Function Parse(ByVal text As String) As Object
            If text Is Nothing OrElse text.Trim().Length = 0 Then Return Nothing
            Dim number As Double
            If Double.TryParse(text.Trim(), NumberStyles.Any, CultureInfo.CurrentCulture, number) Then
                If number > mMaximumValue Then number = mMaximumValue
                If number < mMinimumValue Then number = mMinimumValue
                Return number
            End If
            Return text
        End Function

        Friend Overrides Function AcceptsChar(ByVal c As Char) As Boolean
            Dim nf = CultureInfo.CurrentCulture.NumberFormat
            Return Char.IsDigit(c) OrElse Char.IsControl(c) OrElse nf.NumberDecimalSeparator.IndexOf(c) >= 0 OrElse (nf.NegativeSign.IndexOf(c) >= 0 AndAlso mMinimumValue < 0)
        End Function

        Friend Overrides ReadOnly Property AlignsRight() As Boolean
            Get
                Return True
            End Get
        End Property

        Private Shared Function TryNumber(ByVal value As Object, ByRef number As Double) As Boolean
            If TypeOf value Is String Then
                Return Double.TryParse(CStr(value), NumberStyles.Any, CultureInfo.CurrentCulture, number)
            End If
            If TypeOf value Is IConvertible AndAlso Not TypeOf value Is DateTime AndAlso Not TypeOf value Is Boolean Then
                Try
                    number = Convert.ToDouble(value, CultureInfo.CurrentCulture)
                    Return True
                Catch ex As Exception
                    Return False
                End Try
            End If
            Return False
        End Function
    End Class

    ''' <summary>
    ''' A date cell: typed text is parsed as a date (the user-defined pattern first, then the current
    ''' culture) and a date is shown in the pattern, else as the culture's short date. A user-defined
    ''' pattern is applied with invariant separators, so "dd/MM/yyyy" always shows slashes. Text
    ''' that reads as no date is kept as the value, as typed.
    ''' </summary>
    Public Class DateTimeCellType
        Inherits BaseCellType

        Private mCalendar As Calendar
        Private mCalendarDayFont As Font
        Private mCalendarSurroundingDaysColor As Color
        Private mDateDefault As DateTime = DateTime.Today
        Private mTimeDefault As DateTime = DateTime.Today
        Private mDateTimeFormat As DateTimeFormat = DateTimeFormat.ShortDate
        Private mUserDefinedFormat As String = ""

        Public Sub New()
        End Sub

        ''' <summary>The calendar of the drop-down; kept, not drawn (the editor is a text box).</summary>
        Public Property Calendar() As Calendar
            Get
                Return mCalendar
            End Get
            Set(ByVal value As Calendar)
                mCalendar = value
            End Set
        End Property

        Public Property CalendarDayFont() As Font
            Get
                Return mCalendarDayFont
            End Get
            Set(ByVal value As Font)
                mCalendarDayFont = value
            End Set
        End Property

        Public Property CalendarSurroundingDaysColor() As Color
            Get
                Return mCalendarSurroundingDaysColor
            End Get
            Set(ByVal value As Color)
                mCalendarSurroundingDaysColor = value
            End Set
        End Property

        ''' <summary>The date the editor starts from in an empty cell.</summary>
        Public Property DateDefault() As DateTime
            Get
                Return mDateDefault
            End Get
            Set(ByVal value As DateTime)
                mDateDefault = value
            End Set
        End Property

        Public Property TimeDefault() As DateTime
            Get
                Return mTimeDefault
            End Get
            Set(ByVal value As DateTime)
                mTimeDefault = value
            End Set
        End Property

        Public Property DateTimeFormat() As DateTimeFormat
            Get
                Return mDateTimeFormat
            End Get
            Set(ByVal value As DateTimeFormat)
                mDateTimeFormat = value
            End Set
        End Property

        Public Property UserDefinedFormat() As String
            Get
                Return mUserDefinedFormat
            End Get
            Set(ByVal value As String)
                mUserDefinedFormat = If(value, "")
            End Set
        End Property

        Private ReadOnly Property UsesPattern() As Boolean
            Get
                Return mDateTimeFormat = DateTimeFormat.UserDefined AndAlso mUserDefinedFormat.Length > 0
            End Get
        End Property

        Friend Overrides Function Format(ByVal value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            If TypeOf value Is DateTime Then
                If UsesPattern Then Return CType(value, DateTime).ToString(mUserDefinedFormat, CultureInfo.InvariantCulture)
                Return CType(value, DateTime).ToString("d", CultureInfo.CurrentCulture)
            End If
            ' Text held as the value (from a bound table) is shown as it is, unless it reads under the
            ' user-defined pattern, which then tidies it (1/6/2020 shows as 01/06/2020).
            Dim d As DateTime
            If TypeOf value Is String AndAlso UsesPattern AndAlso TryPattern(CStr(value).Trim(), d) Then
                Return d.ToString(mUserDefinedFormat, CultureInfo.InvariantCulture)
            End If
            Return Convert.ToString(value, CultureInfo.CurrentCulture)
        End Function

        Friend Overrides Function Parse(ByVal text As String) As Object
            If text Is Nothing OrElse text.Trim().Length = 0 Then Return Nothing
            Dim d As DateTime
            If TryDate(text.Trim(), d) Then Return d
            Return text
        End Function

        ''' <summary>Reads text under the user-defined pattern, allowing one-digit days and months.</summary>
        Private Function TryPattern(ByVal text As String, ByRef d As DateTime) As Boolean
            Dim patterns() As String = {mUserDefinedFormat, mUserDefinedFormat.Replace("dd", "d").Replace("MM", "M")}
            Return DateTime.TryParseExact(text, patterns, CultureInfo.InvariantCulture, DateTimeStyles.AllowWhiteSpaces, d)
        End Function

        Private Function TryDate(ByVal text As String, ByRef d As DateTime) As Boolean
            If UsesPattern AndAlso TryPattern(text, d) Then Return True
            Return DateTime.TryParse(text, CultureInfo.CurrentCulture, DateTimeStyles.AllowWhiteSpaces, d)
        End Function
    End Class

    ''' <summary>A check box cell: the value is True or False; a click toggles it.</summary>
    Public Class CheckBoxCellType
        Inherits BaseCellType

        Public Sub New()
        End Sub

        Friend Overrides Function Parse(ByVal text As String) As Object
            If text Is Nothing Then Return False
            Select Case text.Trim().ToUpperInvariant()
                Case "TRUE", "1", "YES"
                    Return True
                Case Else
                    Return False
            End Select
        End Function

        ''' <summary>Whether a value counts as ticked.</summary>
        Friend Shared Function IsChecked(ByVal value As Object) As Boolean
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return False
            If TypeOf value Is Boolean Then Return CBool(value)
            Dim s As String = Convert.ToString(value, CultureInfo.InvariantCulture).Trim().ToUpperInvariant()
            Return s = "TRUE" OrElse s = "1" OrElse s = "-1" OrElse s = "YES"
        End Function
    End Class

    ''' <summary>A combo cell: the editor is a drop-down list of Items; the value is the text chosen.</summary>
    Public Class ComboBoxCellType
        Inherits BaseCellType

        Private mItems As String() = New String() {}

        Public Sub New()
        End Sub

        Public Property Items() As String()
            Get
                Return mItems
            End Get
            Set(ByVal value As String())
                mItems = If(value, New String() {})
            End Set
        End Property
    End Class

End Namespace
