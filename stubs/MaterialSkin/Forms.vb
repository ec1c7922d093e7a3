' Stand-in for MaterialSkin's forms: MaterialForm, MaterialDialog and MaterialSnackBar.
Namespace MaterialSkin.Controls

    ' Keeps the window's own title bar and paints a header in the skin manager's colours: a
    ' 24-pixel status strip in the dark primary and, for ActionBar_48, a 40-pixel bar in the
    ' primary holding the form's Text. Padding.Top (26 or 64 in the designer) keeps controls below.
    Public Class MaterialForm
        Inherits Form
        Public Enum FormStyles
            ActionBar_None
            ActionBar_48
        End Enum
        Public Property FormStyle As FormStyles = FormStyles.ActionBar_48
        Public Property Sizable As Boolean = True
        Public Property DrawerTabControl As MaterialTabControl
        Public Property DrawerWidth As Integer
        Public Property DrawerIndicatorWidth As Integer
        Public Property DrawerAutoHide As Boolean
        Public Property DrawerIsOpen As Boolean
        Public Property DrawerHighlightWithAccent As Boolean
        Public Property DrawerShowIconsWhenHidden As Boolean

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public ReadOnly Property SkinManager As MaterialSkinManager
            Get
                Return MaterialSkinManager.Instance
            End Get
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim cs = SkinManager.ColorScheme
            Using b As New SolidBrush(cs.DarkPrimaryColor), f As New Font(Font.FontFamily, 12)
                e.Graphics.FillRectangle(b, 0, 0, ClientSize.Width, 24)
                If FormStyle = FormStyles.ActionBar_48 Then
                    b.Color = cs.PrimaryColor
                    e.Graphics.FillRectangle(b, 0, 24, ClientSize.Width, 40)
                    TextRenderer.DrawText(e.Graphics, Text, f, New Rectangle(16, 24, ClientSize.Width - 16, 40), cs.TextColor, TextFormatFlags.VerticalCenter)
                End If
            End Using
        End Sub
    End Class

    ' Modal: the title, the text and buttons named OkButton (DialogResult.OK) and, when asked for,
    ' CancelButton2 (DialogResult.Cancel). Closing the window also gives Cancel.
    Public Class MaterialDialog
        Inherits Form

        Public Sub New(parent As Form, title As String, text As String, okText As String, showCancel As Boolean, cancelText As String)
            Me.Text = title
            FormBorderStyle = FormBorderStyle.FixedDialog
            MaximizeBox = False
            MinimizeBox = False
            ShowInTaskbar = False
            StartPosition = If(parent Is Nothing, FormStartPosition.CenterScreen, FormStartPosition.CenterParent)
            BackColor = Color.White
            Dim head As New Label With {.Text = title, .Font = New Font(Font.FontFamily, 13, FontStyle.Bold), .AutoSize = True, .Location = New Point(24, 16)}
            Dim body As New Label With {.Text = text, .Location = New Point(24, 56), .Size = TextRenderer.MeasureText(text, Font, New Size(420, 0), TextFormatFlags.WordBreak) + New Size(4, 4)}
            Controls.AddRange({head, body})
            Dim ok = NewButton("OkButton", okText, DialogResult.OK)
            Dim no = If(showCancel, NewButton("CancelButton2", cancelText, DialogResult.Cancel), Nothing)
            Dim bw = ok.Width + If(no Is Nothing, 0, no.Width + 8)
            ClientSize = New Size(Math.Max(Math.Max(head.PreferredWidth, body.Width), bw) + 48, body.Bottom + 76)
            ok.Location = New Point(ClientSize.Width - 24 - ok.Width, ClientSize.Height - 52)
            AcceptButton = ok
            If no IsNot Nothing Then
                no.Location = New Point(ok.Left - 8 - no.Width, ok.Top)
                CancelButton = no
            End If
        End Sub

        Private Function NewButton(name As String, text As String, result As DialogResult) As Button
            Dim b As New Button With {.Name = name, .Text = text, .DialogResult = result, .Height = 36}
            b.Width = Math.Max(88, TextRenderer.MeasureText(text, b.Font).Width + 24)
            Controls.Add(b)
            Return b
        End Function
    End Class

    ' A borderless strip with the text near the bottom of its owner, closed after duration ms.
    Public Class MaterialSnackBar
        Inherits Form
        Private WithEvents Timer As New Timer

        Public Sub New(text As String, duration As Integer)
            Me.Text = text
            FormBorderStyle = FormBorderStyle.None
            ShowInTaskbar = False
            StartPosition = FormStartPosition.Manual
            BackColor = Color.FromArgb(50, 50, 50)
            Dim l As New Label With {.Text = text, .ForeColor = Color.White, .AutoSize = True, .Location = New Point(16, 16)}
            Controls.Add(l)
            Size = New Size(Math.Max(240, l.PreferredWidth + 32), 48)
            Timer.Interval = Math.Max(1, duration)
        End Sub

        Protected Overrides ReadOnly Property ShowWithoutActivation As Boolean
            Get
                Return True
            End Get
        End Property

        ' Runs on the owner's thread, so a snackbar asked for by a worker thread still closes.
        Public Shadows Sub Show(owner As Form)
            If owner.InvokeRequired Then
                owner.BeginInvoke(Sub() Show(owner))
                Return
            End If
            Location = New Point(owner.Left + (owner.Width - Width) \ 2, owner.Bottom - Height - 24)
            MyBase.Show(owner)
            Timer.Start()
        End Sub

        ' Disposed rather than closed: Mono ignores Close() while a modal dialog's loop runs.
        Private Sub Expire(sender As Object, e As EventArgs) Handles Timer.Tick
            Timer.Stop()
            Dispose()
        End Sub
    End Class

End Namespace
