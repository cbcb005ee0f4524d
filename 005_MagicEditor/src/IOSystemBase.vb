' File helpers for storing settings: a Hashtable to and from a file with BinaryFormatter or
' XmlSerializer, any object to and from XML, and directory creation. The Hashtable readers turn a
' deserialization failure into Nothing, whereas the object reader lets exceptions reach the
' caller. Each helper closes its stream in a Finally block.
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO
Imports System.Xml.Serialization

Namespace Global.BasicLib
Public Module IOSystemBase
    Public Function ReadHashTableFromBinaryFile(ByVal StrFileName As String) As Hashtable
        Dim binfo As BinaryFormatter = New BinaryFormatter
        ' The stream is opened before the Try, so a missing or locked file throws to the caller
        ' instead of returning Nothing.
        Dim strmLoad As FileStream = New FileStream(StrFileName, FileMode.Open)
        Dim tblSaved As Hashtable
        Try
            ' Any failure to deserialize the stream or to cast the result is caught below and
            ' returned as Nothing.
            tblSaved = CType(binfo.Deserialize(strmLoad), Hashtable)

        Catch
            '-- An exception probably occurs because you switched between incompatible versions of Tester.
            tblSaved = Nothing
        Finally
            strmLoad.Close()
        End Try
        Return tblSaved
    End Function

    Public Sub WriteHashTableToBinaryFile(ByVal strFileName As String, ByVal obj As Hashtable)
        Dim binfo As BinaryFormatter = New BinaryFormatter
        Dim strmSave As FileStream = New FileStream(strFileName, FileMode.OpenOrCreate)
        Try
            binfo.Serialize(strmSave, obj)
        Finally
            strmSave.Close()
        End Try
    End Sub

    ''' <summary>
    ''' XmlSerializer takes no Hashtable, so the table is kept in the file as its DictionaryEntry
    ''' array.
    ''' </summary>
    Public Function ReadHashTableXMLFile(ByVal StrFileName As String) As Hashtable
        Dim xmlfo As XmlSerializer = New XmlSerializer(GetType(DictionaryEntry()))
        Dim strmLoad As FileStream = New FileStream(StrFileName, FileMode.Open)
        Dim tblSaved As Hashtable
        Try
            tblSaved = New Hashtable
            ' Entries are copied into a new table. A repeated key makes Add throw, which is caught
            ' and yields Nothing.
            For Each Entry As DictionaryEntry In CType(xmlfo.Deserialize(strmLoad), DictionaryEntry())
                tblSaved.Add(Entry.Key, Entry.Value)
            Next

        Catch
            '-- An exception probably occurs because you switched between incompatible versions of Tester.
            tblSaved = Nothing
        Finally
            strmLoad.Close()
        End Try
        Return tblSaved
    End Function

    Public Sub WriteHashTableToXMLFile(ByVal strFileName As String, ByVal obj As Hashtable)
        Dim xmlfo As XmlSerializer = New XmlSerializer(GetType(DictionaryEntry()))
        ' FileMode.Create truncates an existing file, so no old content is left trailing after the
        ' new XML.
        Dim strmSave As FileStream = New FileStream(strFileName, FileMode.Create)
        ' Sized from Count. For an empty table the upper bound is -1, which VB treats as a
        ' zero-length array, so an empty list is written.
        Dim Entries(obj.Count - 1) As DictionaryEntry
        ' CopyTo fills the array in the table's own enumeration order, so the order of entries in
        ' the file carries no meaning.
        obj.CopyTo(Entries, 0)
        Try
            xmlfo.Serialize(strmSave, Entries)
        Finally
            strmSave.Close()
        End Try
    End Sub

    Public Sub WriteObjectToXMLFile(ByVal obj As Object, ByVal mType As Type, ByVal FileName As String)
        Dim xml_Object As XmlSerializer = New XmlSerializer(mType)
        ' A StreamWriter opened with only a path replaces any existing file and writes UTF-8.
        Dim StreamWriterObj As StreamWriter = New StreamWriter(FileName)
        Try
            xml_Object.Serialize(StreamWriterObj, obj)
        Finally
            StreamWriterObj.Close()
        End Try
    End Sub
    Public Function ReadObjectFromXMLFile(ByVal mType As Type, ByVal FileName As String) As Object
        Dim xml_Object As XmlSerializer = New XmlSerializer(mType)
        Dim StreamReaderObj As StreamReader = New StreamReader(FileName)
        Dim OutObject As Object
        Try
            ' There is no Catch here: a malformed file or a wrong type raises to the caller, which
            ' casts the returned Object to mType.
            OutObject = xml_Object.Deserialize(StreamReaderObj)
        Finally
            StreamReaderObj.Close()
        End Try
        Return OutObject
    End Function

    Public Sub CreateDirectoryWhenNotExists(ByVal strDirectoryPath As String)
        ' CreateDirectory also creates any missing parent folders.
        If Not Directory.Exists(strDirectoryPath) Then Directory.CreateDirectory(strDirectoryPath)

    End Sub

End Module
End Namespace
