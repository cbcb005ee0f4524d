Imports GUIEx

Public Class GUIExTests
    <Fact>
    Public Sub Standard_buttons_show_their_icon_and_text_and_raise_Click()
        ' The buttons and Texts are matched by index, so the two arrays must stay in the same
        ' order.
        Dim Buttons As VistaButton() = {New SaveButton, New CancelButton, New OpenButton, New ExitButton, New OKButton}
        Dim Texts As String() = {"Save", "Cancel", "Open", "Exit", "OK"}
        For i As Integer = 0 To Buttons.Length - 1
            ' Clicked is reset to False before each button, so a click counted for one button
            ' cannot pass the check for the next.
            Dim Clicked As Boolean = False
            AddHandler Buttons(i).Click, Sub() Clicked = True
            Assert.Equal(Texts(i), Buttons(i).ButtonText)
            Assert.NotNull(Buttons(i).Image)
            ' Press calls the protected OnClick by reflection, because VistaButton derives from
            ' Control and has no PerformClick.
            Press(Buttons(i))
            ' Texts(i) is the failure message, so a failing run names the button.
            Assert.True(Clicked, Texts(i))
        Next
    End Sub

    <Fact>
    Public Sub YesCancelPanel_labels_its_buttons_and_raises_its_events()
        Dim Panel As New YesCancelPanel With {.OK_Text = "Yes", .NO_Text = "No"}
        Dim Raised As New List(Of String)
        AddHandler Panel.OK_Clicked, Sub() Raised.Add("OK")
        AddHandler Panel.NO_Clicked, Sub() Raised.Add("NO")
        ' The texts given in the initializer must show on the buttons in Controls order: OK first,
        ' then the cancel button.
        Assert.Equal({"Yes", "No"}, Panel.Controls.Cast(Of VistaButton).Select(Function(b) b.ButtonText))
        ' The buttons are pressed in reverse order, so the expected NO, OK list shows that each
        ' button raises its own event rather than the events firing in a fixed order.
        Press(Panel.Controls(1))
        Press(Panel.Controls(0))
        Assert.Equal({"NO", "OK"}, Raised)
    End Sub

    <Fact>
    Public Sub OpenSavePanel_labels_its_buttons_and_raises_its_events()
        Dim Panel As New OpenSavePanel With {.Open_Text = "Load", .Save_Text = "Keep", .Exit_Text = "Quit"}
        Dim Raised As New List(Of String)
        AddHandler Panel.Open_Clicked, Sub() Raised.Add("Open")
        AddHandler Panel.Save_Clicked, Sub() Raised.Add("Save")
        AddHandler Panel.Exit_Clicked, Sub() Raised.Add("Exit")
        Assert.Equal({"Load", "Keep", "Quit"}, Panel.Controls.Cast(Of VistaButton).Select(Function(b) b.ButtonText))
        For Each Button As Control In Panel.Controls
            ' Pressing in Controls order must raise Open, Save and Exit in that order, which ties
            ' each index to its event.
            Press(Button)
        Next
        Assert.Equal({"Open", "Save", "Exit"}, Raised)
    End Sub

    <Fact>
    Public Sub Form1_opens_with_its_panel()
        Using Window As New Form1
            Window.Show()
            Assert.True(Window.YesCancelPanel1.Visible)
            ' These are the same texts the standard OK and Cancel buttons start with.
            Assert.Equal("OK", Window.YesCancelPanel1.OK_Text)
            Assert.Equal("Cancel", Window.YesCancelPanel1.NO_Text)
        End Using
    End Sub
End Class
