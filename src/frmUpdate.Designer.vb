<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpdate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUpdate))
        Me.btnUpdateOnline = New System.Windows.Forms.Button()
        Me.btnUpdateSvrSet = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnUpdateModeSet = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnUpdateOnline
        '
        Me.btnUpdateOnline.Location = New System.Drawing.Point(173, 19)
        Me.btnUpdateOnline.Name = "btnUpdateOnline"
        Me.btnUpdateOnline.Size = New System.Drawing.Size(103, 23)
        Me.btnUpdateOnline.TabIndex = 0
        Me.btnUpdateOnline.Text = "在线升级"
        Me.btnUpdateOnline.UseVisualStyleBackColor = True
        '
        'btnUpdateSvrSet
        '
        Me.btnUpdateSvrSet.Location = New System.Drawing.Point(173, 51)
        Me.btnUpdateSvrSet.Name = "btnUpdateSvrSet"
        Me.btnUpdateSvrSet.Size = New System.Drawing.Size(103, 23)
        Me.btnUpdateSvrSet.TabIndex = 1
        Me.btnUpdateSvrSet.Text = "服务器配置"
        Me.btnUpdateSvrSet.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(173, 138)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(103, 23)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "关闭"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 36)
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(141, 110)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "    从软件提供商升级服务器上检测最新版本应用程序并下载。下载升级成功后请退出打开的应用程序并重新启动应用程序即可使用最新升级。"
        '
        'btnUpdateModeSet
        '
        Me.btnUpdateModeSet.Location = New System.Drawing.Point(173, 93)
        Me.btnUpdateModeSet.Name = "btnUpdateModeSet"
        Me.btnUpdateModeSet.Size = New System.Drawing.Size(103, 23)
        Me.btnUpdateModeSet.TabIndex = 2
        Me.btnUpdateModeSet.Text = "升级模式设置"
        Me.btnUpdateModeSet.UseVisualStyleBackColor = True
        '
        'frmUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(308, 201)
        Me.Controls.Add(Me.btnUpdateModeSet)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnUpdateSvrSet)
        Me.Controls.Add(Me.btnUpdateOnline)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUpdate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "在线升级"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnUpdateOnline As System.Windows.Forms.Button
    Friend WithEvents btnUpdateSvrSet As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label1 As Label
    Friend WithEvents btnUpdateModeSet As System.Windows.Forms.Button
End Class
