' Stand-in for the small types of the FarPoint Spread grid control (FarPoint.Win.Spread and
' FarPoint.Win.Spread.Model): enums, grid lines, tool-tip look, key maps and event arguments.
' Written from how src calls them.
Namespace FarPoint.Win.Spread.Model

    ''' <summary>How formulas name cells. No formulas are evaluated; A1 labels columns with letters, R1C1 with numbers.</summary>
    Public Enum ReferenceStyle
        A1 = 0
        R1C1 = 1
    End Enum

End Namespace

Namespace FarPoint.Win.Spread

    Public Enum CellHorizontalAlignment
        General = 0
        Left = 1
        Center = 2
    End Enum

    Public Enum CellVerticalAlignment
        General = 0
        Top = 1
        Center = 2
    End Enum

    ''' <summary>When a scroll bar shows.</summary>
    Public Enum ScrollBarPolicy
        AsNeeded = 0
        Never = 1
    End Enum

    Public Enum GridLineType
        Flat = 0
    End Enum

    ''' <summary>What Ctrl+C copies: NoHeaders copies the cell text without header labels.</summary>
    Public Enum ClipboardOptions
        AllHeaders = 0
        NoHeaders = 1
    End Enum

    ''' <summary>Normal lets the user edit unlocked cells; ReadOnly lets the user only move about.</summary>
    Public Enum OperationMode
        Normal = 0
        [ReadOnly] = 1
    End Enum

    Public Enum InputMapMode
        WhenFocused = 0
    End Enum

    ''' <summary>Actions a key can be bound to through an InputMap.</summary>
    Public Enum SpreadActions
        StartEditing = 1
    End Enum

    ''' <summary>The line drawn between cells.</summary>
    Public Class GridLine
        Private ReadOnly mType As GridLineType
        Private ReadOnly mColor As Color

        Public Sub New(ByVal type As GridLineType, ByVal color As Color)
            mType = type
            mColor = color
        End Sub

        Friend ReadOnly Property LineColor() As Color
            Get
                Return mColor
            End Get
        End Property
    End Class

    ''' <summary>The look of the tip that shows a cell's whole text when it does not fit.</summary>
    Public Class TipAppearance
        Private mBackColor As Color = SystemColors.Info
        Private mForeColor As Color = SystemColors.InfoText
        Private mFont As Font

        Public Sub New()
        End Sub

        Public Property BackColor() As Color
            Get
                Return mBackColor
            End Get
            Set(ByVal value As Color)
                mBackColor = value
            End Set
        End Property

        Public Property ForeColor() As Color
            Get
                Return mForeColor
            End Get
            Set(ByVal value As Color)
                mForeColor = value
            End Set
        End Property

        Public Property Font() As Font
            Get
                Return mFont
            End Get
            Set(ByVal value As Font)
                mFont = value
            End Set
        End Property
    End Class

    ''' <summary>A key with its modifier keys.</summary>
    Public Class Keystroke
        Private ReadOnly mKeyCode As Keys
        Private ReadOnly mModifiers As Keys

        Public Sub New(ByVal keyCode As Keys, ByVal modifiers As Keys)
            mKeyCode = keyCode
            mModifiers = modifiers
        End Sub

        Friend ReadOnly Property KeyData() As Keys
            Get
                Return mKeyCode Or mModifiers
            End Get
        End Property
    End Class

    ''' <summary>Binds keys to spread actions; the control looks a pressed key up here first.</summary>
    Public Class InputMap
        Private ReadOnly mActions As New Dictionary(Of Keys, SpreadActions)

        Public Sub New()
        End Sub

        Public Sub Put(ByVal key As Keystroke, ByVal action As SpreadActions)
            mActions(key.KeyData) = action
        End Sub

        Friend Function TryGetAction(ByVal keyData As Keys, ByRef action As SpreadActions) As Boolean
            Return mActions.TryGetValue(keyData, action)
        End Function
    End Class

    ''' <summary>Raised when the user moves on from the last cell (AdvanceNext) or back from the first.</summary>
    Public Class AdvanceEventArgs
        Inherits EventArgs

        Private ReadOnly mAdvanceNext As Boolean

        Public Sub New(ByVal advanceNext As Boolean)
            mAdvanceNext = advanceNext
        End Sub

        Public ReadOnly Property AdvanceNext() As Boolean
            Get
                Return mAdvanceNext
            End Get
        End Property
    End Class

    ''' <summary>Names the cell a sheet event is about.</summary>
    Public Class SheetViewEventArgs
        Inherits EventArgs

        Private ReadOnly mRow As Integer
        Private ReadOnly mColumn As Integer

        Public Sub New(ByVal row As Integer, ByVal column As Integer)
            mRow = row
            mColumn = column
        End Sub

        Public ReadOnly Property Row() As Integer
            Get
                Return mRow
            End Get
        End Property

        Public ReadOnly Property Column() As Integer
            Get
                Return mColumn
            End Get
        End Property
    End Class

End Namespace
