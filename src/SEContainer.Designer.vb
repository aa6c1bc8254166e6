<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SEContainer
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SEContainer))
        Me.EHost = New System.Windows.Forms.Integration.ElementHost()
        Me.SuspendLayout()
        '
        'EHost
        '
        Me.EHost.AutoSize = True
        Me.EHost.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EHost.Location = New System.Drawing.Point(0, 0)
        Me.EHost.Name = "EHost"
        Me.EHost.Size = New System.Drawing.Size(394, 307)
        Me.EHost.TabIndex = 0
        Me.EHost.Text = "ElementHost1"
        Me.EHost.Child = Nothing
        '
        'SEContainer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(394, 307)
        Me.Controls.Add(Me.EHost)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SEContainer"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SEContainer"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents EHost As System.Windows.Forms.Integration.ElementHost
End Class
