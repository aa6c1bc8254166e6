Imports System.Runtime.CompilerServices

Module Select_Filter_Module

    ''' <summary>
    ''' Fills the ByRef arrays as -4 "&lt;OR", one filter_type entry per item, then -4 "OR&gt;";
    ''' three items give five entries.
    ''' </summary>
    Public Function Select_Filter(ByRef list_items As Object, ByRef filter_type As Short, ByRef sub_FilterType() As Short, ByRef sub_FilterData() As Object)
        If list_items(0) IsNot Nothing Then
            ReDim Preserve sub_FilterType(UBound(list_items) + 2)
            ReDim Preserve sub_FilterData(UBound(list_items) + 2)
            Dim i As Short, j As Short
            sub_FilterType(0) = -4
            sub_FilterData(0) = "<OR"
            For i = 1 To UBound(list_items) + 1
                ' i advances inside this loop, so one pass fills every item slot.
                For j = 0 To UBound(list_items)
                    sub_FilterType(i) = filter_type '避免数值溢出
                    sub_FilterData(i) = list_items(j)
                    i += 1
                Next
            Next
            sub_FilterType(UBound(list_items) + 2) = -4
            sub_FilterData(UBound(list_items) + 2) = "OR>"
        End If
    End Function
End Module
