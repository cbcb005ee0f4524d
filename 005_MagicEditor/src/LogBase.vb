Imports System.IO


''' <summary>
''' Both files are opened for appending and held open for the object's lifetime. Each writer
''' flushes every line, so a line reaches disk as it is written.
''' </summary>
Public Class LogBase

    Private strLogFileName As String
    Dim swLog As StreamWriter
    Dim swErrLog As StreamWriter

    Public Sub New(ByVal LogFileName As String, ByVal ErrLogFileName As String)
        swLog = New StreamWriter(LogFileName, True)
        swErrLog = New StreamWriter(ErrLogFileName, True)
        swLog.AutoFlush = True
        swErrLog.AutoFlush = True
    End Sub

    Public Sub Writelog(ByVal strLog As String)
        swLog.WriteLine(strLog)
    End Sub
    Public Sub Writelog(ByVal ex As Exception)
        swErrLog.WriteLine(ex.ToString)
    End Sub
End Class
