''' <summary>
''' Maps display lines to memory line numbers: list position plus one is the display line, and the
''' stored value is the 0-based memory line. Insert and the range methods shift the later entries by
''' the number of lines added or removed. The JustfiyMode flags let the list change and the shift
''' run as separate calls.
''' </summary>
Public Class DisplayLineManager
    Private LineNumberList As List(Of Integer)

    Sub New()
        LineNumberList = New List(Of Integer)
    End Sub

    'LineNumber從1開始
    Public Function GetMemoryNoByDisplayNo(ByVal LineNumber As Integer) As Integer
        Return LineNumberList(LineNumber - 1)
    End Function

    '輸入Display位置, 傳出Memery的Line Array編號, 從0開始
    '傳入的LineNumber是要強迫給成, 因為可能次行是空的(對照ORG),
    '所以實際的行數增加是到下一個有資料的行+1, 也就是次行不一定是空的
    Public Function GetDisplayNoByMemoryNo(ByVal LineNumber As Integer) As Integer
        Dim i As Integer
        For i = 0 To LineNumberList.Count - 1
            ' This is a linear search. If no entry matches, the loop ends and the function returns
            ' Integer's default of 0.
            If LineNumberList(i) = LineNumber Then Return i + 1
        Next

    End Function


    Public Sub Add(ByVal NewLineNumber As Integer)
        LineNumberList.Add(NewLineNumber)
    End Sub

    Public Sub Insert(ByVal NewLineNumber As Integer, ByVal MemoryNumber As Integer)
        Dim j As Integer
        LineNumberList.Insert(NewLineNumber - 1, MemoryNumber)
        ' Every entry after the inserted one is raised by one. Example: [0,1,2] with Insert(2, 1)
        ' becomes [0,1,1,2] and then [0,1,2,3].
        For j = NewLineNumber To LineNumberList.Count - 1
            LineNumberList(j) += 1
        Next
    End Sub

    Public Function Count() As Integer
        Return LineNumberList.Count
    End Function

    Public Sub Clear()
        LineNumberList.Clear()
    End Sub

    Public Enum JustfiyMode As Byte
        ProcessFirstLine = &H1
        ProcessRemainLine = &H2
        ALL = &H3
    End Enum

    '插入指定行數
    Public Sub InsertLinesByAddLine(ByVal startDisplayNumber As Integer, ByVal MemoryStartNumber As Integer, _
    ByVal LineCount As Integer, ByVal Mode As JustfiyMode)
        Dim i As Integer, j As Integer
        If Mode = JustfiyMode.ALL Or Mode = JustfiyMode.ProcessFirstLine Then
            'Dispaly號從1開始, Memory號從0開始
            For i = 0 To LineCount - 1
                LineNumberList.Insert(startDisplayNumber - 1 + i, MemoryStartNumber + i)
            Next
        End If

        ' When the inserted block ends the list, no entries follow it that need shifting.
        If (startDisplayNumber + LineCount = LineNumberList.Count + 1) And Mode = JustfiyMode.ALL Then Exit Sub

        '只輸入ProcessRemainLine一定要對齊首行
        If Mode = JustfiyMode.ALL Or Mode = JustfiyMode.ProcessRemainLine Then
            ' Shifting starts just past the inserted block, so a ProcessRemainLine-only call
            ' assumes the block is already in the list. Example: [0,1,2] with start 2, memory 1
            ' and count 2 gives [0,1,2,1,2], then [0,1,2,3,4].
            For j = startDisplayNumber + LineCount - 1 To LineNumberList.Count - 1
                LineNumberList(j) = LineNumberList(j) + LineCount
            Next
        End If
    End Sub

    '刪除指定行數
    Public Sub RemoveLinesByDelLine(ByVal startDisplayNumber As Integer, _
    ByVal LineCount As Integer, ByVal Mode As JustfiyMode)
        Dim i As Integer, j As Integer
        If Mode = JustfiyMode.ALL Or Mode = JustfiyMode.ProcessFirstLine Then
            'Dispaly號從1開始, Memory號從0開始
            For i = 1 To LineCount
                LineNumberList.RemoveAt(startDisplayNumber - 1)
            Next
        End If

        If startDisplayNumber > LineNumberList.Count And Mode = JustfiyMode.ALL Then Exit Sub

        '只輸入ProcessRemainLine一定要對齊首行
        If Mode = JustfiyMode.ALL Or Mode = JustfiyMode.ProcessRemainLine Then
            ' Example: [0,1,2,3,4] with start 2 and count 2 becomes [0,3,4] after removal, then
            ' lowering from index 1 gives [0,1,2].
            For j = startDisplayNumber - 1 To LineNumberList.Count - 1
                LineNumberList(j) = LineNumberList(j) - LineCount
            Next
        End If
    End Sub

End Class
