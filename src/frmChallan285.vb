' Declares the designer half of a Windows Forms window for entering a challan. The form's controls
' are held as WithEvents fields, the constructor builds them, and Dispose releases the component
' container. The controls cover payer details (PAN, assessment year, name, address, phone, mobile,
' email), levy-type radio buttons, amount boxes ending in a total, bank, cheque and date entries,
' and buttons to save, preview, print, delete and make an e-payment. Four private fields hold
' form-level flags and values alongside the controls.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmChallan285
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents keeps any handler declared with a Handles clause on these controls wired to
    ''' whatever control is assigned to the field. Friend makes the controls reachable from anywhere
    ''' in the same assembly.
    ''' </summary>
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel8 As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents cboChallanList As ComboBox
    Friend WithEvents btnClose As Button
    Friend WithEvents btnEPayment As Button
    Friend WithEvents btnDelete As Button
    Friend WithEvents btnPrint As Button
    Friend WithEvents btnPreview As Button
    Friend WithEvents btnSave As Button
    Friend WithEvents btnNew As Button
    Friend WithEvents Panel2 As Panel
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents txtTop As TextBox
    Friend WithEvents txtLeft As TextBox
    Friend WithEvents Label37 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents lblAssesseeNo As Label
    Friend WithEvents lblChallanID As Label
    Friend WithEvents radOtherTaxesAndDuties As RadioButton
    Friend WithEvents Label2 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents txtEmail As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents txtMobile As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents txtPhone As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents cboState As ComboBox
    Friend WithEvents txtPin As TextBox
    Friend WithEvents txtAddress5 As TextBox
    Friend WithEvents txtAddress4 As TextBox
    Friend WithEvents txtAddress3 As TextBox
    Friend WithEvents txtAddress2 As TextBox
    Friend WithEvents txtAddress1 As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents txtName As TextBox
    Friend WithEvents cboAY As ComboBox
    Friend WithEvents txtPAN As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents radLevyMisc As RadioButton
    Friend WithEvents radLevyOnDemandRaise As RadioButton
    Friend WithEvents radLevyPayablebyTaxPayer As RadioButton
    Friend WithEvents Label6 As Label
    Friend WithEvents chkPANBarCode As CheckBox
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Label26 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents txtTotal As TextBox
    Friend WithEvents txtOther As TextBox
    Friend WithEvents txtPenalty As TextBox
    Friend WithEvents txtInterest As TextBox
    Friend WithEvents txtEqualisationLevy As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Panel7 As Panel
    Friend WithEvents txtChallanNo As TextBox
    Friend WithEvents Label35 As Label
    Friend WithEvents mskPaymentDate As MaskedTextBox
    Friend WithEvents Label34 As Label
    Friend WithEvents txtBSRCode As TextBox
    Friend WithEvents Label33 As Label
    Friend WithEvents cboPaymentBank As ComboBox
    Friend WithEvents Label32 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Panel6 As Panel
    Friend WithEvents mskChallanDate As MaskedTextBox
    Friend WithEvents mskChequeDate As MaskedTextBox
    Friend WithEvents cboBankName As ComboBox
    Friend WithEvents txtChequeNo As TextBox
    Friend WithEvents Label30 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents btnEPaymentWeb As Button
    Friend WithEvents Label7 As Label
    Friend WithEvents txtPaymentBank As TextBox
    Friend WithEvents btnRefresh As Button
    Friend WithEvents btnBankMaster As Button
    Friend WithEvents Label15 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txtAckNo As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents radEPaySubsequentDate As RadioButton
    Friend WithEvents radEpayImmediate As RadioButton
    Friend WithEvents btnViewAck As Button
    Friend WithEvents btnEPaymentSubSequentDate As Button
    Friend WithEvents lblFY As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents btnEPaymentChrome As Button

    ''' <summary>
    ''' Dim at class level declares private fields. Both Booleans start as False, and the String
    ''' stays Nothing until it is assigned.
    ''' </summary>
    Dim blnMarginChange As Boolean
    Dim strTypeOFPayment As String
    Dim blnFillCombo As Boolean
    ''' <summary>
    ''' Because it is typed as Object, any member access on it is late-bound and checked only at run
    ''' time.
    ''' </summary>
    Dim WebBrowser1 As Object

    ''' <summary>
    ''' Every control field above is Nothing until InitializeComponent runs, so that call must come
    ''' before any code touches a control.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Form is still disposed even if releasing the
        ' container throws.
        Try
            ' The container is released only when disposing is True, meaning an explicit Dispose
            ' call rather than finalization, and only if the container was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
