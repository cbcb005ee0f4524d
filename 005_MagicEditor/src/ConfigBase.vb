''' <summary>
''' Keeps settings in a Hashtable that derived classes fill through the protected tblConfig, and
''' saves or loads the whole table through IOSystemBase in XML or binary form. ReadConfig replaces
''' the table instead of merging into it, so keys missing from the file disappear. When the reader
''' fails or the format is not matched, the table becomes Nothing.
''' </summary>
Public Class ConfigBase
    Protected tblConfig As Hashtable

    Public Sub SaveConfig(ByVal strConfigFileName As String, ByVal ConfigFormat As ConfigFileFormat)

        Select Case ConfigFormat

            Case ConfigFileFormat.XML
                IOSystemBase.WriteHashTableToXMLFile(strConfigFileName, tblConfig)
            Case ConfigFileFormat.Binary
                IOSystemBase.WriteHashTableToBinaryFile(strConfigFileName, tblConfig)

        End Select
    End Sub

    Public Sub ReadConfig(ByVal strConfigFileName As String, ByVal ConfigFormat As ConfigFileFormat)
        Dim tmpReaderHashtable As Hashtable


        Select Case ConfigFormat

            Case ConfigFileFormat.XML
                tmpReaderHashtable = IOSystemBase.ReadHashTableXMLFile(strConfigFileName)
            Case ConfigFileFormat.Binary
                tmpReaderHashtable = IOSystemBase.ReadHashTableFromBinaryFile(strConfigFileName)
            Case Else
                tmpReaderHashtable = Nothing
        End Select

        tblConfig = tmpReaderHashtable
    End Sub

End Class

''' <summary>
''' The file formats that ConfigBase saves and reads.
''' </summary>
Public Enum ConfigFileFormat
    XML
    Binary
End Enum
