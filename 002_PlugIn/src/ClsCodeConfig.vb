''' <summary>
''' Class to define the codeConfig type
''' </summary>
<Serializable()> _
Public Class ClsCodeConfig
    ''' <summary>
    ''' Because the class is marked Serializable, binary serialization stores these private fields
    ''' directly, including the SerializableColor objects. The XmlIgnore attributes below affect
    ''' only XML serialization through the public properties.
    ''' </summary>
    Private mCodeTitle As String '文件头
    Private mLanguage As String '语言
    ''' <summary>
    ''' Both lists start empty rather than Nothing. The getters hand out the live list, so a caller
    ''' that adds keywords or separators changes this configuration in place.
    ''' </summary>
    Private mKeyWordList As New List(Of clsKeyWord) '关键字表
    Private mSplitMark As New List(Of String) '分隔符
    '字体颜色、背景颜色，选中的字体颜色，选中的背景颜色，标尺颜色
    Private mTextColor As New SerializableColor
    ''' <summary>
    ''' Each color starts as a new SerializableColor with all four bytes zero, so a color that is
    ''' never set reads back as fully transparent black.
    ''' </summary>
    Private mBackColor As New SerializableColor
    Private mSelectTextColor As New SerializableColor
    Private mSelectBackColor As New SerializableColor
    Private mRulerColor As New SerializableColor
    ''' <summary>
    ''' Both limits are Byte, so each value is confined to 0 through 255 and defaults to 0.
    ''' </summary>
    Private mLeftLimit As Byte '行号
    Private mRightLimit As Byte '结束行
    ''' <summary>
    ''' The three comment markers default to Nothing and are set independently of each other.
    ''' </summary>
    Private mSingleCommentMark As String '单行注释
    Private mBlockCommentStart As String '注释开始
    Private mBlockCommentEnd As String '注释结束
    Private mCommentColor As New SerializableColor '注释颜色
    '属性
    Public Property CodeTitle() As String
        Get
            Return mCodeTitle
        End Get
        Set(ByVal value As String)
            mCodeTitle = value
        End Set
    End Property
    Public Property Language() As String
        Get
            Return mLanguage
        End Get
        Set(ByVal value As String)
            mLanguage = value
        End Set
    End Property
    ''' <summary>
    ''' The setter stores the caller's list reference rather than a copy, so the caller and this
    ''' configuration share one list afterwards.
    ''' </summary>
    Public Property KeyWordList() As List(Of clsKeyWord)
        Get
            Return mKeyWordList
        End Get
        Set(ByVal value As List(Of clsKeyWord))
            mKeyWordList = value
        End Set
    End Property
    Public Property SplitMark() As List(Of String)
        Get
            Return mSplitMark
        End Get
        Set(ByVal value As List(Of String))
            mSplitMark = value
        End Set
    End Property
    ''' <summary>
    ''' XmlSerializer skips this Color view, and the value reaches XML through TextColorEx instead.
    ''' The getter builds a new Color from the stored bytes, and the setter copies A, R, G and B
    ''' into the existing mTextColor object. For example, assigning Color.FromArgb(128, 255, 0, 0)
    ''' stores 128, 255, 0 and 0, and reads back as the same ARGB value.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property TextColor() As Color
        Get
            Return mTextColor.GetSavedColor
        End Get
        Set(ByVal value As Color)
            mTextColor.SetSavedColor(value)
        End Set
    End Property
    ''' <summary>
    ''' XML serialization reads and writes this Ex view. Its setter replaces the whole object, so
    ''' TextColor then reads the new object's bytes. It must not be given Nothing, because both
    ''' TextColor accessors dereference mTextColor.
    ''' </summary>
    Public Property TextColorEx() As SerializableColor
        Get
            Return mTextColor
        End Get
        Set
            mTextColor = value
        End Set
    End Property
    ''' <summary>
    ''' This uses the same split as TextColor: the ignored Color view and BackColorEx both work on
    ''' mBackColor.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property BackColor() As Color
        Get
            Return mBackColor.GetSavedColor
        End Get
        Set(ByVal value As Color)
            mBackColor.SetSavedColor(value)
        End Set
    End Property
    Public Property BackColorEx() As SerializableColor
        Get
            Return mBackColor
        End Get
        Set
            mBackColor = value
        End Set
    End Property
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property SelectTextColor() As Color
        Get
            Return mSelectTextColor.GetSavedColor
        End Get
        Set(ByVal value As Color)
            mSelectTextColor.SetSavedColor(value)
        End Set
    End Property
    Public Property SelectTextColorEx() As SerializableColor
        Get
            Return mSelectTextColor
        End Get
        Set
            mSelectTextColor = value
        End Set
    End Property
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property SelectBackColor() As Color
        Get
            Return mSelectBackColor.GetSavedColor
        End Get
        Set(ByVal value As Color)
            mSelectBackColor.SetSavedColor(value)
        End Set
    End Property
    ''' <summary>
    ''' The Ex getters return the held object itself, so setting Color_R or another byte on the
    ''' returned SerializableColor changes this configuration's color at once.
    ''' </summary>
    Public Property SelectBackColorEx() As SerializableColor
        Get
            Return mSelectBackColor
        End Get
        Set
            mSelectBackColor = value
        End Set
    End Property
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property RulerColor() As Color
        Get
            Return mRulerColor.GetSavedColor
        End Get
        Set(ByVal value As Color)
            mRulerColor.SetSavedColor(value)
        End Set
    End Property
    Public Property RulerColorEx() As SerializableColor
        Get
            Return mRulerColor
        End Get
        Set
            mRulerColor = value
        End Set
    End Property
    Public Property LeftLimit() As Byte
        Get
            Return mLeftLimit
        End Get
        Set(ByVal value As Byte)
            mLeftLimit = value
        End Set
    End Property
    Public Property RightLimit() As Byte
        Get
            Return mRightLimit
        End Get
        Set(ByVal value As Byte)
            mRightLimit = value
        End Set
    End Property
    Public Property SingleCommentMark() As String
        Get
            Return mSingleCommentMark
        End Get
        Set(ByVal value As String)
            mSingleCommentMark = value
        End Set
    End Property
    Public Property BlockCommentStart() As String
        Get
            Return mBlockCommentStart
        End Get
        Set(ByVal value As String)
            mBlockCommentStart = value
        End Set
    End Property
    Public Property BlockCommentEnd() As String
        Get
            Return mBlockCommentEnd
        End Get
        Set(ByVal value As String)
            mBlockCommentEnd = value
        End Set
    End Property
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property CommentColor() As Color
        Get
            Return mCommentColor.GetSavedColor
        End Get
        Set(ByVal value As Color)
            mCommentColor.SetSavedColor(value)
        End Set
    End Property
    ''' <summary>
    ''' If one SerializableColor instance is assigned to two Ex properties, those colors share
    ''' storage, so a later set through either Color property changes both.
    ''' </summary>
    Public Property CommentColorEx() As SerializableColor
        Get
            Return mCommentColor
        End Get
        Set
            mCommentColor = value
        End Set
    End Property
End Class
