<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class keySimu2Gen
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
        Me.HomeBtn = New MaterialSkin.Controls.MaterialButton()
        Me.BackBtn = New MaterialSkin.Controls.MaterialButton()
        Me.MulBtn = New MaterialSkin.Controls.MaterialButton()
        Me.LSBtn = New MaterialSkin.Controls.MaterialButton()
        Me.MuteBtn = New MaterialSkin.Controls.MaterialButton()
        Me.VolPBtn = New MaterialSkin.Controls.MaterialButton()
        Me.VolMBtn = New MaterialSkin.Controls.MaterialButton()
        Me.SuspendLayout()
        '
        'HomeBtn
        '
        Me.HomeBtn.AutoSize = False
        Me.HomeBtn.HighEmphasis = True
        Me.HomeBtn.Icon = My.Resources.Resources.check
        Me.HomeBtn.Location = New System.Drawing.Point(24, 40)
        Me.HomeBtn.MouseState = MaterialSkin.MouseState.HOVER
        Me.HomeBtn.Name = "HomeBtn"
        Me.HomeBtn.Size = New System.Drawing.Size(104, 36)
        Me.HomeBtn.TabIndex = 0
        Me.HomeBtn.Text = "主页键"
        '
        'BackBtn
        '
        Me.BackBtn.AutoSize = False
        Me.BackBtn.HighEmphasis = True
        Me.BackBtn.Icon = My.Resources.Resources.check
        Me.BackBtn.Location = New System.Drawing.Point(140, 40)
        Me.BackBtn.MouseState = MaterialSkin.MouseState.HOVER
        Me.BackBtn.Name = "BackBtn"
        Me.BackBtn.Size = New System.Drawing.Size(104, 36)
        Me.BackBtn.TabIndex = 1
        Me.BackBtn.Text = "返回键"
        '
        'MulBtn
        '
        Me.MulBtn.AutoSize = False
        Me.MulBtn.HighEmphasis = True
        Me.MulBtn.Icon = My.Resources.Resources.check
        Me.MulBtn.Location = New System.Drawing.Point(256, 40)
        Me.MulBtn.MouseState = MaterialSkin.MouseState.HOVER
        Me.MulBtn.Name = "MulBtn"
        Me.MulBtn.Size = New System.Drawing.Size(104, 36)
        Me.MulBtn.TabIndex = 2
        Me.MulBtn.Text = "多任务键"
        '
        'LSBtn
        '
        Me.LSBtn.AutoSize = False
        Me.LSBtn.HighEmphasis = True
        Me.LSBtn.Icon = My.Resources.Resources.check
        Me.LSBtn.Location = New System.Drawing.Point(24, 88)
        Me.LSBtn.MouseState = MaterialSkin.MouseState.HOVER
        Me.LSBtn.Name = "LSBtn"
        Me.LSBtn.Size = New System.Drawing.Size(104, 36)
        Me.LSBtn.TabIndex = 3
        Me.LSBtn.Text = "电源键"
        '
        'MuteBtn
        '
        Me.MuteBtn.AutoSize = False
        Me.MuteBtn.HighEmphasis = True
        Me.MuteBtn.Icon = My.Resources.Resources.check
        Me.MuteBtn.Location = New System.Drawing.Point(140, 88)
        Me.MuteBtn.MouseState = MaterialSkin.MouseState.HOVER
        Me.MuteBtn.Name = "MuteBtn"
        Me.MuteBtn.Size = New System.Drawing.Size(104, 36)
        Me.MuteBtn.TabIndex = 4
        Me.MuteBtn.Text = "静音"
        '
        'VolPBtn
        '
        Me.VolPBtn.AutoSize = False
        Me.VolPBtn.HighEmphasis = True
        Me.VolPBtn.Icon = My.Resources.Resources.check
        Me.VolPBtn.Location = New System.Drawing.Point(256, 88)
        Me.VolPBtn.MouseState = MaterialSkin.MouseState.HOVER
        Me.VolPBtn.Name = "VolPBtn"
        Me.VolPBtn.Size = New System.Drawing.Size(104, 36)
        Me.VolPBtn.TabIndex = 5
        Me.VolPBtn.Text = "音量+"
        '
        'VolMBtn
        '
        Me.VolMBtn.AutoSize = False
        Me.VolMBtn.HighEmphasis = True
        Me.VolMBtn.Icon = My.Resources.Resources.check
        Me.VolMBtn.Location = New System.Drawing.Point(24, 136)
        Me.VolMBtn.MouseState = MaterialSkin.MouseState.HOVER
        Me.VolMBtn.Name = "VolMBtn"
        Me.VolMBtn.Size = New System.Drawing.Size(104, 36)
        Me.VolMBtn.TabIndex = 6
        Me.VolMBtn.Text = "音量-"
        '
        'keySimu2Gen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ClientSize = New System.Drawing.Size(384, 192)
        Me.Controls.Add(Me.VolMBtn)
        Me.Controls.Add(Me.VolPBtn)
        Me.Controls.Add(Me.MuteBtn)
        Me.Controls.Add(Me.LSBtn)
        Me.Controls.Add(Me.MulBtn)
        Me.Controls.Add(Me.BackBtn)
        Me.Controls.Add(Me.HomeBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.FormStyle = MaterialSkin.Controls.MaterialForm.FormStyles.ActionBar_None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "keySimu2Gen"
        Me.Padding = New System.Windows.Forms.Padding(3, 26, 3, 3)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "按键模拟"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents HomeBtn As MaterialSkin.Controls.MaterialButton
    Friend WithEvents BackBtn As MaterialSkin.Controls.MaterialButton
    Friend WithEvents MulBtn As MaterialSkin.Controls.MaterialButton
    Friend WithEvents LSBtn As MaterialSkin.Controls.MaterialButton
    Friend WithEvents MuteBtn As MaterialSkin.Controls.MaterialButton
    Friend WithEvents VolPBtn As MaterialSkin.Controls.MaterialButton
    Friend WithEvents VolMBtn As MaterialSkin.Controls.MaterialButton
End Class
