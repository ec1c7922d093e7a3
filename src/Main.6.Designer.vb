Partial Class Main
    Inherits MaterialSkin.Controls.MaterialForm

    Friend WithEvents ChangeOpaPlus As MaterialSkin.Controls.MaterialButton
    Friend WithEvents ChangeOpaMinus As MaterialSkin.Controls.MaterialButton
End Class
