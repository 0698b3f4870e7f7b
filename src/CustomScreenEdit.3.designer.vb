Partial Class CustomScreenEdit
    Inherits Melralin.Solutions.swfrmStandard.swfrmStandard

    Friend WithEvents SwButtonCustom37 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom38 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom39 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom42 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom43 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom44 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom45 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom46 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom47 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom48 As Melralin.Solutions.swWindowControls.swButtonCustom
End Class
