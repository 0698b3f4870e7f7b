Partial Public Class CustomScreenEdit
    Inherits Melralin.Solutions.swfrmStandard.swfrmStandard

    Friend WithEvents SwButtonCustom41 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom1 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom24 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom25 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom26 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom27 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom28 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom29 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom30 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom31 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom32 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom33 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom34 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom35 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom36 As Melralin.Solutions.swWindowControls.swButtonCustom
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
