' Prints or previews a CodeEditor's text through a PrintDocument, one line per row in the editor's
' font. Print and PrintPreView first call SetPage, which measures the page, rewraps the document
' to that width and resets the line counters. The PrintDocument then raises BeginPrint and
' PrintPage, which draw the wrapped lines in order and ask for another page while lines remain.
' Afterwards both methods restore the editor's earlier word wrap from orgWidth.
Imports TextBoxPrj
Imports System.Drawing.Printing
Public Class clsPrint
    ''' <summary>
    ''' WithEvents is what connects PrintStart and PrintDraw to this document's BeginPrint and
    ''' PrintPage events.
    ''' </summary>
    Dim WithEvents mPrintDoc As PrintDocument
    Dim MyCodeBox As CodeEditor
    Dim PrintWidth As Integer
    Dim PrintHeight As Integer
    Dim PrintFont As Font
    Dim LinesPerPage As Integer
    Dim NeedToPrintLines As Integer
    Dim AlreadyPrintLines As Integer
    ''' <summary>
    ''' The screen wrap width, saved by SetPage only when the editor is in word wrap mode, and used
    ''' to rewrap once printing is done.
    ''' </summary>
    Dim orgWidth As Integer = 0
    Sub New(ByVal CodeBox As CodeEditor, ByVal _PrintDoc As PrintDocument)
        MyCodeBox = CodeBox
        mPrintDoc = _PrintDoc

    End Sub

    Sub PrintPreView()
        SetPage()
        Using PreDlg As New PrintPreviewDialog
            PreDlg.Document = mPrintDoc

            PreDlg.ShowDialog()
        End Using

        ' Drops the print-width wrap and, when the editor wraps, rewraps at the saved screen
        ' width.
        MyCodeBox.MainDocument.UnDoWrapWord()
        If MyCodeBox.WordWrapMode Then
            MyCodeBox.MainDocument.DoWrapWord(orgWidth)
        End If
    End Sub

    Sub PageSetup()
        Using PageSetupDlg As New PageSetupDialog
            With PageSetupDlg
                .Document = mPrintDoc
                .PageSettings = mPrintDoc.DefaultPageSettings
            End With

            If PageSetupDlg.ShowDialog() = DialogResult.OK Then
                mPrintDoc.DefaultPageSettings = PageSetupDlg.PageSettings
            End If
        End Using
    End Sub
    Sub Print()
        SetPage()
        Using PrintDlg As New PrintDialog
            PrintDlg.Document = mPrintDoc


            If PrintDlg.ShowDialog = DialogResult.OK Then
                mPrintDoc.Print()
            End If
        End Using

        MyCodeBox.MainDocument.UnDoWrapWord()
        If MyCodeBox.WordWrapMode Then
            MyCodeBox.MainDocument.DoWrapWord(orgWidth)
        End If
    End Sub
    Private Sub SetPage()
        If MyCodeBox.WordWrapMode Then
            orgWidth = MyCodeBox.MainDocument.WordWrapWidth
            MyCodeBox.MainDocument.UnDoWrapWord()
        End If

        With mPrintDoc.PrinterSettings.DefaultPageSettings
            ' Paper size and margins come in hundredths of an inch. A page 1100 high with 100
            ' margins top and bottom leaves 900.
            PrintWidth = .PaperSize.Width - .Margins.Left - .Margins.Right
            PrintHeight = .PaperSize.Height - .Margins.Top - .Margins.Bottom
        End With
        PrintFont = MyCodeBox.CodeFont

        Using ScreenGraphics As Graphics = MyCodeBox.CreateGraphics
            ' Converts to screen pixels: 900 becomes 9 inches, then 864 pixels at 96 DPI. Because
            ' the Integer is divided first, it holds whole inches before the multiplication.
            PrintWidth /= 100
            PrintWidth *= ScreenGraphics.DpiX



            PrintHeight /= 100
            PrintHeight *= ScreenGraphics.DpiY
        End Using

        ' With an 864-pixel height and a 16-pixel font this gives 54 lines per page.
        LinesPerPage = Math.Floor(PrintHeight / PrintFont.Height)
        ' Rewraps to the printable width so each memory line fits across the page.
        ' NeedToPrintLines below therefore counts wrapped lines.
        MyCodeBox.MainDocument.DoWrapWord(PrintWidth)

        AlreadyPrintLines = 0
        NeedToPrintLines = MyCodeBox.MainDocument.MaxMemoryLineNumber
    End Sub
    ''' <summary>
    ''' Each print job starts from the first line, so printing from the preview window after the
    ''' preview has drawn its pages prints the document again instead of a blank page.
    ''' </summary>
    Private Sub PrintStart(ByVal sender As Object, ByVal ev As PrintEventArgs) Handles mPrintDoc.BeginPrint
        AlreadyPrintLines = 0
    End Sub
    Private Sub PrintDraw(ByVal sender As Object, ByVal ev As PrintPageEventArgs) Handles mPrintDoc.PrintPage

        Dim iPrintPerPage As Integer
        Dim g As Graphics = ev.Graphics

        Dim yVal As Integer
        Using ScreenGraphics As Graphics = MyCodeBox.CreateGraphics
            ' The starting y is the top margin scaled by 100 over the screen's vertical DPI, so a
            ' margin of 96 at 96 DPI gives 100.
            yVal = ev.MarginBounds.Top * 100 / ScreenGraphics.DpiY
        End Using
        ' iPrintPerPage is local and starts at 0 on every page, so each page draws at most
        ' LinesPerPage lines, while AlreadyPrintLines carries on across pages.
        Do While AlreadyPrintLines < NeedToPrintLines
            g.DrawString(MyCodeBox.MainDocument.MemoryLines(AlreadyPrintLines).Text, _
                    PrintFont, _
                    Brushes.Black, _
                    ev.MarginBounds.Left, yVal)

            yVal += PrintFont.Height


            iPrintPerPage += 1
            AlreadyPrintLines += 1
            If iPrintPerPage = LinesPerPage Then Exit Do
        Loop
        ' Another page is requested only while lines remain, which ends the job after the last
        ' line.
        If AlreadyPrintLines < NeedToPrintLines Then
            ev.HasMorePages = True
        Else
            ev.HasMorePages = False
        End If
    End Sub
End Class
