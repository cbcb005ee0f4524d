' Lets the user edit the list of syntax keys in a code configuration, each with a keyword, a level
' and start and end regex rules. On load, the config's list is copied into a dictionary keyed by
' keyword, and every add, modify or delete changes only that dictionary before the list view is
' rebuilt from it. The config is overwritten only when OK is clicked, so Cancel discards all
' edits.
Imports TextBoxPrj

Public Partial Class SyntaxRule
    Private mConfig As ClsCodeConfig
    ''' <summary>
    ''' Working copy of the rules, keyed by keyword, so each keyword appears at most once.
    ''' </summary>
    Private mSyntaxDic As New Dictionary(Of String, SyntaxKey)
    Public Sub New(ByVal _Config As ClsCodeConfig)
        InitializeComponent()
        mConfig = _Config

    End Sub

    Private Sub SyntaxRule_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = GetTextInLanguageDoc("SyntaxRule", TextMode.Text)
        cmdAddSyntaxRuler.Text = GetTextInLanguageDoc("AddOrModify", TextMode.Text)
        cmdDelSyntaxRuler.Text = GetTextInLanguageDoc("DeleteFromList", TextMode.Text)
        lblLayoutName.Text = GetTextInLanguageDoc("LayoutName", TextMode.Text)
        lblLayoutLV.Text = GetTextInLanguageDoc("LayoutLV", TextMode.Text)
        lblStartRegex.Text = GetTextInLanguageDoc("StartRegex", TextMode.Text)
        lblEndRegex.Text = GetTextInLanguageDoc("EndRegex", TextMode.Text)

        lstSyntaxKeyList.Columns(0).Text = GetTextInLanguageDoc("LayoutName", TextMode.Text)
        lstSyntaxKeyList.Columns(1).Text = GetTextInLanguageDoc("LayoutLV", TextMode.Text)
        lstSyntaxKeyList.Columns(2).Text = GetTextInLanguageDoc("StartRegex", TextMode.Text)
        lstSyntaxKeyList.Columns(3).Text = GetTextInLanguageDoc("EndRegex", TextMode.Text)

        MyYesCancelPanel.OK_Text = GetTextInLanguageDoc("OK", TextMode.Text)
        MyYesCancelPanel.NO_Text = GetTextInLanguageDoc("Cancel", TextMode.Text)

        ' Dictionary.Add throws if the config holds two keys with the same keyword, so keywords
        ' there must be unique.
        For Each _Item As SyntaxKey In mConfig.SytaxKeyList
            mSyntaxDic.Add(_Item.KeyWord, _Item)
        Next
        RefreshList()
    End Sub

    Private Sub lstSyntaxKeyList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstSyntaxKeyList.DoubleClick
        txtKeyWord.Text = lstSyntaxKeyList.SelectedItems(0).SubItems(0).Text
        ' The level cell's text is converted implicitly to the numeric control's value.
        NUDLv.Value = lstSyntaxKeyList.SelectedItems(0).SubItems(1).Text
        txtStartSyntax.Text = lstSyntaxKeyList.SelectedItems(0).SubItems(2).Text
        txtEndSyntax.Text = lstSyntaxKeyList.SelectedItems(0).SubItems(3).Text
    End Sub

    Private Sub cmdDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelSyntaxRuler.Click
        If lstSyntaxKeyList.SelectedItems.Count = 0 Then Return
        ' Rows are matched to rules by the keyword in the first column.
        mSyntaxDic.Remove(lstSyntaxKeyList.SelectedItems(0).SubItems(0).Text)
        RefreshList()
    End Sub

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddSyntaxRuler.Click
        If txtKeyWord.Text = "" Then
            MsgBox("请输入阶层标识")
            Return
        End If
        ' The end rule may be left empty, but the keyword and the start rule are required.
        If txtStartSyntax.Text = "" Then
            MsgBox("请输入开始正则表达式")
            Return
        End If

        Dim _NewItem As New SyntaxKey
        _NewItem.KeyWord = txtKeyWord.Text
        _NewItem.LV = NUDLv.Value
        _NewItem.StartRule = txtStartSyntax.Text
        _NewItem.EndRule = txtEndSyntax.Text
        ' An existing keyword is replaced in place, so editing a loaded rule but changing its
        ' keyword adds a new rule and keeps the old one.
        If mSyntaxDic.ContainsKey(_NewItem.KeyWord) Then
            mSyntaxDic(_NewItem.KeyWord) = _NewItem
        Else
            mSyntaxDic.Add(_NewItem.KeyWord, _NewItem)
        End If
        RefreshList()
    End Sub


    Public Sub RefreshList()
        ' Rows are rebuilt from the dictionary, in its enumeration order.
        lstSyntaxKeyList.Items.Clear()
        For Each _Item As SyntaxKey In mSyntaxDic.Values
            lstSyntaxKeyList.Items.Add(New ListViewItem( _
            New String() {_Item.KeyWord, _Item.LV, _Item.StartRule, _Item.EndRule}))
        Next
    End Sub
    Private Sub YesCancelPanel_OK_Clicked() Handles MyYesCancelPanel.OK_Clicked
        ' Clearing first makes the config match the dictionary exactly, including deletions.
        mConfig.SytaxKeyList.Clear()
        For Each _Item As SyntaxKey In mSyntaxDic.Values
            mConfig.SytaxKeyList.Add(_Item)
        Next
        Me.Close()
    End Sub

    Private Sub YesCancelPanel_No_Clicked() Handles MyYesCancelPanel.NO_Clicked
        Me.Close()
    End Sub

End Class
