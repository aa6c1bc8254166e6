Imports System.Collections.ObjectModel
Imports Xunit

''' <summary>
''' The rules under the palette's jobs that run without WPF, through the plug-in's own modules.
''' </summary>
Public Class ListRulesTests

    ''' <summary>
    ''' The type list's labels, as SmartSel leaves them when the host's resource module is absent.
    ''' </summary>
    <Fact>
    Public Sub ClassNamesBecomeTypeLabels()
        FromZRX.m_DetectRes = False
        Dim className As String = "AcDbLine"
        Assert.Equal("Line", objtype_change(className))
        Assert.Equal("Line", className)
        Assert.Equal("Angular Dimension", objtype_change("AcDb2LineAngularDimension"))
        Assert.Equal("TagStretchActionEntity", objtype_change("ZcDbTagStretchActionEntity"))
        Assert.Equal("ACAD_PROXY_ENTITY", objtype_change("ZcDbUndeadEntity"))
        Assert.Equal("ACAD_PROXY_ENTITY", objtype_change("AcDbZombieEntity"))
        Assert.Equal("AcDbBlockReference", objtype_change("AcDbBlockReference"))
        Assert.Null(objtype_change(Nothing))

        Assert.Equal("Line", FromZRX.LoadRes(AppRes.IDS_SMS_Line, "Line"))
        Assert.Equal("Other", FromZRX.LoadRes(AppRes.IDS_SMS_Line, "Other"))
    End Sub

    ''' <summary>
    ''' One list's picks become an OR group of one group code; Select_Items merges only the groups
    ''' that were filled.
    ''' </summary>
    <Fact>
    Public Sub PicksBecomeAnOrGroup()
        Dim codes() As Short = Nothing
        Dim values() As Object = Nothing
        Select_Filter(New Object() {"Walls", "Doors", "0"}, 8, codes, values)
        Assert.Equal(New Short() {-4, 8, 8, 8, -4}, codes)
        Assert.Equal(New Object() {"<OR", "Walls", "Doors", "0", "OR>"}, values)

        Dim untouchedCodes() As Short = Nothing
        Dim untouchedValues() As Object = Nothing
        Select_Filter(New Object() {Nothing}, 8, untouchedCodes, untouchedValues)
        Assert.Null(untouchedCodes)
        Assert.Null(untouchedValues)
        Assert.Equal(0, Not_Null(untouchedValues))
        Assert.Equal(1, Not_Null(values))
    End Sub

    ''' <summary>
    ''' A layout's copy of a list and its table, which a reopened drawing or layout shows without a
    ''' rescan.
    ''' </summary>
    <Fact>
    Public Sub BackupSlotRestoresListAndTable()
        Dim line As New ObjectDatas With {.TypeValue = "Line"}
        Dim circle As New ObjectDatas With {.TypeValue = "Circle"}
        Dim arc As New ObjectDatas With {.TypeValue = "Arc"}
        Dim backup As New LayoutBackupPackage
        backup.CopyList(New ObservableCollection(Of ObjectDatas) From {line, circle},
                        New Hashtable From {{"Line", line}, {"Circle", circle}}, 0, True)
        backup.AddBackupItem("Arc", arc, 0)
        backup.AddBackupItem("Ray", New ObjectDatas, 8)
        backup.CopyList(New ObservableCollection(Of ObjectDatas), New Hashtable, -1, True)

        Dim list As New ObservableCollection(Of ObjectDatas) From {New ObjectDatas}
        Dim table As New Hashtable From {{"Stale", New ObjectDatas}}
        backup.CopyList(list, table, 0, False)
        Assert.Equal(New ObjectDatas() {line, circle, arc}, list)
        Assert.Equal(3, table.Count)
        Assert.Same(arc, table("Arc"))

        backup.CopyList(list, table, 8, False)
        Assert.Equal(3, list.Count)
        Assert.Equal(3, table.Count)
    End Sub

End Class
