' Stand-in for the FarPoint.Win namespace of the FarPoint Spread grid control: the border,
' picture and enum types that the designers of src name. Written from how src calls them.
Namespace FarPoint.Win

    ''' <summary>Whether the control draws with the system's visual styles. Only a plain look is drawn here.</summary>
    Public Enum VisualStyles
        Off = 0
        [On] = 1
    End Enum

    ''' <summary>How a picture is laid into its cell.</summary>
    Public Enum RenderStyle
        Normal = 0
    End Enum

    ''' <summary>Horizontal placement of a picture.</summary>
    Public Enum HorizontalAlignment
        Left = 0
    End Enum

    ''' <summary>Vertical placement of a picture.</summary>
    Public Enum VerticalAlignment
        Top = 0
    End Enum

    ''' <summary>A one-pixel line drawn round a cell in the given colour.</summary>
    Public Class LineBorder
        Private ReadOnly mColor As Color

        Public Sub New(ByVal color As Color)
            mColor = color
        End Sub

        Friend ReadOnly Property LineColor() As Color
            Get
                Return mColor
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A picture drawn behind a cell's text. Pixels of TransparencyColor (within TransparencyTolerance
    ''' on each channel) are left out. Drawn at the top left corner, unscaled.
    ''' </summary>
    Public Class Picture
        Private mImage As Image
        Private mRenderStyle As RenderStyle
        Private mTransparencyColor As Color
        Private mTransparencyTolerance As Integer
        Private mAlignHorz As HorizontalAlignment
        Private mAlignVert As VerticalAlignment

        Public Sub New(ByVal image As Image, ByVal style As RenderStyle, ByVal transparencyColor As Color, ByVal transparencyTolerance As Integer, ByVal alignHorz As HorizontalAlignment, ByVal alignVert As VerticalAlignment)
            mImage = image
            mRenderStyle = style
            mTransparencyColor = transparencyColor
            mTransparencyTolerance = transparencyTolerance
            mAlignHorz = alignHorz
            mAlignVert = alignVert
        End Sub

        Public Property TransparencyColor() As Color
            Get
                Return mTransparencyColor
            End Get
            Set(ByVal value As Color)
                mTransparencyColor = value
            End Set
        End Property

        Public Property TransparencyTolerance() As Integer
            Get
                Return mTransparencyTolerance
            End Get
            Set(ByVal value As Integer)
                mTransparencyTolerance = value
            End Set
        End Property

        ''' <summary>Draws the picture at the top left of the rectangle, clipped to it.</summary>
        Friend Sub Draw(ByVal g As Graphics, ByVal bounds As RectangleF)
            If mImage Is Nothing Then Exit Sub
            Dim lowColor As Color = Color.FromArgb(Math.Max(0, mTransparencyColor.R - mTransparencyTolerance), Math.Max(0, mTransparencyColor.G - mTransparencyTolerance), Math.Max(0, mTransparencyColor.B - mTransparencyTolerance))
            Dim highColor As Color = Color.FromArgb(Math.Min(255, mTransparencyColor.R + mTransparencyTolerance), Math.Min(255, mTransparencyColor.G + mTransparencyTolerance), Math.Min(255, mTransparencyColor.B + mTransparencyTolerance))
            Using attributes As New Imaging.ImageAttributes()
                attributes.SetColorKey(lowColor, highColor)
                Dim state = g.Save()
                g.SetClip(bounds, Drawing2D.CombineMode.Intersect)
                g.DrawImage(mImage, New Rectangle(CInt(bounds.X), CInt(bounds.Y), mImage.Width, mImage.Height), 0, 0, mImage.Width, mImage.Height, GraphicsUnit.Pixel, attributes)
                g.Restore(state)
            End Using
        End Sub
    End Class

End Namespace
