<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SyntaxRule
    Inherits GUIEx.DialogBase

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
        Me.grpSyntax = New System.Windows.Forms.GroupBox
        Me.cmdAddSyntaxRuler = New System.Windows.Forms.Button
        Me.lblEndRegex = New System.Windows.Forms.Label
        Me.lblStartRegex = New System.Windows.Forms.Label
        Me.txtEndSyntax = New System.Windows.Forms.TextBox
        Me.txtStartSyntax = New System.Windows.Forms.TextBox
        Me.txtKeyWord = New System.Windows.Forms.TextBox
        Me.lblLayoutName = New System.Windows.Forms.Label
        Me.lblLayoutLV = New System.Windows.Forms.Label
        Me.NUDLv = New System.Windows.Forms.NumericUpDown
        Me.lstSyntaxKeyList = New System.Windows.Forms.ListView
        Me.ColKeyWord = New System.Windows.Forms.ColumnHeader
        Me.ColLV = New System.Windows.Forms.ColumnHeader
        Me.ColStartRegex = New System.Windows.Forms.ColumnHeader
        Me.ColEndRegex = New System.Windows.Forms.ColumnHeader
        Me.cmdDelSyntaxRuler = New System.Windows.Forms.Button
        Me.MyYesCancelPanel = New GUIEx.YesCancelPanel
        Me.grpSyntax.SuspendLayout()
        CType(Me.NUDLv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpSyntax
        '
        Me.grpSyntax.Controls.Add(Me.cmdAddSyntaxRuler)
        Me.grpSyntax.Controls.Add(Me.lblEndRegex)
        Me.grpSyntax.Controls.Add(Me.lblStartRegex)
        Me.grpSyntax.Controls.Add(Me.txtEndSyntax)
        Me.grpSyntax.Controls.Add(Me.txtStartSyntax)
        Me.grpSyntax.Controls.Add(Me.txtKeyWord)
        Me.grpSyntax.Controls.Add(Me.lblLayoutName)
        Me.grpSyntax.Controls.Add(Me.lblLayoutLV)
        Me.grpSyntax.Controls.Add(Me.NUDLv)
        Me.grpSyntax.Location = New System.Drawing.Point(12, 13)
        Me.grpSyntax.Name = "grpSyntax"
        Me.grpSyntax.Size = New System.Drawing.Size(387, 190)
        Me.grpSyntax.TabIndex = 0
        Me.grpSyntax.TabStop = False
        Me.grpSyntax.Text = "折叠标识"
        '
        'cmdAddSyntaxRuler
        '
        Me.cmdAddSyntaxRuler.Location = New System.Drawing.Point(103, 158)
        Me.cmdAddSyntaxRuler.Name = "cmdAddSyntaxRuler"
        Me.cmdAddSyntaxRuler.Size = New System.Drawing.Size(176, 25)
        Me.cmdAddSyntaxRuler.TabIndex = 8
        Me.cmdAddSyntaxRuler.Text = "增加/修改"
        Me.cmdAddSyntaxRuler.UseVisualStyleBackColor = True
        '
        'lblEndRegex
        '
        Me.lblEndRegex.AutoSize = True
        Me.lblEndRegex.Location = New System.Drawing.Point(24, 113)
        Me.lblEndRegex.Name = "lblEndRegex"
        Me.lblEndRegex.Size = New System.Drawing.Size(145, 13)
        Me.lblEndRegex.TabIndex = 6
        Me.lblEndRegex.Text = "段落结束正则表达式(可选)"
        '
        'lblStartRegex
        '
        Me.lblStartRegex.AutoSize = True
        Me.lblStartRegex.Location = New System.Drawing.Point(24, 64)
        Me.lblStartRegex.Name = "lblStartRegex"
        Me.lblStartRegex.Size = New System.Drawing.Size(145, 13)
        Me.lblStartRegex.TabIndex = 4
        Me.lblStartRegex.Text = "段落开始正则表达式(必须)"
        '
        'txtEndSyntax
        '
        Me.txtEndSyntax.Location = New System.Drawing.Point(26, 129)
        Me.txtEndSyntax.Name = "txtEndSyntax"
        Me.txtEndSyntax.Size = New System.Drawing.Size(355, 20)
        Me.txtEndSyntax.TabIndex = 7
        '
        'txtStartSyntax
        '
        Me.txtStartSyntax.Location = New System.Drawing.Point(26, 80)
        Me.txtStartSyntax.Name = "txtStartSyntax"
        Me.txtStartSyntax.Size = New System.Drawing.Size(355, 20)
        Me.txtStartSyntax.TabIndex = 5
        '
        'txtKeyWord
        '
        Me.txtKeyWord.Location = New System.Drawing.Point(85, 28)
        Me.txtKeyWord.Name = "txtKeyWord"
        Me.txtKeyWord.Size = New System.Drawing.Size(183, 20)
        Me.txtKeyWord.TabIndex = 1
        '
        'lblLayoutName
        '
        Me.lblLayoutName.AutoSize = True
        Me.lblLayoutName.Location = New System.Drawing.Point(24, 31)
        Me.lblLayoutName.Name = "lblLayoutName"
        Me.lblLayoutName.Size = New System.Drawing.Size(55, 13)
        Me.lblLayoutName.TabIndex = 0
        Me.lblLayoutName.Text = "阶层名称"
        '
        'lblLayoutLV
        '
        Me.lblLayoutLV.AutoSize = True
        Me.lblLayoutLV.Location = New System.Drawing.Point(274, 31)
        Me.lblLayoutLV.Name = "lblLayoutLV"
        Me.lblLayoutLV.Size = New System.Drawing.Size(43, 13)
        Me.lblLayoutLV.TabIndex = 2
        Me.lblLayoutLV.Text = "阶层号"
        '
        'NUDLv
        '
        Me.NUDLv.Location = New System.Drawing.Point(323, 28)
        Me.NUDLv.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NUDLv.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDLv.Name = "NUDLv"
        Me.NUDLv.Size = New System.Drawing.Size(42, 20)
        Me.NUDLv.TabIndex = 3
        Me.NUDLv.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NUDLv.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lstSyntaxKeyList
        '
        Me.lstSyntaxKeyList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColKeyWord, Me.ColLV, Me.ColStartRegex, Me.ColEndRegex})
        Me.lstSyntaxKeyList.FullRowSelect = True
        Me.lstSyntaxKeyList.GridLines = True
        Me.lstSyntaxKeyList.Location = New System.Drawing.Point(12, 209)
        Me.lstSyntaxKeyList.Name = "lstSyntaxKeyList"
        Me.lstSyntaxKeyList.Size = New System.Drawing.Size(387, 160)
        Me.lstSyntaxKeyList.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lstSyntaxKeyList.TabIndex = 1
        Me.lstSyntaxKeyList.UseCompatibleStateImageBehavior = False
        Me.lstSyntaxKeyList.View = System.Windows.Forms.View.Details
        '
        'ColKeyWord
        '
        Me.ColKeyWord.Text = "阶层名称"
        Me.ColKeyWord.Width = 71
        '
        'ColLV
        '
        Me.ColLV.Text = "阶层号"
        Me.ColLV.Width = 52
        '
        'ColStartRegex
        '
        Me.ColStartRegex.Text = "开始正则表达式"
        Me.ColStartRegex.Width = 134
        '
        'ColEndRegex
        '
        Me.ColEndRegex.Text = "结束正则表达式"
        Me.ColEndRegex.Width = 116
        '
        'cmdDelSyntaxRuler
        '
        Me.cmdDelSyntaxRuler.Location = New System.Drawing.Point(115, 376)
        Me.cmdDelSyntaxRuler.Name = "cmdDelSyntaxRuler"
        Me.cmdDelSyntaxRuler.Size = New System.Drawing.Size(176, 25)
        Me.cmdDelSyntaxRuler.TabIndex = 2
        Me.cmdDelSyntaxRuler.Text = "从列表中删除"
        Me.cmdDelSyntaxRuler.UseVisualStyleBackColor = True
        '
        'MyYesCancelPanel
        '
        Me.MyYesCancelPanel.Location = New System.Drawing.Point(167, 407)
        Me.MyYesCancelPanel.Name = "MyYesCancelPanel"
        Me.MyYesCancelPanel.NO_Text = "取消"
        Me.MyYesCancelPanel.OK_Text = "确定"
        Me.MyYesCancelPanel.Size = New System.Drawing.Size(226, 33)
        Me.MyYesCancelPanel.TabIndex = 3
        '
        'SyntaxRule
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(408, 450)
        Me.Controls.Add(Me.MyYesCancelPanel)
        Me.Controls.Add(Me.cmdDelSyntaxRuler)
        Me.Controls.Add(Me.lstSyntaxKeyList)
        Me.Controls.Add(Me.grpSyntax)
        Me.Name = "SyntaxRule"
        Me.Text = "SyntaxRule"
        Me.grpSyntax.ResumeLayout(False)
        Me.grpSyntax.PerformLayout()
        CType(Me.NUDLv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpSyntax As System.Windows.Forms.GroupBox
    Friend WithEvents txtKeyWord As System.Windows.Forms.TextBox
    Friend WithEvents lblLayoutName As System.Windows.Forms.Label
    Friend WithEvents lblLayoutLV As System.Windows.Forms.Label
    Friend WithEvents NUDLv As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdAddSyntaxRuler As System.Windows.Forms.Button
    Friend WithEvents lblEndRegex As System.Windows.Forms.Label
    Friend WithEvents lblStartRegex As System.Windows.Forms.Label
    Friend WithEvents txtEndSyntax As System.Windows.Forms.TextBox
    Friend WithEvents txtStartSyntax As System.Windows.Forms.TextBox
    Friend WithEvents lstSyntaxKeyList As System.Windows.Forms.ListView
    Friend WithEvents cmdDelSyntaxRuler As System.Windows.Forms.Button
    Friend WithEvents ColKeyWord As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColLV As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColStartRegex As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColEndRegex As System.Windows.Forms.ColumnHeader
    Friend WithEvents MyYesCancelPanel As GUIEx.YesCancelPanel
End Class
