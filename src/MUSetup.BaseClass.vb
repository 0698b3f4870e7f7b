Partial Class MUSetup
    Inherits melralin.solutions.swfrmStandardSave.swfrmStandardSave

End Class
