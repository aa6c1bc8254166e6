''' <summary>
''' Not_Null returns 0 when the passed array reference is Nothing and 1 otherwise, so an allocated
''' array with zero elements still yields 1.
''' </summary>
Module Not_Null_Module
    Private Declare Function VarPtrArray Lib "msvbvm60.dll" Alias "VarPtr" (ByRef Ptr() As Object) As Integer
    Private Declare Sub CopyMemory Lib "kernel32.dll" Alias "RtlMoveMemory" (ByRef Destination As Integer, ByRef Source As Integer, ByVal Length As Integer)

    Public Function Not_Null(ByRef MyArr() As Object) As Integer
        If MyArr Is Nothing Then
            Not_Null = 0
        Else
            Not_Null = 1
        End If

    End Function

End Module
