<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class sysCtl2Gen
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
        Me.RebootBtn = New MaterialSkin.Controls.MaterialButton()
        Me.PowerBtn = New MaterialSkin.Controls.MaterialButton()
        Me.RecBtn = New MaterialSkin.Controls.MaterialButton()
        Me.FBBtn = New MaterialSkin.Controls.MaterialButton()
        Me.SCBtn = New MaterialSkin.Controls.MaterialButton()
        Me.SuspendLayout()
        '
        'RebootBtn
        '
        Me.RebootBtn.AutoSize = False
        Me.RebootBtn.HighEmphasis = True
        Me.RebootBtn.Icon = My.Resources.Resources.check
        Me.RebootBtn.Location = New System.Drawing.Point(24, 40)
        Me.RebootBtn.MouseState = MaterialSkin.MouseState.HOVER
        Me.RebootBtn.Name = "RebootBtn"
        Me.RebootBtn.Size = New System.Drawing.Size(104, 36)
        Me.RebootBtn.TabIndex = 0
        Me.RebootBtn.Text = "重启"
        '
        'PowerBtn
        '
        Me.PowerBtn.AutoSize = False
        Me.PowerBtn.HighEmphasis = True
        Me.PowerBtn.Icon = My.Resources.Resources.check
        Me.PowerBtn.Location = New System.Drawing.Point(140, 40)
        Me.PowerBtn.MouseState = MaterialSkin.MouseState.HOVER
        Me.PowerBtn.Name = "PowerBtn"
        Me.PowerBtn.Size = New System.Drawing.Size(104, 36)
        Me.PowerBtn.TabIndex = 1
        Me.PowerBtn.Text = "关机"
        '
        'RecBtn
        '
        Me.RecBtn.AutoSize = False
        Me.RecBtn.HighEmphasis = True
        Me.RecBtn.Icon = My.Resources.Resources.check
        Me.RecBtn.Location = New System.Drawing.Point(256, 40)
        Me.RecBtn.MouseState = MaterialSkin.MouseState.HOVER
        Me.RecBtn.Name = "RecBtn"
        Me.RecBtn.Size = New System.Drawing.Size(104, 36)
        Me.RecBtn.TabIndex = 2
        Me.RecBtn.Text = "Recovery"
        '
        'FBBtn
        '
        Me.FBBtn.AutoSize = False
        Me.FBBtn.HighEmphasis = True
        Me.FBBtn.Icon = My.Resources.Resources.check
        Me.FBBtn.Location = New System.Drawing.Point(24, 88)
        Me.FBBtn.MouseState = MaterialSkin.MouseState.HOVER
        Me.FBBtn.Name = "FBBtn"
        Me.FBBtn.Size = New System.Drawing.Size(104, 36)
        Me.FBBtn.TabIndex = 3
        Me.FBBtn.Text = "Fastboot"
        '
        'SCBtn
        '
        Me.SCBtn.AutoSize = False
        Me.SCBtn.HighEmphasis = True
        Me.SCBtn.Icon = My.Resources.Resources.check
        Me.SCBtn.Location = New System.Drawing.Point(140, 88)
        Me.SCBtn.MouseState = MaterialSkin.MouseState.HOVER
        Me.SCBtn.Name = "SCBtn"
        Me.SCBtn.Size = New System.Drawing.Size(104, 36)
        Me.SCBtn.TabIndex = 4
        Me.SCBtn.Text = "截图"
        '
        'sysCtl2Gen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ClientSize = New System.Drawing.Size(384, 144)
        Me.Controls.Add(Me.SCBtn)
        Me.Controls.Add(Me.FBBtn)
        Me.Controls.Add(Me.RecBtn)
        Me.Controls.Add(Me.PowerBtn)
        Me.Controls.Add(Me.RebootBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.FormStyle = MaterialSkin.Controls.MaterialForm.FormStyles.ActionBar_None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "sysCtl2Gen"
        Me.Padding = New System.Windows.Forms.Padding(3, 26, 3, 3)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "系统控制"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RebootBtn As MaterialSkin.Controls.MaterialButton
    Friend WithEvents PowerBtn As MaterialSkin.Controls.MaterialButton
    Friend WithEvents RecBtn As MaterialSkin.Controls.MaterialButton
    Friend WithEvents FBBtn As MaterialSkin.Controls.MaterialButton
    Friend WithEvents SCBtn As MaterialSkin.Controls.MaterialButton
End Class
