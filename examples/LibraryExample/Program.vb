Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports PlugInForCOBOL
Imports TextBoxPrj

''' <summary>
''' How a caller uses the libraries: TextBoxPrj's line map, a COBOL record from PlugInForCOBOL,
''' then GUIEx's Form1 and CommonPlugIn's dialog, whose buttons carry ExternalResource's icons.
''' </summary>
Module Program
    ''' <summary>
    ''' Windows Forms windows and their dialogs need a single-threaded apartment, and Main ends by
    ''' running them.
    ''' </summary>
    <STAThread()>
    Sub Main()
        ' Five stored lines on five display lines; two lines typed in at display line 3, then removed.
        Dim Lines As New DisplayLineManager
        For i As Integer = 0 To 4
            Lines.Add(i)
        Next
        Lines.InsertLinesByAddLine(3, 2, 2, DisplayLineManager.JustfiyMode.ALL)
        PrintLines("after inserting 2 lines at display line 3:", Lines)
        Lines.RemoveLinesByDelLine(3, 2, DisplayLineManager.JustfiyMode.ALL)
        PrintLines("after removing them again:", Lines)

        ' The tree has three levels: CUSTOMER at level 1 holds CUSTOMER-ID and ADDRESS at level 5,
        ' and ADDRESS holds CITY at level 10.
        Dim Record As New clsDataStru With {.Level = 1, .Name = "CUSTOMER"}
        Dim Address As New clsDataStru With {.Level = 5, .Name = "ADDRESS"}
        Address.AddSubData(New clsDataStru With {.Level = 10, .Name = "CITY", .DataType = "PIC X(20)"})
        Record.AddSubData(New clsDataStru With {.Level = 5, .Name = "CUSTOMER-ID", .DataType = "PIC 9(6)"})
        Record.AddSubData(Address)
        Dim FileName As String = Path.Combine(Path.GetTempPath, "customer.rec")
        ' FileMode.Create replaces any file left by an earlier run.
        Using Stream As New FileStream(FileName, FileMode.Create)
            ' BinaryFormatter writes the whole tree, sub-entries included, so every object in it
            ' must be serializable.
            Call New BinaryFormatter().Serialize(Stream, Record)
        End Using
        Using Stream As New FileStream(FileName, FileMode.Open)
            Console.WriteLine("COBOL record read back from " & FileName & ":")
            ' Deserialize returns Object, so the result is cast back to clsDataStru before it is
            ' printed.
            PrintRecord(CType(New BinaryFormatter().Deserialize(Stream), clsDataStru), "  ")
        End Using

        ' Form1 is shown modeless, and the message loop that Application.Run starts for the dialog
        ' also serves it. The program ends when the dialog closes.
        Call New GUIEx.Form1().Show()
        Application.Run(New CommonPlugIn.CodeConfigDialog)
    End Sub

    Private Sub PrintLines(ByVal Title As String, ByVal Lines As DisplayLineManager)
        Console.WriteLine(Title)
        ' Display numbers start at 1, which is the numbering GetMemoryNoByDisplayNo takes.
        For Display As Integer = 1 To Lines.Count
            Console.WriteLine("  display line " & Display & " shows stored line " & Lines.GetMemoryNoByDisplayNo(Display))
        Next
    End Sub

    Private Sub PrintRecord(ByVal Entry As clsDataStru, ByVal Indent As String)
        ' Format "00" prints level 1 as 01 and level 5 as 05. Entries with no DataType, such as
        ' the group items, show only their level and name.
        Console.WriteLine(Indent & Entry.Level.ToString("00") & " " & Entry.Name & If(Entry.DataType Is Nothing, "", " " & Entry.DataType))
        For Each Child As clsDataStru In Entry.SubData
            ' Each level of nesting adds two spaces of indent.
            PrintRecord(Child, Indent & "  ")
        Next
    End Sub
End Module
