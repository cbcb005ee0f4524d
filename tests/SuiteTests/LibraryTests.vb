Imports System.Runtime.Serialization.Formatters.Binary
Imports ExternalResource
Imports PlugInForCOBOL
Imports TextBoxPrj

Public Class ExternalResourceTests
    <Fact>
    Public Sub Every_IconType_has_an_icon_and_an_image()
        ' Enum.GetValues lists every member, so a new IconType is covered without changing the
        ' test.
        For Each Kind As IconPackage.IconType In [Enum].GetValues(GetType(IconPackage.IconType))
            Assert.NotNull(IconPackage.GetDefaultIcon(Kind))
            ' Using disposes each image after its check.
            Using Picture As Image = IconPackage.GetDefaultImage(Kind)
                ' A width above zero shows that a real image was returned, and Kind names the
                ' failing member.
                Assert.True(Picture.Width > 0, Kind.ToString)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub A_value_outside_the_enum_has_no_icon()
        ' Casting 99 gives a value that is not a member, and GetDefaultIcon returns Nothing for
        ' it.
        Assert.Null(IconPackage.GetDefaultIcon(CType(99, IconPackage.IconType)))
    End Sub
End Class

Public Class DisplayLineManagerTests
    ''' <summary>Display lines 1 to count show stored lines 0 to count - 1.</summary>
    Private Function Lines(ByVal count As Integer) As DisplayLineManager
        Dim Manager As New DisplayLineManager
        For i As Integer = 0 To count - 1
            ' Adding 0 to count - 1 in order maps display line n to stored line n - 1.
            Manager.Add(i)
        Next
        Return Manager
    End Function

    Private Function Map(ByVal Manager As DisplayLineManager) As Integer()
        ' Map lists the stored number shown on each display line, from 1 to Count, in display
        ' order.
        Return Enumerable.Range(1, Manager.Count).Select(Function(n) Manager.GetMemoryNoByDisplayNo(n)).ToArray
    End Function

    <Fact>
    Public Sub Add_and_Insert_map_display_lines_to_stored_lines()
        Dim Manager As DisplayLineManager = Lines(5)
        Manager.Insert(3, 2)
        Assert.Equal({0, 1, 2, 3, 4, 5}, Map(Manager))
        Assert.Equal(6, Manager.GetDisplayNoByMemoryNo(5))
        ' A stored number that no display line shows gives 0, which is never a display number
        ' because they start at 1.
        Assert.Equal(0, Manager.GetDisplayNoByMemoryNo(9))
        Manager.Clear()
        Assert.Equal(0, Manager.Count)
    End Sub

    <Fact>
    Public Sub InsertLinesByAddLine_in_each_mode()
        Dim All As DisplayLineManager = Lines(5)
        ' ALL does the whole job in one call, giving 0 to 6.
        All.InsertLinesByAddLine(3, 2, 2, DisplayLineManager.JustfiyMode.ALL)
        Assert.Equal({0, 1, 2, 3, 4, 5, 6}, Map(All))

        Dim Steps As DisplayLineManager = Lines(5)
        ' ProcessFirstLine alone adds the new display lines but leaves the lines after them with
        ' their old numbers, so 2, 3 and 4 show up twice.
        Steps.InsertLinesByAddLine(3, 2, 2, DisplayLineManager.JustfiyMode.ProcessFirstLine)
        Assert.Equal({0, 1, 2, 3, 2, 3, 4}, Map(Steps))
        ' ProcessRemainLine with the same arguments then renumbers those lines to 4, 5 and 6. The
        ' two calls together equal ALL.
        Steps.InsertLinesByAddLine(3, 2, 2, DisplayLineManager.JustfiyMode.ProcessRemainLine)
        Assert.Equal(Map(All), Map(Steps))

        Dim AtEnd As DisplayLineManager = Lines(5)
        AtEnd.InsertLinesByAddLine(6, 5, 2, DisplayLineManager.JustfiyMode.ALL)
        Assert.Equal({0, 1, 2, 3, 4, 5, 6}, Map(AtEnd))
    End Sub

    <Fact>
    Public Sub RemoveLinesByDelLine_in_each_mode()
        Dim All As DisplayLineManager = Lines(7)
        All.RemoveLinesByDelLine(3, 2, DisplayLineManager.JustfiyMode.ALL)
        Assert.Equal({0, 1, 2, 3, 4}, Map(All))

        Dim Steps As DisplayLineManager = Lines(7)
        Steps.RemoveLinesByDelLine(3, 2, DisplayLineManager.JustfiyMode.ProcessFirstLine)
        Assert.Equal({0, 1, 4, 5, 6}, Map(Steps))
        Steps.RemoveLinesByDelLine(3, 2, DisplayLineManager.JustfiyMode.ProcessRemainLine)
        Assert.Equal(Map(All), Map(Steps))

        Dim AtEnd As DisplayLineManager = Lines(5)
        AtEnd.RemoveLinesByDelLine(4, 2, DisplayLineManager.JustfiyMode.ALL)
        Assert.Equal({0, 1, 2}, Map(AtEnd))
    End Sub
End Class

Public Class COBOLTests
    <Fact>
    Public Sub A_record_tree_survives_a_binary_round_trip()
        Dim Record As New clsDataStru With {.Level = 1, .Name = "CUSTOMER"}
        Dim Address As New clsDataStru With {.Level = 5, .Name = "ADDRESS"}
        Address.AddSubData(New clsDataStru With {.Level = 10, .Name = "CITY", .DataType = "PIC X(20)"})
        ' Description is set on ID only, so the check on it shows that this optional field
        ' survives the round trip.
        Record.AddSubData(New clsDataStru With {.Level = 5, .Name = "ID", .DataType = "PIC 9(6)", .Description = "key"})
        Record.AddSubData(Address)

        Dim Copy As clsDataStru
        Using Stream As New MemoryStream
            Dim Formatter As New BinaryFormatter
            Formatter.Serialize(Stream, Record)
            ' The stream is rewound after writing. Otherwise Deserialize would start reading at
            ' its end.
            Stream.Position = 0
            Copy = CType(Formatter.Deserialize(Stream), clsDataStru)
        End Using

        Assert.Equal("CUSTOMER", Copy.Name)
        ' The children must come back in the order they were added.
        Assert.Equal({"ID", "ADDRESS"}, Copy.SubData.Select(Function(d) d.Name))
        Assert.Equal("key", Copy.SubData(0).Description)
        ' Single also checks that ADDRESS has exactly one child.
        Dim City As clsDataStru = Copy.SubData(1).SubData.Single
        Assert.Equal(CByte(10), City.Level)
        Assert.Equal("PIC X(20)", City.DataType)
    End Sub
End Class
