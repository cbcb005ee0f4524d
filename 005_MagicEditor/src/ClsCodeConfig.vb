' Holds one language's editor settings as plain objects that XmlSerializer or BinaryFormatter can
' write out: a title, keywords with their colors and tooltips, split marks, comment marks, indent
' limits and display colors. Each color lives in a SerializableColor that keeps the four ARGB
' bytes as properties, because a System.Drawing.Color has no settable members for XmlSerializer to
' fill. Every color therefore has two faces over the same storage. One is an XmlIgnore Color
' property that the editor code reads and writes. The other is an Ex property that the serializer
' writes and reads back. clsKeyWord follows the same pattern for a single keyword.
Imports System.Xml.Serialization

Imports TextBoxPrj
<Serializable()> _
Public Class ClsCodeConfig

    Private mCodeTitle As String
    Private mLanguage As String
    ''' <summary>
    ''' Created empty so a new config can be filled with Add without first assigning a list, though
    ''' the KeyWordList setter may still replace it with any list, including Nothing.
    ''' </summary>
    Private mKeyWordList As New Generic.List(Of clsKeyWord)
    Private mSplitMark As New Generic.List(Of String)

    ''' <summary>
    ''' Every color field starts as a SerializableColor whose four bytes are zero, so a color that
    ''' is never set reads back as Color.FromArgb(0, 0, 0, 0), a fully transparent black.
    ''' </summary>
    Private mTextColor As New SerializableColor
    Private mBackColor As New SerializableColor
    Private mSelectTextColor As New SerializableColor
    Private mSelectBackColor As New SerializableColor

    Private mRulerColor As New SerializableColor


    'Indent Config
    Private mLeftLimit As Byte
    ''' <summary>
    ''' Both indent limits are Byte fields, so they hold only 0 to 255, and assigning a larger
    ''' Integer to LeftLimit or RightLimit raises an overflow.
    ''' </summary>
    Private mRightLimit As Byte
    'Comment Config
    Private mSingleCommentMark As String
    Private mBlockCommentStart As String
    Private mBlockCommentEnd As String

    Private mSytaxKeyList As New Generic.List(Of SyntaxKey)
    Private mCommentColor As New SerializableColor


    Property CodeTitle() As String
        Get
            Return mCodeTitle
        End Get
        Set(ByVal value As String)
            mCodeTitle = value
        End Set
    End Property
    Property Language() As String
        Get
            Return mLanguage
        End Get
        Set(ByVal value As String)
            mLanguage = value
        End Set
    End Property
    Property KeyWordList() As System.Collections.Generic.List(Of clsKeyWord)
        Get
            Return mKeyWordList
        End Get
        Set(ByVal value As System.Collections.Generic.List(Of clsKeyWord))
            mKeyWordList = value
        End Set
    End Property
    Property SplitMark() As System.Collections.Generic.List(Of String)
        Get
            Return mSplitMark
        End Get
        Set(ByVal value As System.Collections.Generic.List(Of String))
            mSplitMark = value
        End Set
    End Property

    ''' <summary>
    ''' Marked XmlIgnore so only TextColorEx reaches the XML. The getter builds a new Color from the
    ''' stored bytes on each call, and the setter copies the bytes into the existing
    ''' SerializableColor instead of replacing it.
    ''' </summary>
    <XmlIgnore()> _
    Public Property TextColor() As Color
        Get
            Return mTextColor.GetSavedColor
        End Get
        Set(ByVal value As Color)
           mTextColor.SetSavedColor(value)
        End Set
    End Property
    ''' <summary>
    ''' The setter keeps the reference it is given. Two configs handed the same SerializableColor
    ''' share one color, so a change through either one's TextColor shows in both.
    ''' </summary>
    Property TextColorEx() As SerializableColor
        Get
            Return mTextColor
        End Get
        Set(ByVal value As SerializableColor)
            mTextColor = value
        End Set
    End Property

    <XmlIgnore()> _
   Public Property BackColor() As Color
        Get
            ' Stored bytes A=255, R=255, G=255, B=255 come back here as opaque white, whatever
            ' color was first assigned.
            Return mBackColor.GetSavedColor
        End Get
        Set(ByVal value As Color)
            mBackColor.SetSavedColor(value)
        End Set
    End Property
    Property BackColorEx() As SerializableColor
        Get
            Return mBackColor
        End Get
        Set(ByVal value As SerializableColor)
            mBackColor = value
        End Set
    End Property


    <XmlIgnore()> _
    Public Property SelectTextColor() As Color
        Get
            Return mSelectTextColor.GetSavedColor
        End Get
        Set(ByVal value As Color)
            mSelectTextColor.SetSavedColor(value)
        End Set
    End Property
    Property SelectTextColorEx() As SerializableColor
        Get
            Return mSelectTextColor
        End Get
        Set(ByVal value As SerializableColor)
            mSelectTextColor = value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property SelectBackColor() As Color
        Get
            Return mSelectBackColor.GetSavedColor
        End Get
        Set(ByVal value As Color)
            mSelectBackColor.SetSavedColor(value)
        End Set
    End Property
    Property SelectBackColorEx() As SerializableColor
        Get
            Return mSelectBackColor
        End Get
        Set(ByVal value As SerializableColor)
            mSelectBackColor = value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property RulerColor() As Color
        Get
            Return mRulerColor.GetSavedColor
        End Get
        Set(ByVal value As Color)
            mRulerColor.SetSavedColor(value)
        End Set
    End Property
    Property RulerColorEx() As SerializableColor
        Get
            Return mRulerColor
        End Get
        Set(ByVal value As SerializableColor)
            mRulerColor = value
        End Set
    End Property

    ''' <summary>
    ''' Serialized as a plain number element, and the same 0 to 255 limit applies when a file is
    ''' read back.
    ''' </summary>
    Property LeftLimit() As Byte
        Get
            Return mLeftLimit
        End Get
        Set(ByVal value As Byte)
            mLeftLimit = value
        End Set
    End Property
    Property RightLimit() As Byte
        Get
            Return mRightLimit
        End Get
        Set(ByVal value As Byte)
            mRightLimit = value
        End Set
    End Property
    Property SingleCommentMark() As String
        Get
            Return mSingleCommentMark
        End Get
        Set(ByVal value As String)
            mSingleCommentMark = value
        End Set
    End Property
    Property BlockCommentStart() As String
        Get
            Return mBlockCommentStart
        End Get
        Set(ByVal value As String)
            mBlockCommentStart = value
        End Set
    End Property
    Property BlockCommentEnd() As String
        Get
            Return mBlockCommentEnd
        End Get
        Set(ByVal value As String)
            mBlockCommentEnd = value
        End Set
    End Property
    Public Property SytaxKeyList() As System.Collections.Generic.List(Of TextBoxPrj.SyntaxKey)
        Get
            Return mSytaxKeyList
        End Get
        Set(ByVal value As System.Collections.Generic.List(Of TextBoxPrj.SyntaxKey))
            mSytaxKeyList = value
        End Set
    End Property
    <XmlIgnore()> _
           Public Property CommentColor() As Color
        Get
            Return mCommentColor.GetSavedColor
        End Get
        Set(ByVal value As Color)
            mCommentColor.SetSavedColor(value)
        End Set
    End Property
    Property CommentColorEx() As SerializableColor
        Get
            Return mCommentColor
        End Get
        Set(ByVal value As SerializableColor)
            mCommentColor = value
        End Set
    End Property

End Class

''' <summary>
''' One keyword entry: the word, its highlight color, tooltip text, an Intellisense flag and an
''' AutoStructure string. All of it is stored the same way as in ClsCodeConfig.
''' </summary>
<Serializable()> _
Public Class clsKeyWord
    Private mWord As String

    Private mWordColor As New SerializableColor

    Private mToolTips As String
    Private mIntellisense As Boolean
    Private mAutoStructure As String
    Property Word() As String
        Get
            Return mWord
        End Get
        Set(ByVal value As String)
            mWord = value
        End Set
    End Property
    ''' <summary>
    ''' Only the Ex property below reaches the XML, and it is named RulerColorEx. Each keyword's
    ''' color is therefore written under a RulerColorEx element even though it holds the word color.
    ''' </summary>
    <XmlIgnore()> _
    Public Property WordColor() As Color
        Get
            Return mWordColor.GetSavedColor
        End Get
        Set(ByVal value As Color)
            mWordColor.SetSavedColor(value)
        End Set
    End Property
    Property RulerColorEx() As SerializableColor
        Get
            Return mWordColor
        End Get
        Set(ByVal value As SerializableColor)
            mWordColor = value
        End Set
    End Property

    Property ToolTips() As String
        Get
            Return mToolTips
        End Get
        Set(ByVal value As String)
            mToolTips = value
        End Set
    End Property

    Property Intellisense() As Boolean
        Get
            Return mIntellisense
        End Get
        Set(ByVal value As Boolean)
            mIntellisense = value
        End Set
    End Property

    Property AutoStructure() As String
        Get
            Return mAutoStructure

        End Get
        Set(ByVal value As String)
            mAutoStructure = value
        End Set
    End Property
End Class


''' <summary>
''' Keeps a color as four separate bytes with public properties so both serializers can store it.
''' GetSavedColor and SetSavedColor convert to and from System.Drawing.Color, while the Color_
''' properties are what the XML contains.
''' </summary>
<Serializable()> _
Public Class SerializableColor
    Private mColor_A As Byte
    Private mColor_R As Byte
    Private mColor_G As Byte
    Private mColor_B As Byte

    Public Function GetSavedColor() As Color
        ' FromArgb cannot fail here because each byte is already within 0 to 255. Alpha comes
        ' first, so A=128, R=0, G=0, B=255 gives a half-transparent blue.
        Return Color.FromArgb(mColor_A, mColor_R, mColor_G, mColor_B)
    End Function

    Public Sub SetSavedColor(ByVal value As Color)
        ' Alpha is copied along with the channels, so a transparent color is read back as
        ' transparent rather than opaque.
        mColor_A = value.A
        mColor_R = value.R
        mColor_G = value.G
        mColor_B = value.B
    End Sub
    ''' <summary>
    ''' XmlSerializer rebuilds a color by setting these bytes one at a time. Nothing ties them
    ''' together, so GetSavedColor reflects whatever mix has been set so far.
    ''' </summary>
    Property Color_A() As Byte
        Get
            Return mColor_A
        End Get
        Set(ByVal value As Byte)
            mColor_A = value
        End Set
    End Property
    Property Color_R() As Byte
        Get
            Return mColor_R
        End Get
        Set(ByVal value As Byte)
            mColor_R = value
        End Set
    End Property
    Property Color_G() As Byte
        Get
            Return mColor_G
        End Get
        Set(ByVal value As Byte)
            mColor_G = value
        End Set
    End Property
    Property Color_B() As Byte
        Get
            Return mColor_B
        End Get
        Set(ByVal value As Byte)
            mColor_B = value
        End Set
    End Property

End Class
