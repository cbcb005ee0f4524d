' Edits a code-display configuration (ClsCodeConfig) through a form whose labels double as colour
' swatches: a label's BackColor shows a background colour and its ForeColor a text colour. Loading
' reads a ClsCodeConfig from an XML file the user picks and copies its fields into the controls.
' Keywords go into a dictionary keyed by word, and split marks go into a list box. The colour,
' keyword and split-mark handlers change only these controls and the dictionary. Saving builds a
' fresh ClsCodeConfig from them and writes it to FileName, which the load and save handlers share.
Imports BasicLib.IOSystemBase
Public Class CodeConfigDialog
    ''' <summary>
    ''' 1-初始化本窗体
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Holds the object read by the last load or built by the last save; between those, the
    ''' handlers work only on the controls and mKeyword.
    ''' </summary>
    Private CodeConfig As ClsCodeConfig
    ''' <summary>
    ''' Working keyword set, keyed by the word text with the default case-sensitive string
    ''' comparison, so "If" and "if" are separate entries; lstKeyWord only mirrors its keys through
    ''' RefreshWordList.
    ''' </summary>
    Private mKeyword As New Dictionary(Of String, clsKeyWord)
    ''' <summary>
    ''' Save target path; it starts as Nothing, is set by a successful load or by the first save
    ''' dialog, and after that every save writes there without asking.
    ''' </summary>
    Private FileName As String
    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click
        Dim tempString As String
        Using openFile As New OpenFileDialog
            openFile.InitialDirectory = Application.StartupPath & "\Config\"
            openFile.Filter = "*.xml(XML文件)|*.xml"
            If openFile.ShowDialog = Windows.Forms.DialogResult.OK Then
                FileName = openFile.FileName
                ' Only reached when OK was pressed; Cancel exits before the With block, so the
                ' controls keep their current values.
                CodeConfig = ReadObjectFromXMLFile(GetType(ClsCodeConfig), openFile.FileName)
            Else
                Exit Sub
            End If
        End Using

        With CodeConfig
            txtTitle.Text = .CodeTitle
            txtLanguage.Text = .Language
            ' Every swatch that previews something drawn on the editor background gets the
            ' configured background, so each preview shows its colour against it.
            lblBGColor.BackColor = .BackColor
            lblTextColor.BackColor = .BackColor
            lblKeyWordColor.BackColor = .BackColor
            lblRulerColor.BackColor = .BackColor
            lblCommentColor.BackColor = .BackColor
            lblTextColor.ForeColor = .TextColor
            lblBGColor.ForeColor = .TextColor
            ' NumericUpDown throws when given a value outside its Minimum to Maximum range, so
            ' limits in the file must fit the controls' ranges.
            nudLeft.Value = .LeftLimit
            nudRight.Value = .RightLimit
            lblRulerColor.ForeColor = .RulerColor
            ' Both selection swatches show selected text on the selection background; save reads
            ' the background from one and the text colour from the other.
            lblSelectBackColor.BackColor = .SelectBackColor
            lblSelectBackColor.ForeColor = .SelectTextColor
            lblSelectTextColor.BackColor = .SelectBackColor
            lblSelectTextColor.ForeColor = .SelectTextColor

            ' Cleared so keywords from an earlier load do not survive; Add throws if the file's
            ' list holds the same word twice.
            mKeyword.Clear()
            For Each tempWord As clsKeyWord In .KeyWordList
                mKeyword.Add(tempWord.Word, tempWord)
            Next
            Me.RefreshWordList()
            txtSingleComment.Text = .SingleCommentMark
            txtBlockCommentStart.Text = .BlockCommentStart
            txtBlockCommentEnd.Text = .BlockCommentEnd
            lblCommentColor.ForeColor = .CommentColor

            lstSplit.Items.Clear()
            If .SplitMark.Count > 0 Then
                For Each tempString In .SplitMark
                    Me.lstSplit.Items.Add(tempString)
                Next
            End If
        End With
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim wordList As List(Of clsKeyWord), splitList As List(Of String)
        Dim word As clsKeyWord
        Dim i As Integer
        ' A new instance is built on every save, so a ClsCodeConfig field not copied from a
        ' control here is written with its default value.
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

            wordList = New List(Of clsKeyWord)
            wordList.Clear()
            ' Keyword order in the saved list follows the dictionary's enumeration of its values.
            For Each word In mKeyword.Values
                wordList.Add(word)
            Next
            .KeyWordList = wordList
            .SingleCommentMark = txtSingleComment.Text
            .BlockCommentStart = txtBlockCommentStart.Text
            .BlockCommentEnd = txtBlockCommentEnd.Text
            .CommentColor = lblCommentColor.ForeColor

            splitList = New List(Of String)
            splitList.Clear()
            If lstSplit.Items.Count > 0 Then
                For i = 0 To lstSplit.Items.Count - 1
                    splitList.Add(lstSplit.Items(i).ToString)
                Next
            End If

            .SplitMark = splitList
        End With
        ' With the VB = operator a Nothing string equals String.Empty, so the dialog appears on
        ' the first save when no file was loaded; Cancel exits without writing, though CodeConfig
        ' has already been replaced.
        If FileName = String.Empty Then
            Using saveFile As New SaveFileDialog
                saveFile.InitialDirectory = Application.StartupPath & "\Config\"
                saveFile.Filter = "*.xml(XML文件)|*.xml"
                If saveFile.ShowDialog = Windows.Forms.DialogResult.OK Then
                    FileName = saveFile.FileName
                Else
                    Exit Sub
                End If
            End Using
        End If
        ' Writes to the remembered path, so a loaded file is overwritten in place.
        WriteObjectToXMLFile(CodeConfig, GetType(ClsCodeConfig), FileName)
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Closes only after confirmation; nothing is saved here, so unsaved edits are dropped.
        If MsgBox("Exit?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Me.Close()
        End If
    End Sub
    Private Sub btnBGColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBGColor.Click
        Using colorDialog As New ColorDialog
            ' Seeding the dialog with the current swatch colour means Cancel leaves the colour as
            ' it was.
            colorDialog.Color = lblBGColor.BackColor
            If colorDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The new background goes to the same five swatches that load fills from
                ' BackColor.
                lblBGColor.BackColor = colorDialog.Color
                lblTextColor.BackColor = colorDialog.Color
                lblRulerColor.BackColor = colorDialog.Color
                lblKeyWordColor.BackColor = colorDialog.Color
                lblCommentColor.BackColor = colorDialog.Color
            End If
        End Using
    End Sub

    Private Sub btnTextColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextColor.Click
        Using colorDialog As New ColorDialog
            colorDialog.Color = lblTextColor.ForeColor
            If colorDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Shown on both the text and background swatches so each previews text on
                ' background.
                lblTextColor.ForeColor = colorDialog.Color
                lblBGColor.ForeColor = colorDialog.Color
            End If
        End Using
    End Sub

    Private Sub btnRulerColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRulerColor.Click
        Using colorDialog As New ColorDialog
            colorDialog.Color = lblRulerColor.ForeColor
            If colorDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                lblRulerColor.ForeColor = colorDialog.Color
            End If
        End Using
    End Sub

    Private Sub btnSelectBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectBackColor.Click
        Using colorDialog As New ColorDialog
            colorDialog.Color = lblSelectBackColor.BackColor
            If colorDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The selection background is shared by both selection swatches, mirroring load.
                lblSelectBackColor.BackColor = colorDialog.Color
                lblSelectTextColor.BackColor = colorDialog.Color
            End If
        End Using
    End Sub

    Private Sub btnSelectTextColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectTextColor.Click
        Using colorDialog As New ColorDialog
            colorDialog.Color = lblSelectTextColor.ForeColor
            If colorDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                lblSelectTextColor.ForeColor = colorDialog.Color
                lblSelectBackColor.ForeColor = colorDialog.Color
            End If
        End Using
    End Sub

    Private Sub btnKeyWordAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKeyWordAdd.Click
        ' An empty box is refused; otherwise the text is used exactly as typed, spaces included,
        ' as the dictionary key.
        If txtKeyWord.Text = String.Empty Then
            MsgBox("请输入关键字")
        Else
            Dim tempWord As New clsKeyWord
            Dim wordString As String = txtKeyWord.Text
            ' Removing first makes Add replace an existing word's colour, tooltip and Intellisense
            ' flag instead of throwing on the duplicate key.
            If mKeyword.ContainsKey(wordString) Then
                mKeyword.Remove(wordString)
            End If
            tempWord.Word = wordString
            ' The word takes the colour currently shown as the keyword swatch's ForeColor.
            tempWord.WordColor = lblKeyWordColor.ForeColor
            tempWord.ToolTips = txtToolTips.Text
            tempWord.Intellisense = chkIntellisense.Checked
            mKeyword.Add(wordString, tempWord)
            Me.RefreshWordList()
            txtKeyWord.Text = ""
            txtToolTips.Text = ""
            ' The editor fields are reset, with Intellisense checked by default for the next word.
            chkIntellisense.Checked = True

        End If
    End Sub

    Private Sub btnKeyWordDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKeyWordDel.Click
        ' List items are the dictionary keys, so the selected text removes the matching entry; the
        ' list is rebuilt whether or not anything was selected.
        If lstKeyWord.SelectedIndex <> -1 Then
            Dim wordString As String = lstKeyWord.SelectedItem.ToString
            mKeyword.Remove(wordString)
        End If
        Me.RefreshWordList()
    End Sub

    Private Sub btnKeyWordColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKeyWordColor.Click
        Using colorDialog As New ColorDialog
            colorDialog.Color = lblKeyWordColor.ForeColor
            If colorDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                lblKeyWordColor.ForeColor = colorDialog.Color
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Copies an entry into the editor fields; pressing Add afterwards overwrites that same entry
    ''' because the key matches.
    ''' </summary>
    Private Sub lstKeyWord_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstKeyWord.DoubleClick
        If lstKeyWord.SelectedIndex <> -1 Then
            Dim wordString As String = lstKeyWord.SelectedItem.ToString

            ' The indexer lookup succeeds because every list item came from a key in mKeyword.
            Dim tempWord As clsKeyWord = mKeyword(wordString)
            txtKeyWord.Text = tempWord.Word
            lblKeyWordColor.ForeColor = tempWord.WordColor
            txtToolTips.Text = tempWord.ToolTips
            chkIntellisense.Checked = tempWord.Intellisense
        End If
    End Sub
#Region "分词符"
    ''' <summary>
    ''' 1-刷新关键字列表
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub RefreshWordList()
        Dim word As clsKeyWord

        ' Rebuilt from scratch so the list matches the dictionary after adds, deletes and loads.
        Me.lstKeyWord.Items.Clear()
        For Each word In mKeyword.Values
            Me.lstKeyWord.Items.Add(word.Word)
        Next
    End Sub
#End Region

    Private Sub btnSplitAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSplitAdd.Click
        Dim tempString As String
        If txtSplit.Text = String.Empty Then
            MsgBox("请输入分词符号")
            Exit Sub
        Else
            ' The raw text was checked for empty; the trimmed text is checked again so
            ' whitespace-only input is cleared without adding a blank mark. For example "  ; "
            ' becomes ";", and it is added only if the list does not already hold ";".
            tempString = txtSplit.Text.Trim
            If tempString = String.Empty Then
                txtSplit.Text = String.Empty
                Exit Sub
            End If
            If Not lstSplit.Items.Contains(tempString) Then
                lstSplit.Items.Add(tempString)
            End If
            txtSplit.Text = String.Empty
        End If
    End Sub

    Private Sub btnSplitDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSplitDel.Click
        If lstSplit.SelectedIndex <> -1 Then
            ' Removes only the selected mark; save later copies whatever the list box holds.
            lstSplit.Items.RemoveAt(lstSplit.SelectedIndex)
        End If
    End Sub

    Private Sub btnCommentColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCommentColor.Click
        Using colorDialog As New ColorDialog
            ' The comment colour is kept as the comment swatch's ForeColor, where save reads it
            ' back.
            colorDialog.Color = lblCommentColor.ForeColor
            If colorDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                lblCommentColor.ForeColor = colorDialog.Color
            End If
        End Using
    End Sub

End Class
