<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmChallan280
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboChallanList = New System.Windows.Forms.ComboBox()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnPreview = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnEpayInctax = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.radCorporationTax = New System.Windows.Forms.RadioButton()
        Me.radIncomeTax = New System.Windows.Forms.RadioButton()
        Me.lblChallanID = New System.Windows.Forms.Label()
        Me.lblAssesseeNo = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtLeft = New System.Windows.Forms.TextBox()
        Me.txtTop = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtPAN = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cboAY = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtAddress1 = New System.Windows.Forms.TextBox()
        Me.txtAddress2 = New System.Windows.Forms.TextBox()
        Me.txtAddress3 = New System.Windows.Forms.TextBox()
        Me.txtAddress4 = New System.Windows.Forms.TextBox()
        Me.txtAddress5 = New System.Windows.Forms.TextBox()
        Me.txtPin = New System.Windows.Forms.TextBox()
        Me.cboState = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtPhone = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.rad100 = New System.Windows.Forms.RadioButton()
        Me.rad300 = New System.Windows.Forms.RadioButton()
        Me.rad400 = New System.Windows.Forms.RadioButton()
        Me.rad102 = New System.Windows.Forms.RadioButton()
        Me.rad106 = New System.Windows.Forms.RadioButton()
        Me.rad107 = New System.Windows.Forms.RadioButton()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtIncomeTax = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtSurcharge = New System.Windows.Forms.TextBox()
        Me.lblCess = New System.Windows.Forms.Label()
        Me.txtEduCess = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtInterest = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtPenalty = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtOther = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtTotal = New System.Windows.Forms.TextBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.mskChallanDate = New System.Windows.Forms.MaskedTextBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.cboPaymentBank = New System.Windows.Forms.ComboBox()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.btnBankMaster = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtPaymentBank = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtBSRCode = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.mskPaymentDate = New System.Windows.Forms.MaskedTextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtChallanNo = New System.Windows.Forms.TextBox()
        Me.btnPrintCheque = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel8)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.Panel6)
        Me.Panel1.Controls.Add(Me.Panel7)
        Me.Panel1.Controls.Add(Me.btnPrintCheque)
        Me.Panel1.AutoScroll = True
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Size = New System.Drawing.Size(1028, 690)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.TabIndex = 0
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Label3)
        Me.Panel8.Controls.Add(Me.cboChallanList)
        Me.Panel8.Controls.Add(Me.btnNew)
        Me.Panel8.Controls.Add(Me.btnSave)
        Me.Panel8.Controls.Add(Me.btnPreview)
        Me.Panel8.Controls.Add(Me.btnPrint)
        Me.Panel8.Controls.Add(Me.btnDelete)
        Me.Panel8.Controls.Add(Me.btnEpayInctax)
        Me.Panel8.Controls.Add(Me.btnClose)
        Me.Panel8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Location = New System.Drawing.Point(0, 3)
        Me.Panel8.Size = New System.Drawing.Size(860, 42)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 0)
        Me.Label3.Size = New System.Drawing.Size(133, 16)
        Me.Label3.Text = "Saved &List of Challan"
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 0
        '
        'cboChallanList
        '
        Me.cboChallanList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboChallanList.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboChallanList.FormattingEnabled = True
        Me.cboChallanList.Location = New System.Drawing.Point(3, 16)
        Me.cboChallanList.Size = New System.Drawing.Size(242, 24)
        Me.cboChallanList.Name = "cboChallanList"
        Me.cboChallanList.TabIndex = 1
        '
        'btnNew
        '
        Me.btnNew.BackColor = System.Drawing.Color.Transparent
        Me.btnNew.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNew.Location = New System.Drawing.Point(251, 3)
        Me.btnNew.Size = New System.Drawing.Size(39, 27)
        Me.btnNew.Text = "&New"
        Me.btnNew.UseVisualStyleBackColor = False
        Me.btnNew.Name = "btnNew"
        Me.btnNew.TabIndex = 2
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.Transparent
        Me.btnSave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.Location = New System.Drawing.Point(291, 3)
        Me.btnSave.Size = New System.Drawing.Size(42, 27)
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = False
        Me.btnSave.Name = "btnSave"
        Me.btnSave.TabIndex = 3
        '
        'btnPreview
        '
        Me.btnPreview.BackColor = System.Drawing.Color.Transparent
        Me.btnPreview.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPreview.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPreview.Location = New System.Drawing.Point(335, 3)
        Me.btnPreview.Size = New System.Drawing.Size(55, 27)
        Me.btnPreview.Text = "Pre&view"
        Me.btnPreview.UseVisualStyleBackColor = False
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.TabIndex = 4
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.Color.Transparent
        Me.btnPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrint.Location = New System.Drawing.Point(392, 3)
        Me.btnPrint.Size = New System.Drawing.Size(38, 27)
        Me.btnPrint.Text = "&Print"
        Me.btnPrint.UseVisualStyleBackColor = False
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.TabIndex = 5
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.Color.Transparent
        Me.btnDelete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDelete.Location = New System.Drawing.Point(431, 3)
        Me.btnDelete.Size = New System.Drawing.Size(48, 27)
        Me.btnDelete.Text = "&Delete"
        Me.btnDelete.UseVisualStyleBackColor = False
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.TabIndex = 6
        '
        'btnEpayInctax
        '
        Me.btnEpayInctax.BackColor = System.Drawing.Color.Transparent
        Me.btnEpayInctax.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEpayInctax.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEpayInctax.Location = New System.Drawing.Point(480, 3)
        Me.btnEpayInctax.Size = New System.Drawing.Size(160, 27)
        Me.btnEpayInctax.Text = "e-Payment Income Tax Portal"
        Me.btnEpayInctax.UseVisualStyleBackColor = False
        Me.btnEpayInctax.Name = "btnEpayInctax"
        Me.btnEpayInctax.TabIndex = 7
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.Transparent
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Location = New System.Drawing.Point(812, 3)
        Me.btnClose.Size = New System.Drawing.Size(44, 27)
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = False
        Me.btnClose.Name = "btnClose"
        Me.btnClose.TabIndex = 8
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.radCorporationTax)
        Me.Panel2.Controls.Add(Me.radIncomeTax)
        Me.Panel2.Controls.Add(Me.lblChallanID)
        Me.Panel2.Controls.Add(Me.lblAssesseeNo)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(0, 50)
        Me.Panel2.Size = New System.Drawing.Size(860, 87)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 27)
        Me.Label2.Size = New System.Drawing.Size(112, 53)
        Me.Label2.Text = "CHALLAN NO.  ITNS 280"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(200, 4)
        Me.Label4.Size = New System.Drawing.Size(113, 16)
        Me.Label4.Text = "Tax Applicable"
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(319, 4)
        Me.Label5.Size = New System.Drawing.Size(75, 16)
        Me.Label5.Text = "(Tick One)*"
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 2
        '
        'radCorporationTax
        '
        Me.radCorporationTax.AutoSize = True
        Me.radCorporationTax.BackColor = System.Drawing.Color.Transparent
        Me.radCorporationTax.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.radCorporationTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radCorporationTax.Location = New System.Drawing.Point(200, 26)
        Me.radCorporationTax.Size = New System.Drawing.Size(250, 20)
        Me.radCorporationTax.Text = "(0020) INCOME TAX ON COMPANIES"
        Me.radCorporationTax.UseVisualStyleBackColor = False
        Me.radCorporationTax.Name = "radCorporationTax"
        Me.radCorporationTax.TabIndex = 3
        '
        'radIncomeTax
        '
        Me.radIncomeTax.AutoSize = True
        Me.radIncomeTax.BackColor = System.Drawing.Color.Transparent
        Me.radIncomeTax.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.radIncomeTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radIncomeTax.Location = New System.Drawing.Point(200, 52)
        Me.radIncomeTax.Size = New System.Drawing.Size(330, 20)
        Me.radIncomeTax.Text = "(0021)  INCOME TAX (OTHER THAN COMPANIES)"
        Me.radIncomeTax.UseVisualStyleBackColor = False
        Me.radIncomeTax.Name = "radIncomeTax"
        Me.radIncomeTax.TabIndex = 4
        '
        'lblChallanID
        '
        Me.lblChallanID.AutoSize = True
        Me.lblChallanID.Location = New System.Drawing.Point(579, 8)
        Me.lblChallanID.Size = New System.Drawing.Size(56, 13)
        Me.lblChallanID.Text = "Challan ID"
        Me.lblChallanID.Visible = False
        Me.lblChallanID.Name = "lblChallanID"
        Me.lblChallanID.TabIndex = 5
        '
        'lblAssesseeNo
        '
        Me.lblAssesseeNo.AutoSize = True
        Me.lblAssesseeNo.Location = New System.Drawing.Point(579, 26)
        Me.lblAssesseeNo.Size = New System.Drawing.Size(66, 13)
        Me.lblAssesseeNo.Text = "Assessee No"
        Me.lblAssesseeNo.Visible = False
        Me.lblAssesseeNo.Name = "lblAssesseeNo"
        Me.lblAssesseeNo.TabIndex = 6
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.Label37)
        Me.GroupBox1.Controls.Add(Me.txtLeft)
        Me.GroupBox1.Controls.Add(Me.txtTop)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(707, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(137, 75)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Margin (in mm)"
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabIndex = 7
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(6, 22)
        Me.Label36.Size = New System.Drawing.Size(29, 16)
        Me.Label36.Text = "Left"
        Me.Label36.Name = "Label36"
        Me.Label36.TabIndex = 0
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(6, 45)
        Me.Label37.Size = New System.Drawing.Size(33, 16)
        Me.Label37.Text = "Top"
        Me.Label37.Name = "Label37"
        Me.Label37.TabIndex = 1
        '
        'txtLeft
        '
        Me.txtLeft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLeft.Location = New System.Drawing.Point(41, 19)
        Me.txtLeft.Size = New System.Drawing.Size(41, 21)
        Me.txtLeft.Name = "txtLeft"
        Me.txtLeft.TabIndex = 2
        '
        'txtTop
        '
        Me.txtTop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTop.Location = New System.Drawing.Point(41, 43)
        Me.txtTop.Size = New System.Drawing.Size(41, 21)
        Me.txtTop.Name = "txtTop"
        Me.txtTop.TabIndex = 3
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.txtPAN)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.cboAY)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.txtName)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.txtAddress1)
        Me.Panel3.Controls.Add(Me.txtAddress2)
        Me.Panel3.Controls.Add(Me.txtAddress3)
        Me.Panel3.Controls.Add(Me.txtAddress4)
        Me.Panel3.Controls.Add(Me.txtAddress5)
        Me.Panel3.Controls.Add(Me.txtPin)
        Me.Panel3.Controls.Add(Me.cboState)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.txtPhone)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.txtEmail)
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(1, 143)
        Me.Panel3.Size = New System.Drawing.Size(859, 173)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 13)
        Me.Label8.Size = New System.Drawing.Size(196, 16)
        Me.Label8.Text = "Permanent Account No. (P.A.N.)"
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 0
        '
        'txtPAN
        '
        Me.txtPAN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPAN.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPAN.Location = New System.Drawing.Point(222, 11)
        Me.txtPAN.Size = New System.Drawing.Size(115, 21)
        Me.txtPAN.Name = "txtPAN"
        Me.txtPAN.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(690, 11)
        Me.Label9.Size = New System.Drawing.Size(32, 16)
        Me.Label9.Text = "A.Y."
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 2
        '
        'cboAY
        '
        Me.cboAY.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAY.FormattingEnabled = True
        Me.cboAY.Location = New System.Drawing.Point(728, 8)
        Me.cboAY.Size = New System.Drawing.Size(116, 23)
        Me.cboAY.Name = "cboAY"
        Me.cboAY.TabIndex = 3
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 40)
        Me.Label10.Size = New System.Drawing.Size(69, 16)
        Me.Label10.Text = "Full Name"
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 4
        '
        'txtName
        '
        Me.txtName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(222, 37)
        Me.txtName.Size = New System.Drawing.Size(623, 21)
        Me.txtName.Name = "txtName"
        Me.txtName.TabIndex = 5
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(6, 67)
        Me.Label11.Size = New System.Drawing.Size(59, 16)
        Me.Label11.Text = "Address"
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 6
        '
        'txtAddress1
        '
        Me.txtAddress1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddress1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress1.Location = New System.Drawing.Point(222, 64)
        Me.txtAddress1.Size = New System.Drawing.Size(303, 21)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.TabIndex = 7
        '
        'txtAddress2
        '
        Me.txtAddress2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddress2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress2.Location = New System.Drawing.Point(545, 64)
        Me.txtAddress2.Size = New System.Drawing.Size(299, 21)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.TabIndex = 8
        '
        'txtAddress3
        '
        Me.txtAddress3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddress3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress3.Location = New System.Drawing.Point(222, 91)
        Me.txtAddress3.Size = New System.Drawing.Size(303, 21)
        Me.txtAddress3.Name = "txtAddress3"
        Me.txtAddress3.TabIndex = 9
        '
        'txtAddress4
        '
        Me.txtAddress4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddress4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress4.Location = New System.Drawing.Point(545, 91)
        Me.txtAddress4.Size = New System.Drawing.Size(299, 21)
        Me.txtAddress4.Name = "txtAddress4"
        Me.txtAddress4.TabIndex = 10
        '
        'txtAddress5
        '
        Me.txtAddress5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddress5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress5.Location = New System.Drawing.Point(222, 118)
        Me.txtAddress5.Size = New System.Drawing.Size(303, 21)
        Me.txtAddress5.Name = "txtAddress5"
        Me.txtAddress5.TabIndex = 11
        '
        'txtPin
        '
        Me.txtPin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPin.Location = New System.Drawing.Point(545, 118)
        Me.txtPin.Size = New System.Drawing.Size(115, 21)
        Me.txtPin.Name = "txtPin"
        Me.txtPin.TabIndex = 12
        '
        'cboState
        '
        Me.cboState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboState.FormattingEnabled = True
        Me.cboState.Location = New System.Drawing.Point(666, 118)
        Me.cboState.Size = New System.Drawing.Size(178, 23)
        Me.cboState.Name = "cboState"
        Me.cboState.TabIndex = 13
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(6, 148)
        Me.Label12.Size = New System.Drawing.Size(125, 16)
        Me.Label12.Text = "Telephone Number"
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 14
        '
        'txtPhone
        '
        Me.txtPhone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhone.Location = New System.Drawing.Point(222, 145)
        Me.txtPhone.Size = New System.Drawing.Size(115, 21)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.TabIndex = 15
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(542, 146)
        Me.Label14.Size = New System.Drawing.Size(58, 16)
        Me.Label14.Text = "Email ID"
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 16
        '
        'txtEmail
        '
        Me.txtEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(606, 144)
        Me.txtEmail.Size = New System.Drawing.Size(238, 21)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.TabIndex = 17
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.rad100)
        Me.Panel4.Controls.Add(Me.rad300)
        Me.Panel4.Controls.Add(Me.rad400)
        Me.Panel4.Controls.Add(Me.rad102)
        Me.Panel4.Controls.Add(Me.rad106)
        Me.Panel4.Controls.Add(Me.rad107)
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Location = New System.Drawing.Point(1, 322)
        Me.Panel4.Size = New System.Drawing.Size(859, 108)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(356, 9)
        Me.Label6.Size = New System.Drawing.Size(127, 16)
        Me.Label6.Text = "Type Of Payment"
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 0
        '
        'rad100
        '
        Me.rad100.AutoSize = True
        Me.rad100.BackColor = System.Drawing.Color.Transparent
        Me.rad100.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rad100.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rad100.Location = New System.Drawing.Point(40, 30)
        Me.rad100.Size = New System.Drawing.Size(380, 20)
        Me.rad100.Text = "Advance Tax (100)"
        Me.rad100.UseVisualStyleBackColor = False
        Me.rad100.Name = "rad100"
        Me.rad100.TabIndex = 1
        '
        'rad300
        '
        Me.rad300.AutoSize = True
        Me.rad300.BackColor = System.Drawing.Color.Transparent
        Me.rad300.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rad300.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rad300.Location = New System.Drawing.Point(40, 54)
        Me.rad300.Size = New System.Drawing.Size(380, 20)
        Me.rad300.Text = "Self Assessment Tax (300)"
        Me.rad300.UseVisualStyleBackColor = False
        Me.rad300.Name = "rad300"
        Me.rad300.TabIndex = 2
        '
        'rad400
        '
        Me.rad400.AutoSize = True
        Me.rad400.BackColor = System.Drawing.Color.Transparent
        Me.rad400.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rad400.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rad400.Location = New System.Drawing.Point(40, 78)
        Me.rad400.Size = New System.Drawing.Size(380, 20)
        Me.rad400.Text = "Tax on Regular Assessment (400)"
        Me.rad400.UseVisualStyleBackColor = False
        Me.rad400.Name = "rad400"
        Me.rad400.TabIndex = 3
        '
        'rad102
        '
        Me.rad102.AutoSize = True
        Me.rad102.BackColor = System.Drawing.Color.Transparent
        Me.rad102.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rad102.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rad102.Location = New System.Drawing.Point(440, 30)
        Me.rad102.Size = New System.Drawing.Size(380, 20)
        Me.rad102.Text = "Surtax (102)"
        Me.rad102.UseVisualStyleBackColor = False
        Me.rad102.Name = "rad102"
        Me.rad102.TabIndex = 4
        '
        'rad106
        '
        Me.rad106.AutoSize = True
        Me.rad106.BackColor = System.Drawing.Color.Transparent
        Me.rad106.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rad106.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rad106.Location = New System.Drawing.Point(440, 54)
        Me.rad106.Size = New System.Drawing.Size(380, 20)
        Me.rad106.Text = "Tax on Distributed Profits of Domestic Companies (106)"
        Me.rad106.UseVisualStyleBackColor = False
        Me.rad106.Name = "rad106"
        Me.rad106.TabIndex = 5
        '
        'rad107
        '
        Me.rad107.AutoSize = True
        Me.rad107.BackColor = System.Drawing.Color.Transparent
        Me.rad107.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rad107.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rad107.Location = New System.Drawing.Point(440, 78)
        Me.rad107.Size = New System.Drawing.Size(380, 20)
        Me.rad107.Text = "Tax on Distributed Income to Unit Holders (107)"
        Me.rad107.UseVisualStyleBackColor = False
        Me.rad107.Name = "rad107"
        Me.rad107.TabIndex = 6
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label17)
        Me.Panel5.Controls.Add(Me.Label18)
        Me.Panel5.Controls.Add(Me.Label19)
        Me.Panel5.Controls.Add(Me.txtIncomeTax)
        Me.Panel5.Controls.Add(Me.Label21)
        Me.Panel5.Controls.Add(Me.txtSurcharge)
        Me.Panel5.Controls.Add(Me.lblCess)
        Me.Panel5.Controls.Add(Me.txtEduCess)
        Me.Panel5.Controls.Add(Me.Label23)
        Me.Panel5.Controls.Add(Me.txtInterest)
        Me.Panel5.Controls.Add(Me.Label24)
        Me.Panel5.Controls.Add(Me.txtPenalty)
        Me.Panel5.Controls.Add(Me.Label25)
        Me.Panel5.Controls.Add(Me.txtOther)
        Me.Panel5.Controls.Add(Me.Label26)
        Me.Panel5.Controls.Add(Me.txtTotal)
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Location = New System.Drawing.Point(1, 432)
        Me.Panel5.Size = New System.Drawing.Size(340, 223)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.TabIndex = 4
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(4, 9)
        Me.Label17.Size = New System.Drawing.Size(138, 16)
        Me.Label17.Text = "Details of Payment"
        Me.Label17.Name = "Label17"
        Me.Label17.TabIndex = 0
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(243, 9)
        Me.Label18.Size = New System.Drawing.Size(59, 16)
        Me.Label18.Text = "Amount"
        Me.Label18.Name = "Label18"
        Me.Label18.TabIndex = 1
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(3, 33)
        Me.Label19.Size = New System.Drawing.Size(102, 16)
        Me.Label19.Text = "Income Tax"
        Me.Label19.Name = "Label19"
        Me.Label19.TabIndex = 2
        '
        'txtIncomeTax
        '
        Me.txtIncomeTax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIncomeTax.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIncomeTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIncomeTax.Location = New System.Drawing.Point(222, 31)
        Me.txtIncomeTax.Size = New System.Drawing.Size(115, 21)
        Me.txtIncomeTax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtIncomeTax.Name = "txtIncomeTax"
        Me.txtIncomeTax.TabIndex = 3
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(3, 57)
        Me.Label21.Size = New System.Drawing.Size(102, 16)
        Me.Label21.Text = "Surcharge"
        Me.Label21.Name = "Label21"
        Me.Label21.TabIndex = 4
        '
        'txtSurcharge
        '
        Me.txtSurcharge.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSurcharge.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSurcharge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSurcharge.Location = New System.Drawing.Point(222, 55)
        Me.txtSurcharge.Size = New System.Drawing.Size(115, 21)
        Me.txtSurcharge.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSurcharge.Name = "txtSurcharge"
        Me.txtSurcharge.TabIndex = 5
        '
        'lblCess
        '
        Me.lblCess.AutoSize = True
        Me.lblCess.BackColor = System.Drawing.Color.Transparent
        Me.lblCess.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCess.Location = New System.Drawing.Point(3, 81)
        Me.lblCess.Size = New System.Drawing.Size(102, 16)
        Me.lblCess.Text = "Education Cess"
        Me.lblCess.Name = "lblCess"
        Me.lblCess.TabIndex = 6
        '
        'txtEduCess
        '
        Me.txtEduCess.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEduCess.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEduCess.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEduCess.Location = New System.Drawing.Point(222, 79)
        Me.txtEduCess.Size = New System.Drawing.Size(115, 21)
        Me.txtEduCess.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtEduCess.Name = "txtEduCess"
        Me.txtEduCess.TabIndex = 7
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(3, 105)
        Me.Label23.Size = New System.Drawing.Size(102, 16)
        Me.Label23.Text = "Interest"
        Me.Label23.Name = "Label23"
        Me.Label23.TabIndex = 8
        '
        'txtInterest
        '
        Me.txtInterest.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInterest.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtInterest.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInterest.Location = New System.Drawing.Point(222, 103)
        Me.txtInterest.Size = New System.Drawing.Size(115, 21)
        Me.txtInterest.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtInterest.Name = "txtInterest"
        Me.txtInterest.TabIndex = 9
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(3, 129)
        Me.Label24.Size = New System.Drawing.Size(102, 16)
        Me.Label24.Text = "Penalty"
        Me.Label24.Name = "Label24"
        Me.Label24.TabIndex = 10
        '
        'txtPenalty
        '
        Me.txtPenalty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPenalty.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPenalty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPenalty.Location = New System.Drawing.Point(222, 127)
        Me.txtPenalty.Size = New System.Drawing.Size(115, 21)
        Me.txtPenalty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPenalty.Name = "txtPenalty"
        Me.txtPenalty.TabIndex = 11
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(3, 153)
        Me.Label25.Size = New System.Drawing.Size(102, 16)
        Me.Label25.Text = "Others"
        Me.Label25.Name = "Label25"
        Me.Label25.TabIndex = 12
        '
        'txtOther
        '
        Me.txtOther.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOther.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtOther.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOther.Location = New System.Drawing.Point(222, 151)
        Me.txtOther.Size = New System.Drawing.Size(115, 21)
        Me.txtOther.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtOther.Name = "txtOther"
        Me.txtOther.TabIndex = 13
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(3, 177)
        Me.Label26.Size = New System.Drawing.Size(39, 16)
        Me.Label26.Text = "Total"
        Me.Label26.Name = "Label26"
        Me.Label26.TabIndex = 14
        '
        'txtTotal
        '
        Me.txtTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTotal.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotal.Location = New System.Drawing.Point(222, 175)
        Me.txtTotal.Size = New System.Drawing.Size(115, 21)
        Me.txtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.TabIndex = 15
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label30)
        Me.Panel6.Controls.Add(Me.mskChallanDate)
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Location = New System.Drawing.Point(347, 432)
        Me.Panel6.Size = New System.Drawing.Size(513, 59)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.TabIndex = 5
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(3, 20)
        Me.Label30.Size = New System.Drawing.Size(85, 16)
        Me.Label30.Text = "Challan Date"
        Me.Label30.Name = "Label30"
        Me.Label30.TabIndex = 0
        '
        'mskChallanDate
        '
        Me.mskChallanDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mskChallanDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mskChallanDate.Location = New System.Drawing.Point(98, 18)
        Me.mskChallanDate.Mask = "##/##/####"
        Me.mskChallanDate.Size = New System.Drawing.Size(82, 21)
        Me.mskChallanDate.Name = "mskChallanDate"
        Me.mskChallanDate.TabIndex = 1
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label31)
        Me.Panel7.Controls.Add(Me.Label32)
        Me.Panel7.Controls.Add(Me.cboPaymentBank)
        Me.Panel7.Controls.Add(Me.btnRefresh)
        Me.Panel7.Controls.Add(Me.btnBankMaster)
        Me.Panel7.Controls.Add(Me.Label7)
        Me.Panel7.Controls.Add(Me.txtPaymentBank)
        Me.Panel7.Controls.Add(Me.Label33)
        Me.Panel7.Controls.Add(Me.txtBSRCode)
        Me.Panel7.Controls.Add(Me.Label34)
        Me.Panel7.Controls.Add(Me.mskPaymentDate)
        Me.Panel7.Controls.Add(Me.Label35)
        Me.Panel7.Controls.Add(Me.txtChallanNo)
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Location = New System.Drawing.Point(347, 492)
        Me.Panel7.Size = New System.Drawing.Size(513, 162)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.TabIndex = 6
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(94, 3)
        Me.Label31.Size = New System.Drawing.Size(384, 16)
        Me.Label31.Text = "RECEIVING BANK DETAILS - to be filled after payment"
        Me.Label31.Name = "Label31"
        Me.Label31.TabIndex = 0
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(3, 22)
        Me.Label32.Size = New System.Drawing.Size(62, 16)
        Me.Label32.Text = "Bank List"
        Me.Label32.Name = "Label32"
        Me.Label32.TabIndex = 1
        '
        'cboPaymentBank
        '
        Me.cboPaymentBank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPaymentBank.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPaymentBank.FormattingEnabled = True
        Me.cboPaymentBank.Location = New System.Drawing.Point(97, 21)
        Me.cboPaymentBank.Size = New System.Drawing.Size(222, 23)
        Me.cboPaymentBank.Name = "cboPaymentBank"
        Me.cboPaymentBank.TabIndex = 2
        '
        'btnRefresh
        '
        Me.btnRefresh.BackColor = System.Drawing.Color.Transparent
        Me.btnRefresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefresh.Location = New System.Drawing.Point(322, 19)
        Me.btnRefresh.Size = New System.Drawing.Size(54, 27)
        Me.btnRefresh.Text = "&Refresh"
        Me.btnRefresh.UseVisualStyleBackColor = False
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.TabIndex = 3
        '
        'btnBankMaster
        '
        Me.btnBankMaster.BackColor = System.Drawing.Color.Transparent
        Me.btnBankMaster.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnBankMaster.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBankMaster.Location = New System.Drawing.Point(380, 19)
        Me.btnBankMaster.Size = New System.Drawing.Size(119, 27)
        Me.btnBankMaster.Text = "Bank Branch &Master"
        Me.btnBankMaster.UseVisualStyleBackColor = False
        Me.btnBankMaster.Visible = False
        Me.btnBankMaster.Name = "btnBankMaster"
        Me.btnBankMaster.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 49)
        Me.Label7.Size = New System.Drawing.Size(84, 16)
        Me.Label7.Text = "Bank Branch"
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 5
        '
        'txtPaymentBank
        '
        Me.txtPaymentBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPaymentBank.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaymentBank.Location = New System.Drawing.Point(98, 47)
        Me.txtPaymentBank.Size = New System.Drawing.Size(401, 21)
        Me.txtPaymentBank.Name = "txtPaymentBank"
        Me.txtPaymentBank.TabIndex = 6
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(3, 71)
        Me.Label33.Size = New System.Drawing.Size(72, 16)
        Me.Label33.Text = "BSR Code"
        Me.Label33.Name = "Label33"
        Me.Label33.TabIndex = 7
        '
        'txtBSRCode
        '
        Me.txtBSRCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBSRCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBSRCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBSRCode.Location = New System.Drawing.Point(98, 71)
        Me.txtBSRCode.Size = New System.Drawing.Size(399, 21)
        Me.txtBSRCode.Name = "txtBSRCode"
        Me.txtBSRCode.TabIndex = 8
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(3, 95)
        Me.Label34.Size = New System.Drawing.Size(93, 16)
        Me.Label34.Text = "Payment Date"
        Me.Label34.Name = "Label34"
        Me.Label34.TabIndex = 9
        '
        'mskPaymentDate
        '
        Me.mskPaymentDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mskPaymentDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mskPaymentDate.Location = New System.Drawing.Point(98, 95)
        Me.mskPaymentDate.Mask = "##/##/####"
        Me.mskPaymentDate.Size = New System.Drawing.Size(399, 21)
        Me.mskPaymentDate.Name = "mskPaymentDate"
        Me.mskPaymentDate.TabIndex = 10
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(3, 119)
        Me.Label35.Size = New System.Drawing.Size(96, 16)
        Me.Label35.Text = "Challan Sr. No."
        Me.Label35.Name = "Label35"
        Me.Label35.TabIndex = 11
        '
        'txtChallanNo
        '
        Me.txtChallanNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChallanNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtChallanNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChallanNo.Location = New System.Drawing.Point(98, 117)
        Me.txtChallanNo.Size = New System.Drawing.Size(399, 21)
        Me.txtChallanNo.Name = "txtChallanNo"
        Me.txtChallanNo.TabIndex = 12
        '
        'btnPrintCheque
        '
        Me.btnPrintCheque.BackColor = System.Drawing.Color.Transparent
        Me.btnPrintCheque.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPrintCheque.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrintCheque.Location = New System.Drawing.Point(866, 12)
        Me.btnPrintCheque.Size = New System.Drawing.Size(87, 27)
        Me.btnPrintCheque.Text = "Print Cheque"
        Me.btnPrintCheque.UseVisualStyleBackColor = False
        Me.btnPrintCheque.Visible = False
        Me.btnPrintCheque.Name = "btnPrintCheque"
        Me.btnPrintCheque.TabIndex = 7
        '
        'frmChallan280
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1028, 690)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmChallan280"
        Me.Text = "Challan 280 - Income Tax Payment"
        Me.Panel1.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboChallanList As System.Windows.Forms.ComboBox
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnEpayInctax As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents radCorporationTax As System.Windows.Forms.RadioButton
    Friend WithEvents radIncomeTax As System.Windows.Forms.RadioButton
    Friend WithEvents lblChallanID As System.Windows.Forms.Label
    Friend WithEvents lblAssesseeNo As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txtLeft As System.Windows.Forms.TextBox
    Friend WithEvents txtTop As System.Windows.Forms.TextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtPAN As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cboAY As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress3 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress4 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress5 As System.Windows.Forms.TextBox
    Friend WithEvents txtPin As System.Windows.Forms.TextBox
    Friend WithEvents cboState As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents rad100 As System.Windows.Forms.RadioButton
    Friend WithEvents rad300 As System.Windows.Forms.RadioButton
    Friend WithEvents rad400 As System.Windows.Forms.RadioButton
    Friend WithEvents rad102 As System.Windows.Forms.RadioButton
    Friend WithEvents rad106 As System.Windows.Forms.RadioButton
    Friend WithEvents rad107 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtIncomeTax As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtSurcharge As System.Windows.Forms.TextBox
    Friend WithEvents lblCess As System.Windows.Forms.Label
    Friend WithEvents txtEduCess As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtInterest As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtPenalty As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtOther As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtTotal As System.Windows.Forms.TextBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents mskChallanDate As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents cboPaymentBank As System.Windows.Forms.ComboBox
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents btnBankMaster As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtPaymentBank As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtBSRCode As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents mskPaymentDate As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txtChallanNo As System.Windows.Forms.TextBox
    Friend WithEvents btnPrintCheque As System.Windows.Forms.Button
End Class
