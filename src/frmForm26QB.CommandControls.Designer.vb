Partial Class frmForm26QB
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtTop As System.Windows.Forms.TextBox
    Friend WithEvents txtLeft As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblFY As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnEPaymentSubSequent As System.Windows.Forms.Button
    Friend WithEvents btnEPayment As System.Windows.Forms.Button
    Friend WithEvents btnPreviewPrintTable As System.Windows.Forms.Button
    Friend WithEvents btnDemandPayment As System.Windows.Forms.Button
    Friend WithEvents lbl26QBOnlineCorrection As System.Windows.Forms.LinkLabel
    Friend WithEvents btnCalculateInterest As System.Windows.Forms.Button
    Friend WithEvents grpInterest As System.Windows.Forms.GroupBox
    Friend WithEvents grpCloseInterestCalculation As System.Windows.Forms.Button
    Friend WithEvents btnExportInterest As System.Windows.Forms.Button
    Friend WithEvents btnPreviewPrintInterest As System.Windows.Forms.Button
    Friend WithEvents txtTotalCalculatedInterest As System.Windows.Forms.TextBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents sprInterest As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprInterest_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents btnInterestDetails As System.Windows.Forms.Button
    Friend WithEvents btnImportTabDelimitedFile As System.Windows.Forms.Button
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label71 As Label
    Friend WithEvents chkChrome As CheckBox
    Friend WithEvents Label19 As Label
    Friend WithEvents Label75 As Label
    Friend WithEvents cboLumpsum As ComboBox
    Friend WithEvents Label73 As Label
    Friend WithEvents cboInstallment As ComboBox
    Friend WithEvents cboTransferorResident As ComboBox
    Friend WithEvents Label72 As Label
    Friend WithEvents btnNew As Button
    Friend WithEvents cboChallanList As ComboBox
End Class
