' Stand-in for MaterialSkin's colour scheme and skin manager.
Namespace MaterialSkin

    Public Enum MouseState
        HOVER
        OUT
    End Enum

    ' Each value is its colour as 0xRRGGBB.
    Public Enum Primary
        BlueGrey200 = &HB0BEC5
        BlueGrey800 = &H37474F
        BlueGrey900 = &H263238
        Teal200 = &H80CBC4
        Teal700 = &H796B
        Teal800 = &H695C
        Indigo200 = &H9FA8DA
        Indigo500 = &H3F51B5
        Indigo700 = &H303F9F
    End Enum

    Public Enum Accent
        LightBlue200 = &H40C4FF
        DeepOrange200 = &HFF6E40
        Pink200 = &HFF4081
    End Enum

    Public Enum TextShade
        WHITE = &HFFFFFF
    End Enum

    Public Class ColorScheme
        Public ReadOnly PrimaryColor, DarkPrimaryColor, LightPrimaryColor, AccentColor, TextColor As Color

        ' Colours are 0xRRGGBB. RGB(x, y, z) is z * 65536 + y * 256 + x, so the callers' RGB
        ' calls give blue first: RGB(64, 78, 231) is red 231, green 78, blue 64.
        Public Sub New(primary As Integer, darkPrimary As Integer, lightPrimary As Integer, accent As Integer, textShade As TextShade)
            PrimaryColor = Color.FromArgb(primary Or &HFF000000)
            DarkPrimaryColor = Color.FromArgb(darkPrimary Or &HFF000000)
            LightPrimaryColor = Color.FromArgb(lightPrimary Or &HFF000000)
            AccentColor = Color.FromArgb(accent Or &HFF000000)
            TextColor = Color.FromArgb(textShade Or &HFF000000)
        End Sub
    End Class

    Public Class MaterialSkinManager
        Public Shared ReadOnly Property Instance As New MaterialSkinManager
        Private scheme As New ColorScheme(Primary.Indigo500, Primary.Indigo700, Primary.Indigo200, Accent.Pink200, TextShade.WHITE)

        ' Setting a scheme repaints every open form in its colours.
        Public Property ColorScheme As ColorScheme
            Get
                Return scheme
            End Get
            Set(value As ColorScheme)
                scheme = value
                For Each f As Form In Application.OpenForms
                    Repaint(f)
                Next
            End Set
        End Property

        Private Shared Sub Repaint(c As Control)
            c.Invalidate()
            For Each child As Control In c.Controls
                Repaint(child)
            Next
        End Sub
    End Class

End Namespace
