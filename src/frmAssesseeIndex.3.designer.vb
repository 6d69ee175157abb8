Partial Class frmAssesseeIndex
    Inherits System.Windows.Forms.Form

End Class
