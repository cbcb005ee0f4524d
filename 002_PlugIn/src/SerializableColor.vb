''' <summary>
''' Stores a color as four settable byte properties for alpha, red, green and blue, so that XML
''' serialization can keep a value that System.Drawing.Color does not expose as settable members.
''' GetSavedColor and SetSavedColor convert between this form and Color.
''' </summary>
<Serializable()> _
Public Class SerializableColor
    Private mColor_A As Byte
    Private mColor_R As Byte
    Private mColor_G As Byte
    Private mColor_B As Byte
    ''' <summary>
    ''' The rebuilt Color carries only its ARGB value. A saved Color.Red comes back equal in value
    ''' but not by Equals, because Color.Equals also compares the color name.
    ''' </summary>
    Public Function GetSavedColor() As Color
        Return Color.FromArgb(mColor_A, mColor_R, mColor_G, mColor_B)
    End Function
    Public Sub SetSavedColor(ByVal value As Color)
        mColor_A = value.A
        mColor_R = value.R
        mColor_G = value.G
        mColor_B = value.B
    End Sub
    Public Property Color_A() As Byte
        Get
            Return mColor_A
        End Get
        Set(ByVal value As Byte)
            mColor_A = value
        End Set
    End Property
    Public Property Color_R() As Byte
        Get
            Return mColor_R
        End Get
        Set(ByVal value As Byte)
            mColor_R = value
        End Set
    End Property
    Public Property Color_G() As Byte
        Get
            Return mColor_G
        End Get
        Set(ByVal value As Byte)
            mColor_G = value
        End Set
    End Property
    Public Property Color_B() As Byte
        Get
            Return mColor_B
        End Get
        Set(ByVal value As Byte)
            mColor_B = value
        End Set
    End Property
End Class
