Partial Class frmAssesseeIndex
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAssesseeIndex))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblTPITCalc = New System.Windows.Forms.Label()
        Me.picTPITCalc = New System.Windows.Forms.PictureBox()
        Me.lblBSSMS = New System.Windows.Forms.Label()
        Me.picBSSMS = New System.Windows.Forms.PictureBox()
        Me.lblSignerDigital = New System.Windows.Forms.Label()
        Me.picSignerDigital = New System.Windows.Forms.PictureBox()
        Me.lblNotifier = New System.Windows.Forms.Label()
        Me.picNotifier = New System.Windows.Forms.PictureBox()
        Me.lblPayroll = New System.Windows.Forms.Label()
        Me.picPayroll = New System.Windows.Forms.PictureBox()
        Me.lblXBRL = New System.Windows.Forms.Label()
        Me.picXBRL = New System.Windows.Forms.PictureBox()
        Me.lblGST = New System.Windows.Forms.Label()
        Me.picGST = New System.Windows.Forms.PictureBox()
        Me.picIncomeTax = New System.Windows.Forms.PictureBox()
        Me.lblIncomeTax = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblOldAssesseeNo = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnModify = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.grpSearch = New System.Windows.Forms.GroupBox()
        Me.cboSearch = New System.Windows.Forms.ComboBox()
        Me.picSearch = New System.Windows.Forms.PictureBox()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.grpIndex = New System.Windows.Forms.GroupBox()
        Me.lblNoOfAssessee = New System.Windows.Forms.Label()
        Me.lstList = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cboGroup = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboResStatus = New System.Windows.Forms.ComboBox()
        Me.Label190 = New System.Windows.Forms.Label()
        Me.cboStatus = New System.Windows.Forms.ComboBox()
        Me.txtRemark = New System.Windows.Forms.TextBox()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.txtFileNo = New System.Windows.Forms.TextBox()
        Me.cboBank = New System.Windows.Forms.ComboBox()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.cboWard = New System.Windows.Forms.ComboBox()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.cboGender = New System.Windows.Forms.ComboBox()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.cboState = New System.Windows.Forms.ComboBox()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.txtDistrict = New System.Windows.Forms.TextBox()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.txtPremises = New System.Windows.Forms.TextBox()
        Me.txtFlat = New System.Windows.Forms.TextBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.txtOfficeName = New System.Windows.Forms.TextBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.txtFatherName = New System.Windows.Forms.TextBox()
        Me.txtLName = New System.Windows.Forms.TextBox()
        Me.lblFatherName = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.txtTAN = New System.Windows.Forms.TextBox()
        Me.grpToolbar = New System.Windows.Forms.GroupBox()
        Me.picPrint = New System.Windows.Forms.PictureBox()
        Me.picSettingMouseOver = New System.Windows.Forms.PictureBox()
        Me.lnRenewalRequest = New System.Windows.Forms.LinkLabel()
        Me.cboFY = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.picDelete = New System.Windows.Forms.PictureBox()
        Me.picWinCalc = New System.Windows.Forms.PictureBox()
        Me.picDeleteMouseOver = New System.Windows.Forms.PictureBox()
        Me.picWinCalcMouseOver = New System.Windows.Forms.PictureBox()
        Me.picTPCalc = New System.Windows.Forms.PictureBox()
        Me.picTPCalcMouseOver = New System.Windows.Forms.PictureBox()
        Me.picHelp = New System.Windows.Forms.PictureBox()
        Me.picHelpMouseOver = New System.Windows.Forms.PictureBox()
        Me.picLiveUpdate = New System.Windows.Forms.PictureBox()
        Me.picLiveUpdateMouseOver = New System.Windows.Forms.PictureBox()
        Me.picAutoBAckup = New System.Windows.Forms.PictureBox()
        Me.picAutoBackupMouseover = New System.Windows.Forms.PictureBox()
        Me.picAbout = New System.Windows.Forms.PictureBox()
        Me.picAboutMouseOver = New System.Windows.Forms.PictureBox()
        Me.txtPAN = New System.Windows.Forms.TextBox()
        Me.grpMain = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtpwdTAN = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtpwdPAN = New System.Windows.Forms.TextBox()
        Me.txtbsrcode = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtBankBranch = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtAcNo = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboGroupMain = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.mskDOB = New System.Windows.Forms.MaskedTextBox()
        Me.picGTalk = New System.Windows.Forms.PictureBox()
        Me.piCTwiter = New System.Windows.Forms.PictureBox()
        Me.picFaceBook = New System.Windows.Forms.PictureBox()
        Me.grpAddress = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtCell = New System.Windows.Forms.TextBox()
        Me.txtPhone1 = New System.Windows.Forms.TextBox()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.txtSTD1 = New System.Windows.Forms.TextBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.txtEmail1 = New System.Windows.Forms.TextBox()
        Me.mskPIN = New System.Windows.Forms.MaskedTextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.timRotateText = New System.Windows.Forms.Timer(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.bgLicensing = New System.ComponentModel.BackgroundWorker()
        Me.bgUpdate = New System.ComponentModel.BackgroundWorker()
        Me.TimerAutoUpdate = New System.Windows.Forms.Timer(Me.components)
        Me.bgRenewal = New System.ComponentModel.BackgroundWorker()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.picTPITCalc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBSSMS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSignerDigital, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNotifier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPayroll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picXBRL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGST, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picIncomeTax, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSearch.SuspendLayout()
        CType(Me.picSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpIndex.SuspendLayout()
        Me.grpToolbar.SuspendLayout()
        CType(Me.picPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSettingMouseOver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picWinCalc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDeleteMouseOver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picWinCalcMouseOver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTPCalc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTPCalcMouseOver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHelpMouseOver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLiveUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLiveUpdateMouseOver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAutoBAckup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAutoBackupMouseover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAbout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAboutMouseOver, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMain.SuspendLayout()
        CType(Me.picGTalk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.piCTwiter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFaceBook, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAddress.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.lblOldAssesseeNo)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1366, 680)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblTPITCalc)
        Me.GroupBox1.Controls.Add(Me.picTPITCalc)
        Me.GroupBox1.Controls.Add(Me.lblBSSMS)
        Me.GroupBox1.Controls.Add(Me.picBSSMS)
        Me.GroupBox1.Controls.Add(Me.lblSignerDigital)
        Me.GroupBox1.Controls.Add(Me.picSignerDigital)
        Me.GroupBox1.Controls.Add(Me.lblNotifier)
        Me.GroupBox1.Controls.Add(Me.picNotifier)
        Me.GroupBox1.Controls.Add(Me.lblPayroll)
        Me.GroupBox1.Controls.Add(Me.picPayroll)
        Me.GroupBox1.Controls.Add(Me.lblXBRL)
        Me.GroupBox1.Controls.Add(Me.picXBRL)
        Me.GroupBox1.Controls.Add(Me.lblGST)
        Me.GroupBox1.Controls.Add(Me.picGST)
        Me.GroupBox1.Controls.Add(Me.picIncomeTax)
        Me.GroupBox1.Controls.Add(Me.lblIncomeTax)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(1373, 46)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(365, 471)
        Me.GroupBox1.TabIndex = 72
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Our Products"
        '
        'lblTPITCalc
        '
        Me.lblTPITCalc.AutoSize = True
        Me.lblTPITCalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTPITCalc.ForeColor = System.Drawing.Color.Black
        Me.lblTPITCalc.Location = New System.Drawing.Point(75, 420)
        Me.lblTPITCalc.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTPITCalc.Name = "lblTPITCalc"
        Me.lblTPITCalc.Size = New System.Drawing.Size(214, 20)
        Me.lblTPITCalc.TabIndex = 15
        Me.lblTPITCalc.Text = "GalreRen Income Tax Calc"
        Me.ToolTip1.SetToolTip(Me.lblTPITCalc, "GalreRen Calc :- GalreRen Income Tax Caalculator ")
        '
        'picTPITCalc
        '
        Me.picTPITCalc.BackgroundImage = CType(resources.GetObject("picTPITCalc.BackgroundImage"), System.Drawing.Image)
        Me.picTPITCalc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picTPITCalc.InitialImage = CType(resources.GetObject("picTPITCalc.InitialImage"), System.Drawing.Image)
        Me.picTPITCalc.Location = New System.Drawing.Point(15, 407)
        Me.picTPITCalc.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picTPITCalc.Name = "picTPITCalc"
        Me.picTPITCalc.Size = New System.Drawing.Size(48, 44)
        Me.picTPITCalc.TabIndex = 14
        Me.picTPITCalc.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picTPITCalc, "GalreRen Calc :- GalreRen Income Tax Caalculator ")
        '
        'lblBSSMS
        '
        Me.lblBSSMS.AutoSize = True
        Me.lblBSSMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBSSMS.ForeColor = System.Drawing.Color.Black
        Me.lblBSSMS.Location = New System.Drawing.Point(71, 366)
        Me.lblBSSMS.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBSSMS.Name = "lblBSSMS"
        Me.lblBSSMS.Size = New System.Drawing.Size(206, 20)
        Me.lblBSSMS.TabIndex = 13
        Me.lblBSSMS.Text = "Business SMS Solution"
        Me.ToolTip1.SetToolTip(Me.lblBSSMS, "Business SMS Solution :- SMS solution for Sending Bulk SMS using API")
        '
        'picBSSMS
        '
        Me.picBSSMS.BackgroundImage = CType(resources.GetObject("picBSSMS.BackgroundImage"), System.Drawing.Image)
        Me.picBSSMS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picBSSMS.InitialImage = CType(resources.GetObject("picBSSMS.InitialImage"), System.Drawing.Image)
        Me.picBSSMS.Location = New System.Drawing.Point(16, 353)
        Me.picBSSMS.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picBSSMS.Name = "picBSSMS"
        Me.picBSSMS.Size = New System.Drawing.Size(48, 44)
        Me.picBSSMS.TabIndex = 12
        Me.picBSSMS.TabStop = False
        '
        'lblSignerDigital
        '
        Me.lblSignerDigital.AutoSize = True
        Me.lblSignerDigital.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSignerDigital.ForeColor = System.Drawing.Color.Black
        Me.lblSignerDigital.Location = New System.Drawing.Point(72, 311)
        Me.lblSignerDigital.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSignerDigital.Name = "lblSignerDigital"
        Me.lblSignerDigital.Size = New System.Drawing.Size(281, 20)
        Me.lblSignerDigital.TabIndex = 11
        Me.lblSignerDigital.Text = "Signer.Digital [Bulk PDF Signer]"
        Me.ToolTip1.SetToolTip(Me.lblSignerDigital, "Signer Digital :- Bulk PDF Signing Software with Signing from pfx, DSC, HSM, Klui" &
        "s API.")
        '
        'picSignerDigital
        '
        Me.picSignerDigital.BackgroundImage = CType(resources.GetObject("picSignerDigital.BackgroundImage"), System.Drawing.Image)
        Me.picSignerDigital.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picSignerDigital.InitialImage = CType(resources.GetObject("picSignerDigital.InitialImage"), System.Drawing.Image)
        Me.picSignerDigital.Location = New System.Drawing.Point(16, 299)
        Me.picSignerDigital.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picSignerDigital.Name = "picSignerDigital"
        Me.picSignerDigital.Size = New System.Drawing.Size(48, 44)
        Me.picSignerDigital.TabIndex = 10
        Me.picSignerDigital.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picSignerDigital, "Signer Digital :- Bulk PDF Signing Software with Signing from pfx, DSC, HSM, Klui" &
        "s API.")
        '
        'lblNotifier
        '
        Me.lblNotifier.AutoSize = True
        Me.lblNotifier.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNotifier.ForeColor = System.Drawing.Color.Black
        Me.lblNotifier.Location = New System.Drawing.Point(72, 257)
        Me.lblNotifier.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNotifier.Name = "lblNotifier"
        Me.lblNotifier.Size = New System.Drawing.Size(246, 20)
        Me.lblNotifier.TabIndex = 9
        Me.lblNotifier.Text = "GalreRen TDS Default Notifier"
        Me.ToolTip1.SetToolTip(Me.lblNotifier, "GalreRen TDS Default Notifier - Tool to check your TDS Text and FVU before submitti" &
        "ng to check for any default like Short Payment, Late Payment, Short Deduction..." &
        "etc.")
        '
        'picNotifier
        '
        Me.picNotifier.BackgroundImage = CType(resources.GetObject("picNotifier.BackgroundImage"), System.Drawing.Image)
        Me.picNotifier.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picNotifier.Location = New System.Drawing.Point(15, 245)
        Me.picNotifier.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picNotifier.Name = "picNotifier"
        Me.picNotifier.Size = New System.Drawing.Size(48, 44)
        Me.picNotifier.TabIndex = 8
        Me.picNotifier.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picNotifier, "GalreRen TDS Default Notifier - Tool to check your TDS Text and FVU before submitti" &
        "ng to check for any default like Short Payment, Late Payment, Short Deduction..." &
        "etc.")
        '
        'lblPayroll
        '
        Me.lblPayroll.AutoSize = True
        Me.lblPayroll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPayroll.ForeColor = System.Drawing.Color.Black
        Me.lblPayroll.Location = New System.Drawing.Point(75, 203)
        Me.lblPayroll.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPayroll.Name = "lblPayroll"
        Me.lblPayroll.Size = New System.Drawing.Size(132, 20)
        Me.lblPayroll.TabIndex = 7
        Me.lblPayroll.Text = "GalreRen Payroll"
        Me.ToolTip1.SetToolTip(Me.lblPayroll, "GalreRen Payroll :- Salary and Attendance Processing Software")
        '
        'picPayroll
        '
        Me.picPayroll.BackgroundImage = CType(resources.GetObject("picPayroll.BackgroundImage"), System.Drawing.Image)
        Me.picPayroll.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picPayroll.Location = New System.Drawing.Point(15, 191)
        Me.picPayroll.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picPayroll.Name = "picPayroll"
        Me.picPayroll.Size = New System.Drawing.Size(48, 44)
        Me.picPayroll.TabIndex = 6
        Me.picPayroll.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picPayroll, "GalreRen Payroll :- Salary and Attendance Processing Software")
        '
        'lblXBRL
        '
        Me.lblXBRL.AutoSize = True
        Me.lblXBRL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblXBRL.ForeColor = System.Drawing.Color.Black
        Me.lblXBRL.Location = New System.Drawing.Point(75, 149)
        Me.lblXBRL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblXBRL.Name = "lblXBRL"
        Me.lblXBRL.Size = New System.Drawing.Size(198, 20)
        Me.lblXBRL.TabIndex = 5
        Me.lblXBRL.Text = "GalreRen XBRL - Ind-AS"
        Me.ToolTip1.SetToolTip(Me.lblXBRL, "GalreRen XBRL Ind-AS :- For preparation and generation of Financial Statement in XB" &
        "RL format as per MCA XBRL Ind-AS Taxonomy.")
        '
        'picXBRL
        '
        Me.picXBRL.BackgroundImage = CType(resources.GetObject("picXBRL.BackgroundImage"), System.Drawing.Image)
        Me.picXBRL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picXBRL.Location = New System.Drawing.Point(16, 137)
        Me.picXBRL.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picXBRL.Name = "picXBRL"
        Me.picXBRL.Size = New System.Drawing.Size(48, 44)
        Me.picXBRL.TabIndex = 4
        Me.picXBRL.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picXBRL, "GalreRen XBRL Ind-AS :- For preparation and generation of Financial Statement in XB" &
        "RL format as per MCA XBRL Ind-AS Taxonomy.")
        '
        'lblGST
        '
        Me.lblGST.AutoSize = True
        Me.lblGST.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGST.ForeColor = System.Drawing.Color.Black
        Me.lblGST.Location = New System.Drawing.Point(72, 95)
        Me.lblGST.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblGST.Name = "lblGST"
        Me.lblGST.Size = New System.Drawing.Size(111, 20)
        Me.lblGST.TabIndex = 3
        Me.lblGST.Text = "GalreRen GST"
        Me.ToolTip1.SetToolTip(Me.lblGST, "GalreRen GST - GST Return Filing Software")
        '
        'picGST
        '
        Me.picGST.BackgroundImage = CType(resources.GetObject("picGST.BackgroundImage"), System.Drawing.Image)
        Me.picGST.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picGST.Location = New System.Drawing.Point(15, 82)
        Me.picGST.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picGST.Name = "picGST"
        Me.picGST.Size = New System.Drawing.Size(48, 44)
        Me.picGST.TabIndex = 2
        Me.picGST.TabStop = False
        '
        'picIncomeTax
        '
        Me.picIncomeTax.BackgroundImage = CType(resources.GetObject("picIncomeTax.BackgroundImage"), System.Drawing.Image)
        Me.picIncomeTax.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picIncomeTax.Location = New System.Drawing.Point(15, 28)
        Me.picIncomeTax.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picIncomeTax.Name = "picIncomeTax"
        Me.picIncomeTax.Size = New System.Drawing.Size(48, 44)
        Me.picIncomeTax.TabIndex = 1
        Me.picIncomeTax.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picIncomeTax, "GalreRen IT - Income Tax Computation and Return Filing Software")
        '
        'lblIncomeTax
        '
        Me.lblIncomeTax.AutoSize = True
        Me.lblIncomeTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIncomeTax.ForeColor = System.Drawing.Color.Black
        Me.lblIncomeTax.Location = New System.Drawing.Point(72, 41)
        Me.lblIncomeTax.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblIncomeTax.Name = "lblIncomeTax"
        Me.lblIncomeTax.Size = New System.Drawing.Size(204, 20)
        Me.lblIncomeTax.TabIndex = 0
        Me.lblIncomeTax.Text = "GalreRen IT [Income Tax]"
        Me.ToolTip1.SetToolTip(Me.lblIncomeTax, "GalreRen IT - Income Tax Computation and Return Filing Software")
        '
        'Panel2
        '
        Me.Panel2.Location = New System.Drawing.Point(5, 9)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(444, 34)
        Me.Panel2.TabIndex = 64
        '
        'lblOldAssesseeNo
        '
        Me.lblOldAssesseeNo.AutoSize = True
        Me.lblOldAssesseeNo.Location = New System.Drawing.Point(535, 17)
        Me.lblOldAssesseeNo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOldAssesseeNo.Name = "lblOldAssesseeNo"
        Me.lblOldAssesseeNo.Size = New System.Drawing.Size(57, 17)
        Me.lblOldAssesseeNo.TabIndex = 63
        Me.lblOldAssesseeNo.Text = "OldANo"
        Me.lblOldAssesseeNo.Visible = False
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(11, 18)
        Me.Label79.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(38, 18)
        Me.Label79.TabIndex = 0
        Me.Label79.Text = "PAN"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(11, 48)
        Me.Label80.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(37, 18)
        Me.Label80.TabIndex = 6
        Me.Label80.Text = "TAN"
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.Transparent
        Me.btnSave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(141, 532)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(244, 30)
        Me.btnSave.TabIndex = 47
        Me.btnSave.Text = "Save Assessee Info"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.Transparent
        Me.btnCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(393, 532)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(244, 30)
        Me.btnCancel.TabIndex = 48
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnModify
        '
        Me.btnModify.BackColor = System.Drawing.Color.Transparent
        Me.btnModify.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnModify.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnModify.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModify.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnModify.Location = New System.Drawing.Point(1092, 12)
        Me.btnModify.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnModify.Name = "btnModify"
        Me.btnModify.Size = New System.Drawing.Size(244, 32)
        Me.btnModify.TabIndex = 46
        Me.btnModify.Text = "Update Assessee Info"
        Me.btnModify.UseVisualStyleBackColor = False
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.Color.Transparent
        Me.btnAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAdd.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.btnAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdd.Location = New System.Drawing.Point(597, 9)
        Me.btnAdd.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(248, 32)
        Me.btnAdd.TabIndex = 45
        Me.btnAdd.Text = "Add Assessee"
        Me.btnAdd.UseVisualStyleBackColor = False
        '
        'grpSearch
        '
        Me.grpSearch.BackColor = System.Drawing.Color.Transparent
        Me.grpSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.grpSearch.Controls.Add(Me.cboSearch)
        Me.grpSearch.Controls.Add(Me.picSearch)
        Me.grpSearch.Controls.Add(Me.txtSearch)
        Me.grpSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.grpSearch.Location = New System.Drawing.Point(5, 543)
        Me.grpSearch.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpSearch.Name = "grpSearch"
        Me.grpSearch.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpSearch.Size = New System.Drawing.Size(443, 44)
        Me.grpSearch.TabIndex = 42
        Me.grpSearch.TabStop = False
        '
        'cboSearch
        '
        Me.cboSearch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSearch.FormattingEnabled = True
        Me.cboSearch.Items.AddRange(New Object() {"Name", "PAN", "TAN", "File No.", "Mobile No", "Office Name"})
        Me.cboSearch.Location = New System.Drawing.Point(237, 11)
        Me.cboSearch.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboSearch.Name = "cboSearch"
        Me.cboSearch.Size = New System.Drawing.Size(133, 24)
        Me.cboSearch.TabIndex = 310
        '
        'picSearch
        '
        Me.picSearch.BackgroundImage = Global.VeldeTor.My.Resources.Resources.Search4
        Me.picSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picSearch.Location = New System.Drawing.Point(376, 12)
        Me.picSearch.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picSearch.Name = "picSearch"
        Me.picSearch.Size = New System.Drawing.Size(50, 24)
        Me.picSearch.TabIndex = 12
        Me.picSearch.TabStop = False
        '
        'txtSearch
        '
        Me.txtSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSearch.Location = New System.Drawing.Point(17, 12)
        Me.txtSearch.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(215, 22)
        Me.txtSearch.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txtSearch, "Type the Text that you want to Search and Click on Search icon for Searching on P" &
        "AN,TAN,Name,Address..etc")
        '
        'grpIndex
        '
        Me.grpIndex.BackColor = System.Drawing.Color.Transparent
        Me.grpIndex.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.grpIndex.Controls.Add(Me.lblNoOfAssessee)
        Me.grpIndex.Controls.Add(Me.lstList)
        Me.grpIndex.Controls.Add(Me.cboGroup)
        Me.grpIndex.Controls.Add(Me.Label2)
        Me.grpIndex.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.grpIndex.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpIndex.Location = New System.Drawing.Point(7, 47)
        Me.grpIndex.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpIndex.Name = "grpIndex"
        Me.grpIndex.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpIndex.Size = New System.Drawing.Size(443, 484)
        Me.grpIndex.TabIndex = 37
        Me.grpIndex.TabStop = False
        Me.grpIndex.Text = "Assessee Index"
        '
        'lblNoOfAssessee
        '
        Me.lblNoOfAssessee.ForeColor = System.Drawing.Color.Navy
        Me.lblNoOfAssessee.Location = New System.Drawing.Point(5, 464)
        Me.lblNoOfAssessee.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNoOfAssessee.Name = "lblNoOfAssessee"
        Me.lblNoOfAssessee.Size = New System.Drawing.Size(419, 20)
        Me.lblNoOfAssessee.TabIndex = 17
        Me.lblNoOfAssessee.Visible = False
        '
        'lstList
        '
        Me.lstList.BackColor = System.Drawing.Color.White
        Me.lstList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.lstList.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstList.HideSelection = False
        Me.lstList.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lstList.Location = New System.Drawing.Point(9, 53)
        Me.lstList.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lstList.MultiSelect = False
        Me.lstList.Name = "lstList"
        Me.lstList.Size = New System.Drawing.Size(414, 408)
        Me.lstList.TabIndex = 8
        Me.lstList.UseCompatibleStateImageBehavior = False
        Me.lstList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Flag1"
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Flag2"
        Me.ColumnHeader2.Width = 0
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Name"
        Me.ColumnHeader3.Width = 240
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Branch"
        Me.ColumnHeader4.Width = 100
        '
        'cboGroup
        '
        Me.cboGroup.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboGroup.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboGroup.BackColor = System.Drawing.Color.White
        Me.cboGroup.DropDownWidth = 300
        Me.cboGroup.FormattingEnabled = True
        Me.cboGroup.Location = New System.Drawing.Point(97, 20)
        Me.cboGroup.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Size = New System.Drawing.Size(196, 25)
        Me.cboGroup.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.cboGroup, "Select Group for Filter")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 20)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 17)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Group"
        '
        'cboResStatus
        '
        Me.cboResStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cboResStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboResStatus.DropDownWidth = 150
        Me.cboResStatus.FormattingEnabled = True
        Me.cboResStatus.Items.AddRange(New Object() {"Resident", "Non-Resident", "R-NOR"})
        Me.cboResStatus.Location = New System.Drawing.Point(605, 43)
        Me.cboResStatus.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboResStatus.Name = "cboResStatus"
        Me.cboResStatus.Size = New System.Drawing.Size(271, 28)
        Me.cboResStatus.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.cboResStatus, "Residential Status")
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.BackColor = System.Drawing.Color.Transparent
        Me.Label190.Location = New System.Drawing.Point(603, 16)
        Me.Label190.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(57, 20)
        Me.Label190.TabIndex = 4
        Me.Label190.Text = "Status"
        '
        'cboStatus
        '
        Me.cboStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cboStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStatus.DropDownWidth = 300
        Me.cboStatus.FormattingEnabled = True
        Me.cboStatus.Items.AddRange(New Object() {"Individual", "HUF", "Firm", "Professional Firm", "Unregistered Firm", "AOP", "AOP (Trusts)", "BOI", "Artificial Juridical Person", "Co-operative Society", "Public Company", "Private Company", "Local Authority", "Foreign Company", "Limited Liability Firm"})
        Me.cboStatus.Location = New System.Drawing.Point(665, 12)
        Me.cboStatus.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboStatus.MaxDropDownItems = 20
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(208, 28)
        Me.cboStatus.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.cboStatus, "Status of the Assessee")
        '
        'txtRemark
        '
        Me.txtRemark.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtRemark.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRemark.Location = New System.Drawing.Point(136, 482)
        Me.txtRemark.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtRemark.Multiline = True
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.Size = New System.Drawing.Size(253, 44)
        Me.txtRemark.TabIndex = 70
        Me.ToolTip1.SetToolTip(Me.txtRemark, "Remark for the Assessee")
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(15, 491)
        Me.Label110.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(67, 20)
        Me.Label110.TabIndex = 69
        Me.Label110.Text = "Remark"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(444, 350)
        Me.Label109.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(66, 20)
        Me.Label109.TabIndex = 63
        Me.Label109.Text = "File No."
        '
        'txtFileNo
        '
        Me.txtFileNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFileNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFileNo.Location = New System.Drawing.Point(579, 342)
        Me.txtFileNo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtFileNo.Name = "txtFileNo"
        Me.txtFileNo.Size = New System.Drawing.Size(298, 26)
        Me.txtFileNo.TabIndex = 64
        Me.ToolTip1.SetToolTip(Me.txtFileNo, "File Number")
        '
        'cboBank
        '
        Me.cboBank.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cboBank.FormattingEnabled = True
        Me.cboBank.Location = New System.Drawing.Point(136, 373)
        Me.cboBank.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboBank.Name = "cboBank"
        Me.cboBank.Size = New System.Drawing.Size(251, 28)
        Me.cboBank.TabIndex = 66
        Me.ToolTip1.SetToolTip(Me.cboBank, "Group Name")
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(13, 382)
        Me.Label106.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(47, 20)
        Me.Label106.TabIndex = 65
        Me.Label106.Text = "Bank"
        '
        'cboWard
        '
        Me.cboWard.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cboWard.FormattingEnabled = True
        Me.cboWard.Location = New System.Drawing.Point(280, 337)
        Me.cboWard.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboWard.Name = "cboWard"
        Me.cboWard.Size = New System.Drawing.Size(107, 28)
        Me.cboWard.TabIndex = 62
        Me.ToolTip1.SetToolTip(Me.cboWard, "Ward / TDS Circle")
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(228, 342)
        Me.Label104.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(49, 20)
        Me.Label104.TabIndex = 61
        Me.Label104.Text = "Ward"
        '
        'cboGender
        '
        Me.cboGender.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cboGender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGender.FormattingEnabled = True
        Me.cboGender.Items.AddRange(New Object() {"Male", "Female"})
        Me.cboGender.Location = New System.Drawing.Point(136, 337)
        Me.cboGender.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboGender.Name = "cboGender"
        Me.cboGender.Size = New System.Drawing.Size(89, 28)
        Me.cboGender.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.cboGender, "Gender : Male / Female")
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(11, 342)
        Me.Label103.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(64, 20)
        Me.Label103.TabIndex = 59
        Me.Label103.Text = "Gender"
        '
        'cboState
        '
        Me.cboState.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cboState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboState.DropDownWidth = 300
        Me.cboState.FormattingEnabled = True
        Me.cboState.Location = New System.Drawing.Point(140, 78)
        Me.cboState.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboState.Name = "cboState"
        Me.cboState.Size = New System.Drawing.Size(279, 28)
        Me.cboState.TabIndex = 41
        Me.ToolTip1.SetToolTip(Me.cboState, "State")
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(12, 81)
        Me.Label96.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(48, 20)
        Me.Label96.TabIndex = 40
        Me.Label96.Text = "State"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(499, 81)
        Me.Label95.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(33, 20)
        Me.Label95.TabIndex = 38
        Me.Label95.Text = "Pin"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(499, 48)
        Me.Label94.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(64, 20)
        Me.Label94.TabIndex = 36
        Me.Label94.Text = "District"
        '
        'txtDistrict
        '
        Me.txtDistrict.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDistrict.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDistrict.Location = New System.Drawing.Point(609, 44)
        Me.txtDistrict.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtDistrict.Name = "txtDistrict"
        Me.txtDistrict.Size = New System.Drawing.Size(273, 26)
        Me.txtDistrict.TabIndex = 37
        Me.ToolTip1.SetToolTip(Me.txtDistrict, "District")
        '
        'txtCity
        '
        Me.txtCity.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtCity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCity.Location = New System.Drawing.Point(140, 46)
        Me.txtCity.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(279, 26)
        Me.txtCity.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.txtCity, "Town / City")
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(11, 49)
        Me.Label93.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(38, 20)
        Me.Label93.TabIndex = 34
        Me.Label93.Text = "City"
        '
        'txtPremises
        '
        Me.txtPremises.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPremises.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPremises.Location = New System.Drawing.Point(609, 12)
        Me.txtPremises.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtPremises.Name = "txtPremises"
        Me.txtPremises.Size = New System.Drawing.Size(273, 26)
        Me.txtPremises.TabIndex = 31
        Me.ToolTip1.SetToolTip(Me.txtPremises, "Road/ Street No.")
        '
        'txtFlat
        '
        Me.txtFlat.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFlat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFlat.Location = New System.Drawing.Point(140, 12)
        Me.txtFlat.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtFlat.Name = "txtFlat"
        Me.txtFlat.Size = New System.Drawing.Size(279, 26)
        Me.txtFlat.TabIndex = 27
        Me.ToolTip1.SetToolTip(Me.txtFlat, "Flat No.")
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(9, 16)
        Me.Label89.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(71, 20)
        Me.Label89.TabIndex = 26
        Me.Label89.Text = "Address"
        '
        'txtOfficeName
        '
        Me.txtOfficeName.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtOfficeName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOfficeName.Location = New System.Drawing.Point(136, 134)
        Me.txtOfficeName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtOfficeName.MaxLength = 125
        Me.txtOfficeName.Name = "txtOfficeName"
        Me.txtOfficeName.Size = New System.Drawing.Size(742, 26)
        Me.txtOfficeName.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.txtOfficeName, "Office Name")
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(11, 76)
        Me.Label83.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(53, 20)
        Me.Label83.TabIndex = 16
        Me.Label83.Text = "Name"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(11, 138)
        Me.Label86.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(103, 20)
        Me.Label86.TabIndex = 20
        Me.Label86.Text = "Office Name"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.BackColor = System.Drawing.Color.Transparent
        Me.Label85.Location = New System.Drawing.Point(360, 16)
        Me.Label85.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(82, 20)
        Me.Label85.TabIndex = 2
        Me.Label85.Text = "DOB/DOI"
        '
        'txtFatherName
        '
        Me.txtFatherName.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFatherName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFatherName.Location = New System.Drawing.Point(136, 103)
        Me.txtFatherName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtFatherName.Name = "txtFatherName"
        Me.txtFatherName.Size = New System.Drawing.Size(742, 26)
        Me.txtFatherName.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.txtFatherName, "Father Name")
        '
        'txtLName
        '
        Me.txtLName.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtLName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLName.Location = New System.Drawing.Point(136, 73)
        Me.txtLName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtLName.MaxLength = 125
        Me.txtLName.Name = "txtLName"
        Me.txtLName.Size = New System.Drawing.Size(742, 26)
        Me.txtLName.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.txtLName, "Last Name")
        '
        'lblFatherName
        '
        Me.lblFatherName.AutoSize = True
        Me.lblFatherName.Location = New System.Drawing.Point(11, 107)
        Me.lblFatherName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFatherName.Name = "lblFatherName"
        Me.lblFatherName.Size = New System.Drawing.Size(106, 20)
        Me.lblFatherName.TabIndex = 16
        Me.lblFatherName.Text = "Father Name"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(360, 47)
        Me.Label82.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(96, 20)
        Me.Label82.TabIndex = 10
        Me.Label82.Text = "Res. Status"
        '
        'txtTAN
        '
        Me.txtTAN.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTAN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTAN.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTAN.Location = New System.Drawing.Point(136, 43)
        Me.txtTAN.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtTAN.MaxLength = 10
        Me.txtTAN.Name = "txtTAN"
        Me.txtTAN.Size = New System.Drawing.Size(167, 26)
        Me.txtTAN.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.txtTAN, "Tax Deduction Account Number")
        '
        'grpToolbar
        '
        Me.grpToolbar.BackColor = System.Drawing.Color.Transparent
        Me.grpToolbar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.grpToolbar.Controls.Add(Me.picPrint)
        Me.grpToolbar.Controls.Add(Me.picSettingMouseOver)
        Me.grpToolbar.Controls.Add(Me.lnRenewalRequest)
        Me.grpToolbar.Controls.Add(Me.cboFY)
        Me.grpToolbar.Controls.Add(Me.Label1)
        Me.grpToolbar.Controls.Add(Me.picDelete)
        Me.grpToolbar.Controls.Add(Me.picWinCalc)
        Me.grpToolbar.Controls.Add(Me.picDeleteMouseOver)
        Me.grpToolbar.Controls.Add(Me.picWinCalcMouseOver)
        Me.grpToolbar.Controls.Add(Me.picTPCalc)
        Me.grpToolbar.Controls.Add(Me.picTPCalcMouseOver)
        Me.grpToolbar.Controls.Add(Me.picHelp)
        Me.grpToolbar.Controls.Add(Me.picHelpMouseOver)
        Me.grpToolbar.Controls.Add(Me.picLiveUpdate)
        Me.grpToolbar.Controls.Add(Me.picLiveUpdateMouseOver)
        Me.grpToolbar.Controls.Add(Me.picAutoBAckup)
        Me.grpToolbar.Controls.Add(Me.picAutoBackupMouseover)
        Me.grpToolbar.Controls.Add(Me.picAbout)
        Me.grpToolbar.Controls.Add(Me.picAboutMouseOver)
        Me.grpToolbar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.grpToolbar.Location = New System.Drawing.Point(7, 586)
        Me.grpToolbar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpToolbar.Name = "grpToolbar"
        Me.grpToolbar.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpToolbar.Size = New System.Drawing.Size(443, 94)
        Me.grpToolbar.TabIndex = 43
        Me.grpToolbar.TabStop = False
        '
        'picPrint
        '
        Me.picPrint.BackgroundImage = CType(resources.GetObject("picPrint.BackgroundImage"), System.Drawing.Image)
        Me.picPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picPrint.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPrint.Location = New System.Drawing.Point(349, 14)
        Me.picPrint.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picPrint.Name = "picPrint"
        Me.picPrint.Size = New System.Drawing.Size(34, 32)
        Me.picPrint.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picPrint.TabIndex = 288
        Me.picPrint.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picPrint, "Click here to Update Chrome Driver")
        '
        'picSettingMouseOver
        '
        Me.picSettingMouseOver.BackColor = System.Drawing.Color.Transparent
        Me.picSettingMouseOver.BackgroundImage = CType(resources.GetObject("picSettingMouseOver.BackgroundImage"), System.Drawing.Image)
        Me.picSettingMouseOver.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picSettingMouseOver.ImageLocation = ""
        Me.picSettingMouseOver.InitialImage = Nothing
        Me.picSettingMouseOver.Location = New System.Drawing.Point(13, 12)
        Me.picSettingMouseOver.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picSettingMouseOver.Name = "picSettingMouseOver"
        Me.picSettingMouseOver.Size = New System.Drawing.Size(37, 37)
        Me.picSettingMouseOver.TabIndex = 3
        Me.picSettingMouseOver.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picSettingMouseOver, "Application & Database Setting")
        '
        'lnRenewalRequest
        '
        Me.lnRenewalRequest.AutoSize = True
        Me.lnRenewalRequest.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnRenewalRequest.Location = New System.Drawing.Point(313, 57)
        Me.lnRenewalRequest.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnRenewalRequest.Name = "lnRenewalRequest"
        Me.lnRenewalRequest.Size = New System.Drawing.Size(114, 18)
        Me.lnRenewalRequest.TabIndex = 93
        Me.lnRenewalRequest.TabStop = True
        Me.lnRenewalRequest.Text = "Renewal Details"
        Me.ToolTip1.SetToolTip(Me.lnRenewalRequest, "Know Your Renewal Details")
        '
        'cboFY
        '
        Me.cboFY.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cboFY.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFY.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboFY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFY.FormattingEnabled = True
        Me.cboFY.Location = New System.Drawing.Point(147, 55)
        Me.cboFY.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboFY.Name = "cboFY"
        Me.cboFY.Size = New System.Drawing.Size(157, 26)
        Me.cboFY.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.cboFY, "Financial Year")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 59)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 18)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Financial Year"
        '
        'picDelete
        '
        Me.picDelete.BackgroundImage = Global.VeldeTor.My.Resources.Resources.Delete
        Me.picDelete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picDelete.Location = New System.Drawing.Point(53, 12)
        Me.picDelete.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picDelete.Name = "picDelete"
        Me.picDelete.Size = New System.Drawing.Size(40, 37)
        Me.picDelete.TabIndex = 4
        Me.picDelete.TabStop = False
        '
        'picWinCalc
        '
        Me.picWinCalc.BackgroundImage = Global.VeldeTor.My.Resources.Resources.WinCalc_Default
        Me.picWinCalc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picWinCalc.Location = New System.Drawing.Point(96, 12)
        Me.picWinCalc.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picWinCalc.Name = "picWinCalc"
        Me.picWinCalc.Size = New System.Drawing.Size(40, 37)
        Me.picWinCalc.TabIndex = 6
        Me.picWinCalc.TabStop = False
        '
        'picDeleteMouseOver
        '
        Me.picDeleteMouseOver.BackgroundImage = Global.VeldeTor.My.Resources.Resources.Delete_Assessee1
        Me.picDeleteMouseOver.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picDeleteMouseOver.Location = New System.Drawing.Point(53, 12)
        Me.picDeleteMouseOver.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picDeleteMouseOver.Name = "picDeleteMouseOver"
        Me.picDeleteMouseOver.Size = New System.Drawing.Size(40, 37)
        Me.picDeleteMouseOver.TabIndex = 5
        Me.picDeleteMouseOver.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picDeleteMouseOver, "Delete Selected Assessee.")
        Me.picDeleteMouseOver.Visible = False
        '
        'picWinCalcMouseOver
        '
        Me.picWinCalcMouseOver.BackgroundImage = Global.VeldeTor.My.Resources.Resources.WinCalc
        Me.picWinCalcMouseOver.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picWinCalcMouseOver.Location = New System.Drawing.Point(96, 12)
        Me.picWinCalcMouseOver.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picWinCalcMouseOver.Name = "picWinCalcMouseOver"
        Me.picWinCalcMouseOver.Size = New System.Drawing.Size(40, 37)
        Me.picWinCalcMouseOver.TabIndex = 7
        Me.picWinCalcMouseOver.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picWinCalcMouseOver, "Open Windows Calculator")
        Me.picWinCalcMouseOver.Visible = False
        '
        'picTPCalc
        '
        Me.picTPCalc.BackgroundImage = Global.VeldeTor.My.Resources.Resources.TPCalc_Default
        Me.picTPCalc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picTPCalc.Location = New System.Drawing.Point(137, 12)
        Me.picTPCalc.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picTPCalc.Name = "picTPCalc"
        Me.picTPCalc.Size = New System.Drawing.Size(40, 37)
        Me.picTPCalc.TabIndex = 8
        Me.picTPCalc.TabStop = False
        '
        'picTPCalcMouseOver
        '
        Me.picTPCalcMouseOver.BackgroundImage = Global.VeldeTor.My.Resources.Resources.TPCalc
        Me.picTPCalcMouseOver.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picTPCalcMouseOver.Location = New System.Drawing.Point(137, 12)
        Me.picTPCalcMouseOver.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picTPCalcMouseOver.Name = "picTPCalcMouseOver"
        Me.picTPCalcMouseOver.Size = New System.Drawing.Size(40, 37)
        Me.picTPCalcMouseOver.TabIndex = 9
        Me.picTPCalcMouseOver.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picTPCalcMouseOver, "Open GalreRen Income Tax and TDS Calculator")
        Me.picTPCalcMouseOver.Visible = False
        '
        'picHelp
        '
        Me.picHelp.BackgroundImage = Global.VeldeTor.My.Resources.Resources.Help2
        Me.picHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picHelp.Location = New System.Drawing.Point(179, 12)
        Me.picHelp.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picHelp.Name = "picHelp"
        Me.picHelp.Size = New System.Drawing.Size(40, 37)
        Me.picHelp.TabIndex = 10
        Me.picHelp.TabStop = False
        '
        'picHelpMouseOver
        '
        Me.picHelpMouseOver.BackgroundImage = Global.VeldeTor.My.Resources.Resources.Help1
        Me.picHelpMouseOver.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picHelpMouseOver.Location = New System.Drawing.Point(179, 12)
        Me.picHelpMouseOver.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picHelpMouseOver.Name = "picHelpMouseOver"
        Me.picHelpMouseOver.Size = New System.Drawing.Size(40, 37)
        Me.picHelpMouseOver.TabIndex = 11
        Me.picHelpMouseOver.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picHelpMouseOver, "GalreRen Challan Help Document")
        Me.picHelpMouseOver.Visible = False
        '
        'picLiveUpdate
        '
        Me.picLiveUpdate.BackgroundImage = Global.VeldeTor.My.Resources.Resources.Online_Update_Default
        Me.picLiveUpdate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picLiveUpdate.Location = New System.Drawing.Point(220, 12)
        Me.picLiveUpdate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picLiveUpdate.Name = "picLiveUpdate"
        Me.picLiveUpdate.Size = New System.Drawing.Size(40, 37)
        Me.picLiveUpdate.TabIndex = 12
        Me.picLiveUpdate.TabStop = False
        '
        'picLiveUpdateMouseOver
        '
        Me.picLiveUpdateMouseOver.BackgroundImage = Global.VeldeTor.My.Resources.Resources.Online_Uodate
        Me.picLiveUpdateMouseOver.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picLiveUpdateMouseOver.Location = New System.Drawing.Point(220, 12)
        Me.picLiveUpdateMouseOver.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picLiveUpdateMouseOver.Name = "picLiveUpdateMouseOver"
        Me.picLiveUpdateMouseOver.Size = New System.Drawing.Size(40, 37)
        Me.picLiveUpdateMouseOver.TabIndex = 13
        Me.picLiveUpdateMouseOver.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picLiveUpdateMouseOver, "Online Update GalreRen Challan")
        Me.picLiveUpdateMouseOver.Visible = False
        '
        'picAutoBAckup
        '
        Me.picAutoBAckup.BackgroundImage = Global.VeldeTor.My.Resources.Resources.Auto_Backup_Default
        Me.picAutoBAckup.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picAutoBAckup.Location = New System.Drawing.Point(261, 12)
        Me.picAutoBAckup.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picAutoBAckup.Name = "picAutoBAckup"
        Me.picAutoBAckup.Size = New System.Drawing.Size(40, 37)
        Me.picAutoBAckup.TabIndex = 14
        Me.picAutoBAckup.TabStop = False
        '
        'picAutoBackupMouseover
        '
        Me.picAutoBackupMouseover.BackgroundImage = Global.VeldeTor.My.Resources.Resources.GalreRen_Autobackup
        Me.picAutoBackupMouseover.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picAutoBackupMouseover.Location = New System.Drawing.Point(261, 12)
        Me.picAutoBackupMouseover.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picAutoBackupMouseover.Name = "picAutoBackupMouseover"
        Me.picAutoBackupMouseover.Size = New System.Drawing.Size(40, 37)
        Me.picAutoBackupMouseover.TabIndex = 15
        Me.picAutoBackupMouseover.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picAutoBackupMouseover, "Run Backup Utility")
        Me.picAutoBackupMouseover.Visible = False
        '
        'picAbout
        '
        Me.picAbout.BackgroundImage = Global.VeldeTor.My.Resources.Resources.About
        Me.picAbout.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picAbout.Location = New System.Drawing.Point(304, 12)
        Me.picAbout.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picAbout.Name = "picAbout"
        Me.picAbout.Size = New System.Drawing.Size(40, 37)
        Me.picAbout.TabIndex = 16
        Me.picAbout.TabStop = False
        '
        'picAboutMouseOver
        '
        Me.picAboutMouseOver.BackgroundImage = Global.VeldeTor.My.Resources.Resources.About1
        Me.picAboutMouseOver.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picAboutMouseOver.Location = New System.Drawing.Point(304, 12)
        Me.picAboutMouseOver.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picAboutMouseOver.Name = "picAboutMouseOver"
        Me.picAboutMouseOver.Size = New System.Drawing.Size(40, 37)
        Me.picAboutMouseOver.TabIndex = 17
        Me.picAboutMouseOver.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picAboutMouseOver, "About GalreRen Challan")
        Me.picAboutMouseOver.Visible = False
        '
        'txtPAN
        '
        Me.txtPAN.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPAN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPAN.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPAN.Location = New System.Drawing.Point(136, 14)
        Me.txtPAN.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtPAN.MaxLength = 10
        Me.txtPAN.Name = "txtPAN"
        Me.txtPAN.Size = New System.Drawing.Size(167, 26)
        Me.txtPAN.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txtPAN, "Permanent Account Number")
        '
        'grpMain
        '
        Me.grpMain.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.grpMain.BackColor = System.Drawing.Color.Transparent
        Me.grpMain.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.grpMain.Controls.Add(Me.Label4)
        Me.grpMain.Controls.Add(Me.txtpwdTAN)
        Me.grpMain.Controls.Add(Me.Label18)
        Me.grpMain.Controls.Add(Me.txtpwdPAN)
        Me.grpMain.Controls.Add(Me.txtbsrcode)
        Me.grpMain.Controls.Add(Me.Label7)
        Me.grpMain.Controls.Add(Me.txtBankBranch)
        Me.grpMain.Controls.Add(Me.Label6)
        Me.grpMain.Controls.Add(Me.txtAcNo)
        Me.grpMain.Controls.Add(Me.Label5)
        Me.grpMain.Controls.Add(Me.cboGroupMain)
        Me.grpMain.Controls.Add(Me.Label3)
        Me.grpMain.Controls.Add(Me.btnExit)
        Me.grpMain.Controls.Add(Me.mskDOB)
        Me.grpMain.Controls.Add(Me.picGTalk)
        Me.grpMain.Controls.Add(Me.piCTwiter)
        Me.grpMain.Controls.Add(Me.cboResStatus)
        Me.grpMain.Controls.Add(Me.picFaceBook)
        Me.grpMain.Controls.Add(Me.btnCancel)
        Me.grpMain.Controls.Add(Me.Label190)
        Me.grpMain.Controls.Add(Me.cboStatus)
        Me.grpMain.Controls.Add(Me.txtRemark)
        Me.grpMain.Controls.Add(Me.Label110)
        Me.grpMain.Controls.Add(Me.btnSave)
        Me.grpMain.Controls.Add(Me.Label109)
        Me.grpMain.Controls.Add(Me.txtFileNo)
        Me.grpMain.Controls.Add(Me.cboBank)
        Me.grpMain.Controls.Add(Me.Label106)
        Me.grpMain.Controls.Add(Me.cboWard)
        Me.grpMain.Controls.Add(Me.Label104)
        Me.grpMain.Controls.Add(Me.cboGender)
        Me.grpMain.Controls.Add(Me.Label103)
        Me.grpMain.Controls.Add(Me.txtOfficeName)
        Me.grpMain.Controls.Add(Me.Label86)
        Me.grpMain.Controls.Add(Me.Label85)
        Me.grpMain.Controls.Add(Me.txtFatherName)
        Me.grpMain.Controls.Add(Me.txtLName)
        Me.grpMain.Controls.Add(Me.lblFatherName)
        Me.grpMain.Controls.Add(Me.Label83)
        Me.grpMain.Controls.Add(Me.Label82)
        Me.grpMain.Controls.Add(Me.txtTAN)
        Me.grpMain.Controls.Add(Me.txtPAN)
        Me.grpMain.Controls.Add(Me.Label80)
        Me.grpMain.Controls.Add(Me.Label79)
        Me.grpMain.Controls.Add(Me.grpAddress)
        Me.grpMain.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.grpMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpMain.Location = New System.Drawing.Point(457, 46)
        Me.grpMain.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpMain.Name = "grpMain"
        Me.grpMain.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpMain.Size = New System.Drawing.Size(909, 602)
        Me.grpMain.TabIndex = 44
        Me.grpMain.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(427, 490)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(133, 20)
        Me.Label4.TabIndex = 107
        Me.Label4.Text = "Password (TAN)"
        '
        'txtpwdTAN
        '
        Me.txtpwdTAN.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtpwdTAN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpwdTAN.Location = New System.Drawing.Point(579, 485)
        Me.txtpwdTAN.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtpwdTAN.Name = "txtpwdTAN"
        Me.txtpwdTAN.Size = New System.Drawing.Size(298, 26)
        Me.txtpwdTAN.TabIndex = 108
        Me.ToolTip1.SetToolTip(Me.txtpwdTAN, "Income Tax Filing Password")
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(427, 446)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(134, 20)
        Me.Label18.TabIndex = 105
        Me.Label18.Text = "Password (PAN)"
        '
        'txtpwdPAN
        '
        Me.txtpwdPAN.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtpwdPAN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpwdPAN.Location = New System.Drawing.Point(579, 441)
        Me.txtpwdPAN.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtpwdPAN.Name = "txtpwdPAN"
        Me.txtpwdPAN.Size = New System.Drawing.Size(298, 26)
        Me.txtpwdPAN.TabIndex = 106
        Me.ToolTip1.SetToolTip(Me.txtpwdPAN, "Income Tax Filing Password")
        '
        'txtbsrcode
        '
        Me.txtbsrcode.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtbsrcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtbsrcode.Location = New System.Drawing.Point(136, 410)
        Me.txtbsrcode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtbsrcode.Name = "txtbsrcode"
        Me.txtbsrcode.Size = New System.Drawing.Size(251, 26)
        Me.txtbsrcode.TabIndex = 104
        Me.ToolTip1.SetToolTip(Me.txtbsrcode, "Phone Number")
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(13, 415)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 20)
        Me.Label7.TabIndex = 102
        Me.Label7.Text = "BSR Code"
        '
        'txtBankBranch
        '
        Me.txtBankBranch.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtBankBranch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBankBranch.Location = New System.Drawing.Point(580, 374)
        Me.txtBankBranch.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtBankBranch.Name = "txtBankBranch"
        Me.txtBankBranch.Size = New System.Drawing.Size(298, 26)
        Me.txtBankBranch.TabIndex = 103
        Me.ToolTip1.SetToolTip(Me.txtBankBranch, "File Number")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(444, 412)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 20)
        Me.Label6.TabIndex = 100
        Me.Label6.Text = "A/C No."
        '
        'txtAcNo
        '
        Me.txtAcNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAcNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAcNo.Location = New System.Drawing.Point(579, 407)
        Me.txtAcNo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtAcNo.Name = "txtAcNo"
        Me.txtAcNo.Size = New System.Drawing.Size(298, 26)
        Me.txtAcNo.TabIndex = 101
        Me.ToolTip1.SetToolTip(Me.txtAcNo, "File Number")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(445, 378)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(106, 20)
        Me.Label5.TabIndex = 98
        Me.Label5.Text = "Bank Branch"
        '
        'cboGroupMain
        '
        Me.cboGroupMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cboGroupMain.FormattingEnabled = True
        Me.cboGroupMain.Location = New System.Drawing.Point(136, 446)
        Me.cboGroupMain.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboGroupMain.Name = "cboGroupMain"
        Me.cboGroupMain.Size = New System.Drawing.Size(251, 28)
        Me.cboGroupMain.TabIndex = 97
        Me.ToolTip1.SetToolTip(Me.cboGroupMain, "Group Name")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 453)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 20)
        Me.Label3.TabIndex = 96
        Me.Label3.Text = "Group"
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.Transparent
        Me.btnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(640, 532)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(244, 30)
        Me.btnExit.TabIndex = 91
        Me.btnExit.Text = "E&xit"
        Me.ToolTip1.SetToolTip(Me.btnExit, "Close the Software")
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'mskDOB
        '
        Me.mskDOB.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.mskDOB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mskDOB.Location = New System.Drawing.Point(467, 14)
        Me.mskDOB.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.mskDOB.Mask = "##/##/####"
        Me.mskDOB.Name = "mskDOB"
        Me.mskDOB.Size = New System.Drawing.Size(114, 26)
        Me.mskDOB.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.mskDOB, "Date of Birth / Date of Formation / Date of Incorporation")
        '
        'picGTalk
        '
        Me.picGTalk.BackgroundImage = CType(resources.GetObject("picGTalk.BackgroundImage"), System.Drawing.Image)
        Me.picGTalk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picGTalk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picGTalk.Location = New System.Drawing.Point(88, 532)
        Me.picGTalk.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picGTalk.Name = "picGTalk"
        Me.picGTalk.Size = New System.Drawing.Size(31, 25)
        Me.picGTalk.TabIndex = 28
        Me.picGTalk.TabStop = False
        '
        'piCTwiter
        '
        Me.piCTwiter.BackgroundImage = CType(resources.GetObject("piCTwiter.BackgroundImage"), System.Drawing.Image)
        Me.piCTwiter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.piCTwiter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.piCTwiter.Location = New System.Drawing.Point(48, 532)
        Me.piCTwiter.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.piCTwiter.Name = "piCTwiter"
        Me.piCTwiter.Size = New System.Drawing.Size(31, 25)
        Me.piCTwiter.TabIndex = 27
        Me.piCTwiter.TabStop = False
        '
        'picFaceBook
        '
        Me.picFaceBook.BackgroundImage = CType(resources.GetObject("picFaceBook.BackgroundImage"), System.Drawing.Image)
        Me.picFaceBook.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picFaceBook.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picFaceBook.Location = New System.Drawing.Point(8, 532)
        Me.picFaceBook.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picFaceBook.Name = "picFaceBook"
        Me.picFaceBook.Size = New System.Drawing.Size(31, 25)
        Me.picFaceBook.TabIndex = 26
        Me.picFaceBook.TabStop = False
        '
        'grpAddress
        '
        Me.grpAddress.BackColor = System.Drawing.Color.Transparent
        Me.grpAddress.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.grpAddress.Controls.Add(Me.Label17)
        Me.grpAddress.Controls.Add(Me.txtCell)
        Me.grpAddress.Controls.Add(Me.txtPhone1)
        Me.grpAddress.Controls.Add(Me.Label97)
        Me.grpAddress.Controls.Add(Me.txtSTD1)
        Me.grpAddress.Controls.Add(Me.Label101)
        Me.grpAddress.Controls.Add(Me.txtEmail1)
        Me.grpAddress.Controls.Add(Me.txtCity)
        Me.grpAddress.Controls.Add(Me.mskPIN)
        Me.grpAddress.Controls.Add(Me.Label89)
        Me.grpAddress.Controls.Add(Me.txtFlat)
        Me.grpAddress.Controls.Add(Me.txtPremises)
        Me.grpAddress.Controls.Add(Me.Label93)
        Me.grpAddress.Controls.Add(Me.txtDistrict)
        Me.grpAddress.Controls.Add(Me.Label94)
        Me.grpAddress.Controls.Add(Me.Label95)
        Me.grpAddress.Controls.Add(Me.Label96)
        Me.grpAddress.Controls.Add(Me.cboState)
        Me.grpAddress.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.grpAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpAddress.Location = New System.Drawing.Point(-4, 162)
        Me.grpAddress.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpAddress.Name = "grpAddress"
        Me.grpAddress.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpAddress.Size = New System.Drawing.Size(913, 172)
        Me.grpAddress.TabIndex = 88
        Me.grpAddress.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(499, 111)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(84, 20)
        Me.Label17.TabIndex = 62
        Me.Label17.Text = "Mobile No"
        '
        'txtCell
        '
        Me.txtCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtCell.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCell.Location = New System.Drawing.Point(609, 108)
        Me.txtCell.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtCell.Name = "txtCell"
        Me.txtCell.Size = New System.Drawing.Size(273, 26)
        Me.txtCell.TabIndex = 61
        Me.ToolTip1.SetToolTip(Me.txtCell, "Phone Number")
        '
        'txtPhone1
        '
        Me.txtPhone1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPhone1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPhone1.Location = New System.Drawing.Point(219, 111)
        Me.txtPhone1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtPhone1.Name = "txtPhone1"
        Me.txtPhone1.Size = New System.Drawing.Size(201, 26)
        Me.txtPhone1.TabIndex = 58
        Me.ToolTip1.SetToolTip(Me.txtPhone1, "Phone Number")
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(13, 113)
        Me.Label97.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(56, 20)
        Me.Label97.TabIndex = 56
        Me.Label97.Text = "Phone"
        '
        'txtSTD1
        '
        Me.txtSTD1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSTD1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSTD1.Location = New System.Drawing.Point(140, 111)
        Me.txtSTD1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtSTD1.Name = "txtSTD1"
        Me.txtSTD1.Size = New System.Drawing.Size(70, 26)
        Me.txtSTD1.TabIndex = 57
        Me.ToolTip1.SetToolTip(Me.txtSTD1, "STD Code")
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(15, 144)
        Me.Label101.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(73, 20)
        Me.Label101.TabIndex = 59
        Me.Label101.Text = "Email ID"
        '
        'txtEmail1
        '
        Me.txtEmail1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtEmail1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmail1.Location = New System.Drawing.Point(140, 143)
        Me.txtEmail1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtEmail1.Name = "txtEmail1"
        Me.txtEmail1.Size = New System.Drawing.Size(741, 26)
        Me.txtEmail1.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.txtEmail1, "Email ID")
        '
        'mskPIN
        '
        Me.mskPIN.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.mskPIN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mskPIN.Location = New System.Drawing.Point(609, 78)
        Me.mskPIN.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.mskPIN.Mask = "######"
        Me.mskPIN.Name = "mskPIN"
        Me.mskPIN.Size = New System.Drawing.Size(273, 26)
        Me.mskPIN.TabIndex = 39
        Me.ToolTip1.SetToolTip(Me.mskPIN, "Pincode")
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 300
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ToolTip1.InitialDelay = 300
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ReshowDelay = 200
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "Assessee Index"
        Me.ToolTip1.UseAnimation = False
        Me.ToolTip1.UseFading = False
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'timRotateText
        '
        Me.timRotateText.Interval = 200
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "MSG.bmp")
        '
        'TimerAutoUpdate
        '
        Me.TimerAutoUpdate.Interval = 30000
        '
        'frmAssesseeIndex
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1371, 674)
        Me.Controls.Add(Me.btnModify)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.grpSearch)
        Me.Controls.Add(Me.grpIndex)
        Me.Controls.Add(Me.grpToolbar)
        Me.Controls.Add(Me.grpMain)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "frmAssesseeIndex"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.picTPITCalc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBSSMS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSignerDigital, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNotifier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPayroll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picXBRL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picIncomeTax, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSearch.ResumeLayout(False)
        Me.grpSearch.PerformLayout()
        CType(Me.picSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpIndex.ResumeLayout(False)
        Me.grpIndex.PerformLayout()
        Me.grpToolbar.ResumeLayout(False)
        Me.grpToolbar.PerformLayout()
        CType(Me.picPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSettingMouseOver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picWinCalc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDeleteMouseOver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picWinCalcMouseOver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTPCalc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTPCalcMouseOver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHelpMouseOver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLiveUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLiveUpdateMouseOver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAutoBAckup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAutoBackupMouseover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAbout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAboutMouseOver, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMain.ResumeLayout(False)
        Me.grpMain.PerformLayout()
        CType(Me.picGTalk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.piCTwiter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFaceBook, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAddress.ResumeLayout(False)
        Me.grpAddress.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
