<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainBoard
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.WPFHost = New System.Windows.Forms.Integration.ElementHost()
        Me.SuspendLayout()
        '
        'WPFHost
        '
        Me.WPFHost.AutoSize = True
        Me.WPFHost.BackColor = System.Drawing.Color.Transparent
        Me.WPFHost.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WPFHost.ForeColor = System.Drawing.Color.Transparent
        Me.WPFHost.Location = New System.Drawing.Point(0, 0)
        Me.WPFHost.Margin = New System.Windows.Forms.Padding(0)
        Me.WPFHost.Name = "WPFHost"
        Me.WPFHost.Size = New System.Drawing.Size(225, 640)
        Me.WPFHost.TabIndex = 0
        Me.WPFHost.Text = "ElementHost1"
        Me.WPFHost.Child = Nothing
        '
        'MainBoard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.Controls.Add(Me.WPFHost)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "MainBoard"
        Me.Size = New System.Drawing.Size(225, 640)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents WPFHost As System.Windows.Forms.Integration.ElementHost
End Class
