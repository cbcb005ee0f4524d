' Edits a syntax-highlighting configuration held in a ClsCodeConfig object and stored as XML.
' Loading copies the object's fields into the dialog's controls, and saving copies them back
' before writing the file. Colours live on swatch labels: every swatch shares the editor
' background as BackColor, and its own colour is its ForeColor. Keywords are kept in the mKeyword
' dictionary and delimiters in lstDelimit until a save rebuilds the object's lists. A successful
' load enables the fold-rule button, which hands the same object to SyntaxRule.
Imports GUIEx
Imports System.Xml.XPath
Imports System.Xml
Imports System.Xml.Serialization


Public Class SyntaxConfigDialog
    Inherits DialogBase

    ''' <summary>
    ''' The configuration being edited. A load replaces the whole instance, and a save overwrites
    ''' its fields in place.
    ''' </summary>
    Private CodeConfig As New ClsCodeConfig
    ''' <summary>
    ''' Working copy of the keywords, keyed by each keyword's Word text. This makes a re-added word
    ''' replace its earlier entry instead of duplicating it.
    ''' </summary>
    Private mKeyword As New Generic.Dictionary(Of String, clsKeyWord)
    ''' <summary>
    ''' Nothing until a file is loaded or first saved. VB string equality treats Nothing as equal to
    ''' String.Empty, so the first save with no file opens a save prompt.
    ''' </summary>
    Private FileName As String

    Public Sub New()
        InitializeComponent()
        ' Load is wired here rather than with a Handles clause, so the captions are set once the
        ' form starts loading.
        AddHandler Me.Load, AddressOf SyntaxConfigDialog_Load
    End Sub

    ''' <summary>
    ''' Replaces the window and button captions with localized text looked up by key.
    ''' </summary>
    Private Sub SyntaxConfigDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Text = GetTextInLanguageDoc("SyntaxConfig", TextMode.Text)
        MyOpenSavePanel.Open_Text = GetTextInLanguageDoc("Open", TextMode.Text)
        MyOpenSavePanel.Save_Text = GetTextInLanguageDoc("Save", TextMode.Text)
        MyOpenSavePanel.Exit_Text = GetTextInLanguageDoc("Exit", TextMode.Text)
        btnSyntaxRule.Text = GetTextInLanguageDoc("FoldRule", TextMode.Text)
    End Sub

    ''' <summary>
    ''' Cancelling the dialog exits before any control is touched, so the current edits and FileName
    ''' stay as they were.
    ''' </summary>
    Private Sub btnLoad_Click() Handles MyOpenSavePanel.Open_Clicked
        Using Dialog As New OpenFileDialog

            Dialog.InitialDirectory = Application.StartupPath + "\CodeConfig\"
            Dialog.Filter = "*.xml(XML)|*.xml"

            If Dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                FileName = Dialog.FileName
                CodeConfig = CType(IOSystemBase.ReadObjectFromXMLFile(GetType(ClsCodeConfig), Dialog.FileName), ClsCodeConfig)
                btnSyntaxRule.Enabled = True
            Else
                Exit Sub
            End If

        End Using

        ' The background colour goes to every swatch's BackColor so each one previews its own
        ' ForeColor on the editor background.
        With CodeConfig
            txtTitle.Text = .CodeTitle
            txtLanguage.Text = .Language
            lblBGColor.BackColor = .BackColor
            lblTextColor.BackColor = .BackColor
            lblKeyWordColor.BackColor = .BackColor
            lblRulerColor.BackColor = .BackColor
            lblCommentColor.BackColor = .BackColor

            lblTextColor.ForeColor = .TextColor
            lblBGColor.ForeColor = .TextColor

            ' NumericUpDown.Value throws if the stored limit lies outside the control's Minimum
            ' and Maximum.
            nudLeft.Value = .LeftLimit
            nudRight.Value = .RightLimit
            lblRulerColor.ForeColor = .RulerColor

            lblSelectBackColor.BackColor = .SelectBackColor
            lblSelectBackColor.ForeColor = .SelectTextColor
            lblSelectTextColor.BackColor = .SelectBackColor
            lblSelectTextColor.ForeColor = .SelectTextColor

            ' Cleared first so keywords from a previously loaded file do not mix with this one.
            ' Dictionary.Add throws if the file lists the same Word twice.
            mKeyword.Clear()

            For Each KeyWord As clsKeyWord In .KeyWordList
                mKeyword.Add(KeyWord.Word, KeyWord)
            Next

            RefreshWordList()

            txtSingleComment.Text = .SingleCommentMark
            txtBlockCommentStartMark.Text = .BlockCommentStart
            txtBlockCommentEndMark.Text = .BlockCommentEnd
            lblCommentColor.ForeColor = .CommentColor
           
            lstDelimit.Items.Clear()

            ' An empty SplitMark list leaves lstDelimit empty.
            If .SplitMark.Count > 0 Then
                For Each Delimit As String In .SplitMark
                    lstDelimit.Items.Add(Delimit)
                Next
            End If

        End With
    End Sub

    Private Sub btnSave_Click() Handles MyOpenSavePanel.Save_Clicked
        With CodeConfig
            .CodeTitle = txtTitle.Text
            .Language = txtLanguage.Text
            ' Only lblBGColor is read back. The other swatches' BackColor is kept equal to it by
            ' btnBGColor_Click and the load step.
            .BackColor = lblBGColor.BackColor

            .TextColor = lblTextColor.ForeColor
            ' Convert.ToByte rounds the Decimal and throws OverflowException outside 0 to 255. For
            ' example, 80 is stored as 80.
            .LeftLimit = Convert.ToByte(nudLeft.Value)
            .RightLimit = Convert.ToByte(nudRight.Value)
            .RulerColor = lblRulerColor.ForeColor

            .SelectTextColor = lblSelectTextColor.ForeColor
            .SelectBackColor = lblSelectBackColor.BackColor

            ' Rebuilds the keyword list from the dictionary's values, so keyword edits reach the
            ' saved file only through mKeyword.
            Dim WordList As New Generic.List(Of clsKeyWord)
            WordList.Clear()
            For Each KeyWord As clsKeyWord In mKeyword.Values
                WordList.Add(KeyWord)
            Next

            .KeyWordList = WordList

            .SingleCommentMark = txtSingleComment.Text
            .BlockCommentStart = txtBlockCommentStartMark.Text
            .BlockCommentEnd = txtBlockCommentEndMark.Text
            .CommentColor = lblCommentColor.ForeColor

            Dim DelimitList As New Generic.List(Of String)
            DelimitList.Clear()

            If lstDelimit.Items.Count > 0 Then
                For i As Integer = 0 To lstDelimit.Items.Count - 1
                    DelimitList.Add(lstDelimit.Items.Item(i).ToString)
                Next
            End If

            .SplitMark = DelimitList

        End With

        ' The save prompt appears only when no file name is known. After a load or an earlier
        ' save, the same file is rewritten without asking.
        If FileName = String.Empty Then
            Using Dialog As New SaveFileDialog
                Dialog.InitialDirectory = Application.StartupPath + "\CodeConfig\"
                Dialog.Filter = "*.xml(XML)|*.xml"
                If Dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                    FileName = Dialog.FileName
                Else
                    Exit Sub
                End If
            End Using
        End If

        ' Serializes the updated object to FileName, including any changes made through the
        ' fold-rule dialog on the shared instance.
        IOSystemBase.WriteObjectToXMLFile(CodeConfig, GetType(ClsCodeConfig), FileName)

    End Sub

    Private Sub btnExit_Click() Handles MyOpenSavePanel.Exit_Clicked
        ' The form closes only on Yes. Unsaved edits are dropped without a further prompt.
        If MsgBox("Exit?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Writes the chosen background to all five swatches that preview on it, keeping them in step
    ''' for the save.
    ''' </summary>
    Private Sub btnBGColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackgroundColor.Click
        Using Dialog As New ColorDialog
            Dialog.Color = lblBGColor.BackColor
            If Dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                lblBGColor.BackColor = Dialog.Color
                lblTextColor.BackColor = Dialog.Color
                lblRulerColor.BackColor = Dialog.Color
                lblKeyWordColor.BackColor = Dialog.Color
                lblCommentColor.BackColor = Dialog.Color
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Text colour is mirrored on lblBGColor so the background swatch also shows text against it.
    ''' </summary>
    Private Sub btnTextColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnForeColor.Click
        Using Dialog As New ColorDialog
            Dialog.Color = lblTextColor.ForeColor
            If Dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                lblTextColor.ForeColor = Dialog.Color
                lblBGColor.ForeColor = Dialog.Color
            End If
        End Using
    End Sub

    Private Sub btnRulerColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerticalRulerColor.Click
        Using Dialog As New ColorDialog
            Dialog.Color = lblRulerColor.ForeColor
            If Dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                lblRulerColor.ForeColor = Dialog.Color
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Selection background and selection text are previewed as a pair, so each picker updates both
    ''' labels.
    ''' </summary>
    Private Sub btnSelectBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectedBackgroundColor.Click
        Using Dialog As New ColorDialog
            Dialog.Color = lblSelectBackColor.BackColor
            If Dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                lblSelectBackColor.BackColor = Dialog.Color
                lblSelectTextColor.BackColor = Dialog.Color
            End If
        End Using
    End Sub

    Private Sub btnSelectTextColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectedForeColor.Click
        Using Dialog As New ColorDialog
            Dialog.Color = lblSelectTextColor.ForeColor
            If Dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                lblSelectTextColor.ForeColor = Dialog.Color
                lblSelectBackColor.ForeColor = Dialog.Color
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Only completely empty input is rejected. A space-only word still passes.
    ''' </summary>
    Private Sub btnKeyWordAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddKeyWord.Click
        If txtKeyWord.Text = String.Empty Then
            MsgBox("请输入关键字")
            Exit Sub
        End If

        Dim WordText As String

        Dim Word As New clsKeyWord

        With Word
            WordText = txtKeyWord.Text
            ' An existing entry with the same text is removed and re-added. For example, adding
            ' "If" again replaces its colour, tooltip, Intellisense flag and structure.
            If mKeyword.ContainsKey(WordText) Then
                mKeyword.Remove(WordText)
            End If

            .Word = WordText
            ' The keyword colour is whatever lblKeyWordColor currently shows. It is not reset
            ' after adding, so the next keyword inherits it.
            .WordColor = lblKeyWordColor.ForeColor
            .ToolTips = txtToolTips.Text
            .Intellisense = chkUseForIntellisense.Checked

            .AutoStructure = txtSyntaxStructure.Text
        End With

        mKeyword.Add(WordText, Word)

        RefreshWordList()

        ' Clears the editor fields for the next entry and defaults the Intellisense box back to
        ' checked.
        txtKeyWord.Text = ""
        txtToolTips.Text = ""
        txtSyntaxStructure.Text = ""
        chkUseForIntellisense.Checked = True
    End Sub

    Private Sub btnKeyWordDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelKeyWord.Click
        ' With nothing selected this only refreshes the list.
        If Not lstKeyWord.SelectedIndex = -1 Then
            Dim WordText As String = lstKeyWord.SelectedItem.ToString
            mKeyword.Remove(WordText)
        End If
        RefreshWordList()
    End Sub

    Private Sub btnKeyWordColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKeyWordForeColor.Click
        Using Dialog As New ColorDialog
            Dialog.Color = lblKeyWordColor.ForeColor
            If Dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                lblKeyWordColor.ForeColor = Dialog.Color
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Loads the selected keyword back into the editor fields, so pressing add afterwards
    ''' overwrites that entry.
    ''' </summary>
    Private Sub lstKeyWord_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstKeyWord.DoubleClick
        If Not lstKeyWord.SelectedIndex = -1 Then
            Dim WordText As String = lstKeyWord.SelectedItem.ToString
            ' The list shows each entry's Word, which is also its dictionary key, so the lookup
            ' finds it.
            Dim KeyWord As clsKeyWord = mKeyword.Item(WordText)
            txtKeyWord.Text = KeyWord.Word
            lblKeyWordColor.ForeColor = KeyWord.WordColor

            ' An empty tooltip clears the box, so a previous keyword's text is not left behind.
            If Not KeyWord.ToolTips = String.Empty Then
                ' Stored text may use bare LF line breaks, and a multiline TextBox breaks lines
                ' only on CRLF, so bare LF is widened before display and CRLF is kept.
                txtToolTips.Text = KeyWord.ToolTips.Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf)
            Else
                txtToolTips.Text = ""
            End If

            chkUseForIntellisense.Checked = KeyWord.Intellisense

            ' Structure text gets the same line-break widening as tooltips before display.
            If Not KeyWord.AutoStructure = String.Empty Then
                txtSyntaxStructure.Text = KeyWord.AutoStructure.Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf)
            Else
                txtSyntaxStructure.Text = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds lstKeyWord from mKeyword in the dictionary's enumeration order. It is called after
    ''' each change to the dictionary.
    ''' </summary>
    Public Sub RefreshWordList()
        lstKeyWord.Items.Clear()
        For Each KeyWord As clsKeyWord In mKeyword.Values
            lstKeyWord.Items.Add(KeyWord.Word)
        Next
    End Sub

    ''' <summary>
    ''' SyntaxRule receives the same CodeConfig instance, so anything it changes on that object is
    ''' written by the next save.
    ''' </summary>
    Private Sub cmdFoldRule_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSyntaxRule.Click
        Dim newForm As New SyntaxRule(CodeConfig)
        newForm.ShowDialog()
    End Sub

    Private Sub btnSplitAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddDelimit.Click
        ' Empty input shows a message. Whitespace-only input passes this check, but the trim below
        ' reduces it to empty and it is discarded silently.
        If txtDelimit.Text = String.Empty Then
            MsgBox("请输入分词符号")
            Exit Sub
        End If

        ' Surrounding spaces are dropped, so "  ; " becomes ";".
        Dim Delimit As String = txtDelimit.Text.Trim

        If Delimit = String.Empty Then
            txtDelimit.Text = String.Empty
        Else
            ' Duplicates are ignored, so each delimiter appears once in the saved SplitMark list.
            If Not lstDelimit.Items.Contains(Delimit) Then
                lstDelimit.Items.Add(Delimit)
            End If

            txtDelimit.Text = String.Empty

        End If
    End Sub

    Private Sub btnSplitDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelimitDel.Click
        ' Removes the selected delimiter. With nothing selected, nothing happens.
        If Not lstDelimit.SelectedIndex = -1 Then
            lstDelimit.Items.RemoveAt(lstDelimit.SelectedIndex)
        End If
    End Sub

    ''' <summary>
    ''' Comment text colour is the ForeColor of lblCommentColor, which also previews it on the
    ''' background.
    ''' </summary>
    Private Sub btnCommentColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCommentColor.Click
        Using Dialog As New ColorDialog
            Dialog.Color = lblCommentColor.ForeColor
            If Dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                lblCommentColor.ForeColor = Dialog.Color
            End If
        End Using
    End Sub
End Class
