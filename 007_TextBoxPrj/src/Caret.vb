''' <summary>
''' Wraps the Win32 caret calls for one window, keeping the width and height used whenever the caret
''' is created. IsCaretVisible records the last show or hide, so each is sent to the API only when
''' it changes that state. CreateCaret, ShowCaret and HideCaret repeat their call, with a message
''' box after each failure, until the API succeeds.
''' </summary>
Class Caret
    Private mhWnd As IntPtr
    Private mWidth As Byte = 1
    Private mHeight As Byte
    Private mIME As Ime
    Public IsCaretVisible As Boolean = False

    Public Sub New(ByVal hwnd As IntPtr, ByVal Height As Byte, ByVal inIME As Ime)
        mhWnd = hwnd
        mHeight = Height
        mIME = inIME
    End Sub

    Public Sub ChangeWidth(ByVal Width As Byte)
        If mWidth = Width Then
            Exit Sub
        End If

        mWidth = Width
        ' The caret's size is fixed when it is created, so a new width means destroying and
        ' recreating it. DestroyCaret clears IsCaretVisible, which lets the ShowCaret below really
        ' show the new caret.
        DestroyCaret()
        mdlWinAPI.CreateCaret(mhWnd, IntPtr.Zero, mWidth, mHeight)
        ShowCaret()
    End Sub

    Public Sub ChangeHeight(ByVal Height As Byte)
        If mHeight = Height Then
            Exit Sub
        End If
        mHeight = Height
        DestroyCaret()
        While mdlWinAPI.CreateCaret(mhWnd, IntPtr.Zero, mWidth, mHeight) = False
            MsgBox("ChangeHeight API ERROR")
        End While
        ShowCaret()
    End Sub

    Public Sub CreateCaret()
        While (mdlWinAPI.CreateCaret(mhWnd, IntPtr.Zero, mWidth, mHeight) = False)
            MsgBox("CreateCaret API ERROR")
        End While
        ' A newly created caret starts hidden, so the flag is reset to match.
        IsCaretVisible = False
    End Sub

    Public Sub ShowCaret()
        If IsCaretVisible = False Then
            While (mdlWinAPI.ShowCaret(mhWnd) = False)
                MsgBox("ShowCaret API ERROR")
            End While
            IsCaretVisible = True
        End If
    End Sub

    Public Sub HideCaret()
        If IsCaretVisible = True Then
            While (mdlWinAPI.HideCaret(mhWnd) = False)
                MsgBox("HideCaret API ERROR")
            End While
            IsCaretVisible = False
        End If
    End Sub

    Public Sub DestroyCaret()
        Call mdlWinAPI.DestroyCaret()
        IsCaretVisible = False
    End Sub

    Public Sub SetCaretPos(ByVal Pos As Point)
        mdlWinAPI.SetCaretPos(Pos.X, Pos.Y)
        ' The IME window is moved to the same point so it follows the caret.
        mIME.SetIMEWindowLocation(Pos.X, Pos.Y)
    End Sub

End Class
