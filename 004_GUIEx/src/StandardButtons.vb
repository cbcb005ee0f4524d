''' <summary>
''' Five ready-made VistaButton subclasses whose constructors each preset one look: transparent back
''' and base colours, flat style, black text, a fixed caption and a default icon from
''' ExternalResource.IconPackage. Only the caption, the fill colour and the icon type differ. OK is
''' green, while the other four share one red.
''' </summary>
Public Class SaveButton
    Inherits VistaButton
    Public Sub New()
        BackColor = Color.Transparent
        BaseColor = Color.Transparent
        ' Opaque red (210, 0, 0); Save, Cancel, Open and Exit all use these same values.
        ButtonColor = Color.FromArgb(210, 0, 0)
        ButtonStyle = Style.Flat
        ButtonText = "Save"
        ForeColor = Color.Black
        ' GetDefaultImage is called in each constructor, so every new button instance requests its
        ' own icon from the package.
        Image = ExternalResource.IconPackage.GetDefaultImage(ExternalResource.IconPackage.IconType.Save)
    End Sub
End Class
Public Class CancelButton
    Inherits VistaButton
    Public Sub New()
        BackColor = Color.Transparent
        BaseColor = Color.Transparent
        ButtonColor = Color.FromArgb(210, 0, 0)
        ButtonStyle = Style.Flat
        ButtonText = "Cancel"
        ForeColor = Color.Black
        Image = ExternalResource.IconPackage.GetDefaultImage(ExternalResource.IconPackage.IconType.Cross)
    End Sub
End Class
Public Class OpenButton
    Inherits VistaButton
    Public Sub New()
        BackColor = Color.Transparent
        BaseColor = Color.Transparent
        ButtonColor = Color.FromArgb(210, 0, 0)
        ButtonStyle = Style.Flat
        ButtonText = "Open"
        ForeColor = Color.Black
        Image = ExternalResource.IconPackage.GetDefaultImage(ExternalResource.IconPackage.IconType.OpenFile)
    End Sub
End Class
Public Class ExitButton
    Inherits VistaButton
    Public Sub New()
        BackColor = Color.Transparent
        BaseColor = Color.Transparent
        ButtonColor = Color.FromArgb(210, 0, 0)
        ButtonStyle = Style.Flat
        ButtonText = "Exit"
        ForeColor = Color.Black
        ' The label reads "Exit" but the icon comes from IconType.ExitApp.
        Image = ExternalResource.IconPackage.GetDefaultImage(ExternalResource.IconPackage.IconType.ExitApp)
    End Sub
End Class
Public Class OKButton
    Inherits VistaButton
    Public Sub New()
        BackColor = Color.Transparent
        BaseColor = Color.Transparent
        ' OK alone uses green (0, 211, 40) instead of the shared red; its other properties follow
        ' the same pattern.
        ButtonColor = Color.FromArgb(0, 211, 40)
        ButtonStyle = Style.Flat
        ButtonText = "OK"
        ForeColor = Color.Black
        Image = ExternalResource.IconPackage.GetDefaultImage(ExternalResource.IconPackage.IconType.OK)
    End Sub
End Class
