<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 管理伪原创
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(管理伪原创))
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.Button1保存退出 = New System.Windows.Forms.Button
        Me.Button2关闭窗口 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(12, 12)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(712, 402)
        Me.RichTextBox1.TabIndex = 0
        Me.RichTextBox1.Text = ""
        '
        'Button1保存退出
        '
        Me.Button1保存退出.BackColor = System.Drawing.Color.Transparent
        Me.Button1保存退出.Location = New System.Drawing.Point(269, 420)
        Me.Button1保存退出.Name = "Button1保存退出"
        Me.Button1保存退出.Size = New System.Drawing.Size(75, 23)
        Me.Button1保存退出.TabIndex = 1
        Me.Button1保存退出.Text = "保存退出"
        Me.Button1保存退出.UseVisualStyleBackColor = False
        '
        'Button2关闭窗口
        '
        Me.Button2关闭窗口.BackColor = System.Drawing.Color.Transparent
        Me.Button2关闭窗口.Location = New System.Drawing.Point(396, 420)
        Me.Button2关闭窗口.Name = "Button2关闭窗口"
        Me.Button2关闭窗口.Size = New System.Drawing.Size(75, 23)
        Me.Button2关闭窗口.TabIndex = 2
        Me.Button2关闭窗口.Text = "关闭窗口"
        Me.Button2关闭窗口.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(12, 425)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Label1"
        '
        '管理伪原创
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.ImageResources.ImageResources._2
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(736, 455)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button2关闭窗口)
        Me.Controls.Add(Me.Button1保存退出)
        Me.Controls.Add(Me.RichTextBox1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "管理伪原创"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "管理伪原创"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Button1保存退出 As System.Windows.Forms.Button
    Friend WithEvents Button2关闭窗口 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
