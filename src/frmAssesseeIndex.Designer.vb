<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAssesseeIndex
    Inherits System.Windows.Forms.Form

    Private blnAddNew As Boolean
    Private blnModify As Boolean
    Private strSearchOn As String
    Private lnNewAssesseeNo As Long
    Private lnAssesseeCount As String
    Private LinceneFYChecked As String
    Private strFileProductName As String
    Private strServerName As String
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnModify As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents grpSearch As System.Windows.Forms.GroupBox
    Friend WithEvents picSearch As System.Windows.Forms.PictureBox
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents grpIndex As System.Windows.Forms.GroupBox
    Friend WithEvents cboGroup As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents grpToolbar As System.Windows.Forms.GroupBox
    Friend WithEvents cboFY As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents picDelete As System.Windows.Forms.PictureBox
    Friend WithEvents picWinCalc As System.Windows.Forms.PictureBox
    Friend WithEvents picDeleteMouseOver As System.Windows.Forms.PictureBox
    Friend WithEvents picWinCalcMouseOver As System.Windows.Forms.PictureBox
    Friend WithEvents picTPCalc As System.Windows.Forms.PictureBox
    Friend WithEvents picTPCalcMouseOver As System.Windows.Forms.PictureBox
    Friend WithEvents picHelp As System.Windows.Forms.PictureBox
    Friend WithEvents picHelpMouseOver As System.Windows.Forms.PictureBox
    Friend WithEvents picLiveUpdate As System.Windows.Forms.PictureBox
    Friend WithEvents picLiveUpdateMouseOver As System.Windows.Forms.PictureBox
    Friend WithEvents picAutoBAckup As System.Windows.Forms.PictureBox
    Friend WithEvents picAutoBackupMouseover As System.Windows.Forms.PictureBox
    Friend WithEvents picAbout As System.Windows.Forms.PictureBox
    Friend WithEvents picAboutMouseOver As System.Windows.Forms.PictureBox
    Friend WithEvents grpMain As System.Windows.Forms.GroupBox
    Friend WithEvents cboResStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label190 As System.Windows.Forms.Label
    Friend WithEvents cboStatus As System.Windows.Forms.ComboBox
    Friend WithEvents txtRemark As System.Windows.Forms.TextBox
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents txtFileNo As System.Windows.Forms.TextBox
    Friend WithEvents cboBank As System.Windows.Forms.ComboBox
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents cboWard As System.Windows.Forms.ComboBox
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents cboGender As System.Windows.Forms.ComboBox
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents cboState As System.Windows.Forms.ComboBox
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents txtDistrict As System.Windows.Forms.TextBox
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents txtPremises As System.Windows.Forms.TextBox
    Friend WithEvents txtFlat As System.Windows.Forms.TextBox
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents txtOfficeName As System.Windows.Forms.TextBox
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents txtFatherName As System.Windows.Forms.TextBox
    Friend WithEvents txtLName As System.Windows.Forms.TextBox
    Friend WithEvents lblFatherName As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents txtTAN As System.Windows.Forms.TextBox
    Friend WithEvents txtPAN As System.Windows.Forms.TextBox
    Friend WithEvents mskDOB As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mskPIN As System.Windows.Forms.MaskedTextBox
    Friend WithEvents grpAddress As System.Windows.Forms.GroupBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lstList As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblOldAssesseeNo As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents picGTalk As System.Windows.Forms.PictureBox
    Friend WithEvents piCTwiter As System.Windows.Forms.PictureBox
    Friend WithEvents picFaceBook As System.Windows.Forms.PictureBox
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents lblNoOfAssessee As System.Windows.Forms.Label
    Friend WithEvents timRotateText As System.Windows.Forms.Timer
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents bgLicensing As System.ComponentModel.BackgroundWorker
    Friend WithEvents bgUpdate As System.ComponentModel.BackgroundWorker
    Friend WithEvents lnRenewalRequest As System.Windows.Forms.LinkLabel
    Friend WithEvents TimerAutoUpdate As System.Windows.Forms.Timer
    Friend WithEvents bgRenewal As System.ComponentModel.BackgroundWorker
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblTPITCalc As System.Windows.Forms.Label
    Friend WithEvents picTPITCalc As System.Windows.Forms.PictureBox
    Friend WithEvents lblBSSMS As System.Windows.Forms.Label
    Friend WithEvents picBSSMS As System.Windows.Forms.PictureBox
    Friend WithEvents lblSignerDigital As System.Windows.Forms.Label
    Friend WithEvents picSignerDigital As System.Windows.Forms.PictureBox
    Friend WithEvents lblNotifier As System.Windows.Forms.Label
    Friend WithEvents picNotifier As System.Windows.Forms.PictureBox
    Friend WithEvents lblPayroll As System.Windows.Forms.Label
    Friend WithEvents picPayroll As System.Windows.Forms.PictureBox
    Friend WithEvents lblXBRL As System.Windows.Forms.Label
    Friend WithEvents picXBRL As System.Windows.Forms.PictureBox
    Friend WithEvents lblGST As System.Windows.Forms.Label
    Friend WithEvents picGST As System.Windows.Forms.PictureBox
    Friend WithEvents picIncomeTax As System.Windows.Forms.PictureBox
    Friend WithEvents lblIncomeTax As System.Windows.Forms.Label
    Friend WithEvents txtPhone1 As System.Windows.Forms.TextBox
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents txtSTD1 As System.Windows.Forms.TextBox
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents txtEmail1 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboGroupMain As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtBankBranch As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtAcNo As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtCell As System.Windows.Forms.TextBox
    Friend WithEvents picSettingMouseOver As System.Windows.Forms.PictureBox
    Friend WithEvents txtbsrcode As System.Windows.Forms.TextBox
    Friend WithEvents cboSearch As System.Windows.Forms.ComboBox
    Friend WithEvents picPrint As System.Windows.Forms.PictureBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtpwdPAN As TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtpwdTAN As TextBox
End Class
