<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class TouchSimuCtl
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
        Me.TapX = New MaterialSkin.Controls.MaterialTextBox2()
        Me.TapY = New MaterialSkin.Controls.MaterialTextBox2()
        Me.SwipeX1 = New MaterialSkin.Controls.MaterialTextBox2()
        Me.SwipeY1 = New MaterialSkin.Controls.MaterialTextBox2()
        Me.SwipeX2 = New MaterialSkin.Controls.MaterialTextBox2()
        Me.SwipeY2 = New MaterialSkin.Controls.MaterialTextBox2()
        Me.SwipeMs = New MaterialSkin.Controls.MaterialTextBox2()
        Me.TapBtn = New MaterialSkin.Controls.MaterialButton()
        Me.SwipeBtn = New MaterialSkin.Controls.MaterialButton()
        Me.SuspendLayout()
        '
        'TapX
        '
        Me.TapX.Font = New System.Drawing.Font("微软雅黑", 18.0!)
        Me.TapX.Hint = "X"
        Me.TapX.Location = New System.Drawing.Point(24, 40)
        Me.TapX.MouseState = MaterialSkin.MouseState.OUT
        Me.TapX.Name = "TapX"
        Me.TapX.Size = New System.Drawing.Size(96, 48)
        Me.TapX.TabIndex = 0
        '
        'TapY
        '
        Me.TapY.Font = New System.Drawing.Font("微软雅黑", 18.0!)
        Me.TapY.Hint = "Y"
        Me.TapY.Location = New System.Drawing.Point(128, 40)
        Me.TapY.MouseState = MaterialSkin.MouseState.OUT
        Me.TapY.Name = "TapY"
        Me.TapY.Size = New System.Drawing.Size(96, 48)
        Me.TapY.TabIndex = 1
        '
        'TapBtn
        '
        Me.TapBtn.AutoSize = False
        Me.TapBtn.HighEmphasis = True
        Me.TapBtn.Icon = My.Resources.Resources.check
        Me.TapBtn.Location = New System.Drawing.Point(240, 46)
        Me.TapBtn.MouseState = MaterialSkin.MouseState.HOVER
        Me.TapBtn.Name = "TapBtn"
        Me.TapBtn.Size = New System.Drawing.Size(104, 36)
        Me.TapBtn.TabIndex = 2
        Me.TapBtn.Text = "点击"
        '
        'SwipeX1
        '
        Me.SwipeX1.Font = New System.Drawing.Font("微软雅黑", 18.0!)
        Me.SwipeX1.Hint = "起点X"
        Me.SwipeX1.Location = New System.Drawing.Point(24, 104)
        Me.SwipeX1.MouseState = MaterialSkin.MouseState.OUT
        Me.SwipeX1.Name = "SwipeX1"
        Me.SwipeX1.Size = New System.Drawing.Size(96, 48)
        Me.SwipeX1.TabIndex = 3
        '
        'SwipeY1
        '
        Me.SwipeY1.Font = New System.Drawing.Font("微软雅黑", 18.0!)
        Me.SwipeY1.Hint = "起点Y"
        Me.SwipeY1.Location = New System.Drawing.Point(128, 104)
        Me.SwipeY1.MouseState = MaterialSkin.MouseState.OUT
        Me.SwipeY1.Name = "SwipeY1"
        Me.SwipeY1.Size = New System.Drawing.Size(96, 48)
        Me.SwipeY1.TabIndex = 4
        '
        'SwipeX2
        '
        Me.SwipeX2.Font = New System.Drawing.Font("微软雅黑", 18.0!)
        Me.SwipeX2.Hint = "终点X"
        Me.SwipeX2.Location = New System.Drawing.Point(24, 160)
        Me.SwipeX2.MouseState = MaterialSkin.MouseState.OUT
        Me.SwipeX2.Name = "SwipeX2"
        Me.SwipeX2.Size = New System.Drawing.Size(96, 48)
        Me.SwipeX2.TabIndex = 5
        '
        'SwipeY2
        '
        Me.SwipeY2.Font = New System.Drawing.Font("微软雅黑", 18.0!)
        Me.SwipeY2.Hint = "终点Y"
        Me.SwipeY2.Location = New System.Drawing.Point(128, 160)
        Me.SwipeY2.MouseState = MaterialSkin.MouseState.OUT
        Me.SwipeY2.Name = "SwipeY2"
        Me.SwipeY2.Size = New System.Drawing.Size(96, 48)
        Me.SwipeY2.TabIndex = 6
        '
        'SwipeMs
        '
        Me.SwipeMs.Font = New System.Drawing.Font("微软雅黑", 18.0!)
        Me.SwipeMs.Hint = "时长ms"
        Me.SwipeMs.Location = New System.Drawing.Point(24, 216)
        Me.SwipeMs.MouseState = MaterialSkin.MouseState.OUT
        Me.SwipeMs.Name = "SwipeMs"
        Me.SwipeMs.Size = New System.Drawing.Size(200, 48)
        Me.SwipeMs.TabIndex = 7
        '
        'SwipeBtn
        '
        Me.SwipeBtn.AutoSize = False
        Me.SwipeBtn.HighEmphasis = True
        Me.SwipeBtn.Icon = My.Resources.Resources.check
        Me.SwipeBtn.Location = New System.Drawing.Point(240, 222)
        Me.SwipeBtn.MouseState = MaterialSkin.MouseState.HOVER
        Me.SwipeBtn.Name = "SwipeBtn"
        Me.SwipeBtn.Size = New System.Drawing.Size(104, 36)
        Me.SwipeBtn.TabIndex = 8
        Me.SwipeBtn.Text = "滑动"
        '
        'TouchSimuCtl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ClientSize = New System.Drawing.Size(368, 280)
        Me.Controls.Add(Me.SwipeBtn)
        Me.Controls.Add(Me.SwipeMs)
        Me.Controls.Add(Me.SwipeY2)
        Me.Controls.Add(Me.SwipeX2)
        Me.Controls.Add(Me.SwipeY1)
        Me.Controls.Add(Me.SwipeX1)
        Me.Controls.Add(Me.TapBtn)
        Me.Controls.Add(Me.TapY)
        Me.Controls.Add(Me.TapX)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.FormStyle = MaterialSkin.Controls.MaterialForm.FormStyles.ActionBar_None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TouchSimuCtl"
        Me.Padding = New System.Windows.Forms.Padding(3, 26, 3, 3)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "触摸模拟"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TapX As MaterialSkin.Controls.MaterialTextBox2
    Friend WithEvents TapY As MaterialSkin.Controls.MaterialTextBox2
    Friend WithEvents SwipeX1 As MaterialSkin.Controls.MaterialTextBox2
    Friend WithEvents SwipeY1 As MaterialSkin.Controls.MaterialTextBox2
    Friend WithEvents SwipeX2 As MaterialSkin.Controls.MaterialTextBox2
    Friend WithEvents SwipeY2 As MaterialSkin.Controls.MaterialTextBox2
    Friend WithEvents SwipeMs As MaterialSkin.Controls.MaterialTextBox2
    Friend WithEvents TapBtn As MaterialSkin.Controls.MaterialButton
    Friend WithEvents SwipeBtn As MaterialSkin.Controls.MaterialButton
End Class
