''' <summary>
''' An OKButton and a CancelButton in a row. OK_Text and NO_Text label them, and a click raises
''' OK_Clicked or NO_Clicked.
''' </summary>
Public Class YesCancelPanel
    Inherits FlowLayoutPanel
    ''' <summary>
    ''' The buttons are created with the panel, and WithEvents lets the Handles clauses below bind
    ''' their Click events without AddHandler.
    ''' </summary>
    Private WithEvents btnOK As New OKButton
    Private WithEvents btnNO As New CancelButton
    Public Event OK_Clicked()
    Public Event NO_Clicked()

    Public Sub New()
        ' With wrapping off, the buttons stay in one row however narrow the panel is, instead of
        ' the second one moving to a new row.
        WrapContents = False
        ' The array order makes Controls(0) the OK button and Controls(1) the cancel button, and
        ' callers and tests press them by that index.
        Controls.AddRange(New Control() {btnOK, btnNO})
    End Sub

    ''' <summary>
    ''' The text is not stored in the panel: it is read from and written to the button's ButtonText,
    ''' so a change shows on the button at once.
    ''' </summary>
    Property OK_Text() As String
        Get
            Return btnOK.ButtonText
        End Get
        Set(ByVal value As String)
            btnOK.ButtonText = value
        End Set
    End Property

    Property NO_Text() As String
        Get
            Return btnNO.ButtonText
        End Get
        Set(ByVal value As String)
            btnNO.ButtonText = value
        End Set
    End Property

    ''' <summary>
    ''' Each button's Click becomes the panel's own parameterless event, so a listener knows which
    ''' button was pressed without looking at sender.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        RaiseEvent OK_Clicked()
    End Sub

    Private Sub btnNO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNO.Click
        RaiseEvent NO_Clicked()
    End Sub
End Class

''' <summary>
''' An OpenButton, a SaveButton and an ExitButton in a row. Open_Text, Save_Text and Exit_Text
''' label them, and a click raises Open_Clicked, Save_Clicked or Exit_Clicked.
''' </summary>
Public Class OpenSavePanel
    Inherits FlowLayoutPanel
    Private WithEvents btnOpen As New OpenButton
    Private WithEvents btnSave As New SaveButton
    Private WithEvents btnExit As New ExitButton
    Public Event Open_Clicked()
    Public Event Save_Clicked()
    Public Event Exit_Clicked()

    Public Sub New()
        WrapContents = False
        ' As in YesCancelPanel, the order sets the index: Controls(0) is Open, Controls(1) is Save
        ' and Controls(2) is Exit.
        Controls.AddRange(New Control() {btnOpen, btnSave, btnExit})
    End Sub

    Property Open_Text() As String
        Get
            Return btnOpen.ButtonText
        End Get
        Set(ByVal value As String)
            btnOpen.ButtonText = value
        End Set
    End Property

    Property Save_Text() As String
        Get
            Return btnSave.ButtonText
        End Get
        Set(ByVal value As String)
            btnSave.ButtonText = value
        End Set
    End Property

    Property Exit_Text() As String
        Get
            Return btnExit.ButtonText
        End Get
        Set(ByVal value As String)
            btnExit.ButtonText = value
        End Set
    End Property

    Private Sub btnOpen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOpen.Click
        RaiseEvent Open_Clicked()
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        RaiseEvent Save_Clicked()
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExit.Click
        RaiseEvent Exit_Clicked()
    End Sub
End Class
