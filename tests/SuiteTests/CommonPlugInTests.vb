Imports CommonPlugIn

''' <summary>001_CommonPlugIn's CodeConfigDialog, driven through its OpenSavePanel.</summary>
Public Class CommonPlugInTests
    <Fact>
    Public Sub The_panel_saves_and_loads_the_profile_with_each_AutoStructure()
        ' TempFile makes a new folder on each call, so this file exists only after the first
        ' dialog saves it.
        Dim FileName As String = TempFile("cobol.xml")
        Using Dialog As CodeConfigDialog = Opened(Of CodeConfigDialog)()
            With Dialog
                .txtTitle.Text = "COBOL"
                .txtKeyWord.Text = "PERFORM"
                .txtAutoStru.Text = "PERFORM" & vbCrLf & "END-PERFORM"
                ' The keyword is added, picked again by double-click and added once more. The
                ' second dialog later checks that its AutoStructure text came back.
                .btnKeyWordAdd.PerformClick()
                .lstKeyWord.SelectedItem = "PERFORM"
                Press(.lstKeyWord, "OnDoubleClick")
                .btnKeyWordAdd.PerformClick()
                .txtSplit.Text = "."
                .btnSplitAdd.PerformClick()
                ' Controls(1) is the Save button. Answer types the file name into the dialog that
                ' opens, and the assert checks that this was a save dialog.
                Assert.True(IsSaveDialog(Answer(Sub() Press(.mOpenSavePanel.Controls(1)), PickFile(FileName))))
            End With
        End Using

        ' A new dialog is used, so the values checked can only have come from the file.
        Using Dialog As CodeConfigDialog = Opened(Of CodeConfigDialog)()
            With Dialog
                ' Controls(0) is the Open button, and PickFile loads the saved file.
                Answer(Sub() Press(.mOpenSavePanel.Controls(0)), PickFile(FileName))
                Assert.Equal("COBOL", .txtTitle.Text)
                Assert.Equal({"."}, .lstSplit.Items.Cast(Of String))
                .lstKeyWord.SelectedItem = "PERFORM"
                Press(.lstKeyWord, "OnDoubleClick")
                Assert.Equal("PERFORM" & vbCrLf & "END-PERFORM", .txtAutoStru.Text)
            End With
        End Using
    End Sub

    <Fact>
    Public Sub The_panel_exit_asks_then_closes()
        Dim Dialog As CodeConfigDialog = Opened(Of CodeConfigDialog)()
        ' Controls(2) is Exit. It asks first: answering No leaves the dialog open, and answering
        ' Yes closes and disposes it.
        Assert.True(IsMessageBox(Answer(Sub() Press(Dialog.mOpenSavePanel.Controls(2)), Reply("No"))))
        Assert.False(Dialog.IsDisposed)
        Answer(Sub() Press(Dialog.mOpenSavePanel.Controls(2)), Reply("Yes"))
        Assert.True(Dialog.IsDisposed)
    End Sub
End Class
