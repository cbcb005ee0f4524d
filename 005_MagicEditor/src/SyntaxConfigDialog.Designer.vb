<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SyntaxConfigDialog
    Inherits GUIEx.DialogBase

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblConfigName = New System.Windows.Forms.Label
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.grpBasicInfo = New System.Windows.Forms.GroupBox
        Me.btnVerticalRulerColor = New System.Windows.Forms.Button
        Me.lblRulerColor = New System.Windows.Forms.Label
        Me.lblRightPosition = New System.Windows.Forms.Label
        Me.nudRight = New System.Windows.Forms.NumericUpDown
        Me.lblLeftPosition = New System.Windows.Forms.Label
        Me.nudLeft = New System.Windows.Forms.NumericUpDown
        Me.lblVerticalRuler = New System.Windows.Forms.Label
        Me.btnSelectedForeColor = New System.Windows.Forms.Button
        Me.btnForeColor = New System.Windows.Forms.Button
        Me.btnSelectedBackgroundColor = New System.Windows.Forms.Button
        Me.btnBackgroundColor = New System.Windows.Forms.Button
        Me.lblSelectTextColor = New System.Windows.Forms.Label
        Me.lblTextColor = New System.Windows.Forms.Label
        Me.lblSelectBackColor = New System.Windows.Forms.Label
        Me.lblBGColor = New System.Windows.Forms.Label
        Me.txtLanguage = New System.Windows.Forms.TextBox
        Me.lblLanguage = New System.Windows.Forms.Label
        Me.grpKeyWordInfo = New System.Windows.Forms.GroupBox
        Me.btnSyntaxRule = New System.Windows.Forms.Button
        Me.txtSyntaxStructure = New System.Windows.Forms.TextBox
        Me.lblSyntaxStructure = New System.Windows.Forms.Label
        Me.lblKeyWordColor = New System.Windows.Forms.Label
        Me.btnDelKeyWord = New System.Windows.Forms.Button
        Me.btnAddKeyWord = New System.Windows.Forms.Button
        Me.chkUseForIntellisense = New System.Windows.Forms.CheckBox
        Me.txtToolTips = New System.Windows.Forms.TextBox
        Me.lblToolTips = New System.Windows.Forms.Label
        Me.btnKeyWordForeColor = New System.Windows.Forms.Button
        Me.txtKeyWord = New System.Windows.Forms.TextBox
        Me.lblKeyWord = New System.Windows.Forms.Label
        Me.lstKeyWord = New System.Windows.Forms.ListBox
        Me.grpComment = New System.Windows.Forms.GroupBox
        Me.lblCommentColor = New System.Windows.Forms.Label
        Me.btnCommentColor = New System.Windows.Forms.Button
        Me.txtBlockCommentEndMark = New System.Windows.Forms.TextBox
        Me.lblBlockCommentEndMark = New System.Windows.Forms.Label
        Me.txtBlockCommentStartMark = New System.Windows.Forms.TextBox
        Me.lblBlockCommentStartMark = New System.Windows.Forms.Label
        Me.txtSingleComment = New System.Windows.Forms.TextBox
        Me.lblSingleComment = New System.Windows.Forms.Label
        Me.grpDelimit = New System.Windows.Forms.GroupBox
        Me.lblDelimitDesciption = New System.Windows.Forms.Label
        Me.btnDelimitDel = New System.Windows.Forms.Button
        Me.btnAddDelimit = New System.Windows.Forms.Button
        Me.txtDelimit = New System.Windows.Forms.TextBox
        Me.lblDelimit = New System.Windows.Forms.Label
        Me.lstDelimit = New System.Windows.Forms.ListBox
        Me.MyOpenSavePanel = New GUIEx.OpenSavePanel
        Me.grpBasicInfo.SuspendLayout()
        CType(Me.nudRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpKeyWordInfo.SuspendLayout()
        Me.grpComment.SuspendLayout()
        Me.grpDelimit.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblConfigName
        '
        Me.lblConfigName.AutoSize = True
        Me.lblConfigName.Location = New System.Drawing.Point(23, 21)
        Me.lblConfigName.Name = "lblConfigName"
        Me.lblConfigName.Size = New System.Drawing.Size(55, 13)
        Me.lblConfigName.TabIndex = 0
        Me.lblConfigName.Text = "配置名称"
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(81, 17)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(76, 20)
        Me.txtTitle.TabIndex = 1
        '
        'grpBasicInfo
        '
        Me.grpBasicInfo.Controls.Add(Me.btnVerticalRulerColor)
        Me.grpBasicInfo.Controls.Add(Me.lblRulerColor)
        Me.grpBasicInfo.Controls.Add(Me.lblRightPosition)
        Me.grpBasicInfo.Controls.Add(Me.nudRight)
        Me.grpBasicInfo.Controls.Add(Me.lblLeftPosition)
        Me.grpBasicInfo.Controls.Add(Me.nudLeft)
        Me.grpBasicInfo.Controls.Add(Me.lblVerticalRuler)
        Me.grpBasicInfo.Controls.Add(Me.btnSelectedForeColor)
        Me.grpBasicInfo.Controls.Add(Me.btnForeColor)
        Me.grpBasicInfo.Controls.Add(Me.btnSelectedBackgroundColor)
        Me.grpBasicInfo.Controls.Add(Me.btnBackgroundColor)
        Me.grpBasicInfo.Controls.Add(Me.lblSelectTextColor)
        Me.grpBasicInfo.Controls.Add(Me.lblTextColor)
        Me.grpBasicInfo.Controls.Add(Me.lblSelectBackColor)
        Me.grpBasicInfo.Controls.Add(Me.lblBGColor)
        Me.grpBasicInfo.Controls.Add(Me.txtLanguage)
        Me.grpBasicInfo.Controls.Add(Me.lblLanguage)
        Me.grpBasicInfo.Controls.Add(Me.lblConfigName)
        Me.grpBasicInfo.Controls.Add(Me.txtTitle)
        Me.grpBasicInfo.Location = New System.Drawing.Point(12, 12)
        Me.grpBasicInfo.Name = "grpBasicInfo"
        Me.grpBasicInfo.Size = New System.Drawing.Size(671, 98)
        Me.grpBasicInfo.TabIndex = 0
        Me.grpBasicInfo.TabStop = False
        Me.grpBasicInfo.Text = "基本信息"
        '
        'btnVerticalRulerColor
        '
        Me.btnVerticalRulerColor.Location = New System.Drawing.Point(522, 66)
        Me.btnVerticalRulerColor.Name = "btnVerticalRulerColor"
        Me.btnVerticalRulerColor.Size = New System.Drawing.Size(131, 24)
        Me.btnVerticalRulerColor.TabIndex = 18
        Me.btnVerticalRulerColor.Text = "标尺颜色..."
        Me.btnVerticalRulerColor.UseVisualStyleBackColor = True
        '
        'lblRulerColor
        '
        Me.lblRulerColor.BackColor = System.Drawing.Color.Black
        Me.lblRulerColor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblRulerColor.Location = New System.Drawing.Point(421, 69)
        Me.lblRulerColor.Name = "lblRulerColor"
        Me.lblRulerColor.Size = New System.Drawing.Size(91, 20)
        Me.lblRulerColor.TabIndex = 17
        Me.lblRulerColor.Text = "|      |"
        Me.lblRulerColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRightPosition
        '
        Me.lblRightPosition.AutoSize = True
        Me.lblRightPosition.Location = New System.Drawing.Point(273, 76)
        Me.lblRightPosition.Name = "lblRightPosition"
        Me.lblRightPosition.Size = New System.Drawing.Size(55, 13)
        Me.lblRightPosition.TabIndex = 15
        Me.lblRightPosition.Text = "右边限制"
        '
        'nudRight
        '
        Me.nudRight.Location = New System.Drawing.Point(334, 73)
        Me.nudRight.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudRight.Name = "nudRight"
        Me.nudRight.Size = New System.Drawing.Size(36, 20)
        Me.nudRight.TabIndex = 16
        Me.nudRight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblLeftPosition
        '
        Me.lblLeftPosition.AutoSize = True
        Me.lblLeftPosition.Location = New System.Drawing.Point(163, 76)
        Me.lblLeftPosition.Name = "lblLeftPosition"
        Me.lblLeftPosition.Size = New System.Drawing.Size(55, 13)
        Me.lblLeftPosition.TabIndex = 13
        Me.lblLeftPosition.Text = "左边限制"
        '
        'nudLeft
        '
        Me.nudLeft.Location = New System.Drawing.Point(231, 73)
        Me.nudLeft.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudLeft.Name = "nudLeft"
        Me.nudLeft.Size = New System.Drawing.Size(36, 20)
        Me.nudLeft.TabIndex = 14
        Me.nudLeft.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblVerticalRuler
        '
        Me.lblVerticalRuler.AutoSize = True
        Me.lblVerticalRuler.Location = New System.Drawing.Point(23, 76)
        Me.lblVerticalRuler.Name = "lblVerticalRuler"
        Me.lblVerticalRuler.Size = New System.Drawing.Size(103, 13)
        Me.lblVerticalRuler.TabIndex = 12
        Me.lblVerticalRuler.Text = "代码左右限制标尺"
        '
        'btnSelectedForeColor
        '
        Me.btnSelectedForeColor.Location = New System.Drawing.Point(522, 40)
        Me.btnSelectedForeColor.Name = "btnSelectedForeColor"
        Me.btnSelectedForeColor.Size = New System.Drawing.Size(131, 24)
        Me.btnSelectedForeColor.TabIndex = 11
        Me.btnSelectedForeColor.Text = "选中文字色..."
        Me.btnSelectedForeColor.UseVisualStyleBackColor = True
        '
        'btnForeColor
        '
        Me.btnForeColor.Location = New System.Drawing.Point(522, 15)
        Me.btnForeColor.Name = "btnForeColor"
        Me.btnForeColor.Size = New System.Drawing.Size(131, 24)
        Me.btnForeColor.TabIndex = 5
        Me.btnForeColor.Text = "文字颜色..."
        Me.btnForeColor.UseVisualStyleBackColor = True
        '
        'btnSelectedBackgroundColor
        '
        Me.btnSelectedBackgroundColor.Location = New System.Drawing.Point(268, 40)
        Me.btnSelectedBackgroundColor.Name = "btnSelectedBackgroundColor"
        Me.btnSelectedBackgroundColor.Size = New System.Drawing.Size(147, 24)
        Me.btnSelectedBackgroundColor.TabIndex = 9
        Me.btnSelectedBackgroundColor.Text = "选中背景色..."
        Me.btnSelectedBackgroundColor.UseVisualStyleBackColor = True
        '
        'btnBackgroundColor
        '
        Me.btnBackgroundColor.Location = New System.Drawing.Point(268, 14)
        Me.btnBackgroundColor.Name = "btnBackgroundColor"
        Me.btnBackgroundColor.Size = New System.Drawing.Size(147, 24)
        Me.btnBackgroundColor.TabIndex = 3
        Me.btnBackgroundColor.Text = "背景颜色(&B)..."
        Me.btnBackgroundColor.UseVisualStyleBackColor = True
        '
        'lblSelectTextColor
        '
        Me.lblSelectTextColor.BackColor = System.Drawing.Color.Blue
        Me.lblSelectTextColor.ForeColor = System.Drawing.Color.White
        Me.lblSelectTextColor.Location = New System.Drawing.Point(421, 43)
        Me.lblSelectTextColor.Name = "lblSelectTextColor"
        Me.lblSelectTextColor.Size = New System.Drawing.Size(94, 20)
        Me.lblSelectTextColor.TabIndex = 10
        Me.lblSelectTextColor.Text = "SelectedForeColor"
        Me.lblSelectTextColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTextColor
        '
        Me.lblTextColor.BackColor = System.Drawing.Color.Black
        Me.lblTextColor.ForeColor = System.Drawing.Color.Yellow
        Me.lblTextColor.Location = New System.Drawing.Point(421, 18)
        Me.lblTextColor.Name = "lblTextColor"
        Me.lblTextColor.Size = New System.Drawing.Size(94, 20)
        Me.lblTextColor.TabIndex = 4
        Me.lblTextColor.Text = "ForeColor"
        Me.lblTextColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSelectBackColor
        '
        Me.lblSelectBackColor.BackColor = System.Drawing.Color.Blue
        Me.lblSelectBackColor.ForeColor = System.Drawing.Color.White
        Me.lblSelectBackColor.Location = New System.Drawing.Point(163, 42)
        Me.lblSelectBackColor.Name = "lblSelectBackColor"
        Me.lblSelectBackColor.Size = New System.Drawing.Size(93, 20)
        Me.lblSelectBackColor.TabIndex = 8
        Me.lblSelectBackColor.Text = "SelectedBGColor"
        Me.lblSelectBackColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBGColor
        '
        Me.lblBGColor.BackColor = System.Drawing.Color.Black
        Me.lblBGColor.ForeColor = System.Drawing.Color.Yellow
        Me.lblBGColor.Location = New System.Drawing.Point(163, 17)
        Me.lblBGColor.Name = "lblBGColor"
        Me.lblBGColor.Size = New System.Drawing.Size(93, 20)
        Me.lblBGColor.TabIndex = 2
        Me.lblBGColor.Text = "BGColor"
        Me.lblBGColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtLanguage
        '
        Me.txtLanguage.Location = New System.Drawing.Point(81, 43)
        Me.txtLanguage.Name = "txtLanguage"
        Me.txtLanguage.Size = New System.Drawing.Size(76, 20)
        Me.txtLanguage.TabIndex = 7
        '
        'lblLanguage
        '
        Me.lblLanguage.AutoSize = True
        Me.lblLanguage.Location = New System.Drawing.Point(23, 49)
        Me.lblLanguage.Name = "lblLanguage"
        Me.lblLanguage.Size = New System.Drawing.Size(31, 13)
        Me.lblLanguage.TabIndex = 6
        Me.lblLanguage.Text = "语言"
        '
        'grpKeyWordInfo
        '
        Me.grpKeyWordInfo.Controls.Add(Me.btnSyntaxRule)
        Me.grpKeyWordInfo.Controls.Add(Me.txtSyntaxStructure)
        Me.grpKeyWordInfo.Controls.Add(Me.lblSyntaxStructure)
        Me.grpKeyWordInfo.Controls.Add(Me.lblKeyWordColor)
        Me.grpKeyWordInfo.Controls.Add(Me.btnDelKeyWord)
        Me.grpKeyWordInfo.Controls.Add(Me.btnAddKeyWord)
        Me.grpKeyWordInfo.Controls.Add(Me.chkUseForIntellisense)
        Me.grpKeyWordInfo.Controls.Add(Me.txtToolTips)
        Me.grpKeyWordInfo.Controls.Add(Me.lblToolTips)
        Me.grpKeyWordInfo.Controls.Add(Me.btnKeyWordForeColor)
        Me.grpKeyWordInfo.Controls.Add(Me.txtKeyWord)
        Me.grpKeyWordInfo.Controls.Add(Me.lblKeyWord)
        Me.grpKeyWordInfo.Controls.Add(Me.lstKeyWord)
        Me.grpKeyWordInfo.Location = New System.Drawing.Point(12, 115)
        Me.grpKeyWordInfo.Name = "grpKeyWordInfo"
        Me.grpKeyWordInfo.Size = New System.Drawing.Size(677, 280)
        Me.grpKeyWordInfo.TabIndex = 1
        Me.grpKeyWordInfo.TabStop = False
        Me.grpKeyWordInfo.Text = "关键字信息"
        '
        'btnSyntaxRule
        '
        Me.btnSyntaxRule.Enabled = False
        Me.btnSyntaxRule.Location = New System.Drawing.Point(522, 241)
        Me.btnSyntaxRule.Name = "btnSyntaxRule"
        Me.btnSyntaxRule.Size = New System.Drawing.Size(131, 23)
        Me.btnSyntaxRule.TabIndex = 12
        Me.btnSyntaxRule.Text = "代码折叠规则"
        Me.btnSyntaxRule.UseVisualStyleBackColor = True
        '
        'txtSyntaxStructure
        '
        Me.txtSyntaxStructure.Location = New System.Drawing.Point(287, 106)
        Me.txtSyntaxStructure.Multiline = True
        Me.txtSyntaxStructure.Name = "txtSyntaxStructure"
        Me.txtSyntaxStructure.Size = New System.Drawing.Size(366, 129)
        Me.txtSyntaxStructure.TabIndex = 9
        '
        'lblSyntaxStructure
        '
        Me.lblSyntaxStructure.AutoSize = True
        Me.lblSyntaxStructure.Location = New System.Drawing.Point(227, 109)
        Me.lblSyntaxStructure.Name = "lblSyntaxStructure"
        Me.lblSyntaxStructure.Size = New System.Drawing.Size(55, 13)
        Me.lblSyntaxStructure.TabIndex = 8
        Me.lblSyntaxStructure.Text = "语法结构"
        '
        'lblKeyWordColor
        '
        Me.lblKeyWordColor.BackColor = System.Drawing.Color.Black
        Me.lblKeyWordColor.ForeColor = System.Drawing.Color.Yellow
        Me.lblKeyWordColor.Location = New System.Drawing.Point(430, 23)
        Me.lblKeyWordColor.Name = "lblKeyWordColor"
        Me.lblKeyWordColor.Size = New System.Drawing.Size(91, 20)
        Me.lblKeyWordColor.TabIndex = 4
        Me.lblKeyWordColor.Text = "KeyWord"
        Me.lblKeyWordColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnDelKeyWord
        '
        Me.btnDelKeyWord.Location = New System.Drawing.Point(11, 248)
        Me.btnDelKeyWord.Name = "btnDelKeyWord"
        Me.btnDelKeyWord.Size = New System.Drawing.Size(198, 22)
        Me.btnDelKeyWord.TabIndex = 1
        Me.btnDelKeyWord.Text = "从列表中删除"
        Me.btnDelKeyWord.UseVisualStyleBackColor = True
        '
        'btnAddKeyWord
        '
        Me.btnAddKeyWord.Location = New System.Drawing.Point(371, 240)
        Me.btnAddKeyWord.Name = "btnAddKeyWord"
        Me.btnAddKeyWord.Size = New System.Drawing.Size(123, 25)
        Me.btnAddKeyWord.TabIndex = 11
        Me.btnAddKeyWord.Text = "添加/修改"
        Me.btnAddKeyWord.UseVisualStyleBackColor = True
        '
        'chkUseForIntellisense
        '
        Me.chkUseForIntellisense.AutoSize = True
        Me.chkUseForIntellisense.Checked = True
        Me.chkUseForIntellisense.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUseForIntellisense.Location = New System.Drawing.Point(231, 245)
        Me.chkUseForIntellisense.Name = "chkUseForIntellisense"
        Me.chkUseForIntellisense.Size = New System.Drawing.Size(98, 17)
        Me.chkUseForIntellisense.TabIndex = 10
        Me.chkUseForIntellisense.Text = "用于自动感知"
        Me.chkUseForIntellisense.UseVisualStyleBackColor = True
        '
        'txtToolTips
        '
        Me.txtToolTips.Location = New System.Drawing.Point(287, 52)
        Me.txtToolTips.Multiline = True
        Me.txtToolTips.Name = "txtToolTips"
        Me.txtToolTips.Size = New System.Drawing.Size(366, 48)
        Me.txtToolTips.TabIndex = 7
        '
        'lblToolTips
        '
        Me.lblToolTips.AutoSize = True
        Me.lblToolTips.Location = New System.Drawing.Point(226, 52)
        Me.lblToolTips.Name = "lblToolTips"
        Me.lblToolTips.Size = New System.Drawing.Size(55, 13)
        Me.lblToolTips.TabIndex = 6
        Me.lblToolTips.Text = "提示文字"
        '
        'btnKeyWordForeColor
        '
        Me.btnKeyWordForeColor.Location = New System.Drawing.Point(522, 20)
        Me.btnKeyWordForeColor.Name = "btnKeyWordForeColor"
        Me.btnKeyWordForeColor.Size = New System.Drawing.Size(131, 24)
        Me.btnKeyWordForeColor.TabIndex = 5
        Me.btnKeyWordForeColor.Text = "文字颜色..."
        Me.btnKeyWordForeColor.UseVisualStyleBackColor = True
        '
        'txtKeyWord
        '
        Me.txtKeyWord.Location = New System.Drawing.Point(287, 23)
        Me.txtKeyWord.Name = "txtKeyWord"
        Me.txtKeyWord.Size = New System.Drawing.Size(137, 20)
        Me.txtKeyWord.TabIndex = 3
        '
        'lblKeyWord
        '
        Me.lblKeyWord.AutoSize = True
        Me.lblKeyWord.Location = New System.Drawing.Point(227, 26)
        Me.lblKeyWord.Name = "lblKeyWord"
        Me.lblKeyWord.Size = New System.Drawing.Size(43, 13)
        Me.lblKeyWord.TabIndex = 2
        Me.lblKeyWord.Text = "关键字"
        '
        'lstKeyWord
        '
        Me.lstKeyWord.FormattingEnabled = True
        Me.lstKeyWord.Location = New System.Drawing.Point(11, 23)
        Me.lstKeyWord.Name = "lstKeyWord"
        Me.lstKeyWord.Size = New System.Drawing.Size(198, 212)
        Me.lstKeyWord.Sorted = True
        Me.lstKeyWord.TabIndex = 0
        '
        'grpComment
        '
        Me.grpComment.Controls.Add(Me.lblCommentColor)
        Me.grpComment.Controls.Add(Me.btnCommentColor)
        Me.grpComment.Controls.Add(Me.txtBlockCommentEndMark)
        Me.grpComment.Controls.Add(Me.lblBlockCommentEndMark)
        Me.grpComment.Controls.Add(Me.txtBlockCommentStartMark)
        Me.grpComment.Controls.Add(Me.lblBlockCommentStartMark)
        Me.grpComment.Controls.Add(Me.txtSingleComment)
        Me.grpComment.Controls.Add(Me.lblSingleComment)
        Me.grpComment.Location = New System.Drawing.Point(12, 400)
        Me.grpComment.Name = "grpComment"
        Me.grpComment.Size = New System.Drawing.Size(677, 82)
        Me.grpComment.TabIndex = 2
        Me.grpComment.TabStop = False
        Me.grpComment.Text = "注释"
        '
        'lblCommentColor
        '
        Me.lblCommentColor.BackColor = System.Drawing.Color.Black
        Me.lblCommentColor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCommentColor.Location = New System.Drawing.Point(370, 23)
        Me.lblCommentColor.Name = "lblCommentColor"
        Me.lblCommentColor.Size = New System.Drawing.Size(124, 20)
        Me.lblCommentColor.TabIndex = 2
        Me.lblCommentColor.Text = "Comment"
        Me.lblCommentColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCommentColor
        '
        Me.btnCommentColor.Location = New System.Drawing.Point(522, 21)
        Me.btnCommentColor.Name = "btnCommentColor"
        Me.btnCommentColor.Size = New System.Drawing.Size(131, 24)
        Me.btnCommentColor.TabIndex = 3
        Me.btnCommentColor.Text = "注释颜色..."
        Me.btnCommentColor.UseVisualStyleBackColor = True
        '
        'txtBlockCommentEndMark
        '
        Me.txtBlockCommentEndMark.Location = New System.Drawing.Point(522, 53)
        Me.txtBlockCommentEndMark.Name = "txtBlockCommentEndMark"
        Me.txtBlockCommentEndMark.Size = New System.Drawing.Size(126, 20)
        Me.txtBlockCommentEndMark.TabIndex = 7
        '
        'lblBlockCommentEndMark
        '
        Me.lblBlockCommentEndMark.AutoSize = True
        Me.lblBlockCommentEndMark.Location = New System.Drawing.Point(368, 56)
        Me.lblBlockCommentEndMark.Name = "lblBlockCommentEndMark"
        Me.lblBlockCommentEndMark.Size = New System.Drawing.Size(91, 13)
        Me.lblBlockCommentEndMark.TabIndex = 6
        Me.lblBlockCommentEndMark.Text = "注释块结束符号"
        '
        'txtBlockCommentStartMark
        '
        Me.txtBlockCommentStartMark.Location = New System.Drawing.Point(183, 53)
        Me.txtBlockCommentStartMark.Name = "txtBlockCommentStartMark"
        Me.txtBlockCommentStartMark.Size = New System.Drawing.Size(167, 20)
        Me.txtBlockCommentStartMark.TabIndex = 5
        '
        'lblBlockCommentStartMark
        '
        Me.lblBlockCommentStartMark.AutoSize = True
        Me.lblBlockCommentStartMark.Location = New System.Drawing.Point(16, 55)
        Me.lblBlockCommentStartMark.Name = "lblBlockCommentStartMark"
        Me.lblBlockCommentStartMark.Size = New System.Drawing.Size(91, 13)
        Me.lblBlockCommentStartMark.TabIndex = 4
        Me.lblBlockCommentStartMark.Text = "注释块开始符号"
        '
        'txtSingleComment
        '
        Me.txtSingleComment.Location = New System.Drawing.Point(183, 25)
        Me.txtSingleComment.Name = "txtSingleComment"
        Me.txtSingleComment.Size = New System.Drawing.Size(167, 20)
        Me.txtSingleComment.TabIndex = 1
        '
        'lblSingleComment
        '
        Me.lblSingleComment.AutoSize = True
        Me.lblSingleComment.Location = New System.Drawing.Point(16, 28)
        Me.lblSingleComment.Name = "lblSingleComment"
        Me.lblSingleComment.Size = New System.Drawing.Size(79, 13)
        Me.lblSingleComment.TabIndex = 0
        Me.lblSingleComment.Text = "单行注释符号"
        '
        'grpDelimit
        '
        Me.grpDelimit.Controls.Add(Me.lblDelimitDesciption)
        Me.grpDelimit.Controls.Add(Me.btnDelimitDel)
        Me.grpDelimit.Controls.Add(Me.btnAddDelimit)
        Me.grpDelimit.Controls.Add(Me.txtDelimit)
        Me.grpDelimit.Controls.Add(Me.lblDelimit)
        Me.grpDelimit.Controls.Add(Me.lstDelimit)
        Me.grpDelimit.Location = New System.Drawing.Point(12, 488)
        Me.grpDelimit.Name = "grpDelimit"
        Me.grpDelimit.Size = New System.Drawing.Size(677, 122)
        Me.grpDelimit.TabIndex = 3
        Me.grpDelimit.TabStop = False
        Me.grpDelimit.Text = "分词"
        '
        'lblDelimitDesciption
        '
        Me.lblDelimitDesciption.ForeColor = System.Drawing.Color.Blue
        Me.lblDelimitDesciption.Location = New System.Drawing.Point(295, 54)
        Me.lblDelimitDesciption.Name = "lblDelimitDesciption"
        Me.lblDelimitDesciption.Size = New System.Drawing.Size(336, 15)
        Me.lblDelimitDesciption.TabIndex = 4
        Me.lblDelimitDesciption.Text = "半角空格作为默认分词符号,无需添加"
        '
        'btnDelimitDel
        '
        Me.btnDelimitDel.Location = New System.Drawing.Point(13, 95)
        Me.btnDelimitDel.Name = "btnDelimitDel"
        Me.btnDelimitDel.Size = New System.Drawing.Size(205, 22)
        Me.btnDelimitDel.TabIndex = 5
        Me.btnDelimitDel.Text = "从列表中删除"
        Me.btnDelimitDel.UseVisualStyleBackColor = True
        '
        'btnAddDelimit
        '
        Me.btnAddDelimit.Location = New System.Drawing.Point(522, 18)
        Me.btnAddDelimit.Name = "btnAddDelimit"
        Me.btnAddDelimit.Size = New System.Drawing.Size(137, 22)
        Me.btnAddDelimit.TabIndex = 3
        Me.btnAddDelimit.Text = "添加"
        Me.btnAddDelimit.UseVisualStyleBackColor = True
        '
        'txtDelimit
        '
        Me.txtDelimit.Location = New System.Drawing.Point(409, 20)
        Me.txtDelimit.Name = "txtDelimit"
        Me.txtDelimit.Size = New System.Drawing.Size(99, 20)
        Me.txtDelimit.TabIndex = 2
        '
        'lblDelimit
        '
        Me.lblDelimit.AutoSize = True
        Me.lblDelimit.Location = New System.Drawing.Point(295, 20)
        Me.lblDelimit.Name = "lblDelimit"
        Me.lblDelimit.Size = New System.Drawing.Size(55, 13)
        Me.lblDelimit.TabIndex = 1
        Me.lblDelimit.Text = "分词符号"
        '
        'lstDelimit
        '
        Me.lstDelimit.FormattingEnabled = True
        Me.lstDelimit.Location = New System.Drawing.Point(13, 20)
        Me.lstDelimit.Name = "lstDelimit"
        Me.lstDelimit.Size = New System.Drawing.Size(205, 69)
        Me.lstDelimit.TabIndex = 0
        '
        'MyOpenSavePanel
        '
        Me.MyOpenSavePanel.Exit_Text = "退出"
        Me.MyOpenSavePanel.Location = New System.Drawing.Point(383, 616)
        Me.MyOpenSavePanel.Name = "MyOpenSavePanel"
        Me.MyOpenSavePanel.Open_Text = "加载"
        Me.MyOpenSavePanel.Save_Text = "保存"
        Me.MyOpenSavePanel.Size = New System.Drawing.Size(306, 40)
        Me.MyOpenSavePanel.TabIndex = 4
        '
        'SyntaxConfigDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(706, 662)
        Me.Controls.Add(Me.MyOpenSavePanel)
        Me.Controls.Add(Me.grpDelimit)
        Me.Controls.Add(Me.grpComment)
        Me.Controls.Add(Me.grpKeyWordInfo)
        Me.Controls.Add(Me.grpBasicInfo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "SyntaxConfigDialog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "代码文件配置"
        Me.grpBasicInfo.ResumeLayout(False)
        Me.grpBasicInfo.PerformLayout()
        CType(Me.nudRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLeft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpKeyWordInfo.ResumeLayout(False)
        Me.grpKeyWordInfo.PerformLayout()
        Me.grpComment.ResumeLayout(False)
        Me.grpComment.PerformLayout()
        Me.grpDelimit.ResumeLayout(False)
        Me.grpDelimit.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblConfigName As System.Windows.Forms.Label
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents grpBasicInfo As System.Windows.Forms.GroupBox
    Friend WithEvents txtLanguage As System.Windows.Forms.TextBox
    Friend WithEvents lblLanguage As System.Windows.Forms.Label
    Friend WithEvents grpKeyWordInfo As System.Windows.Forms.GroupBox
    Friend WithEvents lstKeyWord As System.Windows.Forms.ListBox
    Friend WithEvents txtToolTips As System.Windows.Forms.TextBox
    Friend WithEvents lblToolTips As System.Windows.Forms.Label
    Friend WithEvents btnKeyWordForeColor As System.Windows.Forms.Button
    Friend WithEvents txtKeyWord As System.Windows.Forms.TextBox
    Friend WithEvents lblKeyWord As System.Windows.Forms.Label
    Friend WithEvents chkUseForIntellisense As System.Windows.Forms.CheckBox
    Friend WithEvents grpComment As System.Windows.Forms.GroupBox
    Friend WithEvents lblSingleComment As System.Windows.Forms.Label
    Friend WithEvents txtBlockCommentEndMark As System.Windows.Forms.TextBox
    Friend WithEvents lblBlockCommentEndMark As System.Windows.Forms.Label
    Friend WithEvents txtBlockCommentStartMark As System.Windows.Forms.TextBox
    Friend WithEvents lblBlockCommentStartMark As System.Windows.Forms.Label
    Friend WithEvents txtSingleComment As System.Windows.Forms.TextBox
    Friend WithEvents grpDelimit As System.Windows.Forms.GroupBox
    Friend WithEvents lblDelimit As System.Windows.Forms.Label
    Friend WithEvents lstDelimit As System.Windows.Forms.ListBox
    Friend WithEvents lblDelimitDesciption As System.Windows.Forms.Label
    Friend WithEvents btnDelimitDel As System.Windows.Forms.Button
    Friend WithEvents btnAddDelimit As System.Windows.Forms.Button
    Friend WithEvents txtDelimit As System.Windows.Forms.TextBox
    Friend WithEvents btnDelKeyWord As System.Windows.Forms.Button
    Friend WithEvents btnAddKeyWord As System.Windows.Forms.Button
    Friend WithEvents lblKeyWordColor As System.Windows.Forms.Label
    Friend WithEvents lblCommentColor As System.Windows.Forms.Label
    Friend WithEvents btnCommentColor As System.Windows.Forms.Button
    Friend WithEvents btnBackgroundColor As System.Windows.Forms.Button
    Friend WithEvents lblBGColor As System.Windows.Forms.Label
    Friend WithEvents btnForeColor As System.Windows.Forms.Button
    Friend WithEvents lblTextColor As System.Windows.Forms.Label
    Friend WithEvents nudLeft As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblVerticalRuler As System.Windows.Forms.Label
    Friend WithEvents lblRightPosition As System.Windows.Forms.Label
    Friend WithEvents nudRight As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblLeftPosition As System.Windows.Forms.Label
    Friend WithEvents btnVerticalRulerColor As System.Windows.Forms.Button
    Friend WithEvents lblRulerColor As System.Windows.Forms.Label
    Friend WithEvents btnSelectedForeColor As System.Windows.Forms.Button
    Friend WithEvents btnSelectedBackgroundColor As System.Windows.Forms.Button
    Friend WithEvents lblSelectTextColor As System.Windows.Forms.Label
    Friend WithEvents lblSelectBackColor As System.Windows.Forms.Label
    Friend WithEvents txtSyntaxStructure As System.Windows.Forms.TextBox
    Friend WithEvents lblSyntaxStructure As System.Windows.Forms.Label
    Friend WithEvents MyOpenSavePanel As GUIEx.OpenSavePanel
    Friend WithEvents btnSyntaxRule As System.Windows.Forms.Button
End Class
