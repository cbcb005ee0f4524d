' Holds the editor's application-wide settings as one serializable object: UI language, encoding,
' tab width, default code config name, recent files, and date and time formats. Recent files are
' kept in an ordered list that grows only through AddRecentFiles and is emptied by
' ClearRecentFiles.
Imports System.Xml.Serialization
Imports System.Runtime.Serialization.Formatters.Binary

<Serializable()> _
Public Class Config
    Private mMultiLanguage As String
    Private mCurrentEncoding As mdlEditor.EnumEncoding
    Private mSpaceForTab As Byte
    Private mDefaultCodeConfig As String
    ''' <summary>
    ''' Starts empty so AddRecentFiles works on a new Config. Replacing the list through the
    ''' RecentFiles setter changes the list that both recent-file methods act on.
    ''' </summary>
    Private mRecentFiles As New Generic.List(Of String)
    Private mDateFormat As String
    Private mTimeFormat As String


    Property MultiLanguage() As String
        Get
            Return mMultiLanguage
        End Get
        Set(ByVal value As String)
            mMultiLanguage = value
        End Set
    End Property

    Property CurrentEncoding() As mdlEditor.EnumEncoding
        Get
            Return mCurrentEncoding
        End Get
        Set(ByVal value As mdlEditor.EnumEncoding)
            mCurrentEncoding = value
        End Set
    End Property

    Property SpaceForTab() As Byte
        Get
            Return mSpaceForTab
        End Get
        Set(ByVal value As Byte)
            mSpaceForTab = value
        End Set
    End Property
    Property DefaultCodeConfig() As String
        Get
            Return mDefaultCodeConfig
        End Get
        Set(ByVal value As String)
            mDefaultCodeConfig = value
        End Set
    End Property
    Property RecentFiles() As Generic.List(Of String)
        Get
            Return mRecentFiles
        End Get
        Set(ByVal value As Generic.List(Of String))
            mRecentFiles = value
        End Set
    End Property
    Sub ClearRecentFiles()
        mRecentFiles.Clear()
    End Sub
    Sub AddRecentFiles(ByVal FileName As String)
        ' Duplicates are skipped by exact, case-sensitive string comparison. The list keeps the
        ' order files were first added and has no size cap.
        If Not mRecentFiles.Contains(FileName) Then mRecentFiles.Add(FileName)

    End Sub
    Property DateFormat() As String
        Get
            Return mDateFormat
        End Get
        Set(ByVal value As String)
            mDateFormat = value
        End Set
    End Property
    Property TimeFormat() As String
        Get
            Return mTimeFormat
        End Get
        Set(ByVal value As String)
            mTimeFormat = value
        End Set
    End Property

End Class
