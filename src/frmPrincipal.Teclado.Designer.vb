Partial Class frmPrincipal
    Inherits System.Windows.Forms.Form

    Friend WithEvents PanelTeclado As Panel
    Friend WithEvents bt_8 As Button
    Friend WithEvents Button24 As Button
    Friend WithEvents bt_9 As Button
    Friend WithEvents Button25 As Button
    Friend WithEvents bt_6 As Button
    Friend WithEvents Button26 As Button
    Friend WithEvents bt_5 As Button
    Friend WithEvents Button27 As Button
    Friend WithEvents bt_4 As Button
    Friend WithEvents Button28 As Button
    Friend WithEvents bt_1 As Button
    Friend WithEvents bt_2 As Button
    Friend WithEvents bt_3 As Button
    Friend WithEvents bt_7 As Button
    Friend WithEvents Button32 As Button
    Friend WithEvents bt_0 As Button
    Friend WithEvents Button33 As Button
    Friend WithEvents bt_ce As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents Button13 As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents Button14 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents Button15 As Button
    Friend WithEvents Button16 As Button
    Friend WithEvents Button17 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button21 As Button
    Friend WithEvents Button22 As Button
    Friend WithEvents Button34 As Button
    Friend WithEvents Button35 As Button
    Friend WithEvents Button36 As Button
    Friend WithEvents Button23 As Button
    Friend WithEvents Button29 As Button
    Friend WithEvents Button30 As Button
    Friend WithEvents Button31 As Button
    Friend WithEvents Button12 As Button
End Class
