Partial Class frmForm26QB
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim TipAppearance2 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim NumberCellType1 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim DateTimeCellType1 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmForm26QB))
        Dim NumberCellType2 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType3 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim DateTimeCellType2 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Me.cboMonth = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.optMajor2 = New System.Windows.Forms.RadioButton()
        Me.optMajor1 = New System.Windows.Forms.RadioButton()
        Me.tab26QB = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.cboTransferorResident = New System.Windows.Forms.ComboBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cboTransferor = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtTransferorMobileNo = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtTransferorEmail = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtTransferorPIN = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.cboTransferorState = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtTransferorCity = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtTransferorRoad = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtTransferorFlat = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtTransferorPremises = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtTransferorFullName = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.cboTransferorPANCategory = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtTransferorPAN = New System.Windows.Forms.MaskedTextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.cboTransferee = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtTransfereeMobileNo = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtTransfereeEmail = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtTransfereePIN = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.cboTransfereeState = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtTransfereeCity = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txtTransfereeRoad = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtTransfereeFlat = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtTransfereePremises = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtTransfereeFullName = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cboTransfereePANCategory = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtTransfereePAN = New System.Windows.Forms.MaskedTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmdFill2 = New System.Windows.Forms.Button()
        Me.cmdFill1 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.cboInstallment = New System.Windows.Forms.ComboBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.cboLumpsum = New System.Windows.Forms.ComboBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.btnImportTabDelimitedFile = New System.Windows.Forms.Button()
        Me.btnInterestDetails = New System.Windows.Forms.Button()
        Me.grpInterest = New System.Windows.Forms.GroupBox()
        Me.grpCloseInterestCalculation = New System.Windows.Forms.Button()
        Me.btnExportInterest = New System.Windows.Forms.Button()
        Me.btnPreviewPrintInterest = New System.Windows.Forms.Button()
        Me.txtTotalCalculatedInterest = New System.Windows.Forms.TextBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.sprInterest = New FarPoint.Win.Spread.FpSpread()
        Me.sprInterest_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.btnCalculateInterest = New System.Windows.Forms.Button()
        Me.btnPreviewPrintTable = New System.Windows.Forms.Button()
        Me.txtAckNo = New System.Windows.Forms.TextBox()
        Me.txtAmtInWords = New System.Windows.Forms.TextBox()
        Me.txtTotalPayment = New System.Windows.Forms.TextBox()
        Me.txtFee = New System.Windows.Forms.TextBox()
        Me.txtInterest = New System.Windows.Forms.TextBox()
        Me.txtTDS = New System.Windows.Forms.TextBox()
        Me.txtTDSPer = New System.Windows.Forms.TextBox()
        Me.txtTotalAmtPaid = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.chketaxPayment = New System.Windows.Forms.CheckBox()
        Me.chkSimultaneousetax = New System.Windows.Forms.CheckBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.txtDepositDate = New System.Windows.Forms.MaskedTextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.sprPaymentDetails = New FarPoint.Win.Spread.FpSpread()
        Me.sprPaymentDetails_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.txtTotalConsideration = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txtPropertyPIN = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txtPropertyCity = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txtPropertyFlat = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.cboPayementType = New System.Windows.Forms.ComboBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtAgreementDate = New System.Windows.Forms.MaskedTextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.cboPropertyState = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtPropertyRoad = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtPropertyPremises = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.cboPropertype = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.cboChallanList = New System.Windows.Forms.ComboBox()
        Me.chkChrome = New System.Windows.Forms.CheckBox()
        Me.lbl26QBOnlineCorrection = New System.Windows.Forms.LinkLabel()
        Me.btnDemandPayment = New System.Windows.Forms.Button()
        Me.btnEPaymentSubSequent = New System.Windows.Forms.Button()
        Me.btnEPayment = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnPreview = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.lblFY = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtTop = New System.Windows.Forms.TextBox()
        Me.txtLeft = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tab26QB.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.grpInterest.SuspendLayout()
        CType(Me.sprInterest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprInterest_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprPaymentDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprPaymentDetails_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cboMonth
        '
        Me.cboMonth.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMonth.FormattingEnabled = True
        Me.cboMonth.Items.AddRange(New Object() {"Apr", "May", "Jun", "Jul", "Aug", "Sep", "Oct", "Nov", "Dec", "Jan", "Feb", "Mar"})
        Me.cboMonth.Location = New System.Drawing.Point(139, 34)
        Me.cboMonth.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboMonth.Name = "cboMonth"
        Me.cboMonth.Size = New System.Drawing.Size(144, 27)
        Me.cboMonth.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 38)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 20)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Month"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(296, 31)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(439, 18)
        Me.Label3.TabIndex = 73
        Me.Label3.Text = "Challan –Cum – Statement of deduction of tax under section 194-IA"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.Location = New System.Drawing.Point(445, 7)
        Me.Label106.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(161, 25)
        Me.Label106.TabIndex = 72
        Me.Label106.Text = "Form No. 26QB"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(383, 48)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(280, 18)
        Me.Label4.TabIndex = 74
        Me.Label4.Text = "[ See section 194-IA, rule 30 and rule 31A]"
        '
        'optMajor2
        '
        Me.optMajor2.AutoSize = True
        Me.optMajor2.Checked = True
        Me.optMajor2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optMajor2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optMajor2.ForeColor = System.Drawing.Color.Black
        Me.optMajor2.Location = New System.Drawing.Point(557, 17)
        Me.optMajor2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optMajor2.Name = "optMajor2"
        Me.optMajor2.Size = New System.Drawing.Size(370, 22)
        Me.optMajor2.TabIndex = 9
        Me.optMajor2.TabStop = True
        Me.optMajor2.Text = "(0021) Income - Tax (Other Than Companies)"
        Me.optMajor2.UseVisualStyleBackColor = True
        '
        'optMajor1
        '
        Me.optMajor1.AutoSize = True
        Me.optMajor1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optMajor1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optMajor1.ForeColor = System.Drawing.Color.Black
        Me.optMajor1.Location = New System.Drawing.Point(52, 16)
        Me.optMajor1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optMajor1.Name = "optMajor1"
        Me.optMajor1.Size = New System.Drawing.Size(435, 22)
        Me.optMajor1.TabIndex = 8
        Me.optMajor1.Text = "(0020) Income - Tax On Companies (Corporation Tax)"
        Me.optMajor1.UseVisualStyleBackColor = True
        '
        'tab26QB
        '
        Me.tab26QB.Controls.Add(Me.TabPage1)
        Me.tab26QB.Controls.Add(Me.TabPage2)
        Me.tab26QB.Controls.Add(Me.TabPage3)
        Me.tab26QB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tab26QB.Location = New System.Drawing.Point(0, 122)
        Me.tab26QB.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tab26QB.Name = "tab26QB"
        Me.tab26QB.SelectedIndex = 0
        Me.tab26QB.Size = New System.Drawing.Size(1433, 651)
        Me.tab26QB.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Transparent
        Me.TabPage1.Controls.Add(Me.cboTransferorResident)
        Me.TabPage1.Controls.Add(Me.Label72)
        Me.TabPage1.Controls.Add(Me.Label19)
        Me.TabPage1.Controls.Add(Me.cboTransferor)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.txtTransferorMobileNo)
        Me.TabPage1.Controls.Add(Me.Label22)
        Me.TabPage1.Controls.Add(Me.txtTransferorEmail)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.txtTransferorPIN)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.cboTransferorState)
        Me.TabPage1.Controls.Add(Me.optMajor2)
        Me.TabPage1.Controls.Add(Me.Label25)
        Me.TabPage1.Controls.Add(Me.optMajor1)
        Me.TabPage1.Controls.Add(Me.txtTransferorCity)
        Me.TabPage1.Controls.Add(Me.Label26)
        Me.TabPage1.Controls.Add(Me.txtTransferorRoad)
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.txtTransferorFlat)
        Me.TabPage1.Controls.Add(Me.Label28)
        Me.TabPage1.Controls.Add(Me.txtTransferorPremises)
        Me.TabPage1.Controls.Add(Me.Label29)
        Me.TabPage1.Controls.Add(Me.txtTransferorFullName)
        Me.TabPage1.Controls.Add(Me.Label31)
        Me.TabPage1.Controls.Add(Me.Label32)
        Me.TabPage1.Controls.Add(Me.cboTransferorPANCategory)
        Me.TabPage1.Controls.Add(Me.Label33)
        Me.TabPage1.Controls.Add(Me.txtTransferorPAN)
        Me.TabPage1.Controls.Add(Me.Label34)
        Me.TabPage1.Controls.Add(Me.cboTransferee)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.txtTransfereeMobileNo)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.txtTransfereeEmail)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.txtTransfereePIN)
        Me.TabPage1.Controls.Add(Me.Label45)
        Me.TabPage1.Controls.Add(Me.cboTransfereeState)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.txtTransfereeCity)
        Me.TabPage1.Controls.Add(Me.Label44)
        Me.TabPage1.Controls.Add(Me.txtTransfereeRoad)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.txtTransfereeFlat)
        Me.TabPage1.Controls.Add(Me.Label43)
        Me.TabPage1.Controls.Add(Me.txtTransfereePremises)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.txtTransfereeFullName)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.cboTransfereePANCategory)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.txtTransfereePAN)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.cmdFill2)
        Me.TabPage1.Controls.Add(Me.cmdFill1)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Location = New System.Drawing.Point(4, 29)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPage1.Size = New System.Drawing.Size(1425, 618)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Transaction Party Details"
        '
        'cboTransferorResident
        '
        Me.cboTransferorResident.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTransferorResident.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cboTransferorResident.FormattingEnabled = True
        Me.cboTransferorResident.Items.AddRange(New Object() {"Resident", "Non Resident"})
        Me.cboTransferorResident.Location = New System.Drawing.Point(973, 123)
        Me.cboTransferorResident.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboTransferorResident.Name = "cboTransferorResident"
        Me.cboTransferorResident.Size = New System.Drawing.Size(351, 26)
        Me.cboTransferorResident.TabIndex = 439
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(675, 130)
        Me.Label72.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(240, 20)
        Me.Label72.TabIndex = 438
        Me.Label72.Text = "Residential Status of the Seller"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(971, 256)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(338, 20)
        Me.Label19.TabIndex = 430
        Me.Label19.Text = "(will be updated automatically in e-Payment)"
        '
        'cboTransferor
        '
        Me.cboTransferor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTransferor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cboTransferor.FormattingEnabled = True
        Me.cboTransferor.Items.AddRange(New Object() {"Yes", "No"})
        Me.cboTransferor.Location = New System.Drawing.Point(973, 556)
        Me.cboTransferor.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboTransferor.Name = "cboTransferor"
        Me.cboTransferor.Size = New System.Drawing.Size(351, 26)
        Me.cboTransferor.TabIndex = 25
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(672, 559)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(277, 40)
        Me.Label21.TabIndex = 429
        Me.Label21.Text = "Whether more than one " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Transferor / Payee / Seller (Yes/No)"
        '
        'txtTransferorMobileNo
        '
        Me.txtTransferorMobileNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTransferorMobileNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTransferorMobileNo.Location = New System.Drawing.Point(973, 522)
        Me.txtTransferorMobileNo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtTransferorMobileNo.Name = "txtTransferorMobileNo"
        Me.txtTransferorMobileNo.Size = New System.Drawing.Size(351, 24)
        Me.txtTransferorMobileNo.TabIndex = 24
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(672, 526)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(88, 20)
        Me.Label22.TabIndex = 426
        Me.Label22.Text = "Mobile No."
        '
        'txtTransferorEmail
        '
        Me.txtTransferorEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTransferorEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTransferorEmail.Location = New System.Drawing.Point(973, 487)
        Me.txtTransferorEmail.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtTransferorEmail.Name = "txtTransferorEmail"
        Me.txtTransferorEmail.Size = New System.Drawing.Size(351, 24)
        Me.txtTransferorEmail.TabIndex = 23
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(675, 491)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(73, 20)
        Me.Label23.TabIndex = 424
        Me.Label23.Text = "Email ID"
        '
        'txtTransferorPIN
        '
        Me.txtTransferorPIN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTransferorPIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTransferorPIN.Location = New System.Drawing.Point(973, 453)
        Me.txtTransferorPIN.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtTransferorPIN.Name = "txtTransferorPIN"
        Me.txtTransferorPIN.Size = New System.Drawing.Size(351, 24)
        Me.txtTransferorPIN.TabIndex = 22
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(672, 457)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(77, 20)
        Me.Label24.TabIndex = 422
        Me.Label24.Text = "Pin Code"
        '
        'cboTransferorState
        '
        Me.cboTransferorState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cboTransferorState.FormattingEnabled = True
        Me.cboTransferorState.Location = New System.Drawing.Point(973, 417)
        Me.cboTransferorState.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboTransferorState.Name = "cboTransferorState"
        Me.cboTransferorState.Size = New System.Drawing.Size(351, 26)
        Me.cboTransferorState.TabIndex = 21
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(672, 421)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(48, 20)
        Me.Label25.TabIndex = 421
        Me.Label25.Text = "State"
        '
        'txtTransferorCity
        '
        Me.txtTransferorCity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTransferorCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTransferorCity.Location = New System.Drawing.Point(973, 383)
        Me.txtTransferorCity.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtTransferorCity.MaxLength = 25
        Me.txtTransferorCity.Name = "txtTransferorCity"
        Me.txtTransferorCity.Size = New System.Drawing.Size(351, 24)
        Me.txtTransferorCity.TabIndex = 20
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(672, 386)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(98, 20)
        Me.Label26.TabIndex = 418
        Me.Label26.Text = "City/District"
        '
        'txtTransferorRoad
        '
        Me.txtTransferorRoad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTransferorRoad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTransferorRoad.Location = New System.Drawing.Point(973, 348)
        Me.txtTransferorRoad.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtTransferorRoad.MaxLength = 25
        Me.txtTransferorRoad.Name = "txtTransferorRoad"
        Me.txtTransferorRoad.Size = New System.Drawing.Size(351, 24)
        Me.txtTransferorRoad.TabIndex = 19
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(672, 352)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(140, 20)
        Me.Label27.TabIndex = 416
        Me.Label27.Text = "Road/Street/Lane"
        '
        'txtTransferorFlat
        '
        Me.txtTransferorFlat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTransferorFlat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTransferorFlat.Location = New System.Drawing.Point(973, 314)
        Me.txtTransferorFlat.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtTransferorFlat.MaxLength = 25
        Me.txtTransferorFlat.Name = "txtTransferorFlat"
        Me.txtTransferorFlat.Size = New System.Drawing.Size(351, 24)
        Me.txtTransferorFlat.TabIndex = 18
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(672, 318)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(152, 20)
        Me.Label28.TabIndex = 414
        Me.Label28.Text = "Flat/Door/Block No"
        '
        'txtTransferorPremises
        '
        Me.txtTransferorPremises.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTransferorPremises.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTransferorPremises.Location = New System.Drawing.Point(973, 279)
        Me.txtTransferorPremises.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtTransferorPremises.MaxLength = 25
        Me.txtTransferorPremises.Name = "txtTransferorPremises"
        Me.txtTransferorPremises.Size = New System.Drawing.Size(351, 24)
        Me.txtTransferorPremises.TabIndex = 17
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(672, 282)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(296, 23)
        Me.Label29.TabIndex = 412
        Me.Label29.Text = "Name of premises/Building/ Village "
        '
        'txtTransferorFullName
        '
        Me.txtTransferorFullName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTransferorFullName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTransferorFullName.Location = New System.Drawing.Point(973, 229)
        Me.txtTransferorFullName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtTransferorFullName.Name = "txtTransferorFullName"
        Me.txtTransferorFullName.Size = New System.Drawing.Size(351, 24)
        Me.txtTransferorFullName.TabIndex = 16
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(675, 229)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(212, 39)
        Me.Label31.TabIndex = 409
        Me.Label31.Text = "Full Name of Transferor / Payee / Seller*"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(809, 197)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(338, 20)
        Me.Label32.TabIndex = 408
        Me.Label32.Text = "(will be updated automatically in e-Payment)"
        '
        'cboTransferorPANCategory
        '
        Me.cboTransferorPANCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cboTransferorPANCategory.FormattingEnabled = True
        Me.cboTransferorPANCategory.Location = New System.Drawing.Point(1193, 193)
        Me.cboTransferorPANCategory.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboTransferorPANCategory.Name = "cboTransferorPANCategory"
        Me.cboTransferorPANCategory.Size = New System.Drawing.Size(131, 26)
        Me.cboTransferorPANCategory.TabIndex = 15
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(671, 197)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(120, 20)
        Me.Label33.TabIndex = 407
        Me.Label33.Text = "Category PAN "
        '
        'txtTransferorPAN
        '
        Me.txtTransferorPAN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTransferorPAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTransferorPAN.Location = New System.Drawing.Point(1193, 160)
        Me.txtTransferorPAN.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtTransferorPAN.Mask = ">?????####?"
        Me.txtTransferorPAN.Name = "txtTransferorPAN"
        Me.txtTransferorPAN.Size = New System.Drawing.Size(131, 24)
        Me.txtTransferorPAN.TabIndex = 14
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(671, 160)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(525, 25)
        Me.Label34.TabIndex = 405
        Me.Label34.Text = "Permanent Account Number (PAN) of Transferor /Payee/Seller"
        '
        'cboTransferee
        '
        Me.cboTransferee.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTransferee.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cboTransferee.FormattingEnabled = True
        Me.cboTransferee.Items.AddRange(New Object() {"Yes", "No"})
        Me.cboTransferee.Location = New System.Drawing.Point(307, 559)
        Me.cboTransferee.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboTransferee.Name = "cboTransferee"
        Me.cboTransferee.Size = New System.Drawing.Size(344, 26)
        Me.cboTransferee.TabIndex = 12
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(4, 556)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(248, 40)
        Me.Label20.TabIndex = 403
        Me.Label20.Text = "Whether more than one " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "transferee/payer/buyer (Yes/No)"
        '
        'txtTransfereeMobileNo
        '
        Me.txtTransfereeMobileNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTransfereeMobileNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTransfereeMobileNo.Location = New System.Drawing.Point(307, 522)
        Me.txtTransfereeMobileNo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtTransfereeMobileNo.Name = "txtTransfereeMobileNo"
        Me.txtTransfereeMobileNo.Size = New System.Drawing.Size(345, 24)
        Me.txtTransfereeMobileNo.TabIndex = 11
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(4, 526)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(88, 20)
        Me.Label17.TabIndex = 400
        Me.Label17.Text = "Mobile No."
        '
        'txtTransfereeEmail
        '
        Me.txtTransfereeEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTransfereeEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTransfereeEmail.Location = New System.Drawing.Point(307, 487)
        Me.txtTransfereeEmail.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtTransfereeEmail.Name = "txtTransfereeEmail"
        Me.txtTransfereeEmail.Size = New System.Drawing.Size(343, 24)
        Me.txtTransfereeEmail.TabIndex = 10
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(4, 491)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(73, 20)
        Me.Label18.TabIndex = 398
        Me.Label18.Text = "Email ID"
        '
        'txtTransfereePIN
        '
        Me.txtTransfereePIN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTransfereePIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTransfereePIN.Location = New System.Drawing.Point(307, 453)
        Me.txtTransfereePIN.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtTransfereePIN.Name = "txtTransfereePIN"
        Me.txtTransfereePIN.Size = New System.Drawing.Size(343, 24)
        Me.txtTransfereePIN.TabIndex = 9
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(4, 457)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(77, 20)
        Me.Label45.TabIndex = 396
        Me.Label45.Text = "Pin Code"
        '
        'cboTransfereeState
        '
        Me.cboTransfereeState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cboTransfereeState.FormattingEnabled = True
        Me.cboTransfereeState.Location = New System.Drawing.Point(307, 417)
        Me.cboTransfereeState.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboTransfereeState.Name = "cboTransfereeState"
        Me.cboTransfereeState.Size = New System.Drawing.Size(344, 26)
        Me.cboTransfereeState.TabIndex = 8
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(11, 423)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(48, 20)
        Me.Label16.TabIndex = 395
        Me.Label16.Text = "State"
        '
        'txtTransfereeCity
        '
        Me.txtTransfereeCity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTransfereeCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTransfereeCity.Location = New System.Drawing.Point(307, 383)
        Me.txtTransfereeCity.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtTransfereeCity.MaxLength = 25
        Me.txtTransfereeCity.Name = "txtTransfereeCity"
        Me.txtTransfereeCity.Size = New System.Drawing.Size(343, 24)
        Me.txtTransfereeCity.TabIndex = 7
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(4, 388)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(119, 18)
        Me.Label44.TabIndex = 392
        Me.Label44.Text = "City/District"
        '
        'txtTransfereeRoad
        '
        Me.txtTransfereeRoad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTransfereeRoad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTransfereeRoad.Location = New System.Drawing.Point(307, 348)
        Me.txtTransfereeRoad.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtTransfereeRoad.MaxLength = 25
        Me.txtTransfereeRoad.Name = "txtTransfereeRoad"
        Me.txtTransfereeRoad.Size = New System.Drawing.Size(343, 24)
        Me.txtTransfereeRoad.TabIndex = 6
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(4, 352)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(140, 20)
        Me.Label14.TabIndex = 390
        Me.Label14.Text = "Road/Street/Lane"
        '
        'txtTransfereeFlat
        '
        Me.txtTransfereeFlat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTransfereeFlat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTransfereeFlat.Location = New System.Drawing.Point(307, 314)
        Me.txtTransfereeFlat.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtTransfereeFlat.MaxLength = 25
        Me.txtTransfereeFlat.Name = "txtTransfereeFlat"
        Me.txtTransfereeFlat.Size = New System.Drawing.Size(343, 24)
        Me.txtTransfereeFlat.TabIndex = 5
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(4, 318)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(152, 20)
        Me.Label43.TabIndex = 388
        Me.Label43.Text = "Flat/Door/Block No"
        '
        'txtTransfereePremises
        '
        Me.txtTransfereePremises.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTransfereePremises.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTransfereePremises.Location = New System.Drawing.Point(307, 282)
        Me.txtTransfereePremises.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtTransfereePremises.MaxLength = 25
        Me.txtTransfereePremises.Name = "txtTransfereePremises"
        Me.txtTransfereePremises.Size = New System.Drawing.Size(343, 24)
        Me.txtTransfereePremises.TabIndex = 4
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(4, 282)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(307, 37)
        Me.Label12.TabIndex = 386
        Me.Label12.Text = "Name of premises/Building/ Village "
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(303, 258)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(338, 20)
        Me.Label11.TabIndex = 385
        Me.Label11.Text = "(will be updated automatically in e-Payment)"
        '
        'txtTransfereeFullName
        '
        Me.txtTransfereeFullName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTransfereeFullName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTransfereeFullName.Location = New System.Drawing.Point(308, 229)
        Me.txtTransfereeFullName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtTransfereeFullName.Name = "txtTransfereeFullName"
        Me.txtTransfereeFullName.Size = New System.Drawing.Size(343, 24)
        Me.txtTransfereeFullName.TabIndex = 3
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(0, 226)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(213, 42)
        Me.Label10.TabIndex = 383
        Me.Label10.Text = "Full Name of Transferee/ " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Payer/ Buyer*"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(147, 197)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(338, 20)
        Me.Label9.TabIndex = 46
        Me.Label9.Text = "(will be updated automatically in e-Payment)"
        '
        'cboTransfereePANCategory
        '
        Me.cboTransfereePANCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cboTransfereePANCategory.FormattingEnabled = True
        Me.cboTransfereePANCategory.Location = New System.Drawing.Point(519, 193)
        Me.cboTransfereePANCategory.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboTransfereePANCategory.Name = "cboTransfereePANCategory"
        Me.cboTransfereePANCategory.Size = New System.Drawing.Size(131, 26)
        Me.cboTransfereePANCategory.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(3, 197)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(115, 20)
        Me.Label8.TabIndex = 381
        Me.Label8.Text = "Category PAN"
        '
        'txtTransfereePAN
        '
        Me.txtTransfereePAN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTransfereePAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTransfereePAN.Location = New System.Drawing.Point(519, 159)
        Me.txtTransfereePAN.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtTransfereePAN.Mask = ">?????####?"
        Me.txtTransfereePAN.Name = "txtTransfereePAN"
        Me.txtTransfereePAN.Size = New System.Drawing.Size(131, 24)
        Me.txtTransfereePAN.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 160)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(509, 25)
        Me.Label7.TabIndex = 105
        Me.Label7.Text = "Permanent Account Number (PAN) of Transferee/ Payer/ Buyer"
        '
        'cmdFill2
        '
        Me.cmdFill2.BackColor = System.Drawing.Color.Transparent
        Me.cmdFill2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdFill2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdFill2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFill2.Location = New System.Drawing.Point(973, 86)
        Me.cmdFill2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdFill2.Name = "cmdFill2"
        Me.cmdFill2.Size = New System.Drawing.Size(352, 30)
        Me.cmdFill2.TabIndex = 13
        Me.cmdFill2.Text = "Fill From Assessee Index"
        Me.cmdFill2.UseVisualStyleBackColor = False
        '
        'cmdFill1
        '
        Me.cmdFill1.BackColor = System.Drawing.Color.Transparent
        Me.cmdFill1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdFill1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdFill1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFill1.Location = New System.Drawing.Point(305, 86)
        Me.cmdFill1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdFill1.Name = "cmdFill1"
        Me.cmdFill1.Size = New System.Drawing.Size(345, 30)
        Me.cmdFill1.TabIndex = 0
        Me.cmdFill1.Text = "Fill From Assessee Index"
        Me.cmdFill1.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(1016, 50)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(243, 19)
        Me.Label6.TabIndex = 103
        Me.Label6.Text = "Transferor/Payee/Seller Details"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(333, 52)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(242, 19)
        Me.Label5.TabIndex = 102
        Me.Label5.Text = "Transferee/Payer/Buyer Details"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Transparent
        Me.TabPage2.Controls.Add(Me.Label73)
        Me.TabPage2.Controls.Add(Me.cboInstallment)
        Me.TabPage2.Controls.Add(Me.Label75)
        Me.TabPage2.Controls.Add(Me.cboLumpsum)
        Me.TabPage2.Controls.Add(Me.Label71)
        Me.TabPage2.Controls.Add(Me.LinkLabel1)
        Me.TabPage2.Controls.Add(Me.btnImportTabDelimitedFile)
        Me.TabPage2.Controls.Add(Me.btnInterestDetails)
        Me.TabPage2.Controls.Add(Me.grpInterest)
        Me.TabPage2.Controls.Add(Me.btnCalculateInterest)
        Me.TabPage2.Controls.Add(Me.btnPreviewPrintTable)
        Me.TabPage2.Controls.Add(Me.txtAckNo)
        Me.TabPage2.Controls.Add(Me.txtAmtInWords)
        Me.TabPage2.Controls.Add(Me.txtTotalPayment)
        Me.TabPage2.Controls.Add(Me.txtFee)
        Me.TabPage2.Controls.Add(Me.txtInterest)
        Me.TabPage2.Controls.Add(Me.txtTDS)
        Me.TabPage2.Controls.Add(Me.txtTDSPer)
        Me.TabPage2.Controls.Add(Me.txtTotalAmtPaid)
        Me.TabPage2.Controls.Add(Me.Label59)
        Me.TabPage2.Controls.Add(Me.Label58)
        Me.TabPage2.Controls.Add(Me.Label57)
        Me.TabPage2.Controls.Add(Me.Label56)
        Me.TabPage2.Controls.Add(Me.Label55)
        Me.TabPage2.Controls.Add(Me.Label54)
        Me.TabPage2.Controls.Add(Me.Label53)
        Me.TabPage2.Controls.Add(Me.Label52)
        Me.TabPage2.Controls.Add(Me.chketaxPayment)
        Me.TabPage2.Controls.Add(Me.chkSimultaneousetax)
        Me.TabPage2.Controls.Add(Me.Label51)
        Me.TabPage2.Controls.Add(Me.txtDepositDate)
        Me.TabPage2.Controls.Add(Me.Label50)
        Me.TabPage2.Controls.Add(Me.sprPaymentDetails)
        Me.TabPage2.Controls.Add(Me.txtTotalConsideration)
        Me.TabPage2.Controls.Add(Me.Label49)
        Me.TabPage2.Controls.Add(Me.txtPropertyPIN)
        Me.TabPage2.Controls.Add(Me.Label46)
        Me.TabPage2.Controls.Add(Me.txtPropertyCity)
        Me.TabPage2.Controls.Add(Me.Label47)
        Me.TabPage2.Controls.Add(Me.txtPropertyFlat)
        Me.TabPage2.Controls.Add(Me.Label48)
        Me.TabPage2.Controls.Add(Me.cboPayementType)
        Me.TabPage2.Controls.Add(Me.Label42)
        Me.TabPage2.Controls.Add(Me.txtAgreementDate)
        Me.TabPage2.Controls.Add(Me.Label41)
        Me.TabPage2.Controls.Add(Me.Label40)
        Me.TabPage2.Controls.Add(Me.Label39)
        Me.TabPage2.Controls.Add(Me.cboPropertyState)
        Me.TabPage2.Controls.Add(Me.Label38)
        Me.TabPage2.Controls.Add(Me.txtPropertyRoad)
        Me.TabPage2.Controls.Add(Me.Label37)
        Me.TabPage2.Controls.Add(Me.txtPropertyPremises)
        Me.TabPage2.Controls.Add(Me.Label36)
        Me.TabPage2.Controls.Add(Me.cboPropertype)
        Me.TabPage2.Controls.Add(Me.Label35)
        Me.TabPage2.Location = New System.Drawing.Point(4, 29)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPage2.Size = New System.Drawing.Size(1425, 618)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Details of Property transferred"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(7, 192)
        Me.Label73.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(236, 20)
        Me.Label73.TabIndex = 443
        Me.Label73.Text = "Whether it is last installment ?"
        '
        'cboInstallment
        '
        Me.cboInstallment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInstallment.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboInstallment.FormattingEnabled = True
        Me.cboInstallment.Items.AddRange(New Object() {"Lumpsum", "Installments"})
        Me.cboInstallment.Location = New System.Drawing.Point(321, 191)
        Me.cboInstallment.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboInstallment.Name = "cboInstallment"
        Me.cboInstallment.Size = New System.Drawing.Size(376, 26)
        Me.cboInstallment.TabIndex = 442
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(720, 165)
        Me.Label75.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(247, 40)
        Me.Label75.TabIndex = 441
        Me.Label75.Text = "Whether stamp duty value is " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "higher than sale consideration ?"
        '
        'cboLumpsum
        '
        Me.cboLumpsum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLumpsum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLumpsum.FormattingEnabled = True
        Me.cboLumpsum.Items.AddRange(New Object() {"Lumpsum", "Installments"})
        Me.cboLumpsum.Location = New System.Drawing.Point(996, 165)
        Me.cboLumpsum.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboLumpsum.Name = "cboLumpsum"
        Me.cboLumpsum.Size = New System.Drawing.Size(292, 26)
        Me.cboLumpsum.TabIndex = 440
        '
        'Label71
        '
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.Red
        Me.Label71.Location = New System.Drawing.Point(745, 231)
        Me.Label71.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(531, 42)
        Me.Label71.TabIndex = 434
        Me.Label71.Text = "Note- Due to Covid 19 TDS rate has been reduced by 25% (means (0.75 %) for the pe" &
    "riod from 14th  May, 2020  to 31st March, 2021."
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(447, 240)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(255, 17)
        Me.LinkLabel1.TabIndex = 433
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Download Import Details Template"
        '
        'btnImportTabDelimitedFile
        '
        Me.btnImportTabDelimitedFile.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnImportTabDelimitedFile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnImportTabDelimitedFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImportTabDelimitedFile.Location = New System.Drawing.Point(197, 231)
        Me.btnImportTabDelimitedFile.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnImportTabDelimitedFile.Name = "btnImportTabDelimitedFile"
        Me.btnImportTabDelimitedFile.Size = New System.Drawing.Size(241, 31)
        Me.btnImportTabDelimitedFile.TabIndex = 432
        Me.btnImportTabDelimitedFile.Text = "Import Tab Delimited File"
        Me.btnImportTabDelimitedFile.UseVisualStyleBackColor = True
        '
        'btnInterestDetails
        '
        Me.btnInterestDetails.Location = New System.Drawing.Point(1065, 516)
        Me.btnInterestDetails.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnInterestDetails.Name = "btnInterestDetails"
        Me.btnInterestDetails.Size = New System.Drawing.Size(112, 30)
        Me.btnInterestDetails.TabIndex = 431
        Me.btnInterestDetails.Text = "Details.."
        Me.btnInterestDetails.UseVisualStyleBackColor = True
        '
        'grpInterest
        '
        Me.grpInterest.Controls.Add(Me.grpCloseInterestCalculation)
        Me.grpInterest.Controls.Add(Me.btnExportInterest)
        Me.grpInterest.Controls.Add(Me.btnPreviewPrintInterest)
        Me.grpInterest.Controls.Add(Me.txtTotalCalculatedInterest)
        Me.grpInterest.Controls.Add(Me.Label70)
        Me.grpInterest.Controls.Add(Me.sprInterest)
        Me.grpInterest.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.grpInterest.Location = New System.Drawing.Point(15, 7)
        Me.grpInterest.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpInterest.Name = "grpInterest"
        Me.grpInterest.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpInterest.Size = New System.Drawing.Size(41, 36)
        Me.grpInterest.TabIndex = 430
        Me.grpInterest.TabStop = False
        Me.grpInterest.Visible = False
        '
        'grpCloseInterestCalculation
        '
        Me.grpCloseInterestCalculation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.grpCloseInterestCalculation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.grpCloseInterestCalculation.Location = New System.Drawing.Point(328, 15)
        Me.grpCloseInterestCalculation.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpCloseInterestCalculation.Name = "grpCloseInterestCalculation"
        Me.grpCloseInterestCalculation.Size = New System.Drawing.Size(264, 33)
        Me.grpCloseInterestCalculation.TabIndex = 22
        Me.grpCloseInterestCalculation.Text = "&Close Interest Calculation"
        Me.grpCloseInterestCalculation.UseVisualStyleBackColor = True
        '
        'btnExportInterest
        '
        Me.btnExportInterest.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnExportInterest.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExportInterest.Location = New System.Drawing.Point(165, 15)
        Me.btnExportInterest.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnExportInterest.Name = "btnExportInterest"
        Me.btnExportInterest.Size = New System.Drawing.Size(155, 33)
        Me.btnExportInterest.TabIndex = 19
        Me.btnExportInterest.Text = "Export to Excel"
        Me.btnExportInterest.UseVisualStyleBackColor = True
        '
        'btnPreviewPrintInterest
        '
        Me.btnPreviewPrintInterest.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPreviewPrintInterest.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPreviewPrintInterest.Location = New System.Drawing.Point(12, 15)
        Me.btnPreviewPrintInterest.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnPreviewPrintInterest.Name = "btnPreviewPrintInterest"
        Me.btnPreviewPrintInterest.Size = New System.Drawing.Size(145, 33)
        Me.btnPreviewPrintInterest.TabIndex = 18
        Me.btnPreviewPrintInterest.Text = "Preview/Print"
        Me.btnPreviewPrintInterest.UseVisualStyleBackColor = True
        '
        'txtTotalCalculatedInterest
        '
        Me.txtTotalCalculatedInterest.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTotalCalculatedInterest.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTotalCalculatedInterest.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalCalculatedInterest.Location = New System.Drawing.Point(777, 513)
        Me.txtTotalCalculatedInterest.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtTotalCalculatedInterest.Name = "txtTotalCalculatedInterest"
        Me.txtTotalCalculatedInterest.ReadOnly = True
        Me.txtTotalCalculatedInterest.Size = New System.Drawing.Size(147, 26)
        Me.txtTotalCalculatedInterest.TabIndex = 13
        Me.txtTotalCalculatedInterest.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(411, 516)
        Me.Label70.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(191, 20)
        Me.Label70.TabIndex = 12
        Me.Label70.Text = "Total Interest Calculated"
        '
        'sprInterest
        '
        Me.sprInterest.About = "3.0.2004.2005"
        Me.sprInterest.AccessibleDescription = "sprInterest, Sheet1, Row 0, Column 0, "
        Me.sprInterest.BackColor = System.Drawing.Color.Transparent
        Me.sprInterest.ClipboardOptions = FarPoint.Win.Spread.ClipboardOptions.NoHeaders
        Me.sprInterest.EditModeReplace = True
        Me.sprInterest.Location = New System.Drawing.Point(9, 49)
        Me.sprInterest.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.sprInterest.Name = "sprInterest"
        Me.sprInterest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.sprInterest.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprInterest_Sheet1})
        Me.sprInterest.Size = New System.Drawing.Size(1233, 462)
        Me.sprInterest.TabIndex = 1
        TipAppearance2.BackColor = System.Drawing.SystemColors.Info
        TipAppearance2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TipAppearance2.ForeColor = System.Drawing.SystemColors.InfoText
        Me.sprInterest.TextTipAppearance = TipAppearance2
        Me.sprInterest.VisualStyles = FarPoint.Win.VisualStyles.Off
        '
        'sprInterest_Sheet1
        '
        Me.sprInterest_Sheet1.Reset()
        Me.sprInterest_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprInterest_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprInterest_Sheet1.ColumnCount = 12
        Me.sprInterest_Sheet1.RowCount = 5
        Me.sprInterest_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "Row. No"
        Me.sprInterest_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "Amount Paid / Credited"
        Me.sprInterest_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "TDS Deducted"
        Me.sprInterest_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "Date of Amount Paid/ Credited"
        Me.sprInterest_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "Date of Deduction"
        Me.sprInterest_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "Due Date for TDS to be deposited"
        Me.sprInterest_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "Date of Deposit of Challan"
        Me.sprInterest_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "No. of Months from Date Of Payment to Date of Deduction (@ 1%)"
        Me.sprInterest_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "No. of Months from Date Of Deduction to Date of Deposit ( @ 1.5%)"
        Me.sprInterest_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "Interest on Late Payment U/S 201 (1A) (Rs.) (@ 1%)"
        Me.sprInterest_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "Interest on Late Payment U/S 201 (1A) (Rs.) (@1.5%)"
        Me.sprInterest_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "Total Interest for Late Payment u/s 201(1A)"
        Me.sprInterest_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Transparent
        Me.sprInterest_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.sprInterest_Sheet1.ColumnHeader.Rows.Get(0).Height = 128.0!
        Me.sprInterest_Sheet1.Columns.Get(0).Label = "Row. No"
        Me.sprInterest_Sheet1.Columns.Get(0).Width = 56.0!
        Me.sprInterest_Sheet1.Columns.Get(1).Label = "Amount Paid / Credited"
        Me.sprInterest_Sheet1.Columns.Get(1).Width = 76.0!
        Me.sprInterest_Sheet1.Columns.Get(2).Label = "TDS Deducted"
        Me.sprInterest_Sheet1.Columns.Get(2).Width = 69.0!
        Me.sprInterest_Sheet1.Columns.Get(3).Label = "Date of Amount Paid/ Credited"
        Me.sprInterest_Sheet1.Columns.Get(3).Width = 70.0!
        Me.sprInterest_Sheet1.Columns.Get(4).Label = "Date of Deduction"
        Me.sprInterest_Sheet1.Columns.Get(4).Width = 71.0!
        Me.sprInterest_Sheet1.Columns.Get(5).Label = "Due Date for TDS to be deposited"
        Me.sprInterest_Sheet1.Columns.Get(5).Width = 77.0!
        Me.sprInterest_Sheet1.Columns.Get(6).Label = "Date of Deposit of Challan"
        Me.sprInterest_Sheet1.Columns.Get(6).Width = 76.0!
        Me.sprInterest_Sheet1.Columns.Get(7).Label = "No. of Months from Date Of Payment to Date of Deduction (@ 1%)"
        Me.sprInterest_Sheet1.Columns.Get(7).Width = 83.0!
        Me.sprInterest_Sheet1.Columns.Get(8).Label = "No. of Months from Date Of Deduction to Date of Deposit ( @ 1.5%)"
        Me.sprInterest_Sheet1.Columns.Get(8).Width = 80.0!
        Me.sprInterest_Sheet1.Columns.Get(9).Label = "Interest on Late Payment U/S 201 (1A) (Rs.) (@ 1%)"
        Me.sprInterest_Sheet1.Columns.Get(9).Locked = False
        Me.sprInterest_Sheet1.Columns.Get(9).Width = 74.0!
        Me.sprInterest_Sheet1.Columns.Get(10).Label = "Interest on Late Payment U/S 201 (1A) (Rs.) (@1.5%)"
        Me.sprInterest_Sheet1.Columns.Get(10).Width = 65.0!
        Me.sprInterest_Sheet1.Columns.Get(11).Label = "Total Interest for Late Payment u/s 201(1A)"
        Me.sprInterest_Sheet1.Columns.Get(11).Width = 68.0!
        Me.sprInterest_Sheet1.DataAutoCellTypes = False
        Me.sprInterest_Sheet1.DataAutoHeadings = False
        Me.sprInterest_Sheet1.DataAutoSizeColumns = False
        Me.sprInterest_Sheet1.GrayAreaBackColor = System.Drawing.Color.Transparent
        Me.sprInterest_Sheet1.LockBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.sprInterest_Sheet1.RowHeader.Columns.Default.Resizable = True
        Me.sprInterest_Sheet1.RowHeader.Columns.Get(0).Width = 32.0!
        Me.sprInterest_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Transparent
        Me.sprInterest_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderDefault"
        Me.sprInterest_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Transparent
        Me.sprInterest_Sheet1.SheetCornerStyle.Parent = "CornerDefault"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprInterest_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'btnCalculateInterest
        '
        Me.btnCalculateInterest.Location = New System.Drawing.Point(707, 516)
        Me.btnCalculateInterest.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnCalculateInterest.Name = "btnCalculateInterest"
        Me.btnCalculateInterest.Size = New System.Drawing.Size(353, 30)
        Me.btnCalculateInterest.TabIndex = 429
        Me.btnCalculateInterest.Text = "Calculate Interest based on Deposit Date"
        Me.btnCalculateInterest.UseVisualStyleBackColor = True
        '
        'btnPreviewPrintTable
        '
        Me.btnPreviewPrintTable.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPreviewPrintTable.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPreviewPrintTable.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPreviewPrintTable.Location = New System.Drawing.Point(8, 231)
        Me.btnPreviewPrintTable.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnPreviewPrintTable.Name = "btnPreviewPrintTable"
        Me.btnPreviewPrintTable.Size = New System.Drawing.Size(181, 31)
        Me.btnPreviewPrintTable.TabIndex = 428
        Me.btnPreviewPrintTable.Text = "Preview/Print Table"
        Me.btnPreviewPrintTable.UseVisualStyleBackColor = True
        '
        'txtAckNo
        '
        Me.txtAckNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAckNo.Location = New System.Drawing.Point(321, 645)
        Me.txtAckNo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtAckNo.Name = "txtAckNo"
        Me.txtAckNo.Size = New System.Drawing.Size(377, 26)
        Me.txtAckNo.TabIndex = 22
        '
        'txtAmtInWords
        '
        Me.txtAmtInWords.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAmtInWords.Location = New System.Drawing.Point(321, 617)
        Me.txtAmtInWords.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtAmtInWords.Name = "txtAmtInWords"
        Me.txtAmtInWords.Size = New System.Drawing.Size(769, 26)
        Me.txtAmtInWords.TabIndex = 21
        '
        'txtTotalPayment
        '
        Me.txtTotalPayment.BackColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTotalPayment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTotalPayment.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalPayment.Location = New System.Drawing.Point(321, 572)
        Me.txtTotalPayment.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtTotalPayment.Name = "txtTotalPayment"
        Me.txtTotalPayment.Size = New System.Drawing.Size(377, 24)
        Me.txtTotalPayment.TabIndex = 20
        Me.txtTotalPayment.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtFee
        '
        Me.txtFee.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFee.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFee.Location = New System.Drawing.Point(321, 545)
        Me.txtFee.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtFee.Name = "txtFee"
        Me.txtFee.Size = New System.Drawing.Size(377, 24)
        Me.txtFee.TabIndex = 19
        Me.txtFee.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtInterest
        '
        Me.txtInterest.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInterest.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInterest.Location = New System.Drawing.Point(321, 518)
        Me.txtInterest.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtInterest.Name = "txtInterest"
        Me.txtInterest.Size = New System.Drawing.Size(377, 24)
        Me.txtInterest.TabIndex = 18
        Me.txtInterest.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTDS
        '
        Me.txtTDS.BackColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTDS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTDS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTDS.Location = New System.Drawing.Point(321, 491)
        Me.txtTDS.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtTDS.Name = "txtTDS"
        Me.txtTDS.Size = New System.Drawing.Size(377, 24)
        Me.txtTDS.TabIndex = 17
        Me.txtTDS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTDSPer
        '
        Me.txtTDSPer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTDSPer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTDSPer.Location = New System.Drawing.Point(321, 464)
        Me.txtTDSPer.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtTDSPer.Name = "txtTDSPer"
        Me.txtTDSPer.Size = New System.Drawing.Size(377, 24)
        Me.txtTDSPer.TabIndex = 16
        Me.txtTDSPer.Text = "1.00"
        Me.txtTDSPer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotalAmtPaid
        '
        Me.txtTotalAmtPaid.BackColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTotalAmtPaid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTotalAmtPaid.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalAmtPaid.Location = New System.Drawing.Point(321, 437)
        Me.txtTotalAmtPaid.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtTotalAmtPaid.Name = "txtTotalAmtPaid"
        Me.txtTotalAmtPaid.Size = New System.Drawing.Size(377, 24)
        Me.txtTotalAmtPaid.TabIndex = 15
        Me.txtTotalAmtPaid.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(4, 640)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(216, 38)
        Me.Label59.TabIndex = 427
        Me.Label59.Text = "Unique Acknowledgement no. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(generated by TIN)"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(4, 619)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(227, 19)
        Me.Label58.TabIndex = 426
        Me.Label58.Text = "Total Payment in Words (in Rs.)"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(4, 575)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(116, 20)
        Me.Label57.TabIndex = 425
        Me.Label57.Text = "Total Payment"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(4, 548)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(37, 20)
        Me.Label56.TabIndex = 424
        Me.Label56.Text = "Fee"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(4, 521)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(65, 20)
        Me.Label55.TabIndex = 423
        Me.Label55.Text = "Interest"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(4, 494)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(183, 20)
        Me.Label54.TabIndex = 422
        Me.Label54.Text = "TDS Amount to be paid"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(4, 466)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(226, 20)
        Me.Label53.TabIndex = 421
        Me.Label53.Text = "Please enter TDS rate (in %)"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(4, 439)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(214, 20)
        Me.Label52.TabIndex = 420
        Me.Label52.Text = "Total Amount Paid/Credited"
        '
        'chketaxPayment
        '
        Me.chketaxPayment.AutoSize = True
        Me.chketaxPayment.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chketaxPayment.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chketaxPayment.Location = New System.Drawing.Point(749, 390)
        Me.chketaxPayment.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chketaxPayment.Name = "chketaxPayment"
        Me.chketaxPayment.Size = New System.Drawing.Size(401, 44)
        Me.chketaxPayment.TabIndex = 14
        Me.chketaxPayment.Text = "e-tax payment on subsequent date ( e-payment of " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "taxes by visiting any of the Bank  Branches)"
        Me.chketaxPayment.UseVisualStyleBackColor = True
        '
        'chkSimultaneousetax
        '
        Me.chkSimultaneousetax.AutoSize = True
        Me.chkSimultaneousetax.Checked = True
        Me.chkSimultaneousetax.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSimultaneousetax.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkSimultaneousetax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSimultaneousetax.Location = New System.Drawing.Point(471, 390)
        Me.chkSimultaneousetax.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkSimultaneousetax.Name = "chkSimultaneousetax"
        Me.chkSimultaneousetax.Size = New System.Drawing.Size(243, 44)
        Me.chkSimultaneousetax.TabIndex = 13
        Me.chkSimultaneousetax.Text = "e-tax payment immediately " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(through net banking facility )"
        Me.chkSimultaneousetax.UseVisualStyleBackColor = True
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(317, 402)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(139, 20)
        Me.Label51.TabIndex = 417
        Me.Label51.Text = "Mode of Payment"
        '
        'txtDepositDate
        '
        Me.txtDepositDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDepositDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDepositDate.Location = New System.Drawing.Point(140, 396)
        Me.txtDepositDate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtDepositDate.Mask = "##/##/####"
        Me.txtDepositDate.Name = "txtDepositDate"
        Me.txtDepositDate.Size = New System.Drawing.Size(107, 24)
        Me.txtDepositDate.TabIndex = 12
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(4, 400)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(127, 20)
        Me.Label50.TabIndex = 415
        Me.Label50.Text = "Date of Deposit"
        '
        'sprPaymentDetails
        '
        Me.sprPaymentDetails.About = "3.0.2004.2005"
        Me.sprPaymentDetails.AccessibleDescription = "sprPaymentDetails, Sheet1, Row 0, Column 0, "
        Me.sprPaymentDetails.BackColor = System.Drawing.Color.Transparent
        Me.sprPaymentDetails.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprPaymentDetails.EditModeReplace = True
        Me.sprPaymentDetails.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprPaymentDetails.Location = New System.Drawing.Point(8, 277)
        Me.sprPaymentDetails.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.sprPaymentDetails.Name = "sprPaymentDetails"
        Me.sprPaymentDetails.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.sprPaymentDetails.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprPaymentDetails_Sheet1})
        Me.sprPaymentDetails.Size = New System.Drawing.Size(1055, 121)
        Me.sprPaymentDetails.TabIndex = 412
        TipAppearance1.BackColor = System.Drawing.SystemColors.Info
        TipAppearance1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.sprPaymentDetails.TextTipAppearance = TipAppearance1
        Me.sprPaymentDetails.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprPaymentDetails.VisualStyles = FarPoint.Win.VisualStyles.Off
        '
        'sprPaymentDetails_Sheet1
        '
        Me.sprPaymentDetails_Sheet1.Reset()
        Me.sprPaymentDetails_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprPaymentDetails_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprPaymentDetails_Sheet1.ColumnCount = 5
        Me.sprPaymentDetails_Sheet1.RowCount = 3
        Me.sprPaymentDetails_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sprPaymentDetails_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "Amount Paid/Credited (in Rs.)"
        Me.sprPaymentDetails_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sprPaymentDetails_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "Date of Payment / Credit"
        Me.sprPaymentDetails_Sheet1.ColumnHeader.Cells.Get(0, 2).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sprPaymentDetails_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "Rate at which deducted"
        Me.sprPaymentDetails_Sheet1.ColumnHeader.Cells.Get(0, 3).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sprPaymentDetails_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "Amount of Tax Deducted at source"
        Me.sprPaymentDetails_Sheet1.ColumnHeader.Cells.Get(0, 4).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sprPaymentDetails_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "Date of Deduction"
        Me.sprPaymentDetails_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Transparent
        Me.sprPaymentDetails_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.sprPaymentDetails_Sheet1.ColumnHeader.Rows.Get(0).Height = 34.0!
        NumberCellType1.DecimalPlaces = 0
        NumberCellType1.MaximumValue = 99999999999999.0R
        NumberCellType1.MinimumValue = 0.0R
        Me.sprPaymentDetails_Sheet1.Columns.Get(0).CellType = NumberCellType1
        Me.sprPaymentDetails_Sheet1.Columns.Get(0).Label = "Amount Paid/Credited (in Rs.)"
        Me.sprPaymentDetails_Sheet1.Columns.Get(0).Width = 155.0!
        DateTimeCellType1.Calendar = CType(resources.GetObject("DateTimeCellType1.Calendar"), System.Globalization.Calendar)
        DateTimeCellType1.CalendarDayFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DateTimeCellType1.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType1.DateDefault = New Date(2014, 8, 26, 10, 45, 52, 0)
        DateTimeCellType1.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType1.TimeDefault = New Date(2014, 8, 26, 10, 45, 52, 0)
        DateTimeCellType1.UserDefinedFormat = "dd/MM/yyyy"
        Me.sprPaymentDetails_Sheet1.Columns.Get(1).CellType = DateTimeCellType1
        Me.sprPaymentDetails_Sheet1.Columns.Get(1).Label = "Date of Payment / Credit"
        Me.sprPaymentDetails_Sheet1.Columns.Get(1).Width = 139.0!
        NumberCellType2.DecimalPlaces = 4
        NumberCellType2.MaximumValue = 99999999999999.0R
        NumberCellType2.MinimumValue = 0.0R
        Me.sprPaymentDetails_Sheet1.Columns.Get(2).CellType = NumberCellType2
        Me.sprPaymentDetails_Sheet1.Columns.Get(2).Label = "Rate at which deducted"
        Me.sprPaymentDetails_Sheet1.Columns.Get(2).Width = 138.0!
        NumberCellType3.DecimalPlaces = 0
        NumberCellType3.MaximumValue = 99999999999999.0R
        NumberCellType3.MinimumValue = 0.0R
        Me.sprPaymentDetails_Sheet1.Columns.Get(3).CellType = NumberCellType3
        Me.sprPaymentDetails_Sheet1.Columns.Get(3).Label = "Amount of Tax Deducted at source"
        Me.sprPaymentDetails_Sheet1.Columns.Get(3).Width = 183.0!
        DateTimeCellType2.Calendar = CType(resources.GetObject("DateTimeCellType2.Calendar"), System.Globalization.Calendar)
        DateTimeCellType2.CalendarDayFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DateTimeCellType2.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType2.DateDefault = New Date(2014, 8, 26, 10, 45, 52, 0)
        DateTimeCellType2.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType2.TimeDefault = New Date(2014, 8, 26, 10, 45, 52, 0)
        DateTimeCellType2.UserDefinedFormat = "dd/MM/yyyy"
        Me.sprPaymentDetails_Sheet1.Columns.Get(4).CellType = DateTimeCellType2
        Me.sprPaymentDetails_Sheet1.Columns.Get(4).Label = "Date of Deduction"
        Me.sprPaymentDetails_Sheet1.Columns.Get(4).Width = 108.0!
        Me.sprPaymentDetails_Sheet1.GrayAreaBackColor = System.Drawing.Color.Transparent
        Me.sprPaymentDetails_Sheet1.RowHeader.Columns.Default.Resizable = True
        Me.sprPaymentDetails_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Transparent
        Me.sprPaymentDetails_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderDefault"
        Me.sprPaymentDetails_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Transparent
        Me.sprPaymentDetails_Sheet1.SheetCornerStyle.Parent = "CornerDefault"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprPaymentDetails_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'txtTotalConsideration
        '
        Me.txtTotalConsideration.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTotalConsideration.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalConsideration.Location = New System.Drawing.Point(996, 129)
        Me.txtTotalConsideration.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtTotalConsideration.Name = "txtTotalConsideration"
        Me.txtTotalConsideration.Size = New System.Drawing.Size(293, 24)
        Me.txtTotalConsideration.TabIndex = 8
        Me.txtTotalConsideration.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(720, 116)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(220, 40)
        Me.Label49.TabIndex = 410
        Me.Label49.Text = "Total Value of Consideration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Property Value)"
        '
        'txtPropertyPIN
        '
        Me.txtPropertyPIN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPropertyPIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPropertyPIN.Location = New System.Drawing.Point(996, 98)
        Me.txtPropertyPIN.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtPropertyPIN.Name = "txtPropertyPIN"
        Me.txtPropertyPIN.Size = New System.Drawing.Size(293, 24)
        Me.txtPropertyPIN.TabIndex = 6
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(720, 95)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(36, 20)
        Me.Label46.TabIndex = 408
        Me.Label46.Text = "PIN"
        '
        'txtPropertyCity
        '
        Me.txtPropertyCity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPropertyCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPropertyCity.Location = New System.Drawing.Point(996, 71)
        Me.txtPropertyCity.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtPropertyCity.MaxLength = 25
        Me.txtPropertyCity.Name = "txtPropertyCity"
        Me.txtPropertyCity.Size = New System.Drawing.Size(293, 24)
        Me.txtPropertyCity.TabIndex = 4
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(720, 68)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(98, 20)
        Me.Label47.TabIndex = 406
        Me.Label47.Text = "City/District"
        '
        'txtPropertyFlat
        '
        Me.txtPropertyFlat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPropertyFlat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPropertyFlat.Location = New System.Drawing.Point(996, 43)
        Me.txtPropertyFlat.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtPropertyFlat.MaxLength = 25
        Me.txtPropertyFlat.Name = "txtPropertyFlat"
        Me.txtPropertyFlat.Size = New System.Drawing.Size(293, 24)
        Me.txtPropertyFlat.TabIndex = 2
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(720, 41)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(152, 20)
        Me.Label48.TabIndex = 404
        Me.Label48.Text = "Flat/Door/Block No"
        '
        'cboPayementType
        '
        Me.cboPayementType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPayementType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPayementType.FormattingEnabled = True
        Me.cboPayementType.Items.AddRange(New Object() {"Lumpsum", "Installments"})
        Me.cboPayementType.Location = New System.Drawing.Point(321, 158)
        Me.cboPayementType.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboPayementType.Name = "cboPayementType"
        Me.cboPayementType.Size = New System.Drawing.Size(376, 26)
        Me.cboPayementType.TabIndex = 9
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(4, 161)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(115, 20)
        Me.Label42.TabIndex = 403
        Me.Label42.Text = "Payment Type"
        '
        'txtAgreementDate
        '
        Me.txtAgreementDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAgreementDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAgreementDate.Location = New System.Drawing.Point(321, 128)
        Me.txtAgreementDate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtAgreementDate.Mask = "##/##/####"
        Me.txtAgreementDate.Name = "txtAgreementDate"
        Me.txtAgreementDate.Size = New System.Drawing.Size(377, 24)
        Me.txtAgreementDate.TabIndex = 7
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(4, 130)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(215, 20)
        Me.Label41.TabIndex = 400
        Me.Label41.Text = "Date of Agreement/Booking"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(523, 438)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(0, 19)
        Me.Label40.TabIndex = 399
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(41, 159)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(0, 19)
        Me.Label39.TabIndex = 398
        '
        'cboPropertyState
        '
        Me.cboPropertyState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPropertyState.FormattingEnabled = True
        Me.cboPropertyState.Location = New System.Drawing.Point(321, 97)
        Me.cboPropertyState.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboPropertyState.Name = "cboPropertyState"
        Me.cboPropertyState.Size = New System.Drawing.Size(376, 26)
        Me.cboPropertyState.TabIndex = 5
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(4, 101)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(48, 20)
        Me.Label38.TabIndex = 397
        Me.Label38.Text = "State"
        '
        'txtPropertyRoad
        '
        Me.txtPropertyRoad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPropertyRoad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPropertyRoad.Location = New System.Drawing.Point(321, 70)
        Me.txtPropertyRoad.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtPropertyRoad.MaxLength = 25
        Me.txtPropertyRoad.Name = "txtPropertyRoad"
        Me.txtPropertyRoad.Size = New System.Drawing.Size(377, 24)
        Me.txtPropertyRoad.TabIndex = 3
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(4, 73)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(140, 20)
        Me.Label37.TabIndex = 392
        Me.Label37.Text = "Road/Street/Lane"
        '
        'txtPropertyPremises
        '
        Me.txtPropertyPremises.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPropertyPremises.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPropertyPremises.Location = New System.Drawing.Point(321, 43)
        Me.txtPropertyPremises.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtPropertyPremises.MaxLength = 25
        Me.txtPropertyPremises.Name = "txtPropertyPremises"
        Me.txtPropertyPremises.Size = New System.Drawing.Size(377, 24)
        Me.txtPropertyPremises.TabIndex = 1
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(4, 47)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(276, 20)
        Me.Label36.TabIndex = 388
        Me.Label36.Text = "Name of premises/Building/ Village "
        '
        'cboPropertype
        '
        Me.cboPropertype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPropertype.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPropertype.FormattingEnabled = True
        Me.cboPropertype.Items.AddRange(New Object() {"Land", "Building (Shops,Apartment,Bungalows, etc.)"})
        Me.cboPropertype.Location = New System.Drawing.Point(321, 12)
        Me.cboPropertype.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboPropertype.Name = "cboPropertype"
        Me.cboPropertype.Size = New System.Drawing.Size(376, 26)
        Me.cboPropertype.TabIndex = 0
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(4, 16)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(132, 20)
        Me.Label35.TabIndex = 383
        Me.Label35.Text = "Type of Property"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Transparent
        Me.TabPage3.Controls.Add(Me.Label67)
        Me.TabPage3.Controls.Add(Me.Label68)
        Me.TabPage3.Controls.Add(Me.Label69)
        Me.TabPage3.Controls.Add(Me.Label66)
        Me.TabPage3.Controls.Add(Me.Label65)
        Me.TabPage3.Controls.Add(Me.Label64)
        Me.TabPage3.Controls.Add(Me.Label63)
        Me.TabPage3.Controls.Add(Me.Label62)
        Me.TabPage3.Controls.Add(Me.Label61)
        Me.TabPage3.Controls.Add(Me.Label60)
        Me.TabPage3.Location = New System.Drawing.Point(4, 29)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1425, 618)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "TDS on Property Instruction"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Blue
        Me.Label67.Location = New System.Drawing.Point(43, 421)
        Me.Label67.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(662, 19)
        Me.Label67.TabIndex = 393
        Me.Label67.Text = "2.   Verify deposit of taxes deducted by the Purchaser in your Form 26AS Annual T" &
    "ax Statement. "
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Blue
        Me.Label68.Location = New System.Drawing.Point(43, 390)
        Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(774, 19)
        Me.Label68.TabIndex = 392
        Me.Label68.Text = "1.   Provide your PAN to the Purchaser for furnishing information regarding TDS t" &
    "o the Income Tax Department. "
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Red
        Me.Label69.Location = New System.Drawing.Point(43, 358)
        Me.Label69.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(414, 19)
        Me.Label69.TabIndex = 391
        Me.Label69.Text = "Points to be remembered by the Seller of the Property:"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Blue
        Me.Label66.Location = New System.Drawing.Point(43, 293)
        Me.Label66.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(1036, 38)
        Me.Label66.TabIndex = 390
        Me.Label66.Text = resources.GetString("Label66.Text")
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Blue
        Me.Label65.Location = New System.Drawing.Point(43, 261)
        Me.Label65.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(1014, 19)
        Me.Label65.TabIndex = 389
        Me.Label65.Text = "3.   PAN of seller as well as Purchaser should be mandatorily furnished in the on" &
    "line Form for furnishing information regarding the sale transaction. "
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Blue
        Me.Label64.Location = New System.Drawing.Point(43, 230)
        Me.Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(771, 19)
        Me.Label64.TabIndex = 388
        Me.Label64.Text = "2.   Collect the Permanent Account Number (PAN) of the Seller and verify the same" &
    " with the Original PAN card. "
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.Blue
        Me.Label63.Location = New System.Drawing.Point(43, 199)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(348, 19)
        Me.Label63.TabIndex = 387
        Me.Label63.Text = "1.   Deduct tax @ 1% from the sale consideration."
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Red
        Me.Label62.Location = New System.Drawing.Point(43, 167)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(445, 19)
        Me.Label62.TabIndex = 386
        Me.Label62.Text = "Points to be remembered by the Purchaser of the Property:"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Blue
        Me.Label61.Location = New System.Drawing.Point(43, 114)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(1047, 38)
        Me.Label61.TabIndex = 385
        Me.Label61.Text = "Detailed procedure, user friendly e-tutorial, list of Bank branches authorised to" &
    " accept TDS and Frequently Asked Questions (FAQs) are available on this " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "website  for r" &
    "eference."
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.Blue
        Me.Label60.Location = New System.Drawing.Point(43, 12)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(1112, 95)
        Me.Label60.TabIndex = 384
        Me.Label60.Text = resources.GetString("Label60.Text")
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.btnNew)
        Me.Panel1.Controls.Add(Me.cboChallanList)
        Me.Panel1.Controls.Add(Me.chkChrome)
        Me.Panel1.Controls.Add(Me.lbl26QBOnlineCorrection)
        Me.Panel1.Controls.Add(Me.btnDemandPayment)
        Me.Panel1.Controls.Add(Me.btnEPaymentSubSequent)
        Me.Panel1.Controls.Add(Me.btnEPayment)
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Controls.Add(Me.btnPrint)
        Me.Panel1.Controls.Add(Me.btnPreview)
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Controls.Add(Me.lblFY)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.cboMonth)
        Me.Panel1.Controls.Add(Me.Label106)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1433, 121)
        Me.Panel1.TabIndex = 75
        '
        'btnNew
        '
        Me.btnNew.BackColor = System.Drawing.Color.Transparent
        Me.btnNew.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNew.Location = New System.Drawing.Point(468, 87)
        Me.btnNew.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(115, 30)
        Me.btnNew.TabIndex = 91
        Me.btnNew.Text = "&New Challan"
        Me.ToolTip1.SetToolTip(Me.btnNew, "Click here to clear the sheet and enter new Details")
        Me.btnNew.UseVisualStyleBackColor = False
        '
        'cboChallanList
        '
        Me.cboChallanList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboChallanList.DropDownWidth = 600
        Me.cboChallanList.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboChallanList.FormattingEnabled = True
        Me.cboChallanList.Location = New System.Drawing.Point(5, 85)
        Me.cboChallanList.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboChallanList.Name = "cboChallanList"
        Me.cboChallanList.Size = New System.Drawing.Size(453, 28)
        Me.cboChallanList.TabIndex = 90
        '
        'chkChrome
        '
        Me.chkChrome.AutoSize = True
        Me.chkChrome.BackColor = System.Drawing.Color.Transparent
        Me.chkChrome.Checked = True
        Me.chkChrome.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkChrome.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkChrome.ForeColor = System.Drawing.Color.Blue
        Me.chkChrome.Location = New System.Drawing.Point(931, 71)
        Me.chkChrome.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkChrome.Name = "chkChrome"
        Me.chkChrome.Size = New System.Drawing.Size(98, 22)
        Me.chkChrome.TabIndex = 86
        Me.chkChrome.Text = "By NSDL"
        Me.chkChrome.UseVisualStyleBackColor = False
        '
        'lbl26QBOnlineCorrection
        '
        Me.lbl26QBOnlineCorrection.AutoSize = True
        Me.lbl26QBOnlineCorrection.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl26QBOnlineCorrection.Location = New System.Drawing.Point(589, 97)
        Me.lbl26QBOnlineCorrection.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl26QBOnlineCorrection.Name = "lbl26QBOnlineCorrection"
        Me.lbl26QBOnlineCorrection.Size = New System.Drawing.Size(363, 17)
        Me.lbl26QBOnlineCorrection.TabIndex = 85
        Me.lbl26QBOnlineCorrection.TabStop = True
        Me.lbl26QBOnlineCorrection.Text = "26QB Online Correction at TRACES - User Guide"
        '
        'btnDemandPayment
        '
        Me.btnDemandPayment.BackColor = System.Drawing.Color.Transparent
        Me.btnDemandPayment.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDemandPayment.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDemandPayment.Image = CType(resources.GetObject("btnDemandPayment.Image"), System.Drawing.Image)
        Me.btnDemandPayment.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDemandPayment.Location = New System.Drawing.Point(1149, 36)
        Me.btnDemandPayment.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnDemandPayment.Name = "btnDemandPayment"
        Me.btnDemandPayment.Size = New System.Drawing.Size(153, 31)
        Me.btnDemandPayment.TabIndex = 84
        Me.btnDemandPayment.Text = "&DemandPayment"
        Me.btnDemandPayment.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDemandPayment.UseVisualStyleBackColor = False
        '
        'btnEPaymentSubSequent
        '
        Me.btnEPaymentSubSequent.BackColor = System.Drawing.Color.Transparent
        Me.btnEPaymentSubSequent.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEPaymentSubSequent.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEPaymentSubSequent.Image = CType(resources.GetObject("btnEPaymentSubSequent.Image"), System.Drawing.Image)
        Me.btnEPaymentSubSequent.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEPaymentSubSequent.Location = New System.Drawing.Point(897, 36)
        Me.btnEPaymentSubSequent.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnEPaymentSubSequent.Name = "btnEPaymentSubSequent"
        Me.btnEPaymentSubSequent.Size = New System.Drawing.Size(251, 31)
        Me.btnEPaymentSubSequent.TabIndex = 83
        Me.btnEPaymentSubSequent.Text = "e-Payment on S&ubsequent Date"
        Me.btnEPaymentSubSequent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEPaymentSubSequent.UseVisualStyleBackColor = False
        '
        'btnEPayment
        '
        Me.btnEPayment.BackColor = System.Drawing.Color.Transparent
        Me.btnEPayment.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEPayment.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEPayment.Image = CType(resources.GetObject("btnEPayment.Image"), System.Drawing.Image)
        Me.btnEPayment.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEPayment.Location = New System.Drawing.Point(783, 36)
        Me.btnEPayment.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnEPayment.Name = "btnEPayment"
        Me.btnEPayment.Size = New System.Drawing.Size(111, 31)
        Me.btnEPayment.TabIndex = 82
        Me.btnEPayment.Text = "&e-Payment"
        Me.btnEPayment.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEPayment.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.Transparent
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(1148, 4)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(156, 31)
        Me.btnClose.TabIndex = 81
        Me.btnClose.Text = "&Close              "
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.Color.Transparent
        Me.btnPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrint.Location = New System.Drawing.Point(993, 4)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(151, 31)
        Me.btnPrint.TabIndex = 80
        Me.btnPrint.Text = "&Print                 "
        Me.btnPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'btnPreview
        '
        Me.btnPreview.BackColor = System.Drawing.Color.Transparent
        Me.btnPreview.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPreview.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPreview.Image = CType(resources.GetObject("btnPreview.Image"), System.Drawing.Image)
        Me.btnPreview.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPreview.Location = New System.Drawing.Point(897, 4)
        Me.btnPreview.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(95, 31)
        Me.btnPreview.TabIndex = 79
        Me.btnPreview.Text = "Preview"
        Me.btnPreview.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPreview.UseVisualStyleBackColor = False
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.Transparent
        Me.btnSave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(783, 4)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(111, 31)
        Me.btnSave.TabIndex = 78
        Me.btnSave.Text = "&Save        "
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'lblFY
        '
        Me.lblFY.AutoSize = True
        Me.lblFY.BackColor = System.Drawing.Color.Transparent
        Me.lblFY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFY.Location = New System.Drawing.Point(135, 12)
        Me.lblFY.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFY.Name = "lblFY"
        Me.lblFY.Size = New System.Drawing.Size(96, 20)
        Me.lblFY.TabIndex = 77
        Me.lblFY.Text = "2014-2015"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 12)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(115, 20)
        Me.Label1.TabIndex = 76
        Me.Label1.Text = "Financial Year"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.txtTop)
        Me.GroupBox1.Controls.Add(Me.txtLeft)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(1076, 66)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(240, 53)
        Me.GroupBox1.TabIndex = 75
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Margin (in mm)"
        '
        'txtTop
        '
        Me.txtTop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTop.Location = New System.Drawing.Point(164, 25)
        Me.txtTop.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtTop.Name = "txtTop"
        Me.txtTop.Size = New System.Drawing.Size(54, 24)
        Me.txtTop.TabIndex = 23
        '
        'txtLeft
        '
        Me.txtLeft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLeft.Location = New System.Drawing.Point(55, 23)
        Me.txtLeft.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtLeft.Name = "txtLeft"
        Me.txtLeft.Size = New System.Drawing.Size(54, 24)
        Me.txtLeft.TabIndex = 22
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(117, 27)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(37, 20)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "Top"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(8, 27)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(38, 20)
        Me.Label15.TabIndex = 10
        Me.Label15.Text = "Left"
        '
        'frmForm26QB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1443, 750)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.tab26QB)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "frmForm26QB"
        Me.Text = "GalreRen Challan - Form No.26QB - Challan-Cum-Statement for TDS on Immovable Prop" &
    "erty"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tab26QB.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.grpInterest.ResumeLayout(False)
        Me.grpInterest.PerformLayout()
        CType(Me.sprInterest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprInterest_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprPaymentDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprPaymentDetails_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
