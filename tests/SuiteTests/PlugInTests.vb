Imports PlugIn

''' <summary>002_PlugIn's CodeConfigDialog, driven as its user drives it.</summary>
Public Class PlugInTests
    <Fact>
    Public Sub The_program_starts_with_CodeConfigDialog()
        Dim Shown As Form = Answer(Sub() Call New PlugIn.My.MyApplication().Run(New String() {}), Sub(f) f.Close())
        Assert.IsType(Of CodeConfigDialog)(Shown)
    End Sub

    <Fact>
    Public Sub Save_asks_for_a_path_once_and_Load_reads_the_profile_back()
        ' The second dialog sees the first dialog's values only through this file, so both parts
        ' of the test share this one path.
        Dim FileName As String = TempFile("basic.xml")
        Using Dialog As CodeConfigDialog = Opened(Of CodeConfigDialog)()
            With Dialog
                .txtTitle.Text = "VB"
                .txtLanguage.Text = "Visual Basic"
                .nudLeft.Value = 4
                .nudRight.Value = 80
                .txtSingleComment.Text = "'"
                .txtBlockCommentStart.Text = "#If False"
                .txtBlockCommentEnd.Text = "#End If"
                ' Two different colour picks are used so that the load check below can tell the
                ' loaded background colour apart from the comment colour.
                Answer(Sub() .btnBGColor.PerformClick(), PickColor(17))
                Answer(Sub() .btnCommentColor.PerformClick(), PickColor(20))
                .txtKeyWord.Text = "Dim"
                .txtToolTips.Text = "declares"
                ' Intellisense is cleared before the keyword is added, so the stored entry must
                ' carry False, which is checked again after reloading.
                .chkIntellisense.Checked = False
                .btnKeyWordAdd.PerformClick()
                .txtSplit.Text = "("
                .btnSplitAdd.PerformClick()
                ' The first Save must show a save-file dialog, and the responder gives it the
                ' temporary path.
                Assert.True(IsSaveDialog(Answer(Sub() .btnSave.PerformClick(), PickFile(FileName))))
                .txtTitle.Text = "VB.NET"
                ' After the title changes, a second Save must show no form at all. The Close
                ' responder is only a fallback. The reload later reads "VB.NET", so this Save
                ' still wrote the file to the path chosen before.
                Assert.Null(Answer(Sub() .btnSave.PerformClick(), Sub(f) f.Close()))
            End With
        End Using

        Using Dialog As CodeConfigDialog = Opened(Of CodeConfigDialog)()
            With Dialog
                ' A fresh dialog loads the file, so each value asserted below comes from the file
                ' and not from controls left over from the first dialog.
                Answer(Sub() .btnLoad.PerformClick(), PickFile(FileName))
                Assert.Equal("VB.NET", .txtTitle.Text)
                Assert.Equal("Visual Basic", .txtLanguage.Text)
                Assert.Equal(4D, .nudLeft.Value)
                Assert.Equal(80D, .nudRight.Value)
                Assert.Equal("#End If", .txtBlockCommentEnd.Text)
                Assert.Equal({"("}, .lstSplit.Items.Cast(Of String))
                Assert.Equal({"Dim"}, .lstKeyWord.Items.Cast(Of String))
                ' The comment preview must keep its own fore colour and take the background colour
                ' as its back colour.
                Assert.NotEqual(.lblBGColor.BackColor.ToArgb, .lblCommentColor.ForeColor.ToArgb)
                Assert.Equal(.lblBGColor.BackColor.ToArgb, .lblCommentColor.BackColor.ToArgb)
                .lstKeyWord.SelectedIndex = 0
                ' Double-clicking the selected keyword fills the tooltip box and the Intellisense
                ' box from that entry, which shows both were saved with the keyword.
                Press(.lstKeyWord, "OnDoubleClick")
                Assert.Equal("declares", .txtToolTips.Text)
                Assert.False(.chkIntellisense.Checked)
            End With
        End Using
    End Sub

    <Fact>
    Public Sub Keywords_are_added_replaced_edited_and_deleted()
        Using Dialog As CodeConfigDialog = Opened(Of CodeConfigDialog)()
            With Dialog
                ' Adding with an empty keyword box raises a message box, answered OK, and adds
                ' nothing.
                Assert.True(IsMessageBox(Answer(Sub() .btnKeyWordAdd.PerformClick(), Reply("OK"))))
                Assert.Empty(.lstKeyWord.Items)
                ' "If" is added twice with different tips. The list keeps one "If", and the
                ' double-click below shows that the later tip replaced the earlier one.
                For Each Tip As String In {"first", "second"}
                    .txtKeyWord.Text = "If"
                    .txtToolTips.Text = Tip
                    .btnKeyWordAdd.PerformClick()
                Next
                .txtKeyWord.Text = "Else"
                .btnKeyWordAdd.PerformClick()
                ' "Else" is listed ahead of "If" even though it was added after it.
                Assert.Equal({"Else", "If"}, .lstKeyWord.Items.Cast(Of String))
                Assert.Equal("", .txtKeyWord.Text)
                .lstKeyWord.SelectedItem = "If"
                Press(.lstKeyWord, "OnDoubleClick")
                Assert.Equal("If", .txtKeyWord.Text)
                Assert.Equal("second", .txtToolTips.Text)
                ' Delete removes the keyword selected just before, leaving only "Else".
                .btnKeyWordDel.PerformClick()
                Assert.Equal({"Else"}, .lstKeyWord.Items.Cast(Of String))
            End With
        End Using
    End Sub

    <Fact>
    Public Sub Separators_are_trimmed_kept_once_and_deleted()
        Using Dialog As CodeConfigDialog = Opened(Of CodeConfigDialog)()
            With Dialog
                ' An empty separator box raises a message box, answered OK.
                Assert.True(IsMessageBox(Answer(Sub() .btnSplitAdd.PerformClick(), Reply("OK"))))
                ' Each attempt clears the box. " ; " is trimmed to ";" and added. The second ";"
                ' is a duplicate and is dropped. "   " trims to nothing and adds nothing. "," is
                ' added, which gives {";", ","}.
                For Each Typed As String In {" ; ", ";", "   ", ","}
                    .txtSplit.Text = Typed
                    .btnSplitAdd.PerformClick()
                    Assert.Equal("", .txtSplit.Text)
                Next
                Assert.Equal({";", ","}, .lstSplit.Items.Cast(Of String))
                ' Index 0 is ";", so deleting it leaves only ",".
                .lstSplit.SelectedIndex = 0
                .btnSplitDel.PerformClick()
                Assert.Equal({","}, .lstSplit.Items.Cast(Of String))
            End With
        End Using
    End Sub

    <Fact>
    Public Sub Colour_buttons_paint_their_preview_labels()
        Using Dialog As CodeConfigDialog = Opened(Of CodeConfigDialog)()
            With Dialog
                ' A background pick repaints the back colour of every preview label to match the
                ' background label.
                Answer(Sub() .btnBGColor.PerformClick(), PickColor(18))
                Dim Back As Color = .lblBGColor.BackColor
                For Each Preview As Label In {.lblTextColor, .lblRulerColor, .lblKeyWordColor, .lblCommentColor}
                    Assert.Equal(Back, Preview.BackColor)
                Next
                ' A text-colour pick sets the fore colour of both the text label and the
                ' background label, and that colour differs from the background.
                Answer(Sub() .btnTextColor.PerformClick(), PickColor(33))
                Assert.Equal(.lblTextColor.ForeColor, .lblBGColor.ForeColor)
                Assert.NotEqual(Back, .lblTextColor.ForeColor)
                ' The selection back and selection text colours each appear on both selection
                ' labels, so the pair previews together.
                Answer(Sub() .btnSelectBackColor.PerformClick(), PickColor(30))
                Assert.Equal(.lblSelectBackColor.BackColor, .lblSelectTextColor.BackColor)
                Answer(Sub() .btnSelectTextColor.PerformClick(), PickColor(40))
                Assert.Equal(.lblSelectTextColor.ForeColor, .lblSelectBackColor.ForeColor)
                Dim Before As Color = .lblKeyWordColor.ForeColor
                Answer(Sub() .btnKeyWordColor.PerformClick(), PickColor(22))
                Assert.NotEqual(Before, .lblKeyWordColor.ForeColor)
                Before = .lblRulerColor.ForeColor
                Answer(Sub() .btnRulerColor.PerformClick(), PickColor(26))
                Assert.NotEqual(Before, .lblRulerColor.ForeColor)
            End With
        End Using
    End Sub

    <Fact>
    Public Sub Exit_asks_then_closes()
        ' No Using block is used here, because the test checks disposal itself. Answering No
        ' leaves the dialog alive, and answering Yes disposes it.
        Dim Dialog As CodeConfigDialog = Opened(Of CodeConfigDialog)()
        Assert.True(IsMessageBox(Answer(Sub() Dialog.btnExit.PerformClick(), Reply("No"))))
        Assert.False(Dialog.IsDisposed)
        Answer(Sub() Dialog.btnExit.PerformClick(), Reply("Yes"))
        Assert.True(Dialog.IsDisposed)
    End Sub
End Class
