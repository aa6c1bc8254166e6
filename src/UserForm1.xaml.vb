' Builds a WPF panel that edits the SELECTSIMILARMODE system variable through check boxes. The
' constructor captions the controls through FromZRX.LoadRes, then calls init to copy the
' variable's current bits into the boxes. OK packs the checked boxes back into one bit mask and
' writes it. Only five of the boxes map to bits. Cancel, OK and Escape all close the panel through
' m_Owner, which the host must assign after construction.
Imports ZwSoft.ZwCAD.Windows
Imports System.Windows
Imports System.Windows.Controls
Imports ZwSoft.ZwCAD.ApplicationServices
Imports ZwSoft.ZwCAD.DatabaseServices
Imports ZwSoft.ZwCAD.Runtime
Imports ZwSoft.ZwCAD.EditorInput
Imports ZwSoft.ZwCAD.Geometry

Partial Public Class UserForm1
    Inherits System.Windows.Controls.UserControl
    Public m_Owner As SEContainer
    Private Sub Cancel_Button_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles Cancel_Button.Click
        m_Owner.Close()
    End Sub
    Private Sub Clear_All_Button_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles Clear_All_Button.Click

        Color_Check.IsChecked = False
        Layer_Check.IsChecked = False
        Linetype_Check.IsChecked = False
        LineWeight_Check.IsChecked = False
        Name_Check.IsChecked = False

    End Sub
    Private Sub OK_Button_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles OK_Button.Click

        ' With no active document the variable is left unchanged, but the panel still closes.
        Dim doc As Document = Core.Application.DocumentManager.MdiActiveDocument
        If doc IsNot Nothing Then
            ' Bit weights are color 1, layer 2, linetype 4, lineweight 16 and name 128; Color,
            ' Layer and Name checked gives 1+2+128 = 131. Bits 8, 32 and 64 are never set here.
            Dim nValue As Integer = 0
            If Color_Check.IsChecked = True Then nValue = nValue + 1
            If Layer_Check.IsChecked = True Then nValue = nValue + 2
            If Linetype_Check.IsChecked = True Then nValue = nValue + 4
            If LineWeight_Check.IsChecked = True Then nValue = nValue + 16
            If Name_Check.IsChecked = True Then nValue = nValue + 128
            Core.Application.SetSystemVariable("SELECTSIMILARMODE", nValue)
        End If

        m_Owner.Close()

    End Sub

    Private Sub Select_All_Button_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles Select_All_Button.Click

        Color_Check.IsChecked = True
        Layer_Check.IsChecked = True
        Linetype_Check.IsChecked = True
        LineWeight_Check.IsChecked = True
        Name_Check.IsChecked = True

    End Sub
    Sub init()
        Dim strValue As String
        ' The value is read as text; an empty string leaves the check states from the markup
        ' untouched.
        strValue = CType(Core.Application.GetSystemVariable("SELECTSIMILARMODE"), String)
        If strValue = "" Then Exit Sub
        ' CType to Short throws if the text is not numeric.
        Dim nValue As Short = CType(strValue, Short)
        ' Each box tests one bit with And; for 131 the Color, Layer and Name boxes are checked and
        ' Linetype and LineWeight are cleared.
        If (nValue And 1) = 0 Then
            Color_Check.IsChecked = False
        Else
            Color_Check.IsChecked = True
        End If
        If (nValue And 2) = 0 Then
            Layer_Check.IsChecked = False
        Else
            Layer_Check.IsChecked = True
        End If
        If (nValue And 4) = 0 Then
            Linetype_Check.IsChecked = False
        Else
            Linetype_Check.IsChecked = True
        End If

        If (nValue And 16) = 0 Then
            LineWeight_Check.IsChecked = False
        Else
            LineWeight_Check.IsChecked = True
        End If
        If (nValue And 128) = 0 Then
            Name_Check.IsChecked = False
        Else
            Name_Check.IsChecked = True
        End If
    End Sub


    Public Sub New()
        Me.InitializeComponent()
        ' The AppRes ids name resources in dotNetSmartSelectRes.dll. The string is used when
        ' resource loading is switched off.
        Me.Select_All_Button.Content = FromZRX.LoadRes(AppRes.IDS_SMS_Select_All, "Select All")
        Me.Clear_All_Button.Content = FromZRX.LoadRes(AppRes.IDS_SMS_Clear_All, "Clear All")

        Me.Cancel_Button.Content = FromZRX.LoadRes(AppRes.IDS_Cancel, "Cancel")
        Me.Help_Button.Content = FromZRX.LoadRes(AppRes.IDS_SMS_Help, "Help")
        Me.OK_Button.Content = FromZRX.LoadRes(AppRes.IDS_OK, "OK")

        Me.Color_Check.Content = FromZRX.LoadRes(AppRes.IDS_SMS_Color, "Color")
        Me.Layer_Check.Content = FromZRX.LoadRes(AppRes.IDS_SMS_Layer, "Layer")
        Me.Linetype_Check.Content = FromZRX.LoadRes(AppRes.IDS_SMS_LInetype, "LInetype")
        Me.LineType_scale_Check.Content = FromZRX.LoadRes(AppRes.IDS_SMS_LineType_scale, "LineType scale")
        Me.LineWeight_Check.Content = FromZRX.LoadRes(AppRes.IDS_SMS_LineWeight, "LineWeight")
        Me.Plot_style_Check.Content = FromZRX.LoadRes(AppRes.IDS_SMS_Plot_style, "Plot style")
        Me.Object_Style_Check.Content = FromZRX.LoadRes(AppRes.IDS_SMS_Object_Style, "Object Style")
        Me.Name_Check.Content = FromZRX.LoadRes(AppRes.IDS_SMS_Name, "Name")
        Me.LOOptions.Header = FromZRX.LoadRes(AppRes.IDS_SMS_List_of_Options, "List of Options")
        ' Runs after InitializeComponent so the check boxes exist before init sets them.
        init()
    End Sub

    ''' <summary>
    ''' Escape closes the panel the same way Cancel does, without writing the variable.
    ''' </summary>
    Private Sub UserForm1_KeyUp(sender As Object, e As System.Windows.Input.KeyEventArgs) Handles Me.KeyUp
        If e.Key = System.Windows.Input.Key.Escape Then
            m_Owner.Close()
        End If
    End Sub

    Private Sub Help_Button_Click(sender As System.Object, e As RoutedEventArgs) Handles Help_Button.Click
        ZwSoft.ZwCAD.ApplicationServices.Application.InvokeHelp(Nothing, "SELECTSIMILAR_DIA")
    End Sub
End Class
