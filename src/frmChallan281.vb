' Declares the controls of a Windows Forms window and a few private fields, with no executable
' code of its own. Each interface element is held in a Friend WithEvents field, so other code in
' the same assembly can reach it and methods can attach to its events through Handles clauses.
' Assigning a new object to any of these fields moves those handlers from the old instance to the
' new one.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmChallan281
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The five address lines are separate text boxes, so code that reads, fills or clears the
    ''' address has to touch each field in turn.
    ''' </summary>
    Friend WithEvents txtAddress5 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress4 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress3 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents cboAY As System.Windows.Forms.ComboBox
    Friend WithEvents txtPAN As System.Windows.Forms.TextBox
    Friend WithEvents txtTAN As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents radNonCompany As System.Windows.Forms.RadioButton
    Friend WithEvents radCompany As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblChallanID As System.Windows.Forms.Label
    Friend WithEvents lblAssesseeNo As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboChallanList As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Both margin boxes are plain TextBox fields, so their contents are text and need converting
    ''' before any numeric use.
    ''' </summary>
    Friend WithEvents txtTop As System.Windows.Forms.TextBox
    Friend WithEvents txtLeft As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents chkSelectALL As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The grid is a FarPoint Spread control, and its sheet has its own SheetView field, so row and
    ''' cell work can go through the sheet reference directly.
    ''' </summary>
    Friend WithEvents sprList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents btnCustomize As System.Windows.Forms.Button
    Friend WithEvents btnCancelCustomList As System.Windows.Forms.Button
    Friend WithEvents btnSaveCustomeList As System.Windows.Forms.Button
    Friend WithEvents chkHideBarcode As System.Windows.Forms.CheckBox
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents btnBankMaster As System.Windows.Forms.Button
    Friend WithEvents txtPaymentBank As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents btnChromeEPayment As System.Windows.Forms.Button
    Friend WithEvents pnlCustomList As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents btnEpayInctax As System.Windows.Forms.Button

    ''' <summary>
    ''' Like every Visual Basic Boolean field, this starts as False until code in the class sets it.
    ''' </summary>
    Private blnMarginChange As Boolean
    ''' <summary>
    ''' This also starts as False until code in the class sets it.
    ''' </summary>
    Private blnFillCombo As Boolean
    ''' <summary>
    ''' Because this is typed as Object, any member used on it is bound late and checked only at run
    ''' time; it holds Nothing until something is assigned.
    ''' </summary>
    Private WebBrowser1 As Object

End Class
