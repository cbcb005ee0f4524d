' Abstract contract each plug-in implements to supply its main menu items, context menu items and
' name.
Imports System.Windows.Forms

Public MustInherit Class PlugIn
    Public MustOverride Function GetToolStripMenuItem() As Generic.List(Of ToolStripMenuItem)
    Public MustOverride Function GetContextMenuItem() As Generic.List(Of ToolStripMenuItem)
    Public MustOverride Function GetPlugInName() As String
End Class
