' Maps a fixed set of menu and toolbar actions to icons embedded in the project resources, with
' Option Strict requiring explicit conversions throughout. A caller picks an IconType value, and
' GetDefaultIcon resolves it through a Select Case into the matching My.Resources icon.
' GetDefaultImage reuses that lookup to return a bitmap for controls that take an Image. Neither
' method keeps state, so they can be called in any order.
Option Strict On
Public Class IconPackage

#Region "Data Members"

    Private mIconPath As String

#End Region
    ''' <summary>
    ''' The values run from 0 to 36 with no gaps, and each member has a fixed number. A stored or
    ''' cast integer such as 25 therefore means JumpTo even if the members are listed in a different
    ''' order.
    ''' </summary>
    Public Enum IconType
        Books = 0
        calendar = 1
        Clock = 2
        Columns = 3
        Copy = 4
        Cut = 5
        Cross = 6
        [Delete] = 7
        Flag = 8
        Flag_Next = 9
        Flag_Previous = 10
        Flag_Delete = 11
        Insert = 12
        NewFile = 13
        OpenFile = 14
        Paste = 15
        Redo = 16
        Search = 17
        Search_Next = 18
        Search_Previous = 19
        SelectALL = 20
        Save = 21
        SaveAsHTML = 22
        SaveAs = 23
        HeightLight = 24
        JumpTo = 25
        Lock = 26
        OK = 27
        ExitApp = 28
        Print = 29
        PageSetup = 30
        PrintPreview = 31
        Options = 32
        Settings = 33
        SyntaxHeightLight = 34
        WordWrap = 35
        Undo = 36
    End Enum

    ''' <summary>
    ''' Each of the 37 members has its own Case, matched by value and not by the order the cases are
    ''' written in. For example, JumpTo (25) returns the Go_To_Line resource and HeightLight (24)
    ''' returns the higlighter resource.
    ''' </summary>
    Public Shared Function GetDefaultIcon(ByVal mIconType As IconType) As Icon
        ' Because the result starts as Nothing, an integer cast to IconType that names no member,
        ' such as 40, falls through every Case and is returned as Nothing.
        Dim dIcon As Icon = Nothing
        Select Case mIconType
            Case IconType.Books
                dIcon = My.Resources.Books
            Case IconType.calendar
                dIcon = My.Resources.Calendar
            Case IconType.Clock
                dIcon = My.Resources.clock
            Case IconType.Cut
                dIcon = My.Resources.cut
            Case IconType.Copy
                dIcon = My.Resources.copy
            Case IconType.Delete
                dIcon = My.Resources.DELETE
            Case IconType.NewFile
                dIcon = My.Resources._New
            Case IconType.OpenFile
                dIcon = My.Resources.Open
            Case IconType.Paste
                dIcon = My.Resources.paste
            Case IconType.Redo
                dIcon = My.Resources.redo
            Case IconType.Search
                dIcon = My.Resources.search
            Case IconType.Save
                dIcon = My.Resources.save
            Case IconType.Search_Previous
                dIcon = My.Resources.Search_Previous
            Case IconType.Search_Next
                dIcon = My.Resources.Search_Next
            Case IconType.SelectALL
                dIcon = My.Resources.Select_All
            Case IconType.Undo
                dIcon = My.Resources.undo
            Case IconType.Insert
                dIcon = My.Resources.Insert
            Case IconType.JumpTo
                dIcon = My.Resources.Go_To_Line
            Case IconType.HeightLight
                dIcon = My.Resources.higlighter
            Case IconType.SaveAsHTML
                dIcon = My.Resources.Save_As_Html
            Case IconType.OK
                dIcon = My.Resources.ok
            Case IconType.Cross
                dIcon = My.Resources.cross
            Case IconType.ExitApp
                dIcon = My.Resources._exit
            Case IconType.Print
                dIcon = My.Resources.print
            Case IconType.PageSetup
                dIcon = My.Resources.printer_setup
            Case IconType.PrintPreview
                dIcon = My.Resources.print_preview
            Case IconType.Options
                dIcon = My.Resources.Options
            Case IconType.Settings
                dIcon = My.Resources.settings
            Case IconType.SyntaxHeightLight
                dIcon = My.Resources.syntax_highlight
            Case IconType.WordWrap
                dIcon = My.Resources.Word_Wrap
            Case IconType.Columns
                dIcon = My.Resources.Columns
            Case IconType.SaveAs
                dIcon = My.Resources.Save_As
            Case IconType.Lock
                dIcon = My.Resources.lock
            Case IconType.Flag
                dIcon = My.Resources.Flag
            Case IconType.Flag_Delete
                dIcon = My.Resources.Flag_Delete
            Case IconType.Flag_Next
                dIcon = My.Resources.Flag_Next
            Case IconType.Flag_Previous
                dIcon = My.Resources.Flag_Previous
        End Select
        Return dIcon
    End Function

    ''' <summary>
    ''' Turns the icon from GetDefaultIcon into an image with Icon.ToBitmap, which builds a new
    ''' Bitmap on every call. When the lookup yields Nothing, the ToBitmap call raises a
    ''' NullReferenceException rather than returning Nothing.
    ''' </summary>
    Public Shared Function GetDefaultImage(ByVal mIconType As IconType) As Image
        Return GetDefaultIcon(mIconType).ToBitmap
    End Function
End Class
