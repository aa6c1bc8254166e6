' Provides the Smart Select palette: the SmartSel command builds one shared dockable palette
' around a WPF board, restores its dock side or floating rectangle from per-profile registry
' values, and hooks application and document events, while quitting writes those values back with
' an on/off flag. The document handlers keep one ImpliedSelectionChanged subscription on the
' current drawing and reinitialize the board when the drawing, layout or viewport changes. When
' the last drawing closes the palette is hidden, and m_PaletteOn makes the next drawing that
' becomes current show it again. LayoutBackupPackage keeps eight numbered snapshots of an object
' list and its hashtable that can be saved and restored.
Imports System.Collections.ObjectModel
Imports System.Runtime.CompilerServices
Imports ZwSoft.ZwCAD.ApplicationServices.Core
Imports ZwSoft.ZwCAD.ApplicationServices
Imports ZwSoft.ZwCAD.ApplicationServices.Application
Imports ZwSoft.ZwCAD.Runtime
Imports ZwSoft.ZwCAD.DatabaseServices
Imports ZwSoft.ZwCAD.Geometry
Imports ZwSoft.ZwCAD.Windows
Imports System.Windows.Forms

Public Class PowerSelection
    ''' <summary>
    ''' Shared, so the palette and its board are built once and reused by every later run of the
    ''' command.
    ''' </summary>
    Private Shared m_Palette As PaletteSet
    Private Shared m_MainBoard As SplitterBoard
    Private Shared m_Container As MainBoard
    ''' <summary>
    ''' Set when no drawing is active to attach the selection handler to, and cleared once a drawing
    ''' becomes current while the palette is visible.
    ''' </summary>
    Private m_AddEventFlag As Boolean = False
    ''' <summary>
    ''' True only while the palette is hidden because the last drawing closed;
    ''' zcadDocument_BecameCurrent reads it to reshow the palette, and ZCADApp_Quit saves the
    ''' palette as on.
    ''' </summary>
    Private m_PaletteOn As Boolean = False

    <CommandMethod("ZW_ET", "SmartSel", CommandFlags.Session)>
    Public Sub SmartSel()
        ' A failed trial load of a known string sets m_DetectRes to False before the title strings
        ' below are loaded.
        Try
            FromZRX.LoadRes(AppRes.IDS_OK, "OK")
        Catch
            FromZRX.m_DetectRes = False
        End Try
        ' The first run builds and places the palette; later runs only reshow it if hidden.
        If m_Palette Is Nothing Then
            m_MainBoard = New SplitterBoard
            m_Palette = New PaletteSet(FromZRX.LoadRes(AppRes.IDS_SMS_Smart_Selection, "Smart Select"))
            m_Container = New MainBoard
            ' The board sits inside the container's WPF host and keeps a reference back to that
            ' container.
            m_Container.WPFHost.Child = m_MainBoard
            m_MainBoard.m_Container = m_Container
            m_Palette.Add(FromZRX.LoadRes(AppRes.IDS_SMS_Smart_Selection, "Smart Select"), m_Container)
            m_Palette.Style = m_Palette.Style Or PaletteSetStyles.ShowPropertiesMenu
            ' Limits docking to the left and right edges.
            m_Palette.DockEnabled = DockSides.Left + DockSides.Right
            ' The same key path is built in ZCADApp_Quit, so the two must change together.
            Dim strRegName As String = HostApplicationServices.Current.UserRegistryProductRootKey _
                & "\Profiles\" + Core.Application.GetSystemVariable("CPROFILE") _
                & "\UserInterfaceSettings\" & "CZwSmartSel"
            Dim vRet As String = GetString(HKEY_CURRENT_USER, strRegName, "SmartSelDock")
            ' A stored number string converts to the enum, and a missing value converts to 0, so 0
            ' with a stored value means the palette was saved floating.
            Dim dSide As DockSides = CType(vRet, DockSides)
            If vRet IsNot Nothing And dSide = 0 Then
                ' CInt turns a missing value into 0, so a saved dock value with no size values
                ' gives a rectangle at 0,0 of 300 by 500.
                Dim x As Integer = CInt(GetString(HKEY_CURRENT_USER, strRegName, "SmartSelPosLeft"))
                Dim y As Integer = CInt(GetString(HKEY_CURRENT_USER, strRegName, "SmartSelPosTop"))
                Dim width As Integer = CInt(GetString(HKEY_CURRENT_USER, strRegName, "SmartSelPosWidth"))
                Dim height As Integer = CInt(GetString(HKEY_CURRENT_USER, strRegName, "SmartSelPosHeight"))
                If width <= 0 Then width = 300
                If height <= 0 Then height = 500
                Dim orgRect As System.Windows.Rect = New System.Windows.Rect(x, y, width, height)
                m_Palette.InitializeFloatingPosition(orgRect)
            End If
            ' With no saved value the palette docks left; a nonzero saved side is applied after it
            ' is shown.
            m_Palette.Visible = True
            If vRet Is Nothing Then m_Palette.Dock = DockSides.Left
            If dSide <> 0 Then m_Palette.Dock = dSide
            Dim doc = Core.Application.DocumentManager.MdiActiveDocument
            If doc IsNot Nothing Then
                ' Removing first keeps repeated runs of the command from attaching the handler
                ' twice.
                RemoveHandler doc.ImpliedSelectionChanged, AddressOf ImpliedSelectionChanged
                AddHandler doc.ImpliedSelectionChanged, AddressOf ImpliedSelectionChanged
            Else
                m_AddEventFlag = True
            End If
            ' These application handlers are attached only in the first-run branch, on the
            ' instance that created the palette.
            AddHandler Core.Application.DocumentManager.DocumentBecameCurrent, AddressOf zcadDocument_BecameCurrent
            AddHandler LayoutManager.Current.LayoutSwitched, AddressOf zcadDocument_LayoutSwitched
            AddHandler Core.Application.SystemVariableChanged, AddressOf ZCADApp_SysVarChanged
            AddHandler Core.Application.DocumentManager.DocumentDestroyed, AddressOf zcadDocument_Close
            AddHandler Core.Application.QuitWillStart, AddressOf ZCADApp_Quit
        Else
            If m_Palette.Visible = False Then
                ' The board is reset before the hidden palette is shown again.
                m_MainBoard.Initialize(True)
                m_Palette.Visible = True
                Dim doc = Core.Application.DocumentManager.MdiActiveDocument
                If doc IsNot Nothing Then
                    RemoveHandler doc.ImpliedSelectionChanged, AddressOf ImpliedSelectionChanged
                    AddHandler doc.ImpliedSelectionChanged, AddressOf ImpliedSelectionChanged
                Else
                    m_AddEventFlag = True
                End If
            End If
        End If
    End Sub

    Public Sub zcadDocument_Close(ByVal sender As Object, ByVal e As DocumentDestroyedEventArgs)
        m_MainBoard.RemoveBackup(e.FileName, "")
        If m_Palette.Visible Then '防止有两个窗口时有非活动窗口关闭
            Dim doc = Core.Application.DocumentManager.MdiActiveDocument
            ' Only when no drawing remains is the palette hidden, with m_PaletteOn recording that
            ' it should come back.
            If doc Is Nothing Then
                m_PaletteOn = True
                m_Palette.Visible = False
                m_AddEventFlag = True
            End If
        End If
    End Sub
    Public Sub ZCADApp_Quit(ByVal sender As Object, ByVal e As EventArgs)
        If m_Palette IsNot Nothing Then
            Dim s As Short = 0
            ' Example: palette hidden after closing all drawings leaves m_PaletteOn True, so s is
            ' 1.
            If m_Palette.Visible Or m_PaletteOn Then s = 1
            Dim d As DockSides = m_Palette.Dock
            Dim x As Integer = m_Palette.Location.X
            Dim y As Integer = m_Palette.Location.Y
            Dim w As Integer = m_Palette.Size.Width
            Dim h As Integer = m_Palette.Size.Height
            Dim strRegName As String = HostApplicationServices.Current.UserRegistryProductRootKey _
                & "\Profiles\" + Core.Application.GetSystemVariable("CPROFILE") _
                & "\UserInterfaceSettings\" & "CZwSmartSel"
            ' Numbers are passed as text and saved as REG_SZ strings, which SmartSel reads back
            ' with CType and CInt.
            SetString(HKEY_CURRENT_USER, strRegName, "SmartSelOn", s)
            SetString(HKEY_CURRENT_USER, strRegName, "SmartSelDock", d)
            SetString(HKEY_CURRENT_USER, strRegName, "SmartSelPosLeft", x)
            SetString(HKEY_CURRENT_USER, strRegName, "SmartSelPosTop", y)
            SetString(HKEY_CURRENT_USER, strRegName, "SmartSelPosWidth", w)
            SetString(HKEY_CURRENT_USER, strRegName, "SmartSelPosHeight", h)
        End If
    End Sub

    Public Sub ImpliedSelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
        If m_Palette.Visible Then
            ' The refresh is skipped while the board's click_state is True.
            If m_MainBoard.click_state = False Then m_MainBoard.CurrentSS_VBA()
        Else
            ' When the palette is hidden, the active drawing stops sending selection changes to
            ' it.
            RemoveHandler Core.Application.DocumentManager.MdiActiveDocument.ImpliedSelectionChanged, AddressOf ImpliedSelectionChanged
        End If
    End Sub

    Private Sub zcadDocument_BecameCurrent(ByVal sender As Object, ByVal e As DocumentCollectionEventArgs)
        Dim doc = Core.Application.DocumentManager.MdiActiveDocument
        If m_Palette.Visible Then
            ' Every drawing that becomes current is attached, not only the first; remove before
            ' add keeps a drawing from being attached twice.
            RemoveHandler doc.ImpliedSelectionChanged, AddressOf ImpliedSelectionChanged
            AddHandler doc.ImpliedSelectionChanged, AddressOf ImpliedSelectionChanged
            m_AddEventFlag = False
            m_MainBoard.Initialize(True)
        Else
            ' A palette hidden because every drawing closed is shown again with the new drawing
            ' attached; a palette the user hid stays hidden.
            If m_PaletteOn Then
                m_MainBoard.Initialize(True)
                m_Palette.Visible = True
                RemoveHandler doc.ImpliedSelectionChanged, AddressOf ImpliedSelectionChanged
                AddHandler doc.ImpliedSelectionChanged, AddressOf ImpliedSelectionChanged
                m_PaletteOn = False
            End If
        End If
    End Sub
    Private Sub zcadDocument_LayoutSwitched(ByVal sender As Object, ByVal e As LayoutEventArgs)
        If m_Palette.Visible Then
            ' The board is reset on each layout switch while shown.
            m_MainBoard.Initialize(True)
        End If
    End Sub
    Private Sub ZCADApp_SysVarChanged(ByVal sender As Object, ByVal e As SystemVariableChangedEventArgs)
        If e.Name.ToUpper = "CVPORT" Then '用于激活其他视图时清空选择集
            If m_Palette.Visible Then
                m_MainBoard.Initialize(True)
            End If
        ElseIf e.Name.ToUpper = "COLORTHEME" Then
            ' A colour theme change restyles the board and the title bar.
            UpdateUIStyle()
        End If
    End Sub

    Public Sub UpdateUIStyle()
        m_MainBoard.UpdateUIStyle()
        Dim tlb As PaletteSetTitleBarLocation = m_Palette.TitleBarLocation
        m_Palette.TitleBarLocation = tlb '用来激活标题栏的刷新
    End Sub
End Class
Friend Class FileBackupPackage
    Public Layouts As New Hashtable()
End Class
Friend Class LayoutBackupPackage
    ''' <summary>
    ''' Upper bound of both arrays, giving slots 0 to 7; it is declared before the arrays so its
    ''' value is set when they are sized.
    ''' </summary>
    Private m_ListUbound As Integer = 7 'arrObjList.Length - 1
    Public arrObjList(m_ListUbound) As ObservableCollection(Of ObjectDatas)
    Public arrTable(m_ListUbound) As Hashtable
    ''' <summary>
    ''' Fills every slot so no list or table is Nothing.
    ''' </summary>
    Sub New()
        Dim i As Integer
        For i = 0 To m_ListUbound
            arrObjList(i) = New ObservableCollection(Of ObjectDatas)
            arrTable(i) = New Hashtable()
        Next
    End Sub
    ''' <summary>
    ''' With isBackUp True the slot is cleared and filled from lst and ht; with False, lst and ht
    ''' are cleared and filled from the slot. An index outside 0 to 7 does nothing.
    ''' </summary>
    Sub CopyList(ByRef lst As ObservableCollection(Of ObjectDatas), ByRef ht As Hashtable, ByVal idx As Integer, ByVal isBackUp As Boolean)
        If idx > m_ListUbound Or idx < 0 Then Exit Sub
        Dim i As Integer
        If isBackUp Then
            arrObjList(idx).Clear()
            arrTable(idx).Clear()
            For i = 0 To lst.Count - 1
                arrObjList(idx).Add(lst.Item(i))
            Next
            For Each entry As DictionaryEntry In ht
                arrTable(idx).Add(entry.Key, entry.Value)
            Next
        Else
            lst.Clear()
            ht.Clear()
            For i = 0 To arrObjList(idx).Count - 1
                lst.Add(arrObjList(idx).Item(i))
            Next
            For Each entry As DictionaryEntry In arrTable(idx)
                ht.Add(entry.Key, entry.Value)
            Next
        End If
    End Sub
    ''' <summary>
    ''' The item goes into both the slot's list and its table; a key already in the table makes
    ''' Hashtable.Add throw.
    ''' </summary>
    Sub AddBackupItem(ByVal key As String, ByRef val As ObjectDatas, ByVal idx As Integer)
        If idx > m_ListUbound Or idx < 0 Then Exit Sub
        arrObjList(idx).Add(val)
        arrTable(idx).Add(key, val)
    End Sub
End Class
