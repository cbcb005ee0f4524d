' Edits a syntax-highlighting code configuration through a form. The Open handler deserialises a
' ClsCodeConfig from an XML file and spreads its values over text boxes, numeric boxes, list boxes
' and preview-label colours. The Save handler builds a fresh ClsCodeConfig from those same
' controls and serialises it back. Between the two, the controls and the keyword dictionary hold
' the working state, and the colour, keyword and separator buttons only change those. FileName
' links the handlers: once a file is opened or first saved, later saves overwrite it without
' asking.
Imports GUIEx
Imports System.Drawing
Public Class CodeConfigDialog
    ''' <summary>
    ''' Replaced as a whole on every open and every save; between those it is not read back, because
    ''' the controls carry the edits.
    ''' </summary>
    Private CodeConfig As ClsCodeConfig
    ''' <summary>
    ''' Keyed by clsKeyWord.Word, so each word appears once; lstKeyWord lists the keys, and delete
    ''' and double-click look entries up by the listed text.
    ''' </summary>
    Private mKeyword As New Dictionary(Of String, clsKeyWord)
    ''' <summary>
    ''' Nothing until a file is opened or saved; in VB, Nothing compares equal to String.Empty,
    ''' which makes the first save prompt for a path.
    ''' </summary>
    Private FileName As String

    Private Sub btnLoad_Click() Handles mOpenSavePanel.Open_Clicked
        Using mLoadFileDialog As New OpenFileDialog
            With mLoadFileDialog
                ' Both file dialogs open in the Config folder under the application's start-up
                ' path, and the filter shows only .xml files.
                .InitialDirectory = Application.StartupPath() & "\Config\"
                .Filter = "*.xml(XML文件)|*.xml"
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    FileName = mLoadFileDialog.FileName
                    CodeConfig = BasicLib.IOSystemBase.ReadObjectFromXMLFile(GetType(ClsCodeConfig), mLoadFileDialog.FileName)
                Else
                    ' On cancel nothing is loaded, and the current form contents and FileName stay
                    ' as they were.
                    Exit Sub
                End If
            End With
        End Using

        With CodeConfig
            txtTitle.Text = .CodeTitle
            txtLanguage.Text = .Language
            ' Every colour lives on a preview label: the background is the BackColor of each
            ' preview label except the selection pair, and each other colour is one label's
            ' ForeColor, which is where btnSave_Click reads it back.
            lblBGColor.BackColor = .BackColor
            lblTextColor.BackColor = .BackColor
            lblKeyWordColor.BackColor = .BackColor
            lblRulerColor.BackColor = .BackColor
            lblCommentColor.BackColor = .BackColor

            lblTextColor.ForeColor = .TextColor
            lblBGColor.ForeColor = .TextColor

            nudLeft.Value = .LeftLimit
            nudRight.Value = .RightLimit
            lblRulerColor.ForeColor = .RulerColor
            ' The selection pair shows both colours on both labels, so either label previews
            ' selected text; save reads the back colour from one label and the text colour from
            ' the other.
            lblSelectBackColor.BackColor = .SelectBackColor
            lblSelectBackColor.ForeColor = .SelectTextColor
            lblSelectTextColor.BackColor = .SelectBackColor
            lblSelectTextColor.ForeColor = .SelectTextColor

            ' Clearing first keeps keywords from an earlier file out of this one; Add throws if
            ' the file lists the same word twice, since keys must be unique.
            mKeyword.Clear()
            For Each mKey As clsKeyWord In .KeyWordList
                mKeyword.Add(mKey.Word, mKey)
            Next
            RefreshWordList()

            txtSingleComment.Text = .SingleCommentMark
            txtBlockCommentStart.Text = .BlockCommentStart
            txtBlockCommentEnd.Text = .BlockCommentEnd
            lblCommentColor.ForeColor = .CommentColor
            lstSplit.Items.Clear()
            If .SplitMark.Count > 0 Then
                For Each mSplit As String In .SplitMark
                    lstSplit.Items.Add(mSplit)
                Next
            End If
        End With
    End Sub

    Private Sub btnSave_Click() Handles mOpenSavePanel.Save_Clicked
        ' A new object is built instead of updating the loaded one, so every saved value comes
        ' from the controls, including colours held only on labels.
        CodeConfig = New ClsCodeConfig
        With CodeConfig
            .CodeTitle = txtTitle.Text
            .Language = txtLanguage.Text
            .BackColor = lblBGColor.BackColor
            .TextColor = lblTextColor.ForeColor
            .LeftLimit = nudLeft.Value
            .RightLimit = nudRight.Value
            .RulerColor = lblRulerColor.ForeColor
            .SelectTextColor = lblSelectTextColor.ForeColor
            .SelectBackColor = lblSelectBackColor.BackColor

            Dim mKeyWordList As New List(Of clsKeyWord)
            mKeyWordList.Clear()
            ' The saved keyword order is the dictionary's enumeration order, the same order
            ' RefreshWordList shows.
            For Each mKey As clsKeyWord In mKeyword.Values
                mKeyWordList.Add(mKey)
            Next

            .KeyWordList = mKeyWordList
            .SingleCommentMark = txtSingleComment.Text
            .BlockCommentStart = txtBlockCommentStart.Text
            .BlockCommentEnd = txtBlockCommentEnd.Text
            .CommentColor = lblCommentColor.ForeColor
            Dim mSplitList As New List(Of String)
            mSplitList.Clear()
            If lstSplit.Items.Count > 0 Then
                ' Separators are saved in the list box's order.
                For i As Integer = 0 To lstSplit.Items.Count - 1
                    mSplitList.Add(lstSplit.Items.Item(i).ToString)
                Next
            End If
            .SplitMark = mSplitList
        End With

        ' Only the first save of a configuration that was never opened asks for a path; after an
        ' open or a first save, the same file is overwritten without a prompt.
        If FileName = String.Empty Then
            Using mSaveFile As New SaveFileDialog
                With mSaveFile
                    .InitialDirectory = Application.StartupPath() & "\Config\"
                    .Filter = "*.xml(XML文件)|*.xml"
                    If .ShowDialog = Windows.Forms.DialogResult.OK Then
                        FileName = .FileName
                    Else
                        ' Cancelling writes nothing and leaves FileName empty, though CodeConfig
                        ' already holds the rebuilt object.
                        Exit Sub
                    End If
                End With
            End Using

        End If

        BasicLib.IOSystemBase.WriteObjectToXMLFile(CodeConfig, GetType(ClsCodeConfig), FileName)
    End Sub

    Private Sub btnExit_Click() Handles mOpenSavePanel.Exit_Clicked
        ' Closes the form only on Yes.
        If MsgBox("Exit?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Me.Close()
        End If
    End Sub

    Private Sub btnBGColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBGColor.Click
        ' Each colour handler seeds the dialog with the label's current colour, so cancelling
        ' leaves that colour unchanged.
        Using mColorDialog As New ColorDialog
            With mColorDialog
                .Color = lblBGColor.BackColor
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' The new background goes to every label whose BackColor btnLoad_Click sets
                    ' from the background, keeping all previews consistent.
                    lblBGColor.BackColor = .Color
                    lblTextColor.BackColor = .Color
                    lblRulerColor.BackColor = .Color
                    lblKeyWordColor.BackColor = .Color
                    lblCommentColor.BackColor = .Color
                End If
            End With
        End Using
    End Sub

    Private Sub btnTextColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTextColor.Click
        Using mColorDialog As New ColorDialog
            With mColorDialog
                .Color = lblTextColor.ForeColor
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' The text colour is previewed on both the text label and the background
                    ' label, matching what btnLoad_Click does.
                    lblTextColor.ForeColor = .Color
                    lblBGColor.ForeColor = .Color
                End If
            End With
        End Using
    End Sub

    Private Sub btnRulerColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRulerColor.Click
        Using mColorDialog As New ColorDialog
            With mColorDialog
                .Color = lblRulerColor.ForeColor
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    lblRulerColor.ForeColor = .Color
                End If
            End With
        End Using
    End Sub

    Private Sub btnSelectBackColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelectBackColor.Click
        Using mColorDialog As New ColorDialog
            With mColorDialog
                .Color = lblSelectBackColor.BackColor
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    lblSelectBackColor.BackColor = .Color
                    ' Both selection labels take the new back colour, keeping the pair identical.
                    lblSelectTextColor.BackColor = .Color
                End If
            End With
        End Using
    End Sub

    Private Sub btnSelectTextColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelectTextColor.Click
        Using mColorDialog As New ColorDialog
            With mColorDialog
                .Color = lblSelectTextColor.ForeColor
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    lblSelectTextColor.ForeColor = .Color
                    lblSelectBackColor.ForeColor = .Color
                End If
            End With
        End Using
    End Sub

    Private Sub btnKeyWordAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnKeyWordAdd.Click

        ' Only an empty box is rejected; the word is not trimmed, so " If" and "If" become
        ' different keys.
        If txtKeyWord.Text = String.Empty Then
            MsgBox("请输入关键字")
            Exit Sub
        End If
        Dim mKey As New clsKeyWord
        Dim mKeyStr As String = txtKeyWord.Text
        ' Removing an existing entry first makes Add a replace: double-click a word, edit its
        ' fields, press Add, and that keyword is overwritten.
        If mKeyword.ContainsKey(mKeyStr) Then
            mKeyword.Remove(mKeyStr)
        End If

        mKey.Word = mKeyStr
        ' The keyword colour is the label's current ForeColor; it is not reset after adding, so
        ' consecutive keywords share it until changed.
        mKey.WordColor = lblKeyWordColor.ForeColor
        mKey.ToolTips = txtToolTips.Text
        mKey.Intellisense = chkIntellisense.Checked
        mKey.AutoStructure = txtAutoStru.Text
        mKeyword.Add(mKeyStr, mKey)
        RefreshWordList()
        txtKeyWord.Text = ""
        txtToolTips.Text = ""
        txtAutoStru.Text = ""
        ' After adding, the editor fields clear and Intellisense returns to checked, ready for the
        ' next word.
        chkIntellisense.Checked = True

    End Sub

    Private Sub btnKeyWordDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnKeyWordDel.Click
        ' The listed text equals the dictionary key because RefreshWordList lists each Word and
        ' every entry is stored under its Word; removing a missing key does nothing.
        If lstKeyWord.SelectedIndex <> -1 Then
            Dim mKey As String = lstKeyWord.SelectedItem.ToString
            mKeyword.Remove(mKey)
        End If
        RefreshWordList()
    End Sub

    Private Sub btnKeyWordColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnKeyWordColor.Click
        Using mColorDialog As New ColorDialog
            With mColorDialog
                .Color = lblKeyWordColor.ForeColor
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    lblKeyWordColor.ForeColor = .Color
                End If
            End With
        End Using
    End Sub

    Private Sub lstKeyWord_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstKeyWord.DoubleClick
        If lstKeyWord.SelectedIndex <> -1 Then
            Dim mKey As String = lstKeyWord.SelectedItem.ToString
            ' Copies the selected keyword's fields into the editor so it can be changed and
            ' re-added through btnKeyWordAdd_Click.
            Dim mSelectedKey As clsKeyWord = mKeyword.Item(mKey)
            txtKeyWord.Text = mSelectedKey.Word
            lblKeyWordColor.ForeColor = mSelectedKey.WordColor
            If mSelectedKey.ToolTips <> String.Empty Then
                ' A multiline TextBox breaks lines only on CRLF, so bare LF breaks in the stored
                ' text are widened for display; CRLF breaks are kept as they are.
                txtToolTips.Text = mSelectedKey.ToolTips.Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf)
            Else
                txtToolTips.Text = ""
            End If
            chkIntellisense.Checked = mSelectedKey.Intellisense
            If mSelectedKey.AutoStructure <> String.Empty Then
                txtAutoStru.Text = mSelectedKey.AutoStructure.Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf)
            Else
                txtAutoStru.Text = ""
            End If

        End If
    End Sub

    ''' <summary>
    ''' Rebuilds lstKeyWord from scratch out of mKeyword; it runs after load, add and delete, so the
    ''' list always matches the dictionary.
    ''' </summary>
    Public Sub RefreshWordList()
        lstKeyWord.Items.Clear()
        For Each mKey As clsKeyWord In mKeyword.Values
            lstKeyWord.Items.Add(mKey.Word)
        Next

    End Sub

    Private Sub btnSplitAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnSplitAdd.Click
        If txtSplit.Text = String.Empty Then
            MsgBox("请输入分词符号")
            Exit Sub
        End If
        ' Surrounding whitespace is trimmed, e.g. " ; " is stored as ";"; a box holding only
        ' spaces is cleared without a message.
        Dim mSplitStr As String = txtSplit.Text.Trim
        If mSplitStr = String.Empty Then
            txtSplit.Text = String.Empty
            Exit Sub
        End If
        ' Strings compare by value here, so a separator already listed is not added twice.
        If lstSplit.Items.Contains(mSplitStr) = False Then
            lstSplit.Items.Add(mSplitStr)
        End If
        txtSplit.Text = String.Empty
    End Sub

    Private Sub btnSplitDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnSplitDel.Click
        ' Only the list changes; the separators are read from it when saving.
        If lstSplit.SelectedIndex <> -1 Then
            lstSplit.Items.RemoveAt(lstSplit.SelectedIndex)
        End If
    End Sub

    Private Sub btnCommentColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnCommentColor.Click
        Using mColorDialog As New ColorDialog
            With mColorDialog
                .Color = lblCommentColor.ForeColor
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' The comment colour is previewed as a ForeColor over the background colour,
                    ' like the keyword and ruler labels.
                    lblCommentColor.ForeColor = .Color
                End If
            End With
        End Using
    End Sub
End Class
