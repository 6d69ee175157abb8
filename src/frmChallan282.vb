'Placeholder until the form is written (issue 7): only the members frmMDIParent uses.
Public Class frmChallan282
    Inherits System.Windows.Forms.Form
    Friend lblAssesseeNo As New Label
    Friend btnBankMaster As New Button
    Friend btnDelete As New Button
    Friend btnNew As New Button
    Friend btnPreview As New Button
    Friend btnPrint As New Button
    Friend btnPrintCheque As New Button
    Friend btnRefresh As New Button
    Friend btnEPayment As New Button
    Friend btnEPaymentWeb As New Button
End Class
