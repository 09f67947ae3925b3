Partial Class cTest
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblTest65 As Label
    Friend WithEvents lblTest64 As Label
    Friend WithEvents lblTest63 As Label
    Friend WithEvents lblTest62 As Label
    Friend WithEvents lblTest61 As Label
    Friend WithEvents lblTest60 As Label
    Friend WithEvents lblTest59 As Label
    Friend WithEvents lblTest58 As Label
    Friend WithEvents lblTest57 As Label
    Friend WithEvents lblTest56 As Label
    Friend WithEvents lblTest55 As Label
    Friend WithEvents lblTest54 As Label
    Friend WithEvents lblTest53 As Label
    Friend WithEvents lblTest52 As Label
    Friend WithEvents lblTest51 As Label
    Friend WithEvents lblTest50 As Label
    Friend WithEvents lblTest49 As Label
    Friend WithEvents lblTest48 As Label
    Friend WithEvents lblTest47 As Label
    Friend WithEvents lblTest46 As Label
    Friend WithEvents lblTest45 As Label
    Friend WithEvents lblTest44 As Label
    Friend WithEvents lblTest43 As Label
    Friend WithEvents lblTest42 As Label
    Friend WithEvents lblTest41 As Label
    Friend WithEvents lblTest40 As Label
    Friend WithEvents lblTest39 As Label
    Friend WithEvents lblTest38 As Label
    Friend WithEvents lblTest37 As Label
    Friend WithEvents lblTest36 As Label
    Friend WithEvents lblTest35 As Label
    Friend WithEvents lblTest34 As Label
    Friend WithEvents lblTest33 As Label
    Friend WithEvents lblTest32 As Label
    Friend WithEvents lblTest31 As Label
    Friend WithEvents lblTest30 As Label
    Friend WithEvents lblTest29 As Label
    Friend WithEvents lblTest28 As Label
    Friend WithEvents lblTest27 As Label
    Friend WithEvents lblTest26 As Label
    Friend WithEvents lblTest25 As Label
    Friend WithEvents lblTest24 As Label
    Friend WithEvents lblTest23 As Label
End Class
