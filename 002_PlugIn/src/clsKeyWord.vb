''' <summary>
''' Describes one item of ClsCodeConfig.KeyWordList: its text, highlight color, tooltip text and an
''' Intellisense flag. The color follows the same pattern as in ClsCodeConfig: XML serialization
''' ignores WordColor, and the color's bytes are saved through RulerColorEx.
''' </summary>
<Serializable()> _
Public Class clsKeyWord
    Private mWord As String
    Private mWordColor As New SerializableColor
    Private mToolTips As String
    Private mIntellisense As Boolean
    Public Property Word() As String
        Get
            Return mWord
        End Get
        Set(ByVal value As String)
            mWord = value
        End Set
    End Property
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property WordColor() As Color
        Get
            Return mWordColor.GetSavedColor
        End Get
        Set(ByVal value As Color)
            mWordColor.SetSavedColor(value)
        End Set
    End Property
    ''' <summary>
    ''' RulerColorEx exposes mWordColor, so in XML the keyword's color is written under this name.
    ''' It must not be given Nothing, because WordColor dereferences the field.
    ''' </summary>
    Public Property RulerColorEx() As SerializableColor
        Get
            Return mWordColor
        End Get
        Set(ByVal value As SerializableColor)
            mWordColor = value
        End Set
    End Property
    Public Property ToolTips() As String
        Get
            Return mToolTips
        End Get
        Set(ByVal value As String)
            mToolTips = value
        End Set
    End Property
    Public Property Intellisense() As Boolean
        Get
            Return mIntellisense
        End Get
        Set(ByVal value As Boolean)
            mIntellisense = value
        End Set
    End Property
End Class
