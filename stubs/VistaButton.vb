''' <summary>
''' STAND-IN: a small working replacement for the outside VistaButton control, which is not to be
''' had here. It holds only what GUIEx's standard buttons use: it paints its Image and ButtonText
''' on its colours (BaseColor, and ButtonColor as the face; a Flat button shows the face only
''' while the mouse is over it), takes Color.Transparent as BackColor and raises Click.
''' </summary>
Public Class VistaButton
    Inherits Control

    Public Enum Style
        [Default]
        Flat
    End Enum

    Private mBaseColor As Color = Color.Black
    Private mButtonColor As Color = Color.Black
    Private mButtonStyle As Style = Style.Default
    Private mButtonText As String = ""
    Private mImage As Image
    Private mMouseOver As Boolean

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.UserPaint Or _
                 ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or _
                 ControlStyles.ResizeRedraw, True)
        Size = New Size(95, 30)
    End Sub

    Property BaseColor() As Color
        Get
            Return mBaseColor
        End Get
        Set(ByVal value As Color)
            mBaseColor = value
            Invalidate()
        End Set
    End Property

    Property ButtonColor() As Color
        Get
            Return mButtonColor
        End Get
        Set(ByVal value As Color)
            mButtonColor = value
            Invalidate()
        End Set
    End Property

    Property ButtonStyle() As Style
        Get
            Return mButtonStyle
        End Get
        Set(ByVal value As Style)
            mButtonStyle = value
            Invalidate()
        End Set
    End Property

    Property ButtonText() As String
        Get
            Return mButtonText
        End Get
        Set(ByVal value As String)
            mButtonText = value
            Invalidate()
        End Set
    End Property

    Property Image() As Image
        Get
            Return mImage
        End Get
        Set(ByVal value As Image)
            mImage = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnMouseEnter(ByVal e As EventArgs)
        mMouseOver = True
        Invalidate()
        MyBase.OnMouseEnter(e)
    End Sub

    Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
        mMouseOver = False
        Invalidate()
        MyBase.OnMouseLeave(e)
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim Face As Color = mBaseColor
        If mButtonStyle = Style.Default OrElse mMouseOver Then Face = mButtonColor
        Using FaceBrush As New SolidBrush(Face)
            e.Graphics.FillRectangle(FaceBrush, ClientRectangle)
        End Using
        Dim TextLeft As Integer = 4
        If mImage IsNot Nothing Then
            e.Graphics.DrawImage(mImage, 4, (Height - mImage.Height) \ 2, mImage.Width, mImage.Height)
            TextLeft += mImage.Width + 4
        End If
        TextRenderer.DrawText(e.Graphics, mButtonText, Font, New Rectangle(TextLeft, 0, Width - TextLeft, Height), _
                              ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
    End Sub
End Class
