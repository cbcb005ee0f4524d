''' <summary>
''' Vertical scroll bar that never takes focus; ChangeScroll syncs its maximum, position and step
''' sizes to the displayed document's line counts.
''' </summary>
Public Class VScrollBarEx
    Public IsInfoToChange As Boolean


    Sub New()
        InitializeComponent()
        SetStyle(ControlStyles.Selectable, False)
        Maximum = 1
        Minimum = 1
        Value = 1

    End Sub


    Public Sub ChangeScroll()
        Maximum = ExDocument.MaxDisplayLineNumber

        If Value <> FirstVisiableLineNumber Then
            ' True only while Value is set from code here, marking that change as programmatic.
            IsInfoToChange = True
            Value = FirstVisiableLineNumber
            IsInfoToChange = False
        End If
        ' With 40 visible lines, SmallChange becomes 2 and LargeChange 4.
        SmallChange = CInt(VisibleLines / 20)
        LargeChange = CInt(VisibleLines / 10)
    End Sub


End Class
