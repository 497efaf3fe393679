Partial Class form2
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Private WithEvents bgSlot4 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Private WithEvents bgSlot5 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup

End Class
