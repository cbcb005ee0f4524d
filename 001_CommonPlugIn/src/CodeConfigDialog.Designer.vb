<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CodeConfigDialog
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblTitle = New System.Windows.Forms.Label
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.grpBasic = New System.Windows.Forms.GroupBox
        Me.btnRulerColor = New System.Windows.Forms.Button
        Me.lblRulerColor = New System.Windows.Forms.Label
        Me.lblRightLimit = New System.Windows.Forms.Label
        Me.nudRight = New System.Windows.Forms.NumericUpDown
        Me.lblLeftLimit = New System.Windows.Forms.Label
        Me.nudLeft = New System.Windows.Forms.NumericUpDown
        Me.lblLimit = New System.Windows.Forms.Label
        Me.btnSelectTextColor = New System.Windows.Forms.Button
        Me.btnTextColor = New System.Windows.Forms.Button
        Me.btnSelectBackColor = New System.Windows.Forms.Button
        Me.btnBGColor = New System.Windows.Forms.Button
        Me.lblSelectTextColor = New System.Windows.Forms.Label
        Me.lblTextColor = New System.Windows.Forms.Label
        Me.lblSelectBackColor = New System.Windows.Forms.Label
        Me.lblBGColor = New System.Windows.Forms.Label
        Me.txtLanguage = New System.Windows.Forms.TextBox
        Me.lblLanguage = New System.Windows.Forms.Label
        Me.grpKeyWord = New System.Windows.Forms.GroupBox
        Me.txtAutoStru = New System.Windows.Forms.TextBox
        Me.lblAutoStru = New System.Windows.Forms.Label
        Me.lblKeyWordColor = New System.Windows.Forms.Label
        Me.btnKeyWordDel = New System.Windows.Forms.Button
        Me.btnKeyWordAdd = New System.Windows.Forms.Button
        Me.chkIntellisense = New System.Windows.Forms.CheckBox
        Me.txtToolTips = New System.Windows.Forms.TextBox
        Me.lblToolTips = New System.Windows.Forms.Label
        Me.btnKeyWordColor = New System.Windows.Forms.Button
        Me.txtKeyWord = New System.Windows.Forms.TextBox
        Me.lblKeyWord = New System.Windows.Forms.Label
        Me.lstKeyWord = New System.Windows.Forms.ListBox
        Me.grpComment = New System.Windows.Forms.GroupBox
        Me.lblCommentColor = New System.Windows.Forms.Label
        Me.btnCommentColor = New System.Windows.Forms.Button
        Me.txtBlockCommentEnd = New System.Windows.Forms.TextBox
        Me.lblBlockCommentEnd = New System.Windows.Forms.Label
        Me.txtBlockCommentStart = New System.Windows.Forms.TextBox
        Me.lblBlockCommentStart = New System.Windows.Forms.Label
        Me.txtSingleComment = New System.Windows.Forms.TextBox
        Me.lblSingleComment = New System.Windows.Forms.Label
        Me.grpSplit = New System.Windows.Forms.GroupBox
        Me.lblOther = New System.Windows.Forms.Label
        Me.btnSplitDel = New System.Windows.Forms.Button
        Me.btnSplitAdd = New System.Windows.Forms.Button
        Me.txtSplit = New System.Windows.Forms.TextBox
        Me.lblSplit = New System.Windows.Forms.Label
        Me.lstSplit = New System.Windows.Forms.ListBox
        Me.mOpenSavePanel = New GUIEx.OpenSavePanel
        Me.grpBasic.SuspendLayout()
        CType(Me.nudRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpKeyWord.SuspendLayout()
        Me.grpComment.SuspendLayout()
        Me.grpSplit.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Location = New System.Drawing.Point(23, 19)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(53, 12)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "配置名称"
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(81, 16)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(76, 21)
        Me.txtTitle.TabIndex = 2
        '
        'grpBasic
        '
        Me.grpBasic.Controls.Add(Me.btnRulerColor)
        Me.grpBasic.Controls.Add(Me.lblRulerColor)
        Me.grpBasic.Controls.Add(Me.lblRightLimit)
        Me.grpBasic.Controls.Add(Me.nudRight)
        Me.grpBasic.Controls.Add(Me.lblLeftLimit)
        Me.grpBasic.Controls.Add(Me.nudLeft)
        Me.grpBasic.Controls.Add(Me.lblLimit)
        Me.grpBasic.Controls.Add(Me.btnSelectTextColor)
        Me.grpBasic.Controls.Add(Me.btnTextColor)
        Me.grpBasic.Controls.Add(Me.btnSelectBackColor)
        Me.grpBasic.Controls.Add(Me.btnBGColor)
        Me.grpBasic.Controls.Add(Me.lblSelectTextColor)
        Me.grpBasic.Controls.Add(Me.lblTextColor)
        Me.grpBasic.Controls.Add(Me.lblSelectBackColor)
        Me.grpBasic.Controls.Add(Me.lblBGColor)
        Me.grpBasic.Controls.Add(Me.txtLanguage)
        Me.grpBasic.Controls.Add(Me.lblLanguage)
        Me.grpBasic.Controls.Add(Me.lblTitle)
        Me.grpBasic.Controls.Add(Me.txtTitle)
        Me.grpBasic.Location = New System.Drawing.Point(12, 11)
        Me.grpBasic.Name = "grpBasic"
        Me.grpBasic.Size = New System.Drawing.Size(546, 90)
        Me.grpBasic.TabIndex = 3
        Me.grpBasic.TabStop = False
        Me.grpBasic.Text = "基本信息"
        '
        'btnRulerColor
        '
        Me.btnRulerColor.Location = New System.Drawing.Point(443, 61)
        Me.btnRulerColor.Name = "btnRulerColor"
        Me.btnRulerColor.Size = New System.Drawing.Size(84, 22)
        Me.btnRulerColor.TabIndex = 20
        Me.btnRulerColor.Text = "标尺颜色..."
        Me.btnRulerColor.UseVisualStyleBackColor = True
        '
        'lblRulerColor
        '
        Me.lblRulerColor.BackColor = System.Drawing.Color.Black
        Me.lblRulerColor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblRulerColor.Location = New System.Drawing.Point(352, 64)
        Me.lblRulerColor.Name = "lblRulerColor"
        Me.lblRulerColor.Size = New System.Drawing.Size(84, 18)
        Me.lblRulerColor.TabIndex = 19
        Me.lblRulerColor.Text = "|      |"
        Me.lblRulerColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRightLimit
        '
        Me.lblRightLimit.AutoSize = True
        Me.lblRightLimit.Location = New System.Drawing.Point(250, 68)
        Me.lblRightLimit.Name = "lblRightLimit"
        Me.lblRightLimit.Size = New System.Drawing.Size(53, 12)
        Me.lblRightLimit.TabIndex = 18
        Me.lblRightLimit.Text = "右边限制"
        '
        'nudRight
        '
        Me.nudRight.Location = New System.Drawing.Point(306, 66)
        Me.nudRight.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudRight.Name = "nudRight"
        Me.nudRight.Size = New System.Drawing.Size(36, 21)
        Me.nudRight.TabIndex = 17
        Me.nudRight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblLeftLimit
        '
        Me.lblLeftLimit.AutoSize = True
        Me.lblLeftLimit.Location = New System.Drawing.Point(143, 69)
        Me.lblLeftLimit.Name = "lblLeftLimit"
        Me.lblLeftLimit.Size = New System.Drawing.Size(53, 12)
        Me.lblLeftLimit.TabIndex = 16
        Me.lblLeftLimit.Text = "左边限制"
        '
        'nudLeft
        '
        Me.nudLeft.Location = New System.Drawing.Point(211, 66)
        Me.nudLeft.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudLeft.Name = "nudLeft"
        Me.nudLeft.Size = New System.Drawing.Size(36, 21)
        Me.nudLeft.TabIndex = 15
        Me.nudLeft.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblLimit
        '
        Me.lblLimit.AutoSize = True
        Me.lblLimit.Location = New System.Drawing.Point(23, 70)
        Me.lblLimit.Name = "lblLimit"
        Me.lblLimit.Size = New System.Drawing.Size(101, 12)
        Me.lblLimit.TabIndex = 14
        Me.lblLimit.Text = "代码左右限制标尺"
        '
        'btnSelectTextColor
        '
        Me.btnSelectTextColor.Location = New System.Drawing.Point(443, 37)
        Me.btnSelectTextColor.Name = "btnSelectTextColor"
        Me.btnSelectTextColor.Size = New System.Drawing.Size(84, 22)
        Me.btnSelectTextColor.TabIndex = 11
        Me.btnSelectTextColor.Text = "选中文字色..."
        Me.btnSelectTextColor.UseVisualStyleBackColor = True
        '
        'btnTextColor
        '
        Me.btnTextColor.Location = New System.Drawing.Point(443, 14)
        Me.btnTextColor.Name = "btnTextColor"
        Me.btnTextColor.Size = New System.Drawing.Size(84, 22)
        Me.btnTextColor.TabIndex = 11
        Me.btnTextColor.Text = "文字颜色..."
        Me.btnTextColor.UseVisualStyleBackColor = True
        '
        'btnSelectBackColor
        '
        Me.btnSelectBackColor.Location = New System.Drawing.Point(254, 37)
        Me.btnSelectBackColor.Name = "btnSelectBackColor"
        Me.btnSelectBackColor.Size = New System.Drawing.Size(84, 22)
        Me.btnSelectBackColor.TabIndex = 11
        Me.btnSelectBackColor.Text = "选中背景色..."
        Me.btnSelectBackColor.UseVisualStyleBackColor = True
        '
        'btnBGColor
        '
        Me.btnBGColor.Location = New System.Drawing.Point(254, 13)
        Me.btnBGColor.Name = "btnBGColor"
        Me.btnBGColor.Size = New System.Drawing.Size(84, 22)
        Me.btnBGColor.TabIndex = 11
        Me.btnBGColor.Text = "背景颜色..."
        Me.btnBGColor.UseVisualStyleBackColor = True
        '
        'lblSelectTextColor
        '
        Me.lblSelectTextColor.BackColor = System.Drawing.Color.Blue
        Me.lblSelectTextColor.ForeColor = System.Drawing.Color.White
        Me.lblSelectTextColor.Location = New System.Drawing.Point(352, 40)
        Me.lblSelectTextColor.Name = "lblSelectTextColor"
        Me.lblSelectTextColor.Size = New System.Drawing.Size(84, 18)
        Me.lblSelectTextColor.TabIndex = 10
        Me.lblSelectTextColor.Text = "SelectTextColor"
        Me.lblSelectTextColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTextColor
        '
        Me.lblTextColor.BackColor = System.Drawing.Color.Black
        Me.lblTextColor.ForeColor = System.Drawing.Color.Yellow
        Me.lblTextColor.Location = New System.Drawing.Point(352, 17)
        Me.lblTextColor.Name = "lblTextColor"
        Me.lblTextColor.Size = New System.Drawing.Size(84, 18)
        Me.lblTextColor.TabIndex = 10
        Me.lblTextColor.Text = "TextColor"
        Me.lblTextColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSelectBackColor
        '
        Me.lblSelectBackColor.BackColor = System.Drawing.Color.Blue
        Me.lblSelectBackColor.ForeColor = System.Drawing.Color.White
        Me.lblSelectBackColor.Location = New System.Drawing.Point(163, 39)
        Me.lblSelectBackColor.Name = "lblSelectBackColor"
        Me.lblSelectBackColor.Size = New System.Drawing.Size(84, 18)
        Me.lblSelectBackColor.TabIndex = 10
        Me.lblSelectBackColor.Text = "SelectBGColor"
        Me.lblSelectBackColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBGColor
        '
        Me.lblBGColor.BackColor = System.Drawing.Color.Black
        Me.lblBGColor.ForeColor = System.Drawing.Color.Yellow
        Me.lblBGColor.Location = New System.Drawing.Point(163, 16)
        Me.lblBGColor.Name = "lblBGColor"
        Me.lblBGColor.Size = New System.Drawing.Size(84, 18)
        Me.lblBGColor.TabIndex = 10
        Me.lblBGColor.Text = "BGColor"
        Me.lblBGColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtLanguage
        '
        Me.txtLanguage.Location = New System.Drawing.Point(81, 40)
        Me.txtLanguage.Name = "txtLanguage"
        Me.txtLanguage.Size = New System.Drawing.Size(76, 21)
        Me.txtLanguage.TabIndex = 4
        '
        'lblLanguage
        '
        Me.lblLanguage.AutoSize = True
        Me.lblLanguage.Location = New System.Drawing.Point(23, 45)
        Me.lblLanguage.Name = "lblLanguage"
        Me.lblLanguage.Size = New System.Drawing.Size(29, 12)
        Me.lblLanguage.TabIndex = 3
        Me.lblLanguage.Text = "语言"
        '
        'grpKeyWord
        '
        Me.grpKeyWord.Controls.Add(Me.txtAutoStru)
        Me.grpKeyWord.Controls.Add(Me.lblAutoStru)
        Me.grpKeyWord.Controls.Add(Me.lblKeyWordColor)
        Me.grpKeyWord.Controls.Add(Me.btnKeyWordDel)
        Me.grpKeyWord.Controls.Add(Me.btnKeyWordAdd)
        Me.grpKeyWord.Controls.Add(Me.chkIntellisense)
        Me.grpKeyWord.Controls.Add(Me.txtToolTips)
        Me.grpKeyWord.Controls.Add(Me.lblToolTips)
        Me.grpKeyWord.Controls.Add(Me.btnKeyWordColor)
        Me.grpKeyWord.Controls.Add(Me.txtKeyWord)
        Me.grpKeyWord.Controls.Add(Me.lblKeyWord)
        Me.grpKeyWord.Controls.Add(Me.lstKeyWord)
        Me.grpKeyWord.Location = New System.Drawing.Point(12, 106)
        Me.grpKeyWord.Name = "grpKeyWord"
        Me.grpKeyWord.Size = New System.Drawing.Size(546, 258)
        Me.grpKeyWord.TabIndex = 4
        Me.grpKeyWord.TabStop = False
        Me.grpKeyWord.Text = "关键字信息"
        '
        'txtAutoStru
        '
        Me.txtAutoStru.Location = New System.Drawing.Point(215, 98)
        Me.txtAutoStru.Multiline = True
        Me.txtAutoStru.Name = "txtAutoStru"
        Me.txtAutoStru.Size = New System.Drawing.Size(312, 111)
        Me.txtAutoStru.TabIndex = 11
        '
        'lblAutoStru
        '
        Me.lblAutoStru.AutoSize = True
        Me.lblAutoStru.Location = New System.Drawing.Point(155, 101)
        Me.lblAutoStru.Name = "lblAutoStru"
        Me.lblAutoStru.Size = New System.Drawing.Size(53, 12)
        Me.lblAutoStru.TabIndex = 10
        Me.lblAutoStru.Text = "语法结构"
        '
        'lblKeyWordColor
        '
        Me.lblKeyWordColor.BackColor = System.Drawing.Color.Black
        Me.lblKeyWordColor.ForeColor = System.Drawing.Color.Yellow
        Me.lblKeyWordColor.Location = New System.Drawing.Point(352, 21)
        Me.lblKeyWordColor.Name = "lblKeyWordColor"
        Me.lblKeyWordColor.Size = New System.Drawing.Size(84, 18)
        Me.lblKeyWordColor.TabIndex = 9
        Me.lblKeyWordColor.Text = "KeyWord"
        Me.lblKeyWordColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnKeyWordDel
        '
        Me.btnKeyWordDel.Location = New System.Drawing.Point(11, 229)
        Me.btnKeyWordDel.Name = "btnKeyWordDel"
        Me.btnKeyWordDel.Size = New System.Drawing.Size(125, 20)
        Me.btnKeyWordDel.TabIndex = 8
        Me.btnKeyWordDel.Text = "从列表中删除"
        Me.btnKeyWordDel.UseVisualStyleBackColor = True
        '
        'btnKeyWordAdd
        '
        Me.btnKeyWordAdd.Location = New System.Drawing.Point(442, 226)
        Me.btnKeyWordAdd.Name = "btnKeyWordAdd"
        Me.btnKeyWordAdd.Size = New System.Drawing.Size(84, 23)
        Me.btnKeyWordAdd.TabIndex = 7
        Me.btnKeyWordAdd.Text = "添加/修改"
        Me.btnKeyWordAdd.UseVisualStyleBackColor = True
        '
        'chkIntellisense
        '
        Me.chkIntellisense.AutoSize = True
        Me.chkIntellisense.Checked = True
        Me.chkIntellisense.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIntellisense.Location = New System.Drawing.Point(216, 214)
        Me.chkIntellisense.Name = "chkIntellisense"
        Me.chkIntellisense.Size = New System.Drawing.Size(96, 16)
        Me.chkIntellisense.TabIndex = 6
        Me.chkIntellisense.Text = "用于自动感知"
        Me.chkIntellisense.UseVisualStyleBackColor = True
        '
        'txtToolTips
        '
        Me.txtToolTips.Location = New System.Drawing.Point(215, 48)
        Me.txtToolTips.Multiline = True
        Me.txtToolTips.Name = "txtToolTips"
        Me.txtToolTips.Size = New System.Drawing.Size(311, 45)
        Me.txtToolTips.TabIndex = 5
        '
        'lblToolTips
        '
        Me.lblToolTips.AutoSize = True
        Me.lblToolTips.Location = New System.Drawing.Point(154, 48)
        Me.lblToolTips.Name = "lblToolTips"
        Me.lblToolTips.Size = New System.Drawing.Size(53, 12)
        Me.lblToolTips.TabIndex = 4
        Me.lblToolTips.Text = "提示文字"
        '
        'btnKeyWordColor
        '
        Me.btnKeyWordColor.Location = New System.Drawing.Point(442, 18)
        Me.btnKeyWordColor.Name = "btnKeyWordColor"
        Me.btnKeyWordColor.Size = New System.Drawing.Size(84, 22)
        Me.btnKeyWordColor.TabIndex = 3
        Me.btnKeyWordColor.Text = "文字颜色..."
        Me.btnKeyWordColor.UseVisualStyleBackColor = True
        '
        'txtKeyWord
        '
        Me.txtKeyWord.Location = New System.Drawing.Point(215, 21)
        Me.txtKeyWord.Name = "txtKeyWord"
        Me.txtKeyWord.Size = New System.Drawing.Size(133, 21)
        Me.txtKeyWord.TabIndex = 2
        '
        'lblKeyWord
        '
        Me.lblKeyWord.AutoSize = True
        Me.lblKeyWord.Location = New System.Drawing.Point(155, 24)
        Me.lblKeyWord.Name = "lblKeyWord"
        Me.lblKeyWord.Size = New System.Drawing.Size(41, 12)
        Me.lblKeyWord.TabIndex = 1
        Me.lblKeyWord.Text = "关键字"
        '
        'lstKeyWord
        '
        Me.lstKeyWord.FormattingEnabled = True
        Me.lstKeyWord.ItemHeight = 12
        Me.lstKeyWord.Location = New System.Drawing.Point(11, 21)
        Me.lstKeyWord.Name = "lstKeyWord"
        Me.lstKeyWord.Size = New System.Drawing.Size(125, 196)
        Me.lstKeyWord.Sorted = True
        Me.lstKeyWord.TabIndex = 0
        '
        'grpComment
        '
        Me.grpComment.Controls.Add(Me.lblCommentColor)
        Me.grpComment.Controls.Add(Me.btnCommentColor)
        Me.grpComment.Controls.Add(Me.txtBlockCommentEnd)
        Me.grpComment.Controls.Add(Me.lblBlockCommentEnd)
        Me.grpComment.Controls.Add(Me.txtBlockCommentStart)
        Me.grpComment.Controls.Add(Me.lblBlockCommentStart)
        Me.grpComment.Controls.Add(Me.txtSingleComment)
        Me.grpComment.Controls.Add(Me.lblSingleComment)
        Me.grpComment.Location = New System.Drawing.Point(12, 369)
        Me.grpComment.Name = "grpComment"
        Me.grpComment.Size = New System.Drawing.Size(546, 76)
        Me.grpComment.TabIndex = 5
        Me.grpComment.TabStop = False
        Me.grpComment.Text = "注释"
        '
        'lblCommentColor
        '
        Me.lblCommentColor.BackColor = System.Drawing.Color.Black
        Me.lblCommentColor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCommentColor.Location = New System.Drawing.Point(351, 21)
        Me.lblCommentColor.Name = "lblCommentColor"
        Me.lblCommentColor.Size = New System.Drawing.Size(84, 18)
        Me.lblCommentColor.TabIndex = 11
        Me.lblCommentColor.Text = "Comment"
        Me.lblCommentColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCommentColor
        '
        Me.btnCommentColor.Location = New System.Drawing.Point(442, 19)
        Me.btnCommentColor.Name = "btnCommentColor"
        Me.btnCommentColor.Size = New System.Drawing.Size(84, 22)
        Me.btnCommentColor.TabIndex = 10
        Me.btnCommentColor.Text = "注释颜色..."
        Me.btnCommentColor.UseVisualStyleBackColor = True
        '
        'txtBlockCommentEnd
        '
        Me.txtBlockCommentEnd.Location = New System.Drawing.Point(390, 44)
        Me.txtBlockCommentEnd.Name = "txtBlockCommentEnd"
        Me.txtBlockCommentEnd.Size = New System.Drawing.Size(136, 21)
        Me.txtBlockCommentEnd.TabIndex = 10
        '
        'lblBlockCommentEnd
        '
        Me.lblBlockCommentEnd.AutoSize = True
        Me.lblBlockCommentEnd.Location = New System.Drawing.Point(284, 51)
        Me.lblBlockCommentEnd.Name = "lblBlockCommentEnd"
        Me.lblBlockCommentEnd.Size = New System.Drawing.Size(89, 12)
        Me.lblBlockCommentEnd.TabIndex = 9
        Me.lblBlockCommentEnd.Text = "注释块结束符号"
        '
        'txtBlockCommentStart
        '
        Me.txtBlockCommentStart.Location = New System.Drawing.Point(111, 49)
        Me.txtBlockCommentStart.Name = "txtBlockCommentStart"
        Me.txtBlockCommentStart.Size = New System.Drawing.Size(167, 21)
        Me.txtBlockCommentStart.TabIndex = 8
        '
        'lblBlockCommentStart
        '
        Me.lblBlockCommentStart.AutoSize = True
        Me.lblBlockCommentStart.Location = New System.Drawing.Point(16, 51)
        Me.lblBlockCommentStart.Name = "lblBlockCommentStart"
        Me.lblBlockCommentStart.Size = New System.Drawing.Size(89, 12)
        Me.lblBlockCommentStart.TabIndex = 7
        Me.lblBlockCommentStart.Text = "注释块开始符号"
        '
        'txtSingleComment
        '
        Me.txtSingleComment.Location = New System.Drawing.Point(111, 23)
        Me.txtSingleComment.Name = "txtSingleComment"
        Me.txtSingleComment.Size = New System.Drawing.Size(167, 21)
        Me.txtSingleComment.TabIndex = 6
        '
        'lblSingleComment
        '
        Me.lblSingleComment.AutoSize = True
        Me.lblSingleComment.Location = New System.Drawing.Point(16, 26)
        Me.lblSingleComment.Name = "lblSingleComment"
        Me.lblSingleComment.Size = New System.Drawing.Size(77, 12)
        Me.lblSingleComment.TabIndex = 0
        Me.lblSingleComment.Text = "单行注释符号"
        '
        'grpSplit
        '
        Me.grpSplit.Controls.Add(Me.lblOther)
        Me.grpSplit.Controls.Add(Me.btnSplitDel)
        Me.grpSplit.Controls.Add(Me.btnSplitAdd)
        Me.grpSplit.Controls.Add(Me.txtSplit)
        Me.grpSplit.Controls.Add(Me.lblSplit)
        Me.grpSplit.Controls.Add(Me.lstSplit)
        Me.grpSplit.Location = New System.Drawing.Point(12, 450)
        Me.grpSplit.Name = "grpSplit"
        Me.grpSplit.Size = New System.Drawing.Size(546, 90)
        Me.grpSplit.TabIndex = 6
        Me.grpSplit.TabStop = False
        Me.grpSplit.Text = "分词"
        '
        'lblOther
        '
        Me.lblOther.ForeColor = System.Drawing.Color.Blue
        Me.lblOther.Location = New System.Drawing.Point(154, 46)
        Me.lblOther.Name = "lblOther"
        Me.lblOther.Size = New System.Drawing.Size(336, 14)
        Me.lblOther.TabIndex = 4
        Me.lblOther.Text = "半角空格作为默认分词符号,无需添加"
        '
        'btnSplitDel
        '
        Me.btnSplitDel.Location = New System.Drawing.Point(155, 63)
        Me.btnSplitDel.Name = "btnSplitDel"
        Me.btnSplitDel.Size = New System.Drawing.Size(123, 20)
        Me.btnSplitDel.TabIndex = 3
        Me.btnSplitDel.Text = "从列表中删除"
        Me.btnSplitDel.UseVisualStyleBackColor = True
        '
        'btnSplitAdd
        '
        Me.btnSplitAdd.Location = New System.Drawing.Point(442, 19)
        Me.btnSplitAdd.Name = "btnSplitAdd"
        Me.btnSplitAdd.Size = New System.Drawing.Size(84, 20)
        Me.btnSplitAdd.TabIndex = 3
        Me.btnSplitAdd.Text = "添加"
        Me.btnSplitAdd.UseVisualStyleBackColor = True
        '
        'txtSplit
        '
        Me.txtSplit.Location = New System.Drawing.Point(215, 19)
        Me.txtSplit.Name = "txtSplit"
        Me.txtSplit.Size = New System.Drawing.Size(99, 21)
        Me.txtSplit.TabIndex = 2
        '
        'lblSplit
        '
        Me.lblSplit.AutoSize = True
        Me.lblSplit.Location = New System.Drawing.Point(154, 22)
        Me.lblSplit.Name = "lblSplit"
        Me.lblSplit.Size = New System.Drawing.Size(53, 12)
        Me.lblSplit.TabIndex = 1
        Me.lblSplit.Text = "分词符号"
        '
        'lstSplit
        '
        Me.lstSplit.FormattingEnabled = True
        Me.lstSplit.ItemHeight = 12
        Me.lstSplit.Location = New System.Drawing.Point(13, 18)
        Me.lstSplit.Name = "lstSplit"
        Me.lstSplit.Size = New System.Drawing.Size(123, 64)
        Me.lstSplit.TabIndex = 0
        '
        'mOpenSavePanel
        '
        Me.mOpenSavePanel.Exit_Text = "退出"
        Me.mOpenSavePanel.Location = New System.Drawing.Point(252, 556)
        Me.mOpenSavePanel.Name = "mOpenSavePanel"
        Me.mOpenSavePanel.Open_Text = "加载"
        Me.mOpenSavePanel.Save_Text = "保存"
        Me.mOpenSavePanel.Size = New System.Drawing.Size(306, 37)
        Me.mOpenSavePanel.TabIndex = 5
        '
        'CodeConfigDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(579, 596)
        Me.Controls.Add(Me.mOpenSavePanel)
        Me.Controls.Add(Me.grpSplit)
        Me.Controls.Add(Me.grpComment)
        Me.Controls.Add(Me.grpKeyWord)
        Me.Controls.Add(Me.grpBasic)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "CodeConfigDialog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "代码文件配置"
        Me.grpBasic.ResumeLayout(False)
        Me.grpBasic.PerformLayout()
        CType(Me.nudRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLeft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpKeyWord.ResumeLayout(False)
        Me.grpKeyWord.PerformLayout()
        Me.grpComment.ResumeLayout(False)
        Me.grpComment.PerformLayout()
        Me.grpSplit.ResumeLayout(False)
        Me.grpSplit.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents grpBasic As System.Windows.Forms.GroupBox
    Friend WithEvents txtLanguage As System.Windows.Forms.TextBox
    Friend WithEvents lblLanguage As System.Windows.Forms.Label
    Friend WithEvents grpKeyWord As System.Windows.Forms.GroupBox
    Friend WithEvents lstKeyWord As System.Windows.Forms.ListBox
    Friend WithEvents txtToolTips As System.Windows.Forms.TextBox
    Friend WithEvents lblToolTips As System.Windows.Forms.Label
    Friend WithEvents btnKeyWordColor As System.Windows.Forms.Button
    Friend WithEvents txtKeyWord As System.Windows.Forms.TextBox
    Friend WithEvents lblKeyWord As System.Windows.Forms.Label
    Friend WithEvents chkIntellisense As System.Windows.Forms.CheckBox
    Friend WithEvents grpComment As System.Windows.Forms.GroupBox
    Friend WithEvents lblSingleComment As System.Windows.Forms.Label
    Friend WithEvents txtBlockCommentEnd As System.Windows.Forms.TextBox
    Friend WithEvents lblBlockCommentEnd As System.Windows.Forms.Label
    Friend WithEvents txtBlockCommentStart As System.Windows.Forms.TextBox
    Friend WithEvents lblBlockCommentStart As System.Windows.Forms.Label
    Friend WithEvents txtSingleComment As System.Windows.Forms.TextBox
    Friend WithEvents grpSplit As System.Windows.Forms.GroupBox
    Friend WithEvents lblSplit As System.Windows.Forms.Label
    Friend WithEvents lstSplit As System.Windows.Forms.ListBox
    Friend WithEvents lblOther As System.Windows.Forms.Label
    Friend WithEvents btnSplitDel As System.Windows.Forms.Button
    Friend WithEvents btnSplitAdd As System.Windows.Forms.Button
    Friend WithEvents txtSplit As System.Windows.Forms.TextBox
    Friend WithEvents btnKeyWordDel As System.Windows.Forms.Button
    Friend WithEvents btnKeyWordAdd As System.Windows.Forms.Button
    Friend WithEvents lblKeyWordColor As System.Windows.Forms.Label
    Friend WithEvents lblCommentColor As System.Windows.Forms.Label
    Friend WithEvents btnCommentColor As System.Windows.Forms.Button
    Friend WithEvents btnBGColor As System.Windows.Forms.Button
    Friend WithEvents lblBGColor As System.Windows.Forms.Label
    Friend WithEvents btnTextColor As System.Windows.Forms.Button
    Friend WithEvents lblTextColor As System.Windows.Forms.Label
    Friend WithEvents nudLeft As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblLimit As System.Windows.Forms.Label
    Friend WithEvents lblRightLimit As System.Windows.Forms.Label
    Friend WithEvents nudRight As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblLeftLimit As System.Windows.Forms.Label
    Friend WithEvents btnRulerColor As System.Windows.Forms.Button
    Friend WithEvents lblRulerColor As System.Windows.Forms.Label
    Friend WithEvents btnSelectTextColor As System.Windows.Forms.Button
    Friend WithEvents btnSelectBackColor As System.Windows.Forms.Button
    Friend WithEvents lblSelectTextColor As System.Windows.Forms.Label
    Friend WithEvents lblSelectBackColor As System.Windows.Forms.Label
    Friend WithEvents txtAutoStru As System.Windows.Forms.TextBox
    Friend WithEvents lblAutoStru As System.Windows.Forms.Label
    Friend WithEvents mOpenSavePanel As GUIEx.OpenSavePanel
End Class
