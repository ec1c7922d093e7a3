<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class softSimu2Gen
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
        Me.Pkg = New MaterialSkin.Controls.MaterialTextBox2()
        Me.OpenBtn = New MaterialSkin.Controls.MaterialButton()
        Me.StopBtn = New MaterialSkin.Controls.MaterialButton()
        Me.ClearBtn = New MaterialSkin.Controls.MaterialButton()
        Me.SuspendLayout()
        '
        'Pkg
        '
        Me.Pkg.Font = New System.Drawing.Font("微软雅黑", 18.0!)
        Me.Pkg.Hint = "包名"
        Me.Pkg.Location = New System.Drawing.Point(24, 40)
        Me.Pkg.MouseState = MaterialSkin.MouseState.OUT
        Me.Pkg.Name = "Pkg"
        Me.Pkg.Size = New System.Drawing.Size(336, 48)
        Me.Pkg.TabIndex = 0
        '
        'OpenBtn
        '
        Me.OpenBtn.AutoSize = False
        Me.OpenBtn.HighEmphasis = True
        Me.OpenBtn.Icon = My.Resources.Resources.check
        Me.OpenBtn.Location = New System.Drawing.Point(24, 96)
        Me.OpenBtn.MouseState = MaterialSkin.MouseState.HOVER
        Me.OpenBtn.Name = "OpenBtn"
        Me.OpenBtn.Size = New System.Drawing.Size(104, 36)
        Me.OpenBtn.TabIndex = 1
        Me.OpenBtn.Text = "打开"
        '
        'StopBtn
        '
        Me.StopBtn.AutoSize = False
        Me.StopBtn.HighEmphasis = True
        Me.StopBtn.Icon = My.Resources.Resources.check
        Me.StopBtn.Location = New System.Drawing.Point(140, 96)
        Me.StopBtn.MouseState = MaterialSkin.MouseState.HOVER
        Me.StopBtn.Name = "StopBtn"
        Me.StopBtn.Size = New System.Drawing.Size(104, 36)
        Me.StopBtn.TabIndex = 2
        Me.StopBtn.Text = "强制停止"
        '
        'ClearBtn
        '
        Me.ClearBtn.AutoSize = False
        Me.ClearBtn.HighEmphasis = True
        Me.ClearBtn.Icon = My.Resources.Resources.check
        Me.ClearBtn.Location = New System.Drawing.Point(256, 96)
        Me.ClearBtn.MouseState = MaterialSkin.MouseState.HOVER
        Me.ClearBtn.Name = "ClearBtn"
        Me.ClearBtn.Size = New System.Drawing.Size(104, 36)
        Me.ClearBtn.TabIndex = 3
        Me.ClearBtn.Text = "清除数据"
        '
        'softSimu2Gen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ClientSize = New System.Drawing.Size(384, 152)
        Me.Controls.Add(Me.ClearBtn)
        Me.Controls.Add(Me.StopBtn)
        Me.Controls.Add(Me.OpenBtn)
        Me.Controls.Add(Me.Pkg)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.FormStyle = MaterialSkin.Controls.MaterialForm.FormStyles.ActionBar_None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "softSimu2Gen"
        Me.Padding = New System.Windows.Forms.Padding(3, 26, 3, 3)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "软件控制"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Pkg As MaterialSkin.Controls.MaterialTextBox2
    Friend WithEvents OpenBtn As MaterialSkin.Controls.MaterialButton
    Friend WithEvents StopBtn As MaterialSkin.Controls.MaterialButton
    Friend WithEvents ClearBtn As MaterialSkin.Controls.MaterialButton
End Class
