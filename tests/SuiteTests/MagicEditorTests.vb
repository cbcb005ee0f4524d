Imports BasicLib
Imports MagicEditor
Imports TextBoxPrj

''' <summary>MagicEditor started as its user starts it, and its two dialogs.</summary>
Public Class MagicEditorTests
    ''' <summary>Starts the program and hands its main form to drive, then closes it.</summary>
    Private Sub RunEditor(ByVal drive As Action(Of SyntaxConfigDialog))
        ' Run starts the program the way its user does, with no arguments, and blocks until its
        ' main form closes. Answer's timer ticks inside that message loop, takes the main form as
        ' the first new form and drives it. Closing the form then lets Run return.
        Dim Shown As Form = Answer(Sub() Call New MagicEditor.My.MyApplication().Run(New String() {}),
                                   Sub(f)
                                       ' If the main form is not a SyntaxConfigDialog, the cast
                                       ' throws. Answer then closes the form and rethrows with the
                                       ' form's title.
                                       drive(CType(f, SyntaxConfigDialog))
                                       f.Close()
                                   End Sub)
        ' This also fails when no form opened at all, since Shown is then Nothing.
        Assert.IsType(Of SyntaxConfigDialog)(Shown)
    End Sub

    <Fact>
    Public Sub The_program_starts_with_its_texts_from_the_language_file()
        RunEditor(Sub(Main)
                      ' The expected texts are compared exactly as the language file holds them.
                      Assert.Equal("代码文件配置", Main.Text)
                      ' The panel's buttons are in Open, Save and Exit order.
                      Assert.Equal({"加载", "保存", "退出"}, Main.MyOpenSavePanel.Controls.Cast(Of GUIEx.VistaButton).Select(Function(b) b.ButtonText))
                      Assert.Equal("代码折叠规则", Main.btnSyntaxRule.Text)
                      ' The rule button stays disabled until a profile is loaded. The next test
                      ' shows it enabled after loading.
                      Assert.False(Main.btnSyntaxRule.Enabled)
                      ' Exit asks first. No keeps the main form on screen, and Yes closes and
                      ' disposes it.
                      Assert.True(IsMessageBox(Answer(Sub() Press(Main.MyOpenSavePanel.Controls(2)), Reply("No"))))
                      Assert.True(Main.Visible)
                      Answer(Sub() Press(Main.MyOpenSavePanel.Controls(2)), Reply("Yes"))
                      Assert.True(Main.IsDisposed)
                  End Sub)
    End Sub

    <Fact>
    Public Sub A_loaded_profile_gets_fold_rules_and_Save_writes_them()
        Dim FileName As String = TempFile("vb.xml")
        RunEditor(Sub(Main)
                      With Main
                          .txtTitle.Text = "VB"
                          ' The fields are of different kinds (numeric, text, list and colour), so
                          ' the save is checked for each kind.
                          .nudRight.Value = 72
                          .txtBlockCommentStartMark.Text = "/*"
                          .txtKeyWord.Text = "Sub"
                          .txtSyntaxStructure.Text = "Sub ()" & vbCrLf & "End Sub"
                          ' As in the CommonPlugIn test, the keyword is added, picked again by
                          ' double-click and added once more. Its structure text is then checked
                          ' after loading.
                          .btnAddKeyWord.PerformClick()
                          .lstKeyWord.SelectedItem = "Sub"
                          Press(.lstKeyWord, "OnDoubleClick")
                          .btnAddKeyWord.PerformClick()
                          .txtDelimit.Text = "("
                          .btnAddDelimit.PerformClick()
                          ' PickColor(40) takes a base-colour swatch. The exact colour is not
                          ' asserted here; the second run reads it off the label instead.
                          Answer(Sub() .btnSelectedBackgroundColor.PerformClick(), PickColor(40))
                          ' Controls(1) is Save. The first save asks for a file name.
                          Assert.True(IsSaveDialog(Answer(Sub() Press(.MyOpenSavePanel.Controls(1)), PickFile(FileName))))
                      End With
                  End Sub)

        Dim Selected As Color
        RunEditor(Sub(Main)
                      With Main
                          ' Controls(0) is Open. Loading the file is what enables the rule button.
                          Answer(Sub() Press(.MyOpenSavePanel.Controls(0)), PickFile(FileName))
                          Assert.True(.btnSyntaxRule.Enabled)
                          Assert.Equal("VB", .txtTitle.Text)
                          ' nudRight.Value is a Decimal, hence 72D.
                          Assert.Equal(72D, .nudRight.Value)
                          Assert.Equal("/*", .txtBlockCommentStartMark.Text)
                          Assert.Equal({"("}, .lstDelimit.Items.Cast(Of String))
                          ' The colour is taken as the form shows it after loading and is later
                          ' compared with the one in the file.
                          Selected = .lblSelectBackColor.BackColor
                          .lstKeyWord.SelectedItem = "Sub"
                          Press(.lstKeyWord, "OnDoubleClick")
                          Assert.Equal("Sub ()" & vbCrLf & "End Sub", .txtSyntaxStructure.Text)

                          ' The rule button opens the SyntaxRule editor, and Answer hands that
                          ' form to the code below.
                          Dim Rules As Form = Answer(Sub() .btnSyntaxRule.PerformClick(),
                                                     Sub(f)
                                                         Dim Editor As SyntaxRule = CType(f, SyntaxRule)
                                                         ' The rule editor also takes its texts from the
                                                         ' language file.
                                                         Assert.Equal("增加/修改", Editor.cmdAddSyntaxRuler.Text)
                                                         Assert.Equal("阶层号", Editor.lstSyntaxKeyList.Columns(1).Text)
                                                         Assert.Equal("确定", Editor.MyYesCancelPanel.OK_Text)
                                                         Editor.txtKeyWord.Text = "Sub"
                                                         Editor.txtStartSyntax.Text = "^Sub"
                                                         Editor.cmdAddSyntaxRuler.PerformClick()
                                                         ' Controls(0) of the YesCancelPanel is OK, which
                                                         ' accepts the new rule.
                                                         Press(Editor.MyYesCancelPanel.Controls(0))
                                                     End Sub)
                          ' The editor is hidden again once OK is pressed.
                          Assert.False(Rules.Visible)
                          ' Saving a profile that was loaded from a file writes to that file
                          ' without asking, so no form opens and Answer returns Nothing. The Close
                          ' answer would only run if a dialog did appear.
                          Assert.Null(Answer(Sub() Press(.MyOpenSavePanel.Controls(1)), Sub(f) f.Close()))
                      End With
                  End Sub)

        ' After both runs, the file is read directly to check what Save wrote.
        Dim Saved As ClsCodeConfig = CType(IOSystemBase.ReadObjectFromXMLFile(GetType(ClsCodeConfig), FileName), ClsCodeConfig)
        ' Single also checks that the rule added in the editor is the only one.
        Assert.Equal("^Sub", Saved.SytaxKeyList.Single.StartRule)
        ' XML reading turns CRLF into LF, so the bare LFs are widened before comparing.
        Assert.Equal("Sub ()" & vbCrLf & "End Sub", Saved.KeyWordList.Single.AutoStructure.Replace(vbLf, vbCrLf))
        ' ToArgb compares only the colour value. Color equality would also compare whether the
        ' colour has a name.
        Assert.Equal(Selected.ToArgb, Saved.SelectBackColor.ToArgb)
    End Sub

    Private Function Profile() As ClsCodeConfig
        Dim Config As New ClsCodeConfig
        ' The profile starts with one fold rule, Sub at level 2, for the editors to show.
        Config.SytaxKeyList.Add(New SyntaxKey With {.KeyWord = "Sub", .LV = 2, .StartRule = "^Sub", .EndRule = "^End Sub"})
        Return Config
    End Function

    Private Function Rows(ByVal Editor As SyntaxRule) As String()
        ' Each row is written as "KeyWord:level", from the item text and its second column.
        Return Editor.lstSyntaxKeyList.Items.Cast(Of ListViewItem).Select(Function(r) r.Text & ":" & r.SubItems(1).Text).ToArray
    End Function

    <Fact>
    Public Sub Fold_rules_need_a_name_and_a_start_pattern_and_are_kept_by_name()
        Dim Config As ClsCodeConfig = Profile()
        ' The editor works on this profile, but the next asserts show that the profile's list
        ' changes only when OK is pressed.
        Dim Editor As New SyntaxRule(Config)
        Editor.Show()
        With Editor
            .txtStartSyntax.Text = "^If"
            ' A start pattern without a name is refused with a message box.
            Assert.True(IsMessageBox(Answer(Sub() .cmdAddSyntaxRuler.PerformClick(), Reply("OK"))))
            .txtKeyWord.Text = "If"
            .txtStartSyntax.Text = ""
            ' A name without a start pattern is also refused, and the rows stay as they were.
            Assert.True(IsMessageBox(Answer(Sub() .cmdAddSyntaxRuler.PerformClick(), Reply("OK"))))
            Assert.Equal({"Sub:2"}, Rows(Editor))

            .txtStartSyntax.Text = "^If"
            .NUDLv.Value = 3
            .cmdAddSyntaxRuler.PerformClick()
            .NUDLv.Value = 4
            ' Adding If again, now at level 4, replaces the level-3 rule, because rules are kept
            ' by name. IfBlock is then a new row.
            .cmdAddSyntaxRuler.PerformClick()
            .txtKeyWord.Text = "IfBlock"
            .cmdAddSyntaxRuler.PerformClick()
            ' The rows come out in name order, with the earlier Sub after the new ones.
            Assert.Equal({"If:4", "IfBlock:4", "Sub:2"}, Rows(Editor))

            ' Items(2) is Sub. Double-clicking it loads its fields back into the editor.
            .lstSyntaxKeyList.Items(2).Selected = True
            Press(.lstSyntaxKeyList, "OnDoubleClick")
            Assert.Equal("Sub", .txtKeyWord.Text)
            Assert.Equal(2D, .NUDLv.Value)
            Assert.Equal("^End Sub", .txtEndSyntax.Text)
            .cmdDelSyntaxRuler.PerformClick()
            Assert.Equal({"If:4", "IfBlock:4"}, Rows(Editor))
            ' Deleting the row leaves the profile unchanged until OK.
            Assert.Equal("Sub", Config.SytaxKeyList.Single.KeyWord)

            ' OK writes the rows back to the profile and closes the editor. Only the names are
            ' compared, in sorted order.
            Press(.MyYesCancelPanel.Controls(0))
        End With
        Assert.True(Editor.IsDisposed)
        Assert.Equal({"If", "IfBlock"}, Config.SytaxKeyList.Select(Function(k) k.KeyWord).OrderBy(Function(k) k))
    End Sub

    <Fact>
    Public Sub Cancel_drops_the_edits()
        Dim Config As ClsCodeConfig = Profile()
        Dim Editor As New SyntaxRule(Config)
        Editor.Show()
        Editor.lstSyntaxKeyList.Items(0).Selected = True
        Editor.cmdDelSyntaxRuler.PerformClick()
        ' Controls(1) is Cancel. It closes the editor, and the profile keeps its Sub rule.
        Press(Editor.MyYesCancelPanel.Controls(1))
        Assert.True(Editor.IsDisposed)
        Assert.Equal("Sub", Config.SytaxKeyList.Single.KeyWord)
    End Sub
End Class
