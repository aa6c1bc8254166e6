' Removes duplicates while keeping first-seen order, and sorts an array ascending in place by
' swapping adjacent items.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Module Others_Module
    Public Function deldup(ByRef par)
        Dim result() As Object
        ReDim Preserve result(0)
        ' Seeding the result with par(0) requires at least one element, and par(0) then matches
        ' itself when i is 0.
        result(0) = par(0)
        Dim i, j, cnt As Integer
        For i = 0 To UBound(par)
            For j = 0 To UBound(result)
                If par(i) = result(j) Then Exit For
                ' Reaching the last slot without a match means par(i) is new, so it is appended.
                If j = UBound(result) Then
                    cnt = cnt + 1
                    ReDim Preserve result(cnt)
                    result(cnt) = par(i)
                End If
            Next
        Next
        deldup = VB6.CopyArray(result)
    End Function

    Public Function sort_arr(ByRef arr)
        Dim i As Integer, buf
        For i = 0 To UBound(arr)
            If i <> 0 Then
                If arr(i) < arr(i - 1) Then
                    buf = arr(i)
                    arr(i) = arr(i - 1)
                    arr(i - 1) = buf
                    ' Stepping back two, with Next adding one, rechecks the swapped item against
                    ' its new left neighbour; [3,1,2] becomes [1,2,3] after two swaps.
                    i = i - 2
                    If i < 0 Then i = 0
                End If
            End If
        Next
        sort_arr = arr
    End Function

End Module
