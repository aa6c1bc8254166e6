' Stand-in for the CAD host's .NET API, namespace Windows: the palette as a plain Windows Forms
' window, written from the plug-in's calls. The host itself is not rebuilt.
Imports System.Drawing
Imports System.Windows.Forms

Namespace ZwSoft.ZwCAD.Windows

    ''' <summary>
    ''' The sides a palette docks to; None is floating.
    ''' </summary>
    <Flags>
    Public Enum DockSides
        None = 0
        Left = 1
        Right = 2
    End Enum

    <Flags>
    Public Enum PaletteSetStyles
        ShowPropertiesMenu = 1
    End Enum

    Public Enum PaletteSetTitleBarLocation
        Left
        Right
    End Enum

    ''' <summary>
    ''' A palette window that hosts the control given to Add. The stand-in only records the dock
    ''' side, style and title bar; it stays an ordinary window.
    ''' </summary>
    Public Class PaletteSet
        Inherits Form

        Public Shadows Property Dock As DockSides
        Public Property DockEnabled As DockSides
        Public Property Style As PaletteSetStyles
        Public Property TitleBarLocation As PaletteSetTitleBarLocation

        Public Sub New(name As String)
            Text = name
        End Sub

        ''' <summary>
        ''' The stand-in shows one palette and no tabs, so the name is not shown.
        ''' </summary>
        Public Sub Add(name As String, control As Control)
            control.Dock = DockStyle.Fill
            Controls.Add(control)
        End Sub

        Public Sub InitializeFloatingPosition(rect As System.Windows.Rect)
            StartPosition = FormStartPosition.Manual
            Bounds = New Rectangle(CInt(rect.X), CInt(rect.Y), CInt(rect.Width), CInt(rect.Height))
        End Sub
    End Class

    Public Class Visuals
        ''' <summary>
        ''' The stand-in host has no icon of its own.
        ''' </summary>
        Public Shared ReadOnly Property ApplicationIcon As Icon
            Get
                Return Nothing
            End Get
        End Property
    End Class

End Namespace
