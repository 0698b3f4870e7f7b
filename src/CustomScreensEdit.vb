''' <summary>
''' Declares no members here, so its behavior comes from the inherited swfrmStandardSave base.
''' </summary>
Public Class CustomScreensEdit
    Inherits melralin.solutions.swfrmStandardSave.swfrmStandardSave

End Class
