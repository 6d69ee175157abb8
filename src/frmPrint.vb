'Placeholder until printing is written (issue 5).
Public Class frmPrint
    Inherits System.Windows.Forms.Form
End Class
