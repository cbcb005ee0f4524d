Imports System.Xml
Imports BasicLib
Imports MagicEditor

Public Class ConfigBaseTests
    ''' <summary>Fills tblConfig, as ConfigBase means its subclasses to.</summary>
    Private Class Settings
        Inherits ConfigBase
        ''' <summary>
        ''' Table lets the tests set and read the inherited tblConfig from outside the class.
        ''' </summary>
        Property Table() As Hashtable
            Get
                Return tblConfig
            End Get
            Set(ByVal value As Hashtable)
                tblConfig = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One Settings writes and a second one reads, so nothing read back can come from the writer's
    ''' memory. The reader starts with an empty table, which ReadConfig fills or replaces.
    ''' </summary>
    Private Function Saved(ByVal FileName As String, ByVal Format As ConfigFileFormat, ByVal Table As Hashtable) As Hashtable
        ' In VB, a method can be called on a New expression used as a statement only with Call.
        Call New Settings With {.Table = Table}.SaveConfig(FileName, Format)
        Dim Reader As New Settings With {.Table = New Hashtable}
        Reader.ReadConfig(FileName, Format)
        Return Reader.Table
    End Function

    <Fact>
    Public Sub Settings_are_saved_and_read_back_in_XML_and_Binary()
        For Each Format As ConfigFileFormat In {ConfigFileFormat.XML, ConfigFileFormat.Binary}
            ' The values are a String, an Integer and a Boolean. Assert.Equal compares the boxed
            ' objects, so each value must come back with its own type.
            Dim Table As New Hashtable From {{"Font", "Consolas"}, {"Size", 12}, {"Wrap", True}}
            ' TempFile makes a new folder on each call, so the two formats never share a file.
            Dim Back As Hashtable = Saved(TempFile("settings"), Format, Table)
            Assert.Equal(3, Back.Count)
            For Each Key As String In Table.Keys
                Assert.Equal(Table(Key), Back(Key))
            Next
        Next
    End Sub

    <Fact>
    Public Sub An_unknown_format_or_a_damaged_file_reads_as_Nothing()
        Dim FileName As String = TempFile("settings")
        Saved(FileName, ConfigFileFormat.XML, New Hashtable From {{"Size", 12}})
        Dim Reader As New Settings With {.Table = New Hashtable}
        ' Casting 7 gives a format outside the enum's members, and the read then leaves Table as
        ' Nothing instead of the empty table it had.
        Reader.ReadConfig(FileName, CType(7, ConfigFileFormat))
        Assert.Null(Reader.Table)
        ' The file is overwritten with text that is neither format, so both readers meet a damaged
        ' file.
        File.WriteAllText(FileName, "not a settings file")
        For Each Format As ConfigFileFormat In {ConfigFileFormat.XML, ConfigFileFormat.Binary}
            ' Table is reset before each read, so a Nothing can only come from that read.
            Reader.Table = New Hashtable
            Reader.ReadConfig(FileName, Format)
            Assert.Null(Reader.Table)
        Next
    End Sub

    <Fact>
    Public Sub A_shorter_table_saved_over_a_longer_one_reads_back_whole()
        Dim FileName As String = TempFile("settings.xml")
        Saved(FileName, ConfigFileFormat.XML, New Hashtable From {{"Font", "Consolas"}, {"Size", 12}, {"Recent", "C:\a very long path\file.vb"}})
        ' If the second save did not cut the file to its new length, the longer save's leftover
        ' bytes would follow it. The reader must see exactly one entry with the new value 9.
        Dim Back As Hashtable = Saved(FileName, ConfigFileFormat.XML, New Hashtable From {{"Size", 9}})
        Assert.Equal(1, Back.Count)
        Assert.Equal(9, Back("Size"))
    End Sub
End Class

Public Class EditorHelperTests
    <Fact>
    Public Sub Config_survives_an_XML_round_trip_through_IOSystemBase()
        ' The values cover a string, an enum, a Byte and a date format string, so each kind of
        ' property is round-tripped.
        Dim Settings As New Config With {.MultiLanguage = "zh-CN", .CurrentEncoding = EnumEncoding.UTF8, .SpaceForTab = 4, .DateFormat = "yyyy-MM-dd"}
        Settings.AddRecentFiles("a.vb")
        Dim FileName As String = TempFile("config.xml")
        IOSystemBase.WriteObjectToXMLFile(Settings, GetType(Config), FileName)
        Dim Back As Config = CType(IOSystemBase.ReadObjectFromXMLFile(GetType(Config), FileName), Config)
        Assert.Equal("zh-CN", Back.MultiLanguage)
        Assert.Equal(EnumEncoding.UTF8, Back.CurrentEncoding)
        ' CByte makes the expected value a Byte, the type that SpaceForTab is compared as.
        Assert.Equal(CByte(4), Back.SpaceForTab)
        Assert.Equal("yyyy-MM-dd", Back.DateFormat)
        Assert.Equal({"a.vb"}, Back.RecentFiles)
    End Sub

    <Fact>
    Public Sub Recent_files_are_kept_once_each_and_cleared()
        Dim Settings As New Config
        Settings.AddRecentFiles("a.vb")
        Settings.AddRecentFiles("b.vb")
        ' Adding a.vb again keeps a single copy in its first place: the repeat does not move it
        ' ahead of b.vb.
        Settings.AddRecentFiles("a.vb")
        Assert.Equal({"a.vb", "b.vb"}, Settings.RecentFiles)
        Settings.ClearRecentFiles()
        Assert.Empty(Settings.RecentFiles)
    End Sub

    <Fact>
    Public Sub CreateDirectoryWhenNotExists_makes_the_missing_parents()
        ' None of the three folders exists yet, because TempFile's folder is new.
        Dim Folder As String = Path.Combine(Path.GetDirectoryName(TempFile("x")), "a", "b", "c")
        IOSystemBase.CreateDirectoryWhenNotExists(Folder)
        Assert.True(Directory.Exists(Folder))
        ' A second call on a folder that already exists must not throw.
        IOSystemBase.CreateDirectoryWhenNotExists(Folder)
    End Sub

    Private Function ReadShared(ByVal FileName As String) As String
        ' FileShare.ReadWrite lets the file be read even while the LogBase still holds it open for
        ' writing.
        Using Reader As New StreamReader(New FileStream(FileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
            Return Reader.ReadToEnd
        End Using
    End Function

    <Fact>
    Public Sub Lines_and_exceptions_reach_the_log_and_the_error_log()
        Dim LogName As String = TempFile("editor.log")
        Dim ErrName As String = LogName & ".err"
        Dim Log As New LogBase(LogName, ErrName)
        Log.Writelog("opened a.vb")
        Log.Writelog(New InvalidOperationException("disk full"))
        ' The exact compare shows that a plain line ends with one NewLine and that the exception
        ' was not written to this log.
        Assert.Equal("opened a.vb" & Environment.NewLine, ReadShared(LogName))
        ' Contains is used because the error log holds more than the exception's text, which
        ' begins with its type name, a colon and the message.
        Assert.Contains("System.InvalidOperationException: disk full", ReadShared(ErrName))
    End Sub

    <Fact>
    Public Sub GetHTMLString_escapes_once_and_breaks_lines()
        Dim Code As String = "If a < b && c > d" & vbCrLf & "x"
        ' Each & becomes &amp; only once, and the CRLF becomes <BR>. With the default second
        ' argument the spaces stay as they are.
        Assert.Equal("If a &lt; b &amp;&amp; c &gt; d<BR>x", GetHTMLString(Code))
        ' With False, every space also becomes &nbsp;.
        Assert.Equal("If&nbsp;a&nbsp;&lt;&nbsp;b&nbsp;&amp;&amp;&nbsp;c&nbsp;&gt;&nbsp;d<BR>x", GetHTMLString(Code, False))
    End Sub

    <Fact>
    Public Sub GetHTMLColor_gives_two_hex_digits_a_channel()
        ' Each channel becomes two uppercase hex digits, padded with 0, so 10 gives 0A. Alpha is
        ' left out.
        Assert.Equal("#0A00FF", GetHTMLColor(Color.FromArgb(10, 0, 255)))
    End Sub

    <Fact>
    Public Sub GetTextInLanguageDoc_gives_the_text_or_the_suffixed_id()
        ' LanguageDoc is shared, so it is kept here and put back in Finally, leaving other tests
        ' with the original document.
        Dim Kept As XmlDocument = LanguageDoc
        Try
            LanguageDoc = New XmlDocument
            LanguageDoc.LoadXml("<Language><Open_Command>Open file</Open_Command></Language>")
            ' By default "Open" reads the Open_Command element. In TextMode.Text the Open_Text
            ' element does not exist, so the id with its suffix comes back.
            Assert.Equal("Open file", GetTextInLanguageDoc("Open"))
            Assert.Equal("Open_Text", GetTextInLanguageDoc("Open", TextMode.Text))
        Finally
            LanguageDoc = Kept
        End Try
    End Sub
End Class
