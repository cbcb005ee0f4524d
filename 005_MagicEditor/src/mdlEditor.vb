' Module-wide state for the editor: the loaded UI text document, the default Config, the encoding
' and text-mode enums, and fixed application constants. It also holds a lookup for localized
' strings.
Imports System.Xml
Public Module mdlEditor
    Public LanguageDoc As New XmlDocument
    Public Enum EnumEncoding

        ANSI
        GB2312

        ShfitJIS
        UTF8
    End Enum
    Public DefaultConfig As Config
    Public Const Application_Name = "MagicEditor"
    Public Const Application_Author = "Sample Author"

    Public Const Application_Email = "author@mail.example"
    Public Const Application_HomePage = "http://www.editor-home.example"
    Public Const Application_SourceControl = "http://source.example/"

    Public Const Application_Version = "Alpha1"

    Public Enum TextMode
        Command
        Text
    End Enum
    ''' <summary>
    ''' The tag looked up is TextId plus "_Command" or "_Text", so "Open" becomes "Open_Command". If
    ''' no such element is found the lookup throws, the error is swallowed, and the suffixed id
    ''' itself is returned.
    ''' </summary>
    Function GetTextInLanguageDoc(ByVal TextId As String, Optional ByVal Mode As TextMode = TextMode.Command) As String
        Select Case Mode
            Case TextMode.Command
                TextId &= "_Command"
            Case TextMode.Text
                TextId &= "_Text"
        End Select
        Dim OutPut As String = TextId
        Try
            OutPut = LanguageDoc.GetElementsByTagName(TextId)(0).InnerText
        Catch ex As Exception

        End Try
        Return OutPut
    End Function
End Module
