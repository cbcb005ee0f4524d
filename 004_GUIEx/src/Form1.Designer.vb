<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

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
        Me.YesCancelPanel1 = New GUIEx.YesCancelPanel
        Me.SuspendLayout()
        '
        'YesCancelPanel1
        '
        Me.YesCancelPanel1.Location = New System.Drawing.Point(31, 79)
        Me.YesCancelPanel1.Name = "YesCancelPanel1"
        Me.YesCancelPanel1.NO_Text = "Cancel"
        Me.YesCancelPanel1.OK_Text = "OK"
        Me.YesCancelPanel1.Size = New System.Drawing.Size(226, 40)
        Me.YesCancelPanel1.TabIndex = 0
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Controls.Add(Me.YesCancelPanel1)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents YesCancelPanel1 As GUIEx.YesCancelPanel

End Class
