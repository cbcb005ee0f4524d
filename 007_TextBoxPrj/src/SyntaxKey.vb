''' <summary>
''' One code-folding rule: a named level (1 to 9) that starts where StartRule matches and ends where
''' EndRule matches. Saved with the code profile by XmlSerializer, so every field has a public
''' read/write property.
''' </summary>
<Serializable()> _
Public Class SyntaxKey
    Private mKeyWord As String
    Private mLV As Byte
    Private mStartRule As String
    Private mEndRule As String

    Property KeyWord() As String
        Get
            Return mKeyWord
        End Get
        Set(ByVal value As String)
            mKeyWord = value
        End Set
    End Property

    Property LV() As Byte
        Get
            Return mLV
        End Get
        Set(ByVal value As Byte)
            mLV = value
        End Set
    End Property

    Property StartRule() As String
        Get
            Return mStartRule
        End Get
        Set(ByVal value As String)
            mStartRule = value
        End Set
    End Property

    Property EndRule() As String
        Get
            Return mEndRule
        End Get
        Set(ByVal value As String)
            mEndRule = value
        End Set
    End Property
End Class
