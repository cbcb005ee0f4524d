Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Plays the user at the dialogs that the forms open: a timer on the form's own thread waits for
''' the next new form, hands it to the answer, and the modal call then returns as it would.
''' </summary>
Friend Module Dialogs

    ''' <summary>
    ''' Runs act; the first form that opens meanwhile is given to answer. Returns that form, or
    ''' Nothing when none opened.
    ''' </summary>
    Function Answer(ByVal act As Action, ByVal answerWith As Action(Of Form)) As Form
        Dim before As New List(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim seen As Form = Nothing
        Dim failure As Exception = Nothing
        Dim tick As New Timer With {.Interval = 50}
        AddHandler tick.Tick, Sub()
                                  For Each f As Form In Application.OpenForms
                                      If before.Contains(f) OrElse Not f.Visible Then Continue For
                                      tick.Stop()
                                      seen = f
                                      Try
                                          answerWith(f)
                                      Catch ex As Exception
                                          failure = ex
                                          If Not f.IsDisposed Then f.Close()
                                      End Try
                                      Return
                                  Next
                              End Sub
        tick.Start()
        act()
        tick.Dispose()
        If failure IsNot Nothing Then Throw New Exception("answering " & seen.Text, failure)
        Return seen
    End Function

    Sub ClickButton(ByVal owner As Control, ByVal text As String)
        owner.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = text).PerformClick()
    End Sub

    ''' <summary>The answer to a message box: its button with this text.</summary>
    Function Reply(ByVal text As String) As Action(Of Form)
        Return Sub(f) ClickButton(f, text)
    End Function

    ''' <summary>The answer to an open or save dialog: the file name typed, then Open or Save.</summary>
    Function PickFile(ByVal path As String) As Action(Of Form)
        Return Sub(f)
                   f.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                   f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
               End Sub
    End Function

    ''' <summary>The answer to a colour dialog: the swatch at this index (16 and up are the base
    ''' colours, below them the blank custom ones), then OK.</summary>
    Function PickColor(ByVal index As Integer) As Action(Of Form)
        Return Sub(f)
                   Dim swatches As Control = f.Controls.Cast(Of Control)().First(Function(c) c.GetType.Name = "BaseColorControl")
                   Press(swatches.Controls(index))
                   ClickButton(f, "OK")
               End Sub
    End Function

    ''' <summary>A click (or, by its handler's name, another event) on a control that has no PerformClick.</summary>
    Sub Press(ByVal target As Control, Optional ByVal handler As String = "OnClick")
        GetType(Control).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {EventArgs.Empty})
    End Sub

    Function Opened(Of T As {Form, New})() As T
        Dim Window As New T
        Window.Show()
        Return Window
    End Function

    Function IsMessageBox(ByVal f As Form) As Boolean
        Return f IsNot Nothing AndAlso f.GetType.Name = "MessageBoxForm"
    End Function

    Function IsSaveDialog(ByVal f As Form) As Boolean
        Return f IsNot Nothing AndAlso f.Controls.OfType(Of Button)().Any(Function(b) b.Text = "Save")
    End Function

    Function TempFile(ByVal name As String) As String
        Dim folder As String = Path.Combine(Path.GetTempPath, "SuiteTests", Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        Return Path.Combine(folder, name)
    End Function
End Module
