<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUpdate
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmUpdate))
        Me.Label1 = New System.Windows.Forms.Label
        Me.l_当前版本 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.L_服务器版本 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.l_文件数 = New System.Windows.Forms.Label
        Me.l_info = New System.Windows.Forms.Label
        Me.pb = New System.Windows.Forms.ProgressBar
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(47, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "当前版本："
        '
        'l_当前版本
        '
        Me.l_当前版本.AutoSize = True
        Me.l_当前版本.Location = New System.Drawing.Point(110, 23)
        Me.l_当前版本.Name = "l_当前版本"
        Me.l_当前版本.Size = New System.Drawing.Size(41, 12)
        Me.l_当前版本.TabIndex = 1
        Me.l_当前版本.Text = "Label2"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(47, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "服务版本："
        '
        'L_服务器版本
        '
        Me.L_服务器版本.AutoSize = True
        Me.L_服务器版本.Location = New System.Drawing.Point(110, 48)
        Me.L_服务器版本.Name = "L_服务器版本"
        Me.L_服务器版本.Size = New System.Drawing.Size(53, 12)
        Me.L_服务器版本.TabIndex = 3
        Me.L_服务器版本.Text = "连接不上"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(45, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "文件数目："
        '
        'l_文件数
        '
        Me.l_文件数.AutoSize = True
        Me.l_文件数.Location = New System.Drawing.Point(110, 74)
        Me.l_文件数.Name = "l_文件数"
        Me.l_文件数.Size = New System.Drawing.Size(41, 12)
        Me.l_文件数.TabIndex = 5
        Me.l_文件数.Text = "文件数"
        '
        'l_info
        '
        Me.l_info.AutoSize = True
        Me.l_info.Location = New System.Drawing.Point(47, 100)
        Me.l_info.Name = "l_info"
        Me.l_info.Size = New System.Drawing.Size(65, 12)
        Me.l_info.TabIndex = 6
        Me.l_info.Text = "更新。。。"
        '
        'pb
        '
        Me.pb.Location = New System.Drawing.Point(12, 124)
        Me.pb.Name = "pb"
        Me.pb.Size = New System.Drawing.Size(392, 23)
        Me.pb.TabIndex = 7
        Me.pb.Visible = False
        '
        'FrmUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(416, 158)
        Me.Controls.Add(Me.pb)
        Me.Controls.Add(Me.l_info)
        Me.Controls.Add(Me.l_文件数)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.L_服务器版本)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.l_当前版本)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmUpdate"
        Me.Text = "软件更新_红豆婚介管理系统"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents l_当前版本 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents L_服务器版本 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents l_文件数 As System.Windows.Forms.Label
    Friend WithEvents l_info As System.Windows.Forms.Label
    Friend WithEvents pb As System.Windows.Forms.ProgressBar
End Class
