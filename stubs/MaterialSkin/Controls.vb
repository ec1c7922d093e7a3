' Stand-in for MaterialSkin's controls: plain Windows Forms controls with the members src/ sets.
Namespace MaterialSkin.Controls

    ''' <summary>
    ''' Density, Type, HighEmphasis, UseAccentColor, CharacterCasing, Depth and MouseState are
    ''' stored but never read, so this draws as a plain Windows button; MaterialSkin paints its
    ''' button itself according to these settings.
    ''' </summary>
    Public Class MaterialButton
        Inherits Button
        Public Enum MaterialButtonDensity
            [Default]
        End Enum
        Public Enum MaterialButtonType
            Contained
        End Enum
        Public Enum CharacterCasingEnum
            Normal
        End Enum
        Public Property Density As MaterialButtonDensity
        Public Property Type As MaterialButtonType
        Public Property CharacterCasing As CharacterCasingEnum
        Public Property HighEmphasis As Boolean
        Public Property UseAccentColor As Boolean
        Public Property NoAccentTextColor As Color
        Public Property Depth As Integer
        Public Property MouseState As MouseState
        Private iconImage As Image

        Public Sub New()
            ImageAlign = ContentAlignment.MiddleLeft
            TextImageRelation = TextImageRelation.ImageBeforeText
        End Sub

        ' Shown 24 pixels square before the text.
        Public Property Icon As Image
            Get
                Return iconImage
            End Get
            Set(value As Image)
                iconImage = value
                Image = If(value Is Nothing, Nothing, New Bitmap(value, 24, 24))
            End Set
        End Property
    End Class

    Public Class MaterialTextBox2
        Inherits TextBox
        Public Property AnimateReadOnly As Boolean
        ''' <summary>
        ''' The leading and trailing icons and PrefixSuffixText are kept but never drawn here,
        ''' whereas MaterialSkin draws them inside the box.
        ''' </summary>
        Public Property LeadingIcon As Image
        Public Property TrailingIcon As Image
        Public Property PrefixSuffixText As String
        Public Property UseTallSize As Boolean = True
        Public Property LeaveOnEnterKey As Boolean
        Public Property Depth As Integer
        Public Property MouseState As MouseState
        Private ReadOnly hintLabel As New Label With {.ForeColor = Color.Gray, .AutoSize = True, .Location = New Point(1, 1)}

        Public Sub New()
            Controls.Add(hintLabel)
            AddHandler hintLabel.Click, Sub() Focus()
        End Sub

        ' The hint shows in grey while the box is empty.
        Public Property Hint As String
            Get
                Return hintLabel.Text
            End Get
            Set(value As String)
                hintLabel.Text = value
            End Set
        End Property

        Public Property isFocused As Boolean
            Get
                Return Focused
            End Get
            Set(value As Boolean)
                If value Then Focus()
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            hintLabel.Visible = Text = ""
            MyBase.OnTextChanged(e)
        End Sub
    End Class

    Public Class MaterialMultiLineTextBox
        Inherits RichTextBox
        Public Property Depth As Integer
        Public Property MouseState As MouseState

        Public Sub New()
            ScrollBars = RichTextBoxScrollBars.Vertical
        End Sub
    End Class

    Public Class MaterialCheckbox
        Inherits CheckBox
        Public Property Depth As Integer
        Public Property MouseState As MouseState
        Public Property MouseLocation As Point
        Public Property Ripple As Boolean

        ' A read-only box ignores clicks.
        Public Property [ReadOnly] As Boolean
            Get
                Return Not AutoCheck
            End Get
            Set(value As Boolean)
                AutoCheck = Not value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' This is a plain check box with no drawing of its own, unlike MaterialSkin's switch, which
    ''' paints a sliding toggle.
    ''' </summary>
    Public Class MaterialSwitch
        Inherits CheckBox
        Public Property Depth As Integer
        Public Property MouseState As MouseState
        Public Property MouseLocation As Point
        Public Property Ripple As Boolean
    End Class

    Public Class MaterialComboBox
        Inherits ComboBox
        Public Property AutoResize As Boolean
        Public Property UseAccent As Boolean
        Public Property UseTallSize As Boolean = True
        Public Property Depth As Integer
        Public Property MouseState As MouseState
        Private start As Integer = -1

        ' Selects that item when the list already holds it.
        Public Property StartIndex As Integer
            Get
                Return start
            End Get
            Set(value As Integer)
                start = value
                If value < Items.Count Then SelectedIndex = value
            End Set
        End Property

        Public Property Hint As String = ""

        ' Draws each item's text, and the hint in grey while no item, or a blank one, is chosen.
        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 AndAlso GetItemText(Items(e.Index)).Trim <> "" Then
                TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), e.Font, e.Bounds, e.ForeColor, TextFormatFlags.VerticalCenter)
            Else
                TextRenderer.DrawText(e.Graphics, Hint, e.Font, e.Bounds, Color.Gray, TextFormatFlags.VerticalCenter)
            End If
            MyBase.OnDrawItem(e)
        End Sub
    End Class

    Public Class MaterialCard
        Inherits Panel
        Public Property Depth As Integer
        Public Property MouseState As MouseState
    End Class

    Public Class MaterialDivider
        Inherits Control
        Public Property Depth As Integer
        Public Property MouseState As MouseState

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub
    End Class

    Public Class MaterialTabControl
        Inherits TabControl
        Public Property Depth As Integer
        Public Property MouseState As MouseState
    End Class

    ' Value runs 0 to 100; pressing or dragging sets it from the mouse before MouseMove is raised.
    Public Class MaterialSlider
        Inherits Control
        Public Property Depth As Integer
        Public Property MouseState As MouseState
        Public Property ShowValue As Boolean = True
        Private current As Integer

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            Size = New Size(250, 40)
        End Sub

        Public Property Value As Integer
            Get
                Return current
            End Get
            Set(value As Integer)
                current = Math.Max(0, Math.Min(100, value))
                Invalidate()
            End Set
        End Property

        ' The track lies between the text on the left and the value on the right.
        Private Function Track() As Rectangle
            Dim l = If(Text = "", 8, TextRenderer.MeasureText(Text, Font).Width + 12)
            Return New Rectangle(l, Height \ 2, Math.Max(1, Width - l - If(ShowValue, 44, 8)), 0)
        End Function

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            If e.Button = MouseButtons.Left Then Value = CInt((e.X - Track().Left) * 100 / Track().Width)
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            If e.Button = MouseButtons.Left Then Value = CInt((e.X - Track().Left) * 100 / Track().Width)
            MyBase.OnMouseMove(e)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim cs = MaterialSkinManager.Instance.ColorScheme
            Dim t = Track()
            Dim x = t.Left + t.Width * current \ 100
            Dim g = e.Graphics
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            TextRenderer.DrawText(g, Text, Font, New Rectangle(0, 0, t.Left, Height), ForeColor, TextFormatFlags.VerticalCenter)
            If ShowValue Then TextRenderer.DrawText(g, CStr(current), Font, New Rectangle(t.Right + 8, 0, 40, Height), ForeColor, TextFormatFlags.VerticalCenter)
            Using p As New Pen(cs.LightPrimaryColor, 4)
                g.DrawLine(p, t.Left, t.Top, t.Right, t.Top)
                p.Color = cs.PrimaryColor
                g.DrawLine(p, t.Left, t.Top, x, t.Top)
            End Using
            Using b As New SolidBrush(cs.AccentColor)
                g.FillEllipse(b, x - 8, t.Top - 8, 16, 16)
            End Using
        End Sub
    End Class

End Namespace
