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
End Class
