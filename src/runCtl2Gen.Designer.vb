<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class runCtl2Gen
    Inherits MaterialSkin.Controls.MaterialForm

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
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

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Secs = New MaterialSkin.Controls.MaterialTextBox2()
        Me.DelayBtn = New MaterialSkin.Controls.MaterialButton()
        Me.PauseBtn = New MaterialSkin.Controls.MaterialButton()
        Me.SuspendLayout()
        '
        'Secs
        '
        Me.Secs.Font = New System.Drawing.Font("微软雅黑", 18.0!)
        Me.Secs.Hint = "秒数"
        Me.Secs.Location = New System.Drawing.Point(24, 40)
        Me.Secs.MouseState = MaterialSkin.MouseState.OUT
        Me.Secs.Name = "Secs"
        Me.Secs.Size = New System.Drawing.Size(104, 48)
        Me.Secs.TabIndex = 0
        '
        'DelayBtn
        '
        Me.DelayBtn.AutoSize = False
        Me.DelayBtn.HighEmphasis = True
        Me.DelayBtn.Icon = My.Resources.Resources.check
        Me.DelayBtn.Location = New System.Drawing.Point(140, 46)
        Me.DelayBtn.MouseState = MaterialSkin.MouseState.HOVER
        Me.DelayBtn.Name = "DelayBtn"
        Me.DelayBtn.Size = New System.Drawing.Size(104, 36)
        Me.DelayBtn.TabIndex = 1
        Me.DelayBtn.Text = "延时"
        '
        'PauseBtn
        '
        Me.PauseBtn.AutoSize = False
        Me.PauseBtn.HighEmphasis = True
        Me.PauseBtn.Icon = My.Resources.Resources.check
        Me.PauseBtn.Location = New System.Drawing.Point(256, 46)
        Me.PauseBtn.MouseState = MaterialSkin.MouseState.HOVER
        Me.PauseBtn.Name = "PauseBtn"
        Me.PauseBtn.Size = New System.Drawing.Size(104, 36)
        Me.PauseBtn.TabIndex = 2
        Me.PauseBtn.Text = "按键继续"
        '
        'runCtl2Gen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ClientSize = New System.Drawing.Size(384, 104)
        Me.Controls.Add(Me.PauseBtn)
        Me.Controls.Add(Me.DelayBtn)
        Me.Controls.Add(Me.Secs)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.FormStyle = MaterialSkin.Controls.MaterialForm.FormStyles.ActionBar_None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "runCtl2Gen"
        Me.Padding = New System.Windows.Forms.Padding(3, 26, 3, 3)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "脚本控制"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Secs As MaterialSkin.Controls.MaterialTextBox2
    Friend WithEvents DelayBtn As MaterialSkin.Controls.MaterialButton
    Friend WithEvents PauseBtn As MaterialSkin.Controls.MaterialButton
End Class
