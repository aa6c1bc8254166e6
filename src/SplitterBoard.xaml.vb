' Drives a selection palette for the active drawing. It scans the visible entities of the current
' space and groups their type, colour, layer, linetype, lineweight and block, image and xref names
' into eight sorted pick lists. It then turns the entries the user picks into one selection
' filter, whose result becomes the drawing's implied selection. Scan results are cached per
' drawing file and layout, so a later Initialize for the same pair can skip the scan. Values found
' later in the current selection are added to both the lists and that cache. Initialize must run
' before Select_Items or CurrentSS_VBA, since both read the lists it builds.
Imports System.Collections.ObjectModel
Imports System.Windows.Interop
Imports ZwSoft.ZwCAD.ApplicationServices
Imports ZwSoft.ZwCAD.ApplicationServices.Core
Imports ZwSoft.ZwCAD.EditorInput
Imports ZwSoft.ZwCAD.Runtime
Imports ZwSoft.ZwCAD.DatabaseServices
Imports ZwSoft.ZwCAD.Colors
Imports System.Globalization
Imports System.Windows
Imports System.Windows.Controls
Imports Application = ZwSoft.ZwCAD.ApplicationServices.Core.Application

Partial Public Class SplitterBoard
    ''' <summary>
    ''' The parent of this host is the owner of the modal settings dialog opened by either settings
    ''' button.
    ''' </summary>
    Public m_Container As MainBoard

    ''' <summary>
    ''' Holds the characters that transSpecialString escapes. Initialize clears and refills it on
    ''' each run, so repeated calls never pile up duplicates.
    ''' </summary>
    Dim SpecialString As New Collections.Generic.List(Of String)
    ''' <summary>
    ''' Each of these collections is the ItemsSource of one list box and receives its entries in
    ''' display order. The Hashtable of the same category holds the very same ObjectDatas instances,
    ''' keyed by their shown text, so a lookup there reaches the listed item itself.
    ''' </summary>
    Dim objTypeList As New ObservableCollection(Of ObjectDatas)
    Dim objLayerList As New ObservableCollection(Of ObjectDatas)
    Dim objLineTypeList As New ObservableCollection(Of ObjectDatas)
    Dim objBlockNameList As New ObservableCollection(Of ObjectDatas)
    Dim objImageNameList As New ObservableCollection(Of ObjectDatas)
    Dim objXrefNameList As New ObservableCollection(Of ObjectDatas)
    Dim objColorList As New ObservableCollection(Of ObjectDatas)
    Dim objLineWeightList As New ObservableCollection(Of ObjectDatas)
    ''' <summary>
    ''' Keys are the exact display strings the scan produces, such as a localized type label,
    ''' "255,128,0" or "0.25mm". CurrentSS_VBA rebuilds a string the same way and looks it up here
    ''' before deciding whether to flag an existing entry or add a new one.
    ''' </summary>
    Dim TypeHashTable As New Hashtable
    Dim LayerHashTable As New Hashtable
    Dim LineTypeHashTable As New Hashtable
    Dim BlkNameHashTable As New Hashtable
    Dim ImgNameHashTable As New Hashtable
    Dim XrefNameHashTable As New Hashtable
    Dim ColorHashTable As New Hashtable
    Dim LineWeightHashTable As New Hashtable

    ''' <summary>
    ''' This is the highest category index, so each parallel array below has eight slots. The backup
    ''' loops run 0 To m_ListUbound, and Append2List refuses any index outside that range.
    ''' </summary>
    Dim m_ListUbound As Integer = 7
    ''' <summary>
    ''' arrObjList and arrTable share one index per category, set in New: 0 type, 1 layer, 2
    ''' linetype, 3 block name, 4 image name, 5 xref name, 6 colour, 7 lineweight. Append2List
    ''' callers pass these numbers, and the backup packages receive the index with each list, so the
    ''' order must not change.
    ''' </summary>
    Public arrObjList(m_ListUbound) As ObservableCollection(Of ObjectDatas)
    Public arrTable(m_ListUbound) As Hashtable

    ''' <summary>
    ''' This is a two-level cache. The drawing file name from GetFileName maps to a
    ''' FileBackupPackage. That package's Layouts table maps the name from GetCurLayout to a
    ''' LayoutBackupPackage that receives all eight categories.
    ''' </summary>
    Dim m_BackupTable As New Hashtable

    ''' <summary>
    ''' These values are pinned to the head of the colour, linetype and lineweight lists, in this
    ''' order, by DelDupAndSortForColLtLw. They only match when they equal the strings the scan
    ''' writes, which is why the localized ones come from the same resource ids the scan uses.
    ''' </summary>
    Dim m_arrSpecialName As New Collections.Generic.List(Of String)

    ''' <summary>
    ''' Set to True only around board-driven selection work (list clicks, select all, clear) and
    ''' reset afterwards. It is public so code outside this class can read it.
    ''' </summary>
    Public click_state As Boolean

    ''' <summary>
    ''' CurrentSS_VBA reads its check boxes to decide which properties to mirror from the drawing
    ''' selection. The settings buttons replace it with a fresh instance each time, so the dialog
    ''' opened last is the one consulted.
    ''' </summary>
    Dim User_Form1 As New UserForm1

    Public Sub New()

        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        typeListView.ItemsSource = ListBox1.SelectedItems
        ' Like typeListView above, each summary view is bound to the live SelectedItems collection
        ' of its list box. It therefore follows the user's picks, and the clearing in
        ' clearAllSelectedInListBox, with no extra code.
        colorListView.ItemsSource = ListBox2.SelectedItems
        layerListView.ItemsSource = ListBox3.SelectedItems
        linetypeListView.ItemsSource = ListBox4.SelectedItems
        lineweightListView.ItemsSource = ListBox5.SelectedItems
        blockListView.ItemsSource = ListBox6.SelectedItems
        imageListView.ItemsSource = ListBox7.SelectedItems
        xrefListView.ItemsSource = ListBox8.SelectedItems

        ' ByLayer and ByBlock are kept as literals because the scan writes those exact words for
        ' colours, and getLWFromEnt2Disp returns them for lineweights.
        m_arrSpecialName.Add("ByLayer")
        m_arrSpecialName.Add("ByBlock")
        m_arrSpecialName.Add(FromZRX.LoadRes(AppRes.IDS_SMS_Default, "Default"))
        m_arrSpecialName.Add(FromZRX.LoadRes(AppRes.IDS_SMS_Red, "Red"))
        m_arrSpecialName.Add(FromZRX.LoadRes(AppRes.IDS_SMS_Yellow, "Yellow"))
        m_arrSpecialName.Add(FromZRX.LoadRes(AppRes.IDS_SMS_Green, "Green"))
        m_arrSpecialName.Add(FromZRX.LoadRes(AppRes.IDS_SMS_Cyan, "Cyan"))
        m_arrSpecialName.Add(FromZRX.LoadRes(AppRes.IDS_SMS_Blue, "Blue"))
        m_arrSpecialName.Add(FromZRX.LoadRes(AppRes.IDS_SMS_Magenta, "Magenta"))
        m_arrSpecialName.Add(FromZRX.LoadRes(AppRes.IDS_SMS_White, "White"))

        ' Both arrays must be filled before Initialize runs below, since makeEmpty and the backup
        ' code walk them.
        arrObjList(0) = objTypeList
        arrObjList(1) = objLayerList
        arrObjList(2) = objLineTypeList
        arrObjList(3) = objBlockNameList
        arrObjList(4) = objImageNameList
        arrObjList(5) = objXrefNameList
        arrObjList(6) = objColorList
        arrObjList(7) = objLineWeightList

        arrTable(0) = TypeHashTable
        arrTable(1) = LayerHashTable
        arrTable(2) = LineTypeHashTable
        arrTable(3) = BlkNameHashTable
        arrTable(4) = ImgNameHashTable
        arrTable(5) = XrefNameHashTable
        arrTable(6) = ColorHashTable
        arrTable(7) = LineWeightHashTable

        ' The theme brushes, and the choice between the normal and light button sets, are applied
        ' before the first scan fills the lists.
        UpdateUIStyle()

        ' A new board starts with an empty backup table, so this first Initialize always falls
        ' through to a full scan of the current space and then records it.
        Initialize()
    End Sub

    ''' <summary>
    ''' Empties every bound list, which blanks the list boxes at once, and every lookup table. The
    ''' backup cache is left alone, so FindBackup can still refill them afterwards.
    ''' </summary>
    Public Sub makeEmpty()
        For Each coll In arrObjList
            coll.Clear
        Next
        For Each coll In arrTable
            coll.Clear
        Next
    End Sub

    ''' <summary>
    ''' The first entity that produces a key decides the stored entry; later entities with the same
    ''' value are ignored, which is what removes duplicates during a scan. Neither argument is
    ''' reassigned, so ByRef changes nothing here.
    ''' </summary>
    Private Sub add2HashTable(ByRef ht As Hashtable, key As String, ByRef data As ObjectDatas)
        If Not ht.Contains(key) Then
            ht.Add(key, data)
        End If
    End Sub

    ''' <summary>
    ''' Copies the keys out, sorts them with the default string comparer and appends the entries to
    ''' ret in that order. For keys Line, Arc and Circle, the list becomes Arc, Circle, Line. ret is
    ''' not cleared first, so callers rely on makeEmpty having run. An empty table leaves ret
    ''' untouched.
    ''' </summary>
    Private Sub DelDupAndSort(ByRef ht As Hashtable, ByRef ret As ObservableCollection(Of ObjectDatas))
        If ht.Count = 0 Then
            Return
        End If

        Dim templist As New Generic.List(Of String)

        Dim IDE_Hash As IDictionaryEnumerator = ht.GetEnumerator()
        Dim temp As DictionaryEntry
        While (IDE_Hash.MoveNext())
            temp = CType(IDE_Hash.Current, DictionaryEntry)
            templist.Add(temp.Key)
        End While

        templist.Sort()

        For i As Integer = 0 To templist.Count - 1
            ret.Add(CType(ht(templist(i)), ObjectDatas))
        Next
    End Sub

    ''' <summary>
    ''' Moves one pinned entry from the table to the end of ret, removing it from the table so the
    ''' sort that follows does not list it twice. It returns Nothing when the name is absent, which
    ''' tells the caller there is nothing to put back.
    ''' </summary>
    Private Function Add2SpecialList(ByRef ret As ObservableCollection(Of ObjectDatas), ByRef ht As Hashtable, name As String) As ObjectDatas
        Dim ret_od As ObjectDatas = Nothing

        If ht.Contains(name) Then
            ret.Add(CType(ht(name), ObjectDatas))
            ret_od = CType(ht(name), ObjectDatas)
            ht.Remove(name)
        End If

        Return ret_od
    End Function

    ''' <summary>
    ''' Lists the pinned values first, in m_arrSpecialName order, then the rest sorted. For colour
    ''' keys Red, 0,128,255, ByLayer and Color42, the list becomes ByLayer, Red, 0,128,255, Color42,
    ''' since ByLayer precedes Red in the pinned order and digits sort before letters. Only values
    ''' actually present get pinned.
    ''' </summary>
    Private Sub DelDupAndSortForColLtLw(ByRef ht As Hashtable, ByRef ret As ObservableCollection(Of ObjectDatas))
        If ht.Count = 0 Then
            Return
        End If

        Dim specialhash As New Hashtable

        For Each spname As String In m_arrSpecialName
            Dim spod As ObjectDatas = Add2SpecialList(ret, ht, spname)
            If Not spod Is Nothing Then
                specialhash.Add(spname, spod)
            End If
        Next

        Dim templist As New Generic.List(Of String)

        Dim IDE_Hash As IDictionaryEnumerator = ht.GetEnumerator()
        Dim temp As DictionaryEntry
        While (IDE_Hash.MoveNext())
            temp = CType(IDE_Hash.Current, DictionaryEntry)
            templist.Add(temp.Key)
        End While

        If templist.Count > 1 Then
            templist.Sort()
        End If

        Dim i As Integer
        For i = 0 To templist.Count - 1
            ret.Add(CType(ht(templist(i)), ObjectDatas))
        Next

        ' The pinned entries go back into the table at the end because CurrentSS_VBA looks values
        ' up here by key. Without this step, a selected ByLayer entity would get a second ByLayer
        ' entry through Append2List.
        Dim IDE_Special As IDictionaryEnumerator = specialhash.GetEnumerator()
        While (IDE_Special.MoveNext())
            Dim curitem As DictionaryEntry = CType(IDE_Special.Current, DictionaryEntry)
            ht.Add(curitem.Key, curitem.Value)
        End While
    End Sub

    ''' <summary>
    ''' Builds the key for the backup cache. DWGTITLED 0 means the drawing has never been saved, so
    ''' only DWGNAME is used. Otherwise DWGPREFIX plus DWGNAME gives the full path, so saved files
    ''' with the same name in different folders get separate entries.
    ''' </summary>
    Private Function GetFileName() As String
        Dim dwgname As String = ""

        ' System variables are read under a document lock because the palette calls this from
        ' outside any command.
        Using acDoclock As DocumentLock = Application.DocumentManager.MdiActiveDocument.LockDocument()
            'Returns the Dwg file name in the db
            If 0 = Application.GetSystemVariable("DWGTITLED") Then
                dwgname = CStr(Application.GetSystemVariable("DWGNAME"))
            Else
                dwgname = CStr(Application.GetSystemVariable("DWGPREFIX") + _
                            Application.GetSystemVariable("DWGNAME"))
            End If
        End Using
        Return dwgname
    End Function

    ''' <summary>
    ''' CVPORT 1 means paper space of the current layout is active, so the name comes from CTAB. Any
    ''' other value is a viewport, and the result is "Model" even when that viewport sits on a
    ''' layout. This matches both the space Initialize scans and the layout name Select_Items
    ''' filters on.
    ''' </summary>
    Private Function GetCurLayout() As String
        'Returns the current layoutName
        Dim strName As String = ""

        Using lockDoc As DocumentLock = Application.DocumentManager.MdiActiveDocument.LockDocument()
            If 1 = Application.GetSystemVariable("CVPORT") Then
                strName = CStr(Application.GetSystemVariable("CTAB"))
            Else
                strName = "Model"
            End If
        End Using

        Return strName
    End Function

    ''' <summary>
    ''' Looks up the cache for the current file and layout. On a hit, each category is handed with
    ''' its list, table and index to the stored package with the flag False, where CreateBackup
    ''' passes True. The method then returns True, so Initialize skips the rescan.
    ''' </summary>
    Private Function FindBackup() As Boolean
        Dim fname As String = GetFileName()
        Dim ret As Boolean = False

        ' Both levels must exist: a cached file whose current layout was never scanned still
        ' returns False and gets a full scan.
        If m_BackupTable.Contains(fname) Then
            Dim fbp As FileBackupPackage = CType(m_BackupTable(fname), FileBackupPackage)
            Dim lname As String = GetCurLayout()

            If fbp.Layouts.Contains(lname) Then
                Dim lbp As LayoutBackupPackage = CType(fbp.Layouts(lname), LayoutBackupPackage)

                ' The index passed with each pair tells the package which category it is,
                ' following the order fixed in New.
                For i As Integer = 0 To m_ListUbound
                    lbp.CopyList(arrObjList(i), arrTable(i), i, False)
                Next

                ' A restored board also refreshes its status text from the current implied
                ' selection. When nothing is selected, the list selections are cleared so no stale
                ' highlighting remains.
                Dim ed As Editor = Application.DocumentManager.MdiActiveDocument.Editor
                Using acDoclock As DocumentLock = Application.DocumentManager.MdiActiveDocument.LockDocument()
                    Dim psrSmm As PromptSelectionResult = ed.SelectImplied()
                    If psrSmm.Status = PromptStatus.OK Then
                        Dim acSSet As SelectionSet = psrSmm.Value
                        TextBlock1.Text = FromZRX.LoadRes(AppRes.IDS_SMS_Object_selected, "Object selected: ") + " " + acSSet.Count.ToString + " " + FromZRX.LoadRes(AppRes.IDS_SMS_found, " found")
                        acSSet.Dispose()
                    Else
                        TextBlock1.Text = FromZRX.LoadRes(AppRes.IDS_SMS_found_0, "Object selected: 0 found")
                        clearAllSelectedInListBox()
                    End If
                End Using

                ret = True
            End If
        End If

        Return ret
    End Function

    ''' <summary>
    ''' An empty layout name drops the whole file entry, which the refresh buttons use to force a
    ''' rescan of every layout of the drawing. Otherwise only that layout is removed. Unknown file
    ''' or layout names are ignored.
    ''' </summary>
    Public Sub RemoveBackup(fname As String, Optional lname As String = "")
        If m_BackupTable.Contains(fname) Then
            If lname = "" Then
                m_BackupTable.Remove(fname)
            Else
                Dim fbp As FileBackupPackage = CType(m_BackupTable(fname), FileBackupPackage)
                If fbp.Layouts.Contains(lname) Then
                    fbp.Layouts.Remove(lname)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Makes sure a package exists for the current file and layout, creating either level as
    ''' needed. It then passes every category to that package with the flag True. Initialize calls
    ''' it after each fresh scan, so the cache is handed the lists exactly as just sorted.
    ''' </summary>
    Public Sub CreateBackup()
        Dim fname As String = GetFileName()
        Dim lname As String = GetCurLayout()

        Dim fbp As FileBackupPackage
        Dim lbp As LayoutBackupPackage
        ' An existing layout package is reused rather than replaced, and the current lists are
        ' passed into it.
        If m_BackupTable.Contains(fname) Then
            fbp = CType(m_BackupTable(fname), FileBackupPackage)
            If fbp.Layouts.Contains(lname) Then
                lbp = CType(fbp.Layouts(lname), LayoutBackupPackage)
            Else
                lbp = New LayoutBackupPackage
                fbp.Layouts.Add(lname, lbp)
            End If
        Else
            fbp = New FileBackupPackage
            m_BackupTable.Add(fname, fbp)
            lbp = New LayoutBackupPackage
            fbp.Layouts.Add(lname, lbp)
        End If

        For i As Integer = 0 To m_ListUbound
            lbp.CopyList(arrObjList(i), arrTable(i), i, True)
        Next
    End Sub

    ''' <summary>
    ''' Records an entry added after the scan, so a later restore of this file and layout can still
    ''' show it. When no package exists for the pair, nothing is recorded and the entry lives only
    ''' in the current lists.
    ''' </summary>
    Private Sub Append2Backup(key As String, val As ObjectDatas, idx As Integer)
        Dim fname As String = GetFileName()
        If m_BackupTable.Contains(fname) Then
            Dim fbp As FileBackupPackage = CType(m_BackupTable(fname), FileBackupPackage)
            Dim lname As String = GetCurLayout()
            If fbp.Layouts.Contains(lname) Then
                Dim lbp As LayoutBackupPackage = CType(fbp.Layouts(lname), LayoutBackupPackage)
                lbp.AddBackupItem(key, val, idx)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each of these characters has a wildcard meaning in selection-filter string matching. A
    ''' layer, linetype or name containing one would be read as a pattern unless transSpecialString
    ''' puts a backquote before it.
    ''' </summary>
    Private Sub InitSpecialString()
        SpecialString.Add("#")
        SpecialString.Add("@")
        SpecialString.Add(".")
        SpecialString.Add("~")
        SpecialString.Add("[")
        SpecialString.Add("]")
        SpecialString.Add("-")
    End Sub

    ''' <summary>
    ''' Rebuilds the eight lists for the active drawing. It reloads captions and empties the lists
    ''' and tables. Unless UseBackup is False or no cached copy exists for this file and layout, it
    ''' restores from the cache and returns. Otherwise it scans, sorts, binds the list boxes and
    ''' stores the result with CreateBackup.
    ''' </summary>
    Public Sub Initialize(Optional ByVal UseBackup As Boolean = True)
        Dim type As String
        Dim SColor As String

        ' SpecialString is cleared before being refilled because InitSpecialString only appends.
        SpecialString.Clear()
        InitSpecialString()
        InitResource()

        '清空列表
        makeEmpty()

        ' The refresh buttons call with the default True but drop the cache first. So the scan is
        ' skipped only when a cached copy exists for this exact file and layout.
        If UseBackup Then
            '更新完了就结束
            If FindBackup() Then
                Return  '已经获取了有效的备份数据，现在就更新并返回待命
            End If
        End If

        '扫描所有对象，获取信息
        TextBlock1.Text = FromZRX.LoadRes(AppRes.IDS_SMS_found_0, "Object selected: 0 found")

        '首先检索出当前所有可选中物体
        Dim obj As ObjectId
        ' Without an active document the scan is skipped, and the lists stay empty after
        ' makeEmpty.
        Dim docobj As Document = Application.DocumentManager.MdiActiveDocument

        If docobj IsNot Nothing Then
            Dim ed As Editor = docobj.Editor
            Dim TempSS As SelectionSet = Nothing
            ' Clearing the implied selection first keeps the status text and the lists in step
            ' with a drawing that has nothing picked. The palette works outside any command, so
            ' the document is locked around the change.
            Using acDoclock As DocumentLock = Application.DocumentManager.MdiActiveDocument.LockDocument()
                ed.SetImpliedSelection(TempSS)
            End Using
            ed.UpdateScreen()
            Dim dbobj As Database = Application.DocumentManager.MdiActiveDocument.Database

            Dim acBlkTblRec As BlockTableRecord

            ' This is the same CVPORT test as GetCurLayout. Value 1 scans the paper space block of
            ' the current layout; anything else scans model space. The lists therefore describe
            ' only the space the user is working in.
            Dim CurrentVPort As Integer = CType(Application.GetSystemVariable("cvport"), Integer)

            Using acTrans As Transaction = dbobj.TransactionManager.StartTransaction()
                Dim acBlkTbl As BlockTable = CType(acTrans.GetObject(dbobj.BlockTableId, OpenMode.ForRead), BlockTable)

                If CurrentVPort = 1 Then
                    acBlkTblRec = CType(acTrans.GetObject(acBlkTbl(BlockTableRecord.PaperSpace), OpenMode.ForRead), BlockTableRecord)
                Else
                    acBlkTblRec = CType(acTrans.GetObject(acBlkTbl(BlockTableRecord.ModelSpace), OpenMode.ForRead), BlockTableRecord)
                End If

                ' Entities are opened even if erased, and each one runs inside its own Try. An
                ' entity that throws is left out, and the scan carries on with the next.
                For Each obj In acBlkTblRec
                    Try
                        '遍历物体
                        Dim acEnt As Entity = CType(acTrans.GetObject(obj, OpenMode.ForRead, True), Entity)

                        ' Invisible entities never reach any list, matching the visibility test
                        ' Select_Items applies before it keeps an entity.
                        If Not acEnt.Visible Then Continue For

                        ' The runtime class name, such as AcDbLine, is the starting point of every
                        ' label; an empty name skips the entity.
                        type = acEnt.GetRXClass.Name
                        If type = "" Then
                            Continue For
                        Else
                            ' View representation block references and images are skipped
                            ' entirely, so neither their type nor their properties are listed.
                            If type = "AcDbViewRepBlockReference" Or type = "AcDbViewRepImage" Then Continue For

                            ' Viewports are listed only when paper space is current. In model
                            ' space, this test lets every other class through.
                            If type <> "AcDbViewport" Or CurrentVPort = 1 Then
                                Dim br As BlockReference
                                Dim blkref As BlockTableRecord
                                ' Block references are split by what they reference. An xref
                                ' definition gives the External Reference label; otherwise
                                ' IsAssocArrayBlockRef picks plain block (0) or rectangular, polar
                                ' or path array (1 to 3). Any other value leaves the raw class
                                ' name as the type. Select_Items derives these labels again in the
                                ' same way when it narrows INSERT matches.
                                If type = "AcDbBlockReference" Then
                                    br = CType(acEnt, BlockReference)
                                    blkref = CType(acTrans.GetObject(br.BlockTableRecord, OpenMode.ForRead), BlockTableRecord)
                                    Dim IsAssociative As Integer = br.IsAssocArrayBlockRef
                                    If blkref.IsFromExternalReference Then
                                        type = FromZRX.LoadRes(AppRes.IDS_SMS_External_Reference, "External Reference")
                                    ElseIf IsAssociative = 0 Then
                                        type = FromZRX.LoadRes(AppRes.IDS_SMS_Block_Reference, "Block Reference")
                                    ElseIf IsAssociative = 1 Then
                                        type = FromZRX.LoadRes(AppRes.IDS_SMS_Associ_Rect, "Array Rect")
                                    ElseIf IsAssociative = 2 Then
                                        type = FromZRX.LoadRes(AppRes.IDS_SMS_Associ_Polar, "Array Polar")
                                    ElseIf IsAssociative = 3 Then
                                        type = FromZRX.LoadRes(AppRes.IDS_SMS_Associ_Path, "Array Path")
                                    End If
                                ElseIf type = "AcDbMInsertBlock" Then
                                    type = FromZRX.LoadRes(AppRes.IDS_SMS_MInsert_Block, "MInsert Block")
                                Else
                                    ' Every other class name is turned into its display label by
                                    ' objtype_change. Both the type list and the label-to-DXF
                                    ' mapping in Select_Items work on these labels.
                                    type = objtype_change(type)
                                End If
                                '添加类型
                                Dim typeod As New ObjectDatas
                                ' Each category gets its own ObjectDatas, even for the same
                                ' entity, with only that category's property set, because each
                                ' list box shows a single member of its items.
                                typeod.TypeValue = type
                                add2HashTable(TypeHashTable, type, typeod)

                                '添加颜色
                                Dim colorod As New ObjectDatas
                                ' The colour key depends on the colour method. A colour-book
                                ' colour uses its colour name and stores the book name plus "$" in
                                ' SubColorValue; Select_Items later prefixes this to form the
                                ' value for group code 430. A true colour becomes "r,g,b", such as
                                ' "255,128,0", which Select_Items splits at the commas.
                                If acEnt.Color.ColorMethod = ColorMethod.ByColor Then
                                    If acEnt.Color.HasBookName Then
                                        SColor = acEnt.Color.ColorName
                                        colorod.SubColorValue = acEnt.Color.BookName + "$"
                                    Else
                                        SColor = CStr(acEnt.Color.[Red]) & "," & CStr(acEnt.Color.Green) & "," & CStr(acEnt.Color.Blue)
                                    End If
                                ElseIf acEnt.Color.ColorMethod = ColorMethod.ByAci Then
                                    ' Index colours 1 to 7 get their localized names, which are
                                    ' among the pinned values. Any other index becomes the Color
                                    ' label plus the number, so index 42 gives "Color42".
                                    SColor = CStr(acEnt.ColorIndex)
                                    Select Case SColor
                                        Case "1"
                                            SColor = FromZRX.LoadRes(AppRes.IDS_SMS_Red, "Red")
                                        Case "2"
                                            SColor = FromZRX.LoadRes(AppRes.IDS_SMS_Yellow, "Yellow")
                                        Case "3"
                                            SColor = FromZRX.LoadRes(AppRes.IDS_SMS_Green, "Green")
                                        Case "4"
                                            SColor = FromZRX.LoadRes(AppRes.IDS_SMS_Cyan, "Cyan")
                                        Case "5"
                                            SColor = FromZRX.LoadRes(AppRes.IDS_SMS_Blue, "Blue")
                                        Case "6"
                                            SColor = FromZRX.LoadRes(AppRes.IDS_SMS_Magenta, "Magenta")
                                        Case "7"
                                            SColor = FromZRX.LoadRes(AppRes.IDS_SMS_White, "White")
                                        Case Else
                                            SColor = FromZRX.LoadRes(AppRes.IDS_SMS_Color, "Color") + SColor
                                    End Select
                                ElseIf acEnt.Color.ColorMethod = ColorMethod.ByBlock Then
                                    SColor = "ByBlock"
                                ElseIf acEnt.Color.ColorMethod = ColorMethod.ByLayer Then
                                    SColor = "ByLayer"
                                End If
                                colorod.ColorImage = "#" + acEnt.Color.ColorValue.Name
                                colorod.ColorValue = SColor
                                ' Entries are keyed by the label, so the first entity with a given
                                ' colour fixes the swatch and book prefix of that entry.
                                add2HashTable(ColorHashTable, SColor, colorod)

                                '添加图层
                                Dim layerod As New ObjectDatas
                                layerod.LayerValue = acEnt.Layer
                                add2HashTable(LayerHashTable, acEnt.Layer, layerod)

                                '添加线型
                                Dim linetypeod As New ObjectDatas
                                ' Layer and linetype are listed by the names the entity reports,
                                ' so ByLayer and ByBlock linetypes appear as those words and are
                                ' pinned by DelDupAndSortForColLtLw.
                                linetypeod.LineTypeValue = acEnt.Linetype
                                add2HashTable(LineTypeHashTable, acEnt.Linetype, linetypeod)

                                '添加线宽
                                Dim linewidthod As New ObjectDatas
                                Dim LineWeightIm As String = ""
                                ' The lineweight value's integer text is converted into a display
                                ' string and a preview stroke thickness. The display string is the
                                ' key: 25 gives "0.25mm".
                                Dim LW As String = getLWFromEnt2Disp(CStr(acEnt.LineWeight), LineWeightIm)
                                linewidthod.LineWeightValue = LW
                                linewidthod.LineWeightImage = LineWeightIm
                                add2HashTable(LineWeightHashTable, LW, linewidthod)

                                ' Name lists are filled only for types that carry a name. A block
                                ' reference is listed under its definition's name, taking the
                                ' dynamic definition when there is one, so every instance of a
                                ' dynamic block appears under one name.
                                If type <> "" Then
                                    If type = FromZRX.LoadRes(AppRes.IDS_SMS_MInsert_Block, "MInsert Block") Or type = FromZRX.LoadRes(AppRes.IDS_SMS_Block_Reference, "Block Reference") Then
                                        '添加图块名
                                        Dim blknameod As New ObjectDatas
                                        Dim blockRef As BlockReference = CType(acEnt, BlockReference)
                                        Dim blkDefId As ObjectId = ObjectId.Null
                                        ' A dynamic block reference points at an anonymous
                                        ' definition; DynamicBlockTableRecord leads back to the
                                        ' named one.
                                        If blockRef.IsDynamicBlock Then
                                            blkDefId = blockRef.DynamicBlockTableRecord
                                        Else
                                            blkDefId = blockRef.BlockTableRecord
                                        End If
                                        Dim curbtr As BlockTableRecord = CType(acTrans.GetObject(blkDefId, OpenMode.ForRead, True), BlockTableRecord)
                                        blknameod.BlockNameValue = curbtr.Name
                                        add2HashTable(BlkNameHashTable, curbtr.Name, blknameod)
                                    ElseIf type = FromZRX.LoadRes(AppRes.IDS_SMS_Raster_Image, "Raster Image") Then
                                        '添加图片名
                                        Dim ImgNameod As New ObjectDatas
                                        ' Image entries use the RasterImage name, the same
                                        ' property Select_Items compares picked names against.
                                        ImgNameod.ImageNameValue = CType(acEnt, RasterImage).Name
                                        add2HashTable(ImgNameHashTable, CType(acEnt, RasterImage).Name, ImgNameod)
                                    ElseIf type = FromZRX.LoadRes(AppRes.IDS_SMS_External_Reference, "External Reference") Then
                                        '添加XREF（与图块类似）
                                        Dim XrefNameod As New ObjectDatas
                                        XrefNameod.XrefNameValue = CType(acEnt, BlockReference).Name
                                        add2HashTable(XrefNameHashTable, CType(acEnt, BlockReference).Name, XrefNameod)
                                    ElseIf type = FromZRX.LoadRes(AppRes.IDS_SMS_Associ_Rect, "Array Rect") Or _
                                           type = FromZRX.LoadRes(AppRes.IDS_SMS_Associ_Polar, "Array Polar") Or _
                                           type = FromZRX.LoadRes(AppRes.IDS_SMS_Associ_Path, "Array Path") Then
                                        ' Arrays are listed by the reference's own Name, which can
                                        ' begin with "*"; Select_Items treats block names with
                                        ' that leading star separately.
                                        Dim blknameod As New ObjectDatas
                                        blknameod.BlockNameValue = CType(acEnt, BlockReference).Name
                                        add2HashTable(BlkNameHashTable, CType(acEnt, BlockReference).Name, blknameod)
                                    End If
                                End If
                            End If

                        End If
                    Catch ex As System.Exception

                    End Try
                Next

                ' Type, layer, block, xref and image lists are sorted plainly. Colour, linetype
                ' and lineweight lists pin their ByLayer, ByBlock, Default and basic colour
                ' entries first. This step only touches the in-memory tables.
                DelDupAndSort(TypeHashTable, objTypeList)
                DelDupAndSortForColLtLw(ColorHashTable, objColorList)
                DelDupAndSort(LayerHashTable, objLayerList)
                DelDupAndSortForColLtLw(LineTypeHashTable, objLineTypeList)
                DelDupAndSortForColLtLw(LineWeightHashTable, objLineWeightList)
                DelDupAndSort(BlkNameHashTable, objBlockNameList)
                DelDupAndSort(XrefNameHashTable, objXrefNameList)
                DelDupAndSort(ImgNameHashTable, objImageNameList)
            End Using
        End If

        ' Binding assigns the same collection objects on every run. A restore from the cache
        ' returns earlier and relies on the binding made by a previous run.
        ListBox1.ItemsSource = objTypeList
        ListBox1.DisplayMemberPath = "TypeValue"
        ListBox2.ItemsSource = objColorList
        ListBox3.ItemsSource = objLayerList
        ListBox3.DisplayMemberPath = "LayerValue"
        ListBox4.ItemsSource = objLineTypeList
        ListBox4.DisplayMemberPath = "LineTypeValue"

        ListBox5.ItemsSource = objLineWeightList
        ListBox6.ItemsSource = objBlockNameList
        ListBox6.DisplayMemberPath = "BlockNameValue"
        ListBox7.ItemsSource = objImageNameList
        ListBox7.DisplayMemberPath = "ImageNameValue"
        ListBox8.ItemsSource = objXrefNameList
        ListBox8.DisplayMemberPath = "XrefNameValue"

        ' Stores the freshly sorted lists for this file and layout, so the next Initialize with
        ' UseBackup can skip the scan.
        CreateBackup()
    End Sub

    ''' <summary>
    ''' Inserts a backquote before every character found in SpecialString, so the selection filter
    ''' matches the text literally: "A-1.B" becomes "A`-1`.B". The first loop only decides whether
    ''' any escaping is needed. A name without any of the characters is returned as it is.
    ''' </summary>
    Private Function transSpecialString(lbItem As String) As String
        Dim hasspecial As Boolean = False
        Dim escapedString As String = ""
        Dim currentChar As String = ""
        Dim finalstring As String = ""

        For Each s As String In SpecialString
            If InStr(lbItem, s) Then
                '查询是否有特殊字符，若有，则进行转换
                hasspecial = True
                Exit For
            Else
                finalstring = lbItem
            End If
        Next

        If hasspecial Then
            ' Each character is compared with every single-character entry, and a match gets one
            ' backquote in front, so "[A]" becomes "`[A`]".
            For i As Integer = 0 To lbItem.Length - 1
                currentChar = lbItem(i)
                For Each s As String In SpecialString
                    If currentChar = s Then
                        currentChar = "`" + currentChar
                        Exit For
                    End If
                Next
                escapedString += currentChar
            Next
            finalstring = escapedString
        End If

        transSpecialString = finalstring
    End Function

    ''' <summary>
    ''' Turns the list-box picks into one selection filter and makes its result the drawing's
    ''' implied selection. Each category yields two arrays from Select_Filter, as the TypedValue
    ''' build at the end shows: the _h array holds group codes and the _o array the matching values.
    ''' These pairs are concatenated, restricted to the current space and run through SelectAll. The
    ''' hits are then narrowed in code wherever one DXF name covers several list labels. With no
    ''' picks at all, it clears the selection and reports zero.
    ''' </summary>
    Public Sub Select_Items()
        Dim tempType() As String
        ReDim Preserve tempType(0)
        Dim TempSurporttype() As Object
        ReDim Preserve TempSurporttype(0)
        Dim count As Integer = 0
        Dim lib_count As Integer = 0
        Dim selectionType_h() As Short
        Dim selectionType_o() As Object
        Dim RGB_ECS As String
        Dim selectionColorECS_h() As Object
        Dim selectionColorRGB_h() As Object
        Dim selectionColorECS_o() As Object
        Dim Index As Short
        Dim SpaceFlag As Short
        Dim bIsNamedColor As Boolean
        Dim ecsFilter_h() As Short
        Dim ecsFilter_o() As Object
        Dim bookFilter_h() As Short
        Dim bookFilter_o() As Object
        Dim rgbFilter_h() As Short
        Dim rgbFilter_o() As Object
        Dim UB As Short
        Dim UB2 As Short
        Dim cIdx As Short
        Dim offset As Short
        Dim templayerof() As Object
        Dim selectionLayer_h() As Short
        Dim selectionLayer_o() As Object
        Dim templineof() As Object
        Dim selectionLineType_h() As Short
        Dim selectionLineType_o() As Object
        Dim templineWeightof() As Object
        Dim LineWeightCount As Short
        Dim selectionLineWeight_h() As Short
        Dim selectionLineWeight_o() As Object
        Dim tempBlkNameof() As Object
        Dim selectionBlkName_h() As Short
        Dim selectionBlkName_o() As Object
        Dim tempImgNameof() As Object
        Dim selectionImgName_h() As Short
        Dim selectionImgName_o() As Object
        Dim tempxrefNameof() As Object
        Dim selectionXrefName_h() As Short
        Dim selectionXrefName_o() As Object
        Dim selectionLib_type() As Short
        Dim NewlibName() As Object
        Dim NewTempType As String
        Dim i As Integer

        ' Each picked label is mapped back to the DXF entity name that group code 0 matches, such
        ' as Circle to CIRCLE. A label with no case here is passed through as it is.
        For Each item As ObjectDatas In ListBox1.SelectedItems
            NewTempType = item.TypeValue
            ' tempType grows by one slot per picked entry, with count tracking the next slot. When
            ' nothing is picked, the ReDim above leaves a single unfilled slot 0.
            ReDim Preserve tempType(count)
            tempType(count) = NewTempType
            Select Case tempType(count)
                Case FromZRX.LoadRes(AppRes.IDS_SMS_Viewport, "Viewport")
                    tempType(count) = "VIEWPORT"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_Arc, "Arc")
                    tempType(count) = "ARC"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_Circle, "Circle")
                    tempType(count) = "CIRCLE"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_Ellipse, "Ellipse")
                    tempType(count) = "ELLIPSE"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_Hatch, "Hatch")
                    tempType(count) = "HATCH"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_Leader, "Leader")
                    tempType(count) = "LEADER"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_Line, "Line")
                    tempType(count) = "LINE"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_Mline, "Mline")
                    tempType(count) = "MLINE"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_MText, "MText")
                    tempType(count) = "MTEXT"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_Point, "Point")
                    tempType(count) = "POINT"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_Ray, "Ray")
                    tempType(count) = "RAY"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_Region, "Region")
                    tempType(count) = "REGION"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_Shape, "Shape")
                    tempType(count) = "SHAPE"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_Spline, "Spline")
                    tempType(count) = "SPLINE"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_Text, "Text")
                    tempType(count) = "TEXT"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_Xline, "Xline")
                    tempType(count) = "XLINE"
                    '第1工具集添加的实体类名
                Case FromZRX.LoadRes(AppRes.IDS_SMS_Wipeout, "Wipeout")
                    tempType(count) = "WIPEOUT"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_Multileader, "Multileader")
                    tempType(count) = "MULTILEADER"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_Tolerance, "Tolerance ")
                    tempType(count) = "TOLERANCE"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_Solid, "Solid ")
                    tempType(count) = "SOLID"
                    '第3工具集添加的实体类名
                Case FromZRX.LoadRes(AppRes.IDS_SMS_3D_Solid, "3D Solid")
                    ' 3D solids, 3D faces and attribute definitions map to 3DSOLID, 3DFACE and
                    ' ATTDEF. The Polyline label maps to LWPOLYLINE, while the 2D, 3D and mesh
                    ' variants use the shared POLYLINE name below.
                    tempType(count) = "3DSOLID"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_3D_Face, "3D Face")
                    tempType(count) = "3DFACE"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_Attribute, "Attribute")
                    tempType(count) = "ATTDEF"
                    '其他
                Case FromZRX.LoadRes(AppRes.IDS_SMS_Polyline, "Polyline")
                    tempType(count) = "LWPOLYLINE"
                    '第5工具集添加的实体类名
                Case FromZRX.LoadRes(AppRes.IDS_SMS_Raster_Image, "Raster Image")
                    tempType(count) = "IMAGE"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_GeoMap_Image, "GEOMAP Image")
                    tempType(count) = "GEOMAPIMAGE"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_ViewBorder, "Drawing View")
                    tempType(count) = "DRAWINGVIEW"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_DetailSymbol, "Detail Boundary")
                    tempType(count) = "DETAILBOUNDARY"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_SectionSymbol, "Section Line")
                    tempType(count) = "SECTIONLINE"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_Table, "Table")
                    tempType(count) = "ACAD_TABLE"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_OLE, "OLE")
                    tempType(count) = "OLE2FRAME"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_Body, "Body")
                    tempType(count) = "BODY"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_ArcAlignedText, "ArcAlignedText")
                    tempType(count) = "ARCALIGNEDTEXT"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_SmartVoice, "SmartVoice")
                    tempType(count) = "SMARTVOICE"

                    '第X工具集（即阵列了）
                    '记录支持阵列的类型
                Case FromZRX.LoadRes(AppRes.IDS_SMS_Associ_Rect, "Array Rect")
                    ' Several labels share one DXF name: every block-like label becomes INSERT,
                    ' the polyline and mesh variants POLYLINE, and most dimensions DIMENSION. Such
                    ' labels are also kept in TempSurporttype, so the loop after SelectAll can
                    ' drop entities of the same DXF name whose own label was not picked.
                    ReDim Preserve TempSurporttype(lib_count)
                    TempSurporttype(lib_count) = tempType(count)
                    lib_count += 1
                    tempType(count) = "INSERT"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_Associ_Polar, "Array Polar")
                    ReDim Preserve TempSurporttype(lib_count)
                    TempSurporttype(lib_count) = tempType(count)
                    lib_count += 1
                    tempType(count) = "INSERT"

                Case FromZRX.LoadRes(AppRes.IDS_SMS_Associ_Path, "Array Path")
                    ReDim Preserve TempSurporttype(lib_count)
                    TempSurporttype(lib_count) = tempType(count)
                    lib_count += 1
                    tempType(count) = "INSERT"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_Block_Reference, "Block Reference")
                    ReDim Preserve TempSurporttype(lib_count)
                    TempSurporttype(lib_count) = tempType(count)
                    lib_count += 1
                    tempType(count) = "INSERT"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_External_Reference, "External Reference")
                    ReDim Preserve TempSurporttype(lib_count)
                    TempSurporttype(lib_count) = tempType(count)
                    lib_count += 1
                    tempType(count) = "INSERT"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_MInsert_Block, "MInsert Block")
                    ReDim Preserve TempSurporttype(lib_count)
                    TempSurporttype(lib_count) = tempType(count)
                    lib_count += 1
                    tempType(count) = "INSERT"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_Polyface_Mesh, "Polyface Mesh")
                    ReDim Preserve TempSurporttype(lib_count)
                    TempSurporttype(lib_count) = tempType(count)
                    lib_count += 1
                    tempType(count) = "POLYLINE"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_2D_Polyline, "2D Polyline")
                    ReDim Preserve TempSurporttype(lib_count)
                    TempSurporttype(lib_count) = tempType(count)
                    lib_count += 1
                    tempType(count) = "POLYLINE"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_3D_Polyline, "3D Polyline")
                    ReDim Preserve TempSurporttype(lib_count)
                    TempSurporttype(lib_count) = tempType(count)
                    lib_count += 1
                    tempType(count) = "POLYLINE"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_Polygon_Mesh, "Polygon Mesh")
                    ReDim Preserve TempSurporttype(lib_count)
                    TempSurporttype(lib_count) = tempType(count)
                    lib_count += 1
                    tempType(count) = "POLYLINE"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_Rotated_Dimension, "Rotated Dimension")
                    ReDim Preserve TempSurporttype(lib_count)
                    TempSurporttype(lib_count) = tempType(count)
                    lib_count += 1
                    tempType(count) = "DIMENSION"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_Aligned_Dimension, "Aligned Dimension")
                    ReDim Preserve TempSurporttype(lib_count)
                    TempSurporttype(lib_count) = tempType(count)
                    lib_count += 1
                    tempType(count) = "DIMENSION"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_Angular_Dimension, "Angular Dimension")
                    ReDim Preserve TempSurporttype(lib_count)
                    TempSurporttype(lib_count) = tempType(count)
                    lib_count += 1
                    tempType(count) = "DIMENSION"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_Diametric_Dimension, "Diametric Dimension")
                    ReDim Preserve TempSurporttype(lib_count)
                    TempSurporttype(lib_count) = tempType(count)
                    lib_count += 1
                    tempType(count) = "DIMENSION"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_Radial_Dimension, "Radial Dimension")
                    ReDim Preserve TempSurporttype(lib_count)
                    TempSurporttype(lib_count) = tempType(count)
                    lib_count += 1
                    tempType(count) = "DIMENSION"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_3_Point_Angular_Dimension, "3 Point Angular Dimension")
                    ReDim Preserve TempSurporttype(lib_count)
                    TempSurporttype(lib_count) = tempType(count)
                    lib_count += 1
                    tempType(count) = "DIMENSION"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_Ordinate_Dimension, "Ordinate Dimension")
                    ReDim Preserve TempSurporttype(lib_count)
                    TempSurporttype(lib_count) = tempType(count)
                    lib_count += 1
                    tempType(count) = "DIMENSION"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_Arc_Length_Dimension, "Arc Length Dimension")
                    ReDim Preserve TempSurporttype(lib_count)
                    TempSurporttype(lib_count) = tempType(count)
                    lib_count += 1
                    tempType(count) = "ARC_DIMENSION"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_Jogged_Dimension, "Jogged Dimension")
                    ReDim Preserve TempSurporttype(lib_count)
                    TempSurporttype(lib_count) = tempType(count)
                    lib_count += 1
                    tempType(count) = "LARGE_RADIAL_DIMENSION"

                Case FromZRX.LoadRes(AppRes.IDS_SMS_PointCloudEx, "AcDbPointCloudEx")
                    ReDim Preserve TempSurporttype(lib_count)
                    TempSurporttype(lib_count) = tempType(count)
                    lib_count += 1
                    tempType(count) = "ACDBPOINTCLOUDEX"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_Section, "SectionObject")
                    ReDim Preserve TempSurporttype(lib_count)
                    TempSurporttype(lib_count) = tempType(count)
                    lib_count += 1
                    tempType(count) = "SECTIONOBJECT"

                ' The default label texts of the remaining cases equal the DXF names they map to.
                Case FromZRX.LoadRes(AppRes.IDS_SMS_BLOCKALIGNMENTTAGENTITY, "ALIGNMENTTAGENTITY")
                    tempType(count) = "ALIGNMENTTAGENTITY"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_BLOCKBASEPOINTTAGENTITY, "BASEPOINTTAGENTITY")
                    tempType(count) = "BASEPOINTTAGENTITY"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_BLOCKFLIPTAGENTITY, "FLIPTAGENTITY")
                    tempType(count) = "FLIPTAGENTITY"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_BLOCKLINEARTAGENTITY, "LINEARTAGENTITY")
                    tempType(count) = "LINEARTAGENTITY"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_BLOCKLOOKUPTAGENTITY, "LOOKUPTAGENTITY")
                    tempType(count) = "LOOKUPTAGENTITY"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_BLOCKPOINTTAGENTITY, "POINTTAGENTITY")
                    tempType(count) = "POINTTAGENTITY"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_BLOCKPOLARTAGENTITY, "POLARTAGENTITY")
                    tempType(count) = "POLARTAGENTITY"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_BLOCKROTATIONTAGENTITY, "ROTATIONTAGENTITY")
                    tempType(count) = "ROTATIONTAGENTITY"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_BLOCKVISIBILITYTAGENTITY, "VISIBILITYTAGENTITY")
                    tempType(count) = "VISIBILITYTAGENTITY"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_BLOCKXYTAGENTITY, "XYTAGENTITY")
                    tempType(count) = "XYTAGENTITY"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_TAGALIGNMENTGRIPENTITY, "TAGALIGNMENTGRIPENTITY")
                    tempType(count) = "TAGALIGNMENTGRIPENTITY"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_TAGFLIPGRIPENTITY, "TAGFLIPGRIPENTITY")
                    tempType(count) = "TAGFLIPGRIPENTITY"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_TAGLINEARGRIPENTITY, "TAGLINEARGRIPENTITY")
                    tempType(count) = "TAGLINEARGRIPENTITY"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_TAGLOOKUPGRIPENTITY, "TAGLOOKUPGRIPENTITY")
                    tempType(count) = "TAGLOOKUPGRIPENTITY"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_TAGPOLARGRIPENTITY, "TAGPOLARGRIPENTITY")
                    tempType(count) = "TAGPOLARGRIPENTITY"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_TAGROTATIONGRIPENTITY, "TAGROTATIONGRIPENTITY")
                    tempType(count) = "TAGROTATIONGRIPENTITY"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_TAGVISIBILITYGRIPENTITY, "TAGVISIBILITYGRIPENTITY")
                    tempType(count) = "TAGVISIBILITYGRIPENTITY"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_TAGXYGRIPENTITY, "TAGXYGRIPENTITY")
                    tempType(count) = "TAGXYGRIPENTITY"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_TAGARRAYACTIONENTITY, "TAGARRAYACTIONENTITY")
                    tempType(count) = "TAGARRAYACTIONENTITY"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_TAGFLIPACTIONENTITY, "TAGFLIPACTIONENTITY")
                    tempType(count) = "TAGFLIPACTIONENTITY"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_TAGLOOKUPACTIONENTITY, "TAGLOOKUPACTIONENTITY")
                    tempType(count) = "TAGLOOKUPACTIONENTITY"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_TAGMOVEACTIONENTITY, "TAGMOVEACTIONENTITY")
                    tempType(count) = "TAGMOVEACTIONENTITY"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_TAGPOLARSTRETCHACTIONENTITY, "TAGPOLARSTRETCHACTIONENTITY")
                    tempType(count) = "TAGPOLARSTRETCHACTIONENTITY"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_TAGROTATIONACTIONENTITY, "TAGROTATEACTIONENTITY")
                    tempType(count) = "TAGROTATEACTIONENTITY"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_TAGSCALEACTIONENTITY, "TAGSCALEACTIONENTITY")
                    tempType(count) = "TAGSCALEACTIONENTITY"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_TAGSTRETCHACTIONENTITY, "TAGSTRETCHACTIONENTITY")
                    tempType(count) = "TAGSTRETCHACTIONENTITY"

            End Select
            count += 1
        Next
        ' With no type picked, slot 0 of tempType is still Nothing. Visual Basic compares Nothing
        ' as equal to the empty string, so no type filter is built.
        If tempType(0) <> "" Then
            Select_Filter(tempType, 0, selectionType_h, selectionType_o)
        End If

        ' Each colour array keeps one slot even when empty, and its own counter gives the next
        ' free slot. The tests on slot 0 below therefore tell whether anything was added.
        ReDim Preserve selectionColorECS_h(0)
        ReDim Preserve selectionColorRGB_h(0)
        ReDim Preserve selectionColorECS_o(0)
        Dim selectionColorECS_h_len As Short = 0
        Dim selectionColorRGB_h_len As Short = 0
        Dim selectionColorECS_o_len As Short = 0
        Dim RGB(2) As String

        ' Colour picks fall into three groups, each filtered under its own group code: "r,g,b"
        ' true colours, index colours (including ByBlock and ByLayer), and colour-book colours.
        For Each item As ObjectDatas In ListBox2.SelectedItems
            RGB_ECS = item.ColorValue
            ' For "255,128,0", the loop cuts at the first two commas, giving RGB(0) = 255 and
            ' RGB(1) = 128; the remainder, 0, becomes RGB(2).
            If InStr(RGB_ECS, ",") <> 0 Then
                SpaceFlag = 0
                Do While SpaceFlag <= 1
                    Index = InStr(RGB_ECS, ",")
                    RGB(SpaceFlag) = Mid(RGB_ECS, 1, Index - 1)
                    RGB_ECS = Mid(RGB_ECS, Index + 1)
                    SpaceFlag += 1
                Loop
                RGB(2) = RGB_ECS

                ReDim Preserve selectionColorRGB_h(selectionColorRGB_h_len)
                ' Packs the channels as red times 65536 plus green times 256 plus blue, the form
                ' compared under group code 420. So 255,128,0 gives 16744448.
                selectionColorRGB_h(selectionColorRGB_h_len) = CDbl(RGB(0)) * 65536 + CDbl(RGB(1)) * 256 + CDbl(RGB(2))
                selectionColorRGB_h_len += 1
            Else
                ' A slot is reserved before the label is known, because only the Select Case below
                ' can tell index colours from book colours.
                ReDim Preserve selectionColorECS_h(selectionColorECS_h_len)
                bIsNamedColor = False
                ' Named index colours go back to their numbers 1 to 7. ByBlock and ByLayer become
                ' 0 and 256, the values group code 62 uses for them.
                Select Case RGB_ECS
                    Case FromZRX.LoadRes(AppRes.IDS_SMS_Red, "Red")
                        selectionColorECS_h(selectionColorECS_h_len) = 1
                    Case FromZRX.LoadRes(AppRes.IDS_SMS_Yellow, "Yellow")
                        selectionColorECS_h(selectionColorECS_h_len) = 2
                    Case FromZRX.LoadRes(AppRes.IDS_SMS_Green, "Green")
                        selectionColorECS_h(selectionColorECS_h_len) = 3
                    Case FromZRX.LoadRes(AppRes.IDS_SMS_Cyan, "Cyan")
                        selectionColorECS_h(selectionColorECS_h_len) = 4
                    Case FromZRX.LoadRes(AppRes.IDS_SMS_Blue, "Blue")
                        selectionColorECS_h(selectionColorECS_h_len) = 5
                    Case FromZRX.LoadRes(AppRes.IDS_SMS_Magenta, "Magenta")
                        selectionColorECS_h(selectionColorECS_h_len) = 6
                    Case FromZRX.LoadRes(AppRes.IDS_SMS_White, "White")
                        selectionColorECS_h(selectionColorECS_h_len) = 7
                    Case "ByBlock"
                        selectionColorECS_h(selectionColorECS_h_len) = 0
                    Case "ByLayer"
                        selectionColorECS_h(selectionColorECS_h_len) = 256
                    Case Else
                        Dim strSubPrefix As String = FromZRX.LoadRes(AppRes.IDS_SMS_Color, "Color")
                        ' Index colours without a name were listed as the "Color" label plus the
                        ' number, e.g. "Color42". The text after the prefix is the index. The
                        ' prefix must come from IDS_SMS_Color, as in the scan.
                        If Mid(RGB_ECS, 1, strSubPrefix.Length) = strSubPrefix Then
                            '0~255的index颜色
                            selectionColorECS_h(selectionColorECS_h_len) = Mid(RGB_ECS, strSubPrefix.Length + 1)
                        Else
                            ReDim Preserve selectionColorECS_o(selectionColorECS_o_len)
                            ' Anything else is a colour-book name. Prefixing the stored book name
                            ' plus "$" gives the value passed for group code 430.
                            selectionColorECS_o(selectionColorECS_o_len) = item.SubColorValue + RGB_ECS
                            selectionColorECS_o_len += 1
                            bIsNamedColor = True
                        End If
                End Select
                ' A named colour does not advance the count, and its reserved slot in
                ' selectionColorECS_h is dropped again, so no empty slot reaches the filter. Slot 0
                ' stays, left Nothing while no index colour is picked.
                If Not bIsNamedColor Then
                    selectionColorECS_h_len += 1
                ElseIf selectionColorECS_h_len > 0 Then
                    ReDim Preserve selectionColorECS_h(selectionColorECS_h_len - 1)
                End If
            End If
        Next

        ' Each group is turned into filter pairs only when it holds at least one value: 62 for
        ' index colours, 430 for book colours and 420 for true colours.
        If selectionColorECS_h(0) IsNot Nothing Then
            Select_Filter(selectionColorECS_h, 62, ecsFilter_h, ecsFilter_o)
        End If

        If selectionColorECS_o(0) IsNot Nothing Then
            Select_Filter(selectionColorECS_o, 430, bookFilter_h, bookFilter_o)
        End If

        If selectionColorRGB_h(0) IsNot Nothing Then
            Select_Filter(selectionColorRGB_h, 420, rgbFilter_h, rgbFilter_o)
        End If

        ' Book and true-colour pairs are appended onto the index-colour pairs, or copied whole
        ' when no index colour was picked. All colour criteria therefore reach the merge below as
        ' the single ecsFilter pair.
        If Not_Null(bookFilter_o) Then
            If Not_Null(ecsFilter_o) Then
                UB = UBound(ecsFilter_h)
                UB2 = UBound(bookFilter_h)
                ReDim Preserve ecsFilter_h(UB + UB2 - 1)
                ReDim Preserve ecsFilter_o(UB + UB2 - 1)
                offset = 0
                For cIdx = 1 To UBound(bookFilter_h)
                    ecsFilter_h(UB + offset) = bookFilter_h(cIdx)
                    ecsFilter_o(UB + offset) = bookFilter_o(cIdx)
                    offset += 1
                Next
            Else
                ecsFilter_h = bookFilter_h.Clone()
                ecsFilter_o = bookFilter_o.Clone()
            End If
        End If
        If Not_Null(rgbFilter_o) Then
            If Not_Null(ecsFilter_o) Then
                UB = UBound(ecsFilter_h)
                UB2 = UBound(rgbFilter_h)
                ReDim Preserve ecsFilter_h(UB + UB2 - 1)
                ReDim Preserve ecsFilter_o(UB + UB2 - 1)
                offset = 0
                For cIdx = 1 To UBound(rgbFilter_h)
                    ecsFilter_h(UB + offset) = rgbFilter_h(cIdx)
                    ecsFilter_o(UB + offset) = rgbFilter_o(cIdx)
                    offset += 1
                Next
            Else
                ecsFilter_h = rgbFilter_h.Clone()
                ecsFilter_o = rgbFilter_o.Clone()
            End If
        End If

        '替换时对图层名的修改（特殊符号“`”的插入）
        ReDim Preserve templayerof(0)
        Dim TempLayer As Short = 0
        ' Layer names are escaped before filtering on group code 8, so a layer whose name contains
        ' "#" or "-" is matched literally.
        For Each item As ObjectDatas In ListBox3.SelectedItems
            ReDim Preserve templayerof(TempLayer)
            Dim lbItem As String = item.LayerValue
            templayerof(TempLayer) = transSpecialString(lbItem)
            TempLayer += 1
        Next
        ' Only layer names that were picked produce a layer filter; an unfilled slot 0 counts as
        ' no pick.
        If templayerof(0) <> "" Then
            Select_Filter(templayerof, 8, selectionLayer_h, selectionLayer_o)
        End If

        ReDim Preserve templineof(0)
        Dim LineTypeCount As Short = 0
        ' Linetype names get the same escaping and are filtered on group code 6.
        For Each item As ObjectDatas In ListBox4.SelectedItems
            ReDim Preserve templineof(LineTypeCount)
            Dim lbItem As String = item.LineTypeValue
            templineof(LineTypeCount) = transSpecialString(lbItem)
            LineTypeCount += 1
        Next
        If templineof(0) <> "" Then
            Select_Filter(templineof, 6, selectionLineType_h, selectionLineType_o)
        End If

        ReDim Preserve templineWeightof(0)
        ' Display strings go back to lineweight values for group code 370: ByLayer is -1, ByBlock
        ' -2, Default -3, and sizes are in hundredths of a millimetre.
        For Each item As ObjectDatas In ListBox5.SelectedItems
            ReDim Preserve templineWeightof(LineWeightCount)
            templineWeightof(LineWeightCount) = item.LineWeightValue
            Select Case templineWeightof(LineWeightCount)
                Case "ByLayer"
                    templineWeightof(LineWeightCount) = "-1"
                Case "ByBlock"
                    templineWeightof(LineWeightCount) = "-2"
                Case FromZRX.LoadRes(AppRes.IDS_SMS_Default, "Default")
                    templineWeightof(LineWeightCount) = "-3"
                Case Else
                    ' The first four characters are the number: "0.25mm" gives 0.25 and then "25",
                    ' and "1.00mm" gives "100". This relies on the two-decimal format from
                    ' getLWFromEnt2Disp.
                    Dim Value As Double = CDbl(Mid(CStr(templineWeightof(LineWeightCount)), 1, 4))
                    templineWeightof(LineWeightCount) = (Value * 100).ToString
            End Select
            LineWeightCount += 1
        Next
        ' Slot 0 stays Nothing when no lineweight was picked, and then no group code 370 filter is
        ' built.
        If templineWeightof(0) IsNot Nothing Then
            Select_Filter(templineWeightof, 370, selectionLineWeight_h, selectionLineWeight_o)
        End If

        ReDim Preserve tempBlkNameof(0)
        Dim blkNameCount As Short = 0
        Dim tmpBlkName As String
        For Each item As ObjectDatas In ListBox6.SelectedItems
            ReDim Preserve tempBlkNameof(blkNameCount)
            tmpBlkName = item.BlockNameValue
            ' A name starting with "*" is anonymous, as array references are listed, so its star
            ' is escaped and only that exact name matches. Any other name also admits ",`*U*",
            ' where the comma separates alternatives. This lets anonymous "*U" definitions, such
            ' as those behind dynamic block instances, reach the loop after SelectAll, which then
            ' checks the real definition name.
            If Mid(tmpBlkName, 1, 1) = "*" Then  '处理阵列中的“*U*”
                tempBlkNameof(blkNameCount) = "`" & tmpBlkName
            Else
                tempBlkNameof(blkNameCount) = transSpecialString(tmpBlkName) & ",`*U*"
            End If
            blkNameCount += 1
        Next
        If tempBlkNameof(0) <> "" Then
            Select_Filter(tempBlkNameof, 2, selectionBlkName_h, selectionBlkName_o)
        End If

        ReDim Preserve tempImgNameof(0)
        Dim imgNameCount As Short = 0
        Dim tmpImageName As String
        ' Image names are only collected here. The filter asks for IMAGE entities, and the loop
        ' after SelectAll keeps those whose name was picked.
        For Each item As ObjectDatas In ListBox7.SelectedItems
            ReDim Preserve tempImgNameof(imgNameCount)
            tmpImageName = item.ImageNameValue
            tempImgNameof(imgNameCount) = tmpImageName
            imgNameCount += 1
        Next

        If tempImgNameof(0) <> "" Then
            Select_Filter(New Object() {"IMAGE"}, 0, selectionImgName_h, selectionImgName_o)  '不支持选择图片时进行类型筛选
        End If

        ReDim Preserve tempxrefNameof(0)
        Dim xrefNameCount As Short = 0
        Dim tmpXrefName As String
        For Each item As ObjectDatas In ListBox8.SelectedItems
            ReDim Preserve tempxrefNameof(xrefNameCount)
            tmpXrefName = item.XrefNameValue
            ' Xref names are escaped and filtered on group code 2, the same code as block names,
            ' since an xref is a block reference.
            tempxrefNameof(xrefNameCount) = transSpecialString(tmpXrefName)
            xrefNameCount += 1
        Next
        If tempxrefNameof(0) <> "" Then
            Select_Filter(tempxrefNameof, 2, selectionXrefName_h, selectionXrefName_o)
        End If

        ' 合并所有过滤条件
        If Not_Null(selectionType_o) Then
            ' The merge order is type, colour, layer, linetype, lineweight, block, image, xref.
            ' The first criterion present seeds the combined arrays, and every later one is
            ' appended behind it.
            selectionLib_type = selectionType_h.Clone()
            NewlibName = selectionType_o.Clone()
        End If
        If Not_Null(ecsFilter_o) Then
            If Not_Null(NewlibName) Then
                ' The arrays grow by the length of the new part, which is written after the
                ' current last slot. For example, with slots 0 to 3 filled and a three-entry part,
                ' they are resized to index 6, and slots 4 to 6 receive the part.
                Dim templen As Short = UBound(selectionLib_type)
                ReDim Preserve selectionLib_type(templen + UBound(ecsFilter_h) + 1)
                ReDim Preserve NewlibName(templen + UBound(ecsFilter_h) + 1)
                Dim num As Short = 1
                For l As Short = 0 To UBound(ecsFilter_h)
                    selectionLib_type(templen + num) = ecsFilter_h(l)
                    NewlibName(templen + num) = ecsFilter_o(l)
                    num += 1
                Next
            Else
                selectionLib_type = ecsFilter_h.Clone()
                NewlibName = ecsFilter_o.Clone()
            End If
        End If
        If Not_Null(selectionLayer_o) Then
            If Not_Null(NewlibName) Then
                Dim templen As Short = UBound(selectionLib_type)
                ReDim Preserve selectionLib_type(templen + UBound(selectionLayer_h) + 1)
                ReDim Preserve NewlibName(templen + UBound(selectionLayer_h) + 1)
                Dim num As Short = 1
                For l As Short = 0 To UBound(selectionLayer_h)
                    selectionLib_type(templen + num) = selectionLayer_h(l)
                    NewlibName(templen + num) = selectionLayer_o(l)
                    num += 1
                Next
            Else
                selectionLib_type = selectionLayer_h.Clone()
                NewlibName = selectionLayer_o.Clone()
            End If
        End If
        If Not_Null(selectionLineType_o) Then
            If Not_Null(NewlibName) Then
                Dim templen As Short = UBound(selectionLib_type)
                ReDim Preserve selectionLib_type(templen + UBound(selectionLineType_h) + 1)
                ReDim Preserve NewlibName(templen + UBound(selectionLineType_h) + 1)
                Dim num As Short = 1
                For l As Short = 0 To UBound(selectionLineType_h)
                    selectionLib_type(templen + num) = selectionLineType_h(l)
                    NewlibName(templen + num) = selectionLineType_o(l)
                    num += 1
                Next
            Else
                selectionLib_type = selectionLineType_h.Clone()
                NewlibName = selectionLineType_o.Clone()
            End If
        End If
        If Not_Null(selectionLineWeight_o) Then
            If Not_Null(NewlibName) Then
                Dim templen As Short = UBound(selectionLib_type)
                ReDim Preserve selectionLib_type(templen + UBound(selectionLineWeight_h) + 1)
                ReDim Preserve NewlibName(templen + UBound(selectionLineWeight_h) + 1)
                Dim num As Short = 1
                For l As Short = 0 To UBound(selectionLineWeight_h)
                    selectionLib_type(templen + num) = selectionLineWeight_h(l)
                    NewlibName(templen + num) = selectionLineWeight_o(l)
                    num += 1
                Next
            Else
                selectionLib_type = selectionLineWeight_h.Clone()
                NewlibName = selectionLineWeight_o.Clone()
            End If
        End If
        If Not_Null(selectionBlkName_o) Then
            If Not_Null(NewlibName) Then
                Dim templen As Short = UBound(selectionLib_type)
                ReDim Preserve selectionLib_type(templen + UBound(selectionBlkName_h) + 1)
                ReDim Preserve NewlibName(templen + UBound(selectionBlkName_h) + 1)
                Dim num As Short = 1
                For l As Short = 0 To UBound(selectionBlkName_h)
                    selectionLib_type(templen + num) = selectionBlkName_h(l)
                    NewlibName(templen + num) = selectionBlkName_o(l)
                    num += 1
                Next
            Else
                selectionLib_type = selectionBlkName_h.Clone()
                NewlibName = selectionBlkName_o.Clone()
            End If
        End If
        If Not_Null(selectionImgName_o) Then
            If Not_Null(NewlibName) Then
                Dim templen As Short = UBound(selectionLib_type)
                ReDim Preserve selectionLib_type(templen + UBound(selectionImgName_h) + 1)
                ReDim Preserve NewlibName(templen + UBound(selectionImgName_h) + 1)
                Dim num As Short = 1
                For l As Short = 0 To UBound(selectionImgName_h)
                    selectionLib_type(templen + num) = selectionImgName_h(l)
                    NewlibName(templen + num) = selectionImgName_o(l)
                    num += 1
                Next
            Else
                selectionLib_type = selectionImgName_h.Clone()
                NewlibName = selectionImgName_o.Clone()
            End If
        End If
        If Not_Null(selectionXrefName_o) Then
            If Not_Null(NewlibName) Then
                Dim templen As Short = UBound(selectionLib_type)
                ReDim Preserve selectionLib_type(templen + UBound(selectionXrefName_h) + 1)
                ReDim Preserve NewlibName(templen + UBound(selectionXrefName_h) + 1)
                Dim num As Short = 1
                For l As Short = 0 To UBound(selectionXrefName_h)
                    selectionLib_type(templen + num) = selectionXrefName_h(l)
                    NewlibName(templen + num) = selectionXrefName_o(l)
                    num += 1
                Next
            Else
                selectionLib_type = selectionXrefName_h.Clone()
                NewlibName = selectionXrefName_o.Clone()
            End If
        End If

        Dim docobj As Document = Application.DocumentManager.MdiActiveDocument

        If docobj IsNot Nothing Then

            ' With no criterion picked, the implied selection is cleared and zero is reported,
            ' rather than selecting everything.
            If selectionLib_type Is Nothing Then
                TextBlock1.Text = FromZRX.LoadRes(AppRes.IDS_SMS_found_0, "Object selected: 0 found")
                Dim TempIds As ObjectId() = Nothing

                Using acDoclock As DocumentLock = Application.DocumentManager.MdiActiveDocument.LockDocument()
                    docobj.Editor.SetImpliedSelection(TempIds)
                End Using

                docobj.Editor.UpdateScreen()
                Return
            End If

            Dim tvs(UBound(selectionLib_type)) As TypedValue

            ' A code and the value at the same index form one TypedValue, so the two merged arrays
            ' must stay the same length and in step.
            For i = 0 To UBound(selectionLib_type)
                tvs(i) = New TypedValue(CInt(selectionLib_type(i)), NewlibName(i))
            Next
            ' Restricts the search to the current space. Outside paper space, viewports are
            ' excluded and only entities with layout name Model are kept.
            If Application.GetSystemVariable("CVPORT") <> 1 Then
                Dim tvLen As Integer = tvs.Length
                ReDim Preserve tvs(UBound(tvs) + 4)
                tvs(tvLen) = New TypedValue(DxfCode.Operator, "<Not")
                tvs(tvLen + 1) = New TypedValue(DxfCode.Start, "Viewport")
                tvs(tvLen + 2) = New TypedValue(DxfCode.Operator, "Not>")
                tvs(tvLen + 3) = New TypedValue(DxfCode.LayoutName, "Model")
            Else
                'Filter out LAYOUT SelectionSets
                Dim tvLen As Integer = tvs.Length
                ' In paper space, the only restriction is the current layout name from CTAB, so
                ' viewports on that layout can be found.
                ReDim Preserve tvs(UBound(tvs) + 1)
                tvs(tvLen) = New TypedValue(DxfCode.LayoutName, Application.GetSystemVariable("CTAB"))
            End If

            Dim ed As Editor = docobj.Editor
            Dim acCurDb As Database = docobj.Database
            Dim oSSet As SelectionSet

            ' The transaction covers opening each hit and its block definitions in the loop below;
            ' it is committed only when SelectAll succeeded.
            Using acTrans As Transaction = acCurDb.TransactionManager.StartTransaction()
                oSSet = Nothing
                Dim selFil As New SelectionFilter(tvs)
                ' SelectAll with the filter searches the whole drawing, not just what is on
                ' screen; the loop below then narrows the hits.
                Dim psRes As PromptSelectionResult = ed.SelectAll(selFil)

                If psRes IsNot Nothing Then
                    If psRes.Status = PromptStatus.OK Then
                        oSSet = psRes.Value
                        Dim bKeep As Boolean = False

                        Dim ExcludeID() As ObjectId = Nothing
                        Dim ExcludeCount As Integer = 0

                        ' The ids are copied out and the set is disposed at once; a new set is
                        ' built from the surviving ids at the end.
                        Dim objidCol As New ObjectIdCollection(oSSet.GetObjectIds())
                        oSSet.Dispose()

                        Dim idx As Integer

                        ' Every hit starts as excluded and is kept only when a branch below sets
                        ' bKeep. It must be visible and its layer neither frozen nor off; the
                        ' type, image and block checks may then narrow it further.
                        For Each objId As ObjectId In objidCol
                            Dim Ent As Entity = CType(objId.GetObject(OpenMode.ForRead), Entity)
                            bKeep = False
                            If Ent.Visible Then
                                If Not Ent.LayerId.IsValid Then Continue For

                                ' The layer id is checked to point at a layer table record before
                                ' it is cast.
                                Dim StrLayerName As String = Ent.LayerId.GetObject(OpenMode.ForRead).GetRXClass().Name
                                If StrLayerName <> "AcDbLayerTableRecord" Then Continue For

                                Dim TempLay As LayerTableRecord = CType(Ent.LayerId.GetObject(OpenMode.ForRead), LayerTableRecord)

                                If Not TempLay.IsFrozen And Not TempLay.IsOff Then
                                    ' Entities need checking in code only when a shared DXF name,
                                    ' an image name or a block name was picked. Otherwise the
                                    ' filter result already decides.
                                    If TempSurporttype(0) <> "" Or tempImgNameof(0) <> "" Or tempBlkNameof(0) <> "" Then
                                        Dim Name As String = Ent.GetRXClass().Name
                                        If Name = "" Then Continue For

                                        Name = objtype_change(Name)

                                        If TempSurporttype(0) <> "" Then
                                            '类型筛选中名称的匹配
                                            Select Case Name
                                                ' A block reference gets the same label the scan
                                                ' gave it, from its definition and array kind, and
                                                ' stays only when that exact label was picked. So
                                                ' picking Array Rect does not also select the plain
                                                ' blocks that the INSERT filter matched.
                                                Case "AcDbBlockReference"
                                                    Dim typeRef As BlockReference = CType(Ent, BlockReference)
                                                    If typeRef.BlockTableRecord.IsNull Then Continue For
                                                    Dim typeBtr As BlockTableRecord = CType(acTrans.GetObject(typeRef.BlockTableRecord, OpenMode.ForRead), BlockTableRecord)
                                                    Dim IsAssociative As Integer = typeRef.IsAssocArrayBlockRef
                                                    If typeBtr.IsFromExternalReference Then
                                                        Name = FromZRX.LoadRes(AppRes.IDS_SMS_External_Reference, "External Reference")
                                                    ElseIf IsAssociative = 0 Then
                                                        Name = FromZRX.LoadRes(AppRes.IDS_SMS_Block_Reference, "Block Reference")
                                                    ElseIf IsAssociative = 1 Then
                                                        Name = FromZRX.LoadRes(AppRes.IDS_SMS_Associ_Rect, "Array Rect")
                                                    ElseIf IsAssociative = 2 Then
                                                        Name = FromZRX.LoadRes(AppRes.IDS_SMS_Associ_Polar, "Array Polar")
                                                    ElseIf IsAssociative = 3 Then
                                                        Name = FromZRX.LoadRes(AppRes.IDS_SMS_Associ_Path, "Array Path")
                                                    End If
                                                    ' TempSurporttype holds the labels as they appeared
                                                    ' in the list, so the comparison is against the
                                                    ' scan's own wording.
                                                    For idx = 0 To UBound(TempSurporttype)
                                                        If TempSurporttype(idx) = Name Then
                                                            bKeep = True
                                                            Exit For
                                                        End If
                                                    Next
                                                ' An MInsert needs no array test; it is kept only
                                                ' when the MInsert Block label was picked.
                                                Case "AcDbMInsertBlock"
                                                    Name = FromZRX.LoadRes(AppRes.IDS_SMS_MInsert_Block, "MInsert Block")
                                                    For idx = 0 To UBound(TempSurporttype)
                                                        If TempSurporttype(idx) = Name Then
                                                            bKeep = True
                                                            Exit For
                                                        End If
                                                    Next
                                                ' For polylines, meshes, dimensions and the other
                                                ' shared names, the label produced by objtype_change
                                                ' is compared directly with the picked labels.
                                                Case FromZRX.LoadRes(AppRes.IDS_SMS_Polyface_Mesh, "Polyface Mesh"), _
                                                     FromZRX.LoadRes(AppRes.IDS_SMS_2D_Polyline, "2D Polyline"), _
                                                     FromZRX.LoadRes(AppRes.IDS_SMS_3D_Polyline, "3D Polyline"), _
                                                     FromZRX.LoadRes(AppRes.IDS_SMS_Polygon_Mesh, "Polygon Mesh"), _
                                                     FromZRX.LoadRes(AppRes.IDS_SMS_Rotated_Dimension, "Rotated Dimension"), _
                                                     FromZRX.LoadRes(AppRes.IDS_SMS_Aligned_Dimension, "Aligned Dimension"), _
                                                     FromZRX.LoadRes(AppRes.IDS_SMS_Angular_Dimension, "Angular Dimension"), _
                                                     FromZRX.LoadRes(AppRes.IDS_SMS_Diametric_Dimension, "Diametric Dimension"), _
                                                     FromZRX.LoadRes(AppRes.IDS_SMS_Radial_Dimension, "Radial Dimension"), _
                                                     FromZRX.LoadRes(AppRes.IDS_SMS_3_Point_Angular_Dimension, "3 Point Angular Dimension"), _
                                                     FromZRX.LoadRes(AppRes.IDS_SMS_Ordinate_Dimension, "Ordinate Dimension"), _
                                                     FromZRX.LoadRes(AppRes.IDS_SMS_Arc_Length_Dimension, "Arc Length Dimension"), _
                                                     FromZRX.LoadRes(AppRes.IDS_SMS_Jogged_Dimension, "Jogged Dimension"), _
                                                     FromZRX.LoadRes(AppRes.IDS_SMS_PointCloudEx, "AcDbPointCloudEx"), _
                                                     FromZRX.LoadRes(AppRes.IDS_SMS_Section, "SectionObject")
                                                    For idx = 0 To UBound(TempSurporttype)
                                                        If TempSurporttype(idx) = Name Then
                                                            bKeep = True
                                                            Exit For
                                                        End If
                                                    Next
                                                ' Any other type already has its own DXF name, so
                                                ' the filter match stands.
                                                Case Else
                                                    bKeep = True
                                            End Select
                                        End If

                                        '图片
                                        If tempImgNameof(0) <> "" And Name = FromZRX.LoadRes(AppRes.IDS_SMS_Raster_Image, "Raster Image") Then
                                            bKeep = False
                                            For idx = 0 To UBound(tempImgNameof)
                                                ' tempImgNameof holds the picked names unescaped, as
                                                ' they appeared in the list.
                                                If tempImgNameof(idx) = CType(Ent, RasterImage).Name Then
                                                    bKeep = True
                                                    Exit For
                                                End If
                                            Next
                                        End If

                                        '图块
                                        If tempBlkNameof(0) <> "" And (Name = FromZRX.LoadRes(AppRes.IDS_SMS_MInsert_Block, "MInsert Block") Or Name = FromZRX.LoadRes(AppRes.IDS_SMS_Block_Reference, "Block Reference") Or _
                                                (TempSurporttype(0) = "" And (Name = "AcDbBlockReference" Or Name = "AcDbMInsertBlock"))) Then
                                            ' This check covers plain blocks and MInserts, or any
                                            ' block reference when no shared type was picked. The
                                            ' definition name is compared with the picked block
                                            ' names, using the dynamic definition as the scan did.
                                            ' When shared types were picked, the entity's label
                                            ' must also be one of them.
                                            bKeep = False
                                            Dim br As BlockReference = CType(Ent, BlockReference)
                                            Dim blkDefId As ObjectId = ObjectId.Null
                                            If br.IsDynamicBlock Then
                                                blkDefId = br.DynamicBlockTableRecord
                                            Else
                                                blkDefId = br.BlockTableRecord
                                            End If
                                            Dim curbtr As BlockTableRecord = CType(acTrans.GetObject(blkDefId, OpenMode.ForRead, True), BlockTableRecord)

                                            Dim blkName As String = curbtr.Name
                                            blkName.ToUpper()
                                            Dim exist As Boolean = False
                                            If TempSurporttype(0) <> "" Then
                                                For idx = 0 To UBound(TempSurporttype)
                                                    If TempSurporttype(idx) = Name Then
                                                        exist = True
                                                        Exit For
                                                    End If
                                                Next
                                            Else
                                                exist = True
                                            End If

                                            ' The entity is kept when its definition name equals
                                            ' one of the block names currently picked in ListBox6.
                                            If exist Then
                                                For Each item As ObjectDatas In ListBox6.SelectedItems
                                                    Dim lbItem As String = item.BlockNameValue
                                                    lbItem.ToUpper()
                                                    If blkName = lbItem Then
                                                        bKeep = True
                                                        Exit For
                                                    End If
                                                Next
                                            End If
                                        End If
                                    ElseIf tempBlkNameof(0) <> "" AndAlso TypeOf Ent Is AttributeDefinition Then
                                        ' An attribute definition that passed the filter is
                                        ' dropped when block names are picked.
                                        bKeep = False
                                    Else
                                        ' With nothing needing code checks, everything that passed
                                        ' the filter is kept except the layout's own paper space
                                        ' viewport, number 1.
                                        bKeep = True
                                        Dim rxName As String = Ent.GetRXClass().Name
                                        If rxName = "AcDbViewport" Then
                                            Dim vp As Viewport = CType(Ent, Viewport)
                                            If vp.Number = 1 Then
                                                bKeep = False
                                            End If
                                        End If
                                    End If
                                Else
                                    bKeep = False
                                End If
                            End If
                            ' Excluded ids are gathered first and removed from the collection
                            ' afterwards, so the collection being walked is not changed mid-loop.
                            If Not bKeep Then
                                ReDim Preserve ExcludeID(ExcludeCount)
                                ExcludeID(ExcludeCount) = objId
                                ExcludeCount += 1
                            End If
                        Next
                        '将需要筛除的项在选择集里清除出去
                        Dim lpCtr As Int32
                        ' ExcludeID stays Nothing when every hit was kept, and then nothing is
                        ' removed.
                        If ExcludeID IsNot Nothing Then
                            For lpCtr = 0 To UBound(ExcludeID)
                                objidCol.Remove(ExcludeID(lpCtr)) '删除
                            Next
                        End If

                        '重新获取选择集
                        Dim NewObjectCol As New Generic.List(Of ObjectId)

                        For Each objid As ObjectId In objidCol
                            NewObjectCol.Add(objid)
                        Next
                        oSSet = SelectionSet.FromObjectIds(NewObjectCol.ToArray())
                        acTrans.Commit()
                    End If
                End If

                ' The surviving set becomes the implied selection under a document lock. When
                ' SelectAll found nothing, oSSet is still Nothing, and the selection is cleared.
                Using acDoclock As DocumentLock = Application.DocumentManager.MdiActiveDocument.LockDocument()
                    ed.SetImpliedSelection(oSSet)
                End Using

                ed.UpdateScreen()

                If (oSSet IsNot Nothing) Then
                    ' The count reported is that of the narrowed set, not of SelectAll's raw
                    ' result.
                    TextBlock1.Text = FromZRX.LoadRes(AppRes.IDS_SMS_Object_selected, "Object selected:") + " " + CStr(oSSet.Count) + " " + FromZRX.LoadRes(AppRes.IDS_SMS_found, "found")
                    oSSet.Dispose()
                Else
                    TextBlock1.Text = FromZRX.LoadRes(AppRes.IDS_SMS_found_0, "Object selected: 0 found")
                End If
            End Using
        End If

    End Sub

    ''' <summary>
    ''' Converts a lineweight value written as text into the list's display string and, through the
    ''' ByRef argument, a preview stroke thickness. The values -1, -2 and -3 become ByLayer, ByBlock
    ''' and the localized Default, each with thickness 0.5. Zero becomes "0.00mm", also with 0.5.
    ''' </summary>
    Private Function getLWFromEnt2Disp(temp_lineweight As String, ByRef LineWeightImage As String) As String
        Select Case temp_lineweight
            Case "-1"
                temp_lineweight = "ByLayer"
                LineWeightImage = "0.5"
            Case "-2"
                temp_lineweight = "ByBlock"
                LineWeightImage = "0.5"
            Case "-3"
                temp_lineweight = FromZRX.LoadRes(AppRes.IDS_SMS_Default, "Default")
                LineWeightImage = "0.5"
            Case "0"
                temp_lineweight = (CDbl(temp_lineweight) * 0.01).ToString("F2") & FromZRX.LoadRes(AppRes.IDS_SMS_mm, "mm")
                LineWeightImage = "0.5"
            Case Else
                ' Other values are hundredths of a millimetre: 25 gives a thickness of 1.5 and the
                ' text "0.25mm". The thickness is formatted with the invariant culture, so a
                ' decimal comma cannot appear in it. Select_Items reads back the first four
                ' characters of the display text.
                LineWeightImage = (CDbl(temp_lineweight) * 0.06).ToString(CultureInfo.InvariantCulture)
                temp_lineweight = (CDbl(temp_lineweight) * 0.01).ToString("F2") & FromZRX.LoadRes(AppRes.IDS_SMS_mm, "mm")
        End Select

        Return temp_lineweight
    End Function

    ''' <summary>
    ''' Adds an entry found after the scan to the end of one category, unsorted, in both the list
    ''' and the table. It also hands the entry to the cache for this file and layout. Hashtable.Add
    ''' throws on a repeated key, so callers check Contains first. Indexes follow the order set in
    ''' New.
    ''' </summary>
    Private Sub Append2List(key As String, val As ObjectDatas, idx As Integer)
        ' An out-of-range index is ignored without adding anything.
        If idx > m_ListUbound Or idx < 0 Then Return

        arrObjList(idx).Add(val)
        arrTable(idx).Add(key, val)
        Append2Backup(key, val, idx)
    End Sub

    ''' <summary>
    ''' Mirrors the drawing's current implied selection into the lists. For each selected entity, it
    ''' derives the same keys as the scan and flags the matching entry as selected, appending an
    ''' already-flagged entry when the value is not listed yet. Type is always mirrored. Colour,
    ''' layer, linetype, lineweight and names are mirrored only when the matching check box on
    ''' User_Form1 is ticked.
    ''' </summary>
    Public Sub CurrentSS_VBA()
        '删除所有高亮
        clearAllSelectedInListBox()

        '首先检索出当前所有可选中物体
        Dim docobj As Document = Application.DocumentManager.MdiActiveDocument
        Dim dbobj As Database = docobj.Database
        Dim ed As Editor = docobj.Editor
        Dim Color As String
        Using acDoclock As DocumentLock = Application.DocumentManager.MdiActiveDocument.LockDocument()
            Using acTrans As Transaction = dbobj.TransactionManager.StartTransaction()
                ' This works only on a selection that already exists in the drawing. With none,
                ' the status shows zero and all list picks are cleared.
                Dim psrSmm As PromptSelectionResult = ed.SelectImplied()
                If psrSmm.Status = PromptStatus.OK Then
                    Dim acSSet As SelectionSet = psrSmm.Value


                    TextBlock1.Text = FromZRX.LoadRes(AppRes.IDS_SMS_Object_selected, "Object selected: ") + " " + acSSet.Count.ToString + " " + FromZRX.LoadRes(AppRes.IDS_SMS_found, " found")

                    ' While Select All is the active command, every list box simply selects all
                    ' its entries instead of walking the set.
                    If "AI_SELALL" = Application.GetSystemVariable("CMDNAMES") Then
                        SelectAllInListBox()
                    Else
                        For Each acSSObj As SelectedObject In acSSet
                            Dim type As String
                            Dim LongTransName As String = ""
                            Dim ImageName As String = ""
                            Dim XrefName As String = ""
                            Dim LayerName As String
                            Dim LineType As String
                            Dim LineWeight As String

                            Dim ent As Entity = CType(acTrans.GetObject(acSSObj.ObjectId, OpenMode.ForRead), Entity)

                            type = ent.GetRXClass.Name
                            If type = "" Then
                                Continue For
                            Else
                                Dim br As BlockReference
                                Dim blkref As BlockTableRecord
                                ' Block references and MInserts get the labels the scan uses. An
                                ' xref records its reference name; any other block records its
                                ' definition name, using the dynamic definition when there is one,
                                ' so the keys match the scan's block names.
                                If type = "AcDbBlockReference" Or type = "AcDbMInsertBlock" Then
                                    br = CType(ent, BlockReference)
                                    blkref = CType(acTrans.GetObject(br.BlockTableRecord, OpenMode.ForRead), BlockTableRecord)
                                    Dim IsAssociative As Integer = br.IsAssocArrayBlockRef
                                    If blkref.IsFromExternalReference Then
                                        XrefName = br.Name
                                        type = FromZRX.LoadRes(AppRes.IDS_SMS_External_Reference, "External Reference")
                                    Else
                                        If (br.IsDynamicBlock) Then
                                            Dim acTblRec As BlockTableRecord = CType(acTrans.GetObject(br.DynamicBlockTableRecord, OpenMode.ForRead), BlockTableRecord)
                                            LongTransName = acTblRec.Name
                                        Else
                                            LongTransName = br.Name
                                        End If
                                        If type = "AcDbMInsertBlock" Then
                                            type = FromZRX.LoadRes(AppRes.IDS_SMS_MInsert_Block, "MInsert Block")
                                        ElseIf IsAssociative = 0 Then
                                            type = FromZRX.LoadRes(AppRes.IDS_SMS_Block_Reference, "Block Reference")
                                        ElseIf IsAssociative = 1 Then
                                            type = FromZRX.LoadRes(AppRes.IDS_SMS_Associ_Rect, "Array Rect")
                                        ElseIf IsAssociative = 2 Then
                                            type = FromZRX.LoadRes(AppRes.IDS_SMS_Associ_Polar, "Array Polar")
                                        ElseIf IsAssociative = 3 Then
                                            type = FromZRX.LoadRes(AppRes.IDS_SMS_Associ_Path, "Array Path")
                                        End If
                                    End If
                                End If
                                ' The image test uses the raw class name, before objtype_change
                                ' turns it into a label.
                                If type = "AcDbRasterImage" Then
                                    ImageName = CType(ent, RasterImage).Name
                                End If
                                type = objtype_change(type)
                                Dim tod As ObjectDatas
                                '添加类型
                                If TypeHashTable.Contains(type) Then
                                    ' An existing entry is flagged only when its list box does not
                                    ' already have every entry selected.
                                    If ListBox1.SelectedItems.Count <> objTypeList.Count Then
                                        CType(TypeHashTable(type), ObjectDatas).IsSelected = True
                                    End If
                                Else
                                    ' A value missing from the list is appended, unsorted, through
                                    ' Append2List, which also passes it to the cache, and is then
                                    ' flagged as selected.
                                    tod = New ObjectDatas
                                    tod.TypeValue = type
                                    Append2List(type, tod, 0)
                                    tod.IsSelected = True
                                End If

                                '添加颜色
                                If User_Form1.Color_Check.IsChecked Then
                                    ' The colour key is built exactly as in the scan, so
                                    ' ColorHashTable finds the listed entry.
                                    If ent.Color.ColorMethod = ColorMethod.ByColor Then
                                        If ent.Color.HasBookName Then
                                            Color = ent.Color.ColorName
                                        Else
                                            Color = CStr(ent.Color.[Red]) & "," & CStr(ent.Color.Green) & "," & CStr(ent.Color.Blue)
                                        End If
                                    ElseIf ent.Color.ColorMethod = ColorMethod.ByAci Then
                                        Color = CStr(ent.Color.ColorIndex)
                                        Select Case Color
                                            Case "1"
                                                Color = FromZRX.LoadRes(AppRes.IDS_SMS_Red, "Red")
                                            Case "2"
                                                Color = FromZRX.LoadRes(AppRes.IDS_SMS_Yellow, "Yellow")
                                            Case "3"
                                                Color = FromZRX.LoadRes(AppRes.IDS_SMS_Green, "Green")
                                            Case "4"
                                                Color = FromZRX.LoadRes(AppRes.IDS_SMS_Cyan, "Cyan")
                                            Case "5"
                                                Color = FromZRX.LoadRes(AppRes.IDS_SMS_Blue, "Blue")
                                            Case "6"
                                                Color = FromZRX.LoadRes(AppRes.IDS_SMS_Magenta, "Magenta")
                                            Case "7"
                                                Color = FromZRX.LoadRes(AppRes.IDS_SMS_White, "White")
                                            Case Else
                                                Color = FromZRX.LoadRes(AppRes.IDS_SMS_Color, "Color") + Color
                                        End Select
                                    ElseIf ent.Color.ColorMethod = ColorMethod.ByBlock Then
                                        Color = "ByBlock"
                                    ElseIf ent.Color.ColorMethod = ColorMethod.ByLayer Then
                                        Color = "ByLayer"
                                    End If
                                    If ColorHashTable.Contains(Color) Then
                                        If ListBox2.SelectedItems.Count <> objColorList.Count Then
                                            CType(ColorHashTable(Color), ObjectDatas).IsSelected = True
                                        End If
                                    Else
                                        Dim colorod As New ObjectDatas
                                        ' A new colour entry gets the same book prefix the scan
                                        ' would give it, so Select_Items can rebuild its group
                                        ' code 430 value.
                                        If ent.Color.HasBookName Then
                                            colorod.SubColorValue = ent.Color.BookName + "$"
                                        End If
                                        colorod.ColorImage = "#" + ent.Color.ColorValue.Name
                                        colorod.ColorValue = Color
                                        Append2List(Color, colorod, 6)
                                        colorod.IsSelected = True
                                    End If
                                End If

                                '添加图层
                                If User_Form1.Layer_Check.IsChecked Then
                                    ' Layer, linetype and lineweight follow the same pattern: flag
                                    ' the listed entry, or append and flag a new one.
                                    LayerName = ent.Layer
                                    If LayerHashTable.Contains(LayerName) Then
                                        If ListBox3.SelectedItems.Count <> objLayerList.Count Then
                                            CType(LayerHashTable(LayerName), ObjectDatas).IsSelected = True
                                        End If
                                    Else
                                        Dim layerod As New ObjectDatas
                                        layerod.LayerValue = LayerName
                                        Append2List(LayerName, layerod, 1)
                                        layerod.IsSelected = True
                                    End If
                                End If

                                '添加线型
                                If User_Form1.Linetype_Check.IsChecked Then
                                    LineType = ent.Linetype
                                    If LineTypeHashTable.Contains(LineType) Then
                                        If ListBox4.SelectedItems.Count <> objLineTypeList.Count Then
                                            CType(LineTypeHashTable(LineType), ObjectDatas).IsSelected = True
                                        End If
                                    Else
                                        Dim linetypeod As New ObjectDatas
                                        linetypeod.LineTypeValue = LineType
                                        Append2List(LineType, linetypeod, 2)
                                        linetypeod.IsSelected = True
                                    End If
                                End If

                                '添加线宽
                                If User_Form1.LineWeight_Check.IsChecked Then
                                    ' The lineweight key comes from getLWFromEnt2Disp, as in the
                                    ' scan, so a value of 25 finds the listed "0.25mm" entry.
                                    Dim LineWeightIm As String = ""
                                    LineWeight = getLWFromEnt2Disp(CStr(ent.LineWeight), LineWeightIm)
                                    If LineWeightHashTable.Contains(LineWeight) Then
                                        If ListBox5.SelectedItems.Count <> objLineWeightList.Count Then
                                            CType(LineWeightHashTable(LineWeight), ObjectDatas).IsSelected = True
                                        End If
                                    Else
                                        Dim linewidthod As New ObjectDatas
                                        linewidthod.LineWeightValue = LineWeight
                                        linewidthod.LineWeightImage = LineWeightIm
                                        Append2List(LineWeight, linewidthod, 7)
                                        linewidthod.IsSelected = True
                                    End If
                                End If

                                '添加图块名
                                If User_Form1.Name_Check.IsChecked AndAlso LongTransName <> "" Then
                                    ' Block, image and xref names are taken only when the matching
                                    ' name was set above and the Name check box is ticked. That
                                    ' single check box governs all three lists.
                                    If BlkNameHashTable.Contains(LongTransName) Then
                                        If ListBox6.SelectedItems.Count <> objBlockNameList.Count Then
                                            CType(BlkNameHashTable(LongTransName), ObjectDatas).IsSelected = True
                                        End If
                                    Else
                                        Dim blknameod As New ObjectDatas
                                        blknameod.BlockNameValue = LongTransName
                                        Append2List(LongTransName, blknameod, 3)
                                        blknameod.IsSelected = True
                                    End If
                                End If

                                '添加图片名
                                If User_Form1.Name_Check.IsChecked AndAlso ImageName <> "" Then
                                    If ImgNameHashTable.Contains(ImageName) Then
                                        If ListBox7.SelectedItems.Count <> objImageNameList.Count Then
                                            CType(ImgNameHashTable(ImageName), ObjectDatas).IsSelected = True
                                        End If
                                    Else
                                        Dim ImgNameod As New ObjectDatas
                                        ImgNameod.ImageNameValue = ImageName
                                        Append2List(ImageName, ImgNameod, 4)
                                        ImgNameod.IsSelected = True
                                    End If
                                End If

                                '添加XREF
                                If User_Form1.Name_Check.IsChecked AndAlso XrefName <> "" Then
                                    If XrefNameHashTable.Contains(XrefName) Then
                                        If ListBox8.SelectedItems.Count <> objXrefNameList.Count Then
                                            CType(XrefNameHashTable(XrefName), ObjectDatas).IsSelected = True
                                        End If
                                    Else
                                        Dim XrefNameod As New ObjectDatas
                                        XrefNameod.XrefNameValue = XrefName
                                        Append2List(XrefName, XrefNameod, 5)
                                        XrefNameod.IsSelected = True
                                    End If
                                End If
                            End If
                        Next
                        acSSet.Dispose()
                    End If
                Else
                    TextBlock1.Text = FromZRX.LoadRes(AppRes.IDS_SMS_found_0, "Object selected: 0 found")
                    clearAllSelectedInListBox()
                End If
                ' The transaction only reads, and it is committed on both paths.
                acTrans.Commit()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Escape anywhere on the board clears the list picks, the status text and the drawing's
    ''' implied selection.
    ''' </summary>
    Private Sub SplitterBoard_KeyUp(sender As Object, e As System.Windows.Input.KeyEventArgs) Handles MyBase.KeyUp
        If e.Key = Input.Key.Escape Then
            clearAllSelected()
        End If
    End Sub

    ''' <summary>
    ''' Releasing the mouse over any list box reruns the whole filter from every list, not just this
    ''' one, with click_state raised for the duration.
    ''' </summary>
    Private Sub ListBox1_MouseUp(sender As Object, e As System.Windows.Input.MouseButtonEventArgs) Handles ListBox1.MouseUp
        click_state = True
        Select_Items()
        click_state = False
    End Sub

    Private Sub ListBox2_MouseUp(sender As Object, e As System.Windows.Input.MouseButtonEventArgs) Handles ListBox2.MouseUp
        click_state = True
        Select_Items()
        click_state = False
    End Sub

    Private Sub ListBox3_MouseUp(sender As Object, e As System.Windows.Input.MouseButtonEventArgs) Handles ListBox3.MouseUp
        click_state = True
        Select_Items()
        click_state = False
    End Sub

    Private Sub ListBox4_MouseUp(sender As Object, e As System.Windows.Input.MouseButtonEventArgs) Handles ListBox4.MouseUp
        click_state = True
        Select_Items()
        click_state = False
    End Sub

    Private Sub ListBox5_MouseUp(sender As Object, e As System.Windows.Input.MouseButtonEventArgs) Handles ListBox5.MouseUp
        click_state = True
        Select_Items()
        click_state = False
    End Sub

    Private Sub ListBox6_MouseUp(sender As Object, e As System.Windows.Input.MouseButtonEventArgs) Handles ListBox6.MouseUp
        click_state = True
        Select_Items()
        click_state = False
    End Sub

    Private Sub ListBox7_MouseUp(sender As Object, e As System.Windows.Input.MouseButtonEventArgs) Handles ListBox7.MouseUp
        click_state = True
        Select_Items()
        click_state = False
    End Sub

    Private Sub ListBox8_MouseUp(sender As Object, e As System.Windows.Input.MouseButtonEventArgs) Handles ListBox8.MouseUp
        click_state = True
        Select_Items()
        click_state = False
    End Sub

    ''' <summary>
    ''' Selects every entry of all eight list boxes. It is used by the select all buttons and while
    ''' the drawing's Select All command is active.
    ''' </summary>
    Private Sub SelectAllInListBox()
        ListBox1.SelectAll()
        ListBox2.SelectAll()
        ListBox3.SelectAll()
        ListBox4.SelectAll()
        ListBox5.SelectAll()
        ListBox6.SelectAll()
        ListBox7.SelectAll()
        ListBox8.SelectAll()
    End Sub

    ''' <summary>
    ''' Selects every entry of every list, then runs Select_Items with all of them picked.
    ''' </summary>
    Private Sub select_all_Click(sender As System.Object, e As System.Windows.RoutedEventArgs) Handles select_all.Click
        click_state = True
        SelectAllInListBox()

        Select_Items()
        click_state = False
    End Sub

    ''' <summary>
    ''' Clears both layers of selection state: the IsSelected flag on every entry of every category,
    ''' and the list boxes' SelectedItems. Clearing SelectedItems also empties the summary views
    ''' bound in New.
    ''' </summary>
    Private Sub clearAllSelectedInListBox()
        For Each coll As Collections.ObjectModel.ObservableCollection(Of ObjectDatas) In arrObjList
            For Each od As ObjectDatas In coll
                od.IsSelected = False
            Next
        Next
        ListBox1.SelectedItems.Clear()
        ListBox2.SelectedItems.Clear()
        ListBox3.SelectedItems.Clear()
        ListBox4.SelectedItems.Clear()
        ListBox5.SelectedItems.Clear()
        ListBox6.SelectedItems.Clear()
        ListBox7.SelectedItems.Clear()
        ListBox8.SelectedItems.Clear()
    End Sub

    ''' <summary>
    ''' Clears the list picks, reports zero and clears the drawing's implied selection under a
    ''' document lock. The drawing is left untouched when no document is open.
    ''' </summary>
    Private Sub clearAllSelected()
        click_state = True
        Call clearAllSelectedInListBox()
        TextBlock1.Text = FromZRX.LoadRes(AppRes.IDS_SMS_found_0, "Object selected: 0 found")
        Dim docobj As Document = Application.DocumentManager.MdiActiveDocument

        If docobj IsNot Nothing Then

            Dim ed As Editor = docobj.Editor
            Dim TempSS As SelectionSet = Nothing

            Using acDoclock As DocumentLock = Application.DocumentManager.MdiActiveDocument.LockDocument()
                ed.SetImpliedSelection(TempSS)
            End Using

            ed.UpdateScreen()
        End If
        click_state = False
    End Sub

    Private Sub Clear_All_Click(sender As System.Object, e As System.Windows.RoutedEventArgs) Handles Clear_All.Click
        Call clearAllSelected()
    End Sub

    ''' <summary>
    ''' Drops every cached layout of this drawing, so the Initialize that follows cannot restore and
    ''' must rescan. This is how values changed since the last scan reach the lists.
    ''' </summary>
    Private Sub Refresh_Renamed_Click(sender As System.Object, e As System.Windows.RoutedEventArgs) Handles Refresh_Renamed.Click
        RemoveBackup(GetFileName())
        Initialize()
    End Sub

    ''' <summary>
    ''' Runs the combined filter from the current picks without changing them.
    ''' </summary>
    Private Sub selectsimilar_Click(sender As System.Object, e As System.Windows.RoutedEventArgs) Handles selectsimilar.Click
        Select_Items()
    End Sub

    ''' <summary>
    ''' Opens the settings dialog modally. A new UserForm1 replaces User_Form1 first, so from then
    ''' on CurrentSS_VBA reads the check boxes of this dialog.
    ''' </summary>
    Private Sub selectsimilarSE_Click(sender As System.Object, e As System.Windows.RoutedEventArgs) Handles selectsimilarSE.Click
        User_Form1 = New UserForm1()
        Dim se As New SEContainer
        User_Form1.m_Owner = se
        se.EHost.Child = User_Form1
        ' This requires m_Container to be set and its Parent to be a Windows Forms Form; otherwise
        ' the member access or the cast throws.
        se.Owner = CType(m_Container.Parent, System.Windows.Forms.Form)
        se.Text = FromZRX.LoadRes(AppRes.IDS_SMS_Select_Similar_Settings, "Select Similar Settings")
        se.ShowDialog()
    End Sub

    ''' <summary>
    ''' The light-theme buttons do exactly what their normal counterparts do; UpdateUIStyle shows
    ''' one set and hides the other.
    ''' </summary>
    Private Sub select_all_light_Click(sender As System.Object, e As System.Windows.RoutedEventArgs) Handles select_all_light.Click
        click_state = True
        SelectAllInListBox()
        Select_Items()
        click_state = False
    End Sub

    Private Sub Clear_All_light_Click(sender As System.Object, e As System.Windows.RoutedEventArgs) Handles Clear_All_light.Click
        Call clearAllSelected()
    End Sub

    Private Sub Refresh_Renamed_light_Click(sender As System.Object, e As System.Windows.RoutedEventArgs) Handles Refresh_Renamed_light.Click
        RemoveBackup(GetFileName())
        Initialize()
    End Sub

    Private Sub selectsimilar_light_Click(sender As System.Object, e As System.Windows.RoutedEventArgs) Handles selectsimilar_light.Click
        Select_Items()
    End Sub

    Private Sub selectsimilarSE_light_Click(sender As System.Object, e As System.Windows.RoutedEventArgs) Handles selectsimilarSE_light.Click
        User_Form1 = New UserForm1()
        Dim se As New SEContainer
        User_Form1.m_Owner = se
        se.EHost.Child = User_Form1
        se.Owner = CType(m_Container.Parent, System.Windows.Forms.Form)
        se.Text = FromZRX.LoadRes(AppRes.IDS_SMS_Select_Similar_Settings, "Select Similar Settings")
        se.ShowDialog()
    End Sub


    '根据相应语言 载入TextBlock字样
    Private Sub InitResource()
        ' Loads the localized captions, column headers and tooltips. Initialize calls it on every
        ' run, before any early return.
        TextBlockType.Text = FromZRX.LoadRes(AppRes.IDS_SMS_Object_Type, "Object Type")
        TextBlockColor.Text = FromZRX.LoadRes(AppRes.IDS_SMS_Color, "Color")
        TextBlockLayer.Text = FromZRX.LoadRes(AppRes.IDS_SMS_Layer, "Layer")
        TextBlockLineType.Text = FromZRX.LoadRes(AppRes.IDS_SMS_Line_Type, "Line Type")
        TextBlockLineWeight.Text = FromZRX.LoadRes(AppRes.IDS_SMS_LineWeight, "Line Weight")
        TextBlockBlockName.Text = FromZRX.LoadRes(AppRes.IDS_SMS_Block_Name, "Block Name")
        TextBlockImageName.Text = FromZRX.LoadRes(AppRes.IDS_SMS_Image_Name, "Image Name")
        TextBlockXrefName.Text = FromZRX.LoadRes(AppRes.IDS_SMS_Xref_Name, "Xref Name")

        TypeColumn.Header = FromZRX.LoadRes(AppRes.IDS_SMS_SELEDITEM, "Selected Item(s)") & ":"
        ColorColumn.Header = FromZRX.LoadRes(AppRes.IDS_SMS_SELEDITEM, "Selected Item(s)") & ":"
        LayerColumn.Header = FromZRX.LoadRes(AppRes.IDS_SMS_SELEDITEM, "Selected Item(s)") & ":"
        LTColumn.Header = FromZRX.LoadRes(AppRes.IDS_SMS_SELEDITEM, "Selected Item(s)") & ":"
        LWColumn.Header = FromZRX.LoadRes(AppRes.IDS_SMS_SELEDITEM, "Selected Item(s)") & ":"
        BlkColumn.Header = FromZRX.LoadRes(AppRes.IDS_SMS_SELEDITEM, "Selected Item(s)") & ":"
        ImgColumn.Header = FromZRX.LoadRes(AppRes.IDS_SMS_SELEDITEM, "Selected Item(s)") & ":"
        XRefColumn.Header = FromZRX.LoadRes(AppRes.IDS_SMS_SELEDITEM, "Selected Item(s)") & ":"

        select_all.ToolTip = FromZRX.LoadRes(AppRes.IDS_SMS_Select_all_filters, "Select all filters")
        Clear_All.ToolTip = FromZRX.LoadRes(AppRes.IDS_SMS_Clear_all_filters, "Clear all filters")
        Refresh_Renamed.ToolTip = FromZRX.LoadRes(AppRes.IDS_SMS_Reload_filters, "Reload filters")
        selectsimilar.ToolTip = FromZRX.LoadRes(AppRes.IDS_SMS_Select_similar_object, "Selects similar object")
        selectsimilarSE.ToolTip = FromZRX.LoadRes(AppRes.IDS_SMS_Select_Similar_Settings, "Select Similar settings")
        select_all_light.ToolTip = FromZRX.LoadRes(AppRes.IDS_SMS_Select_all_filters, "Select all filters")
        Clear_All_light.ToolTip = FromZRX.LoadRes(AppRes.IDS_SMS_Clear_all_filters, "Clear all filters")
        Refresh_Renamed_light.ToolTip = FromZRX.LoadRes(AppRes.IDS_SMS_Reload_filters, "Reload filters")
        selectsimilar_light.ToolTip = FromZRX.LoadRes(AppRes.IDS_SMS_Select_similar_object, "Selects similar object")
        selectsimilarSE_light.ToolTip = FromZRX.LoadRes(AppRes.IDS_SMS_Select_Similar_Settings, "Select Similar settings")

    End Sub
    ''' <summary>
    ''' Applies the host's UI style. Up to five colours are read for the pane and scroll bars, each
    ''' stored as a replaceable resource, and the COLORTHEME setting picks which of the two button
    ''' sets is visible. A colour that cannot be read leaves the existing brush in place.
    ''' </summary>
    Public Sub UpdateUIStyle()
        Dim color As UInteger

        If FromZRX.ReadColorFromUIStyleFile("AdcenterWnd", 1, color) Then
            ' The colour holds red in the low byte, then green, then blue: &H00336699 gives red
            ' 153, green 102 and blue 51.
            Dim red As Byte = CByte(color And &HFF)
            Dim green As Byte = CByte((color And &HFF00&) \ &H100&)
            Dim blue As Byte = CByte((color And &HFF0000&) \ &H10000&)
            Dim paneBackgroundBrush As System.Windows.Media.Brush = New System.Windows.Media.SolidColorBrush(System.Windows.Media.Color.FromArgb(255, red, green, blue))

            ' The key is removed before Add because a resource dictionary rejects a key it already
            ' holds. This lets UpdateUIStyle run again and replace the brush.
            If Me.Resources.Contains("PaneBackgroundBrush") = True Then
                Me.Resources.Remove("PaneBackgroundBrush")
            End If
            Me.Resources.Add("PaneBackgroundBrush", paneBackgroundBrush)

            ' The background brush is also applied directly to the board, besides being stored as
            ' a resource.
            Me.Background = paneBackgroundBrush
        End If

        ' Foreground, border and the two scroll bar colours are only stored as resources, replaced
        ' by key like the background.
        If FromZRX.ReadColorFromUIStyleFile("AdcenterWnd", 5, color) Then
            Dim red As Byte = CByte(color And &HFF)
            Dim green As Byte = CByte((color And &HFF00&) \ &H100&)
            Dim blue As Byte = CByte((color And &HFF0000&) \ &H10000&)
            Dim paneForegroundBrush As System.Windows.Media.Brush = New System.Windows.Media.SolidColorBrush(System.Windows.Media.Color.FromArgb(255, red, green, blue))

            If Me.Resources.Contains("PaneForegroundBrush") = True Then
                Me.Resources.Remove("PaneForegroundBrush")
            End If
            Me.Resources.Add("PaneForegroundBrush", paneForegroundBrush)
        End If

        If FromZRX.ReadColorFromUIStyleFile("AdcenterWnd", 9, color) Then
            Dim red As Byte = CByte(color And &HFF)
            Dim green As Byte = CByte((color And &HFF00&) \ &H100&)
            Dim blue As Byte = CByte((color And &HFF0000&) \ &H10000&)
            Dim paneBorderBrush As System.Windows.Media.Brush = New System.Windows.Media.SolidColorBrush(System.Windows.Media.Color.FromArgb(255, red, green, blue))

            If Me.Resources.Contains("PaneBorderBrush") = True Then
                Me.Resources.Remove("PaneBorderBrush")
            End If
            Me.Resources.Add("PaneBorderBrush", paneBorderBrush)
        End If

        If FromZRX.ReadColorFromUIStyleFile("Scrollbar", 1, color) Then
            Dim red As Byte = CByte(color And &HFF)
            Dim green As Byte = CByte((color And &HFF00&) \ &H100&)
            Dim blue As Byte = CByte((color And &HFF0000&) \ &H10000&)
            Dim scrollBarBackgroundBrush As System.Windows.Media.Brush = New System.Windows.Media.SolidColorBrush(System.Windows.Media.Color.FromArgb(255, red, green, blue))

            If Me.Resources.Contains("ScrollBarBackgroundBrush") = True Then
                Me.Resources.Remove("ScrollBarBackgroundBrush")
            End If
            Me.Resources.Add("ScrollBarBackgroundBrush", scrollBarBackgroundBrush)
        End If

        If FromZRX.ReadColorFromUIStyleFile("Scrollbar", 5, color) Then
            Dim red As Byte = CByte(color And &HFF)
            Dim green As Byte = CByte((color And &HFF00&) \ &H100&)
            Dim blue As Byte = CByte((color And &HFF0000&) \ &H10000&)
            Dim scrollBarForegroundBrush As System.Windows.Media.Brush = New System.Windows.Media.SolidColorBrush(System.Windows.Media.Color.FromArgb(255, red, green, blue))

            If Me.Resources.Contains("ScrollBarForegroundBrush") = True Then
                Me.Resources.Remove("ScrollBarForegroundBrush")
            End If
            Me.Resources.Add("ScrollBarForegroundBrush", scrollBarForegroundBrush)
        End If

        Dim iColorTheme As Integer = 0
        FromZRX.GetRegConfigIntValue("COLORTHEME", iColorTheme)
        ' Theme value 1 shows the light button set and hides the normal one; any other value does
        ' the reverse.
        If iColorTheme = 1 Then
            select_all.Visibility = Windows.Visibility.Hidden
            Clear_All.Visibility = Windows.Visibility.Hidden
            Refresh_Renamed.Visibility = Windows.Visibility.Hidden
            selectsimilar.Visibility = Windows.Visibility.Hidden
            selectsimilarSE.Visibility = Windows.Visibility.Hidden

            select_all_light.Visibility = Windows.Visibility.Visible
            Clear_All_light.Visibility = Windows.Visibility.Visible
            Refresh_Renamed_light.Visibility = Windows.Visibility.Visible
            selectsimilar_light.Visibility = Windows.Visibility.Visible
            selectsimilarSE_light.Visibility = Windows.Visibility.Visible
        Else
            select_all.Visibility = Windows.Visibility.Visible
            Clear_All.Visibility = Windows.Visibility.Visible
            Refresh_Renamed.Visibility = Windows.Visibility.Visible
            selectsimilar.Visibility = Windows.Visibility.Visible
            selectsimilarSE.Visibility = Windows.Visibility.Visible

            select_all_light.Visibility = Windows.Visibility.Hidden
            Clear_All_light.Visibility = Windows.Visibility.Hidden
            Refresh_Renamed_light.Visibility = Windows.Visibility.Hidden
            selectsimilar_light.Visibility = Windows.Visibility.Hidden
            selectsimilarSE_light.Visibility = Windows.Visibility.Hidden
        End If
    End Sub
End Class
