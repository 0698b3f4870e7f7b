Partial Class CustomScreenEdit
    Inherits melralin.solutions.swfrmStandard.swfrmStandard

    Friend WithEvents SwButtonCustom10 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom11 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom12 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom13 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom14 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom15 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom16 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom17 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom18 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom19 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom20 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom21 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom22 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom23 As Melralin.Solutions.swWindowControls.swButtonCustom
    Friend WithEvents SwButtonCustom40 As Melralin.Solutions.swWindowControls.swButtonCustom
End Class
