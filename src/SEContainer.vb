' On load, the form takes the host application's icon when one exists and otherwise keeps its own.
Imports ZwSoft.ZwCAD.Windows.Data

Public Class SEContainer

    Private Sub SEContainer_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        If ZwSoft.ZwCAD.Windows.Visuals.ApplicationIcon IsNot Nothing Then
            Me.Icon = ZwSoft.ZwCAD.Windows.Visuals.ApplicationIcon
        End If
    End Sub
End Class
