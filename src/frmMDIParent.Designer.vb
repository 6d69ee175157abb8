<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMDIParent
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMDIParent))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblTPCRN = New System.Windows.Forms.LinkLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblCompanyName = New System.Windows.Forms.Label()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.ChallanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChallansToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Challan281ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Challan282ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Challan284TaxUnderTheUndisclosedForeignIncomeAndAssetsAndImpositionOfTaxACT2015ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Challan285EqualizationLevyToolStrip = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChallancumReturn26QBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GalreRenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChallanRegisterToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TDSRateChartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewRegistartionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblLicenseStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblLicenseProduct = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblLicenseFY = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblExpiryDate = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 100
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ToolTip1.InitialDelay = 100
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ReshowDelay = 20
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "GalreRen Challan"
        '
        'lblTPCRN
        '
        Me.lblTPCRN.AutoSize = True
        Me.lblTPCRN.BackColor = System.Drawing.Color.Transparent
        Me.lblTPCRN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTPCRN.ForeColor = System.Drawing.Color.Blue
        Me.lblTPCRN.Location = New System.Drawing.Point(1054, 3)
        Me.lblTPCRN.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTPCRN.Name = "lblTPCRN"
        Me.lblTPCRN.Size = New System.Drawing.Size(74, 20)
        Me.lblTPCRN.TabIndex = 14
        Me.lblTPCRN.TabStop = True
        Me.lblTPCRN.Text = "User ID"
        Me.ToolTip1.SetToolTip(Me.lblTPCRN, "Click Here for GalreRen Customer Login on www.vendor.example")
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.lblTPCRN)
        Me.Panel1.Controls.Add(Me.lblCompanyName)
        Me.Panel1.Controls.Add(Me.MenuStrip)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1339, 42)
        Me.Panel1.TabIndex = 12
        '
        'lblCompanyName
        '
        Me.lblCompanyName.BackColor = System.Drawing.Color.Transparent
        Me.lblCompanyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompanyName.ForeColor = System.Drawing.Color.Black
        Me.lblCompanyName.Location = New System.Drawing.Point(528, 5)
        Me.lblCompanyName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Size = New System.Drawing.Size(487, 21)
        Me.lblCompanyName.TabIndex = 11
        Me.lblCompanyName.Text = "    "
        Me.lblCompanyName.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'MenuStrip
        '
        Me.MenuStrip.AutoSize = False
        Me.MenuStrip.BackgroundImage = CType(resources.GetObject("MenuStrip.BackgroundImage"), System.Drawing.Image)
        Me.MenuStrip.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip.ImageScalingSize = New System.Drawing.Size(20, 30)
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChallanToolStripMenuItem, Me.GalreRenToolStripMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Padding = New System.Windows.Forms.Padding(5, 2, 0, 2)
        Me.MenuStrip.Size = New System.Drawing.Size(1339, 38)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'ChallanToolStripMenuItem
        '
        Me.ChallanToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChallansToolStripMenuItem, Me.Challan281ToolStripMenuItem1, Me.Challan282ToolStripMenuItem, Me.Challan284TaxUnderTheUndisclosedForeignIncomeAndAssetsAndImpositionOfTaxACT2015ToolStripMenuItem, Me.Challan285EqualizationLevyToolStrip, Me.ChallancumReturn26QBToolStripMenuItem})
        Me.ChallanToolStripMenuItem.Name = "ChallanToolStripMenuItem"
        Me.ChallanToolStripMenuItem.Size = New System.Drawing.Size(63, 34)
        Me.ChallanToolStripMenuItem.Text = "Forms"
        '
        'ChallansToolStripMenuItem
        '
        Me.ChallansToolStripMenuItem.Image = CType(resources.GetObject("ChallansToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ChallansToolStripMenuItem.Name = "ChallansToolStripMenuItem"
        Me.ChallansToolStripMenuItem.Size = New System.Drawing.Size(749, 26)
        Me.ChallansToolStripMenuItem.Text = "Challan 280 - Income Tax Payment"
        '
        'Challan281ToolStripMenuItem1
        '
        Me.Challan281ToolStripMenuItem1.Image = CType(resources.GetObject("Challan281ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.Challan281ToolStripMenuItem1.Name = "Challan281ToolStripMenuItem1"
        Me.Challan281ToolStripMenuItem1.Size = New System.Drawing.Size(749, 26)
        Me.Challan281ToolStripMenuItem1.Text = "Challan 281 - TDS Payment"
        '
        'Challan282ToolStripMenuItem
        '
        Me.Challan282ToolStripMenuItem.Image = CType(resources.GetObject("Challan282ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Challan282ToolStripMenuItem.Name = "Challan282ToolStripMenuItem"
        Me.Challan282ToolStripMenuItem.Size = New System.Drawing.Size(749, 26)
        Me.Challan282ToolStripMenuItem.Text = "Challan 282 - Hotel,Gift,STT,.etc. Tax Payment"
        '
        'Challan284TaxUnderTheUndisclosedForeignIncomeAndAssetsAndImpositionOfTaxACT2015ToolStripMenuItem
        '
        Me.Challan284TaxUnderTheUndisclosedForeignIncomeAndAssetsAndImpositionOfTaxACT2015ToolStripMenuItem.Image = CType(resources.GetObject("Challan284TaxUnderTheUndisclosedForeignIncomeAndAssetsAndImpositionOfTaxACT2015ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Challan284TaxUnderTheUndisclosedForeignIncomeAndAssetsAndImpositionOfTaxACT2015ToolStripMenuItem.Name = "Challan284TaxUnderTheUndisclosedForeignIncomeAndAssetsAndImpositionOfTaxACT2015T" & _
    "oolStripMenuItem"
        Me.Challan284TaxUnderTheUndisclosedForeignIncomeAndAssetsAndImpositionOfTaxACT2015ToolStripMenuItem.Size = New System.Drawing.Size(749, 26)
        Me.Challan284TaxUnderTheUndisclosedForeignIncomeAndAssetsAndImpositionOfTaxACT2015ToolStripMenuItem.Text = "Challan 284 - Tax under the Undisclosed foreign income and assets and Imposition " & _
    "of Tax ACT, 2015"
        '
        'Challan285EqualizationLevyToolStrip
        '
        Me.Challan285EqualizationLevyToolStrip.Image = CType(resources.GetObject("Challan285EqualizationLevyToolStrip.Image"), System.Drawing.Image)
        Me.Challan285EqualizationLevyToolStrip.Name = "Challan285EqualizationLevyToolStrip"
        Me.Challan285EqualizationLevyToolStrip.Size = New System.Drawing.Size(749, 26)
        Me.Challan285EqualizationLevyToolStrip.Text = "Challan 285 - Payment of Equalization Levy"
        '
        'ChallancumReturn26QBToolStripMenuItem
        '
        Me.ChallancumReturn26QBToolStripMenuItem.Image = CType(resources.GetObject("ChallancumReturn26QBToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ChallancumReturn26QBToolStripMenuItem.Name = "ChallancumReturn26QBToolStripMenuItem"
        Me.ChallancumReturn26QBToolStripMenuItem.Size = New System.Drawing.Size(749, 26)
        Me.ChallancumReturn26QBToolStripMenuItem.Text = "Challan-Cum-Return 26QB - TDS on Immovable Property"
        '
        'GalreRenToolStripMenuItem
        '
        Me.GalreRenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChallanRegisterToolStripMenuItem1, Me.TDSRateChartToolStripMenuItem, Me.NewRegistartionToolStripMenuItem})
        Me.GalreRenToolStripMenuItem.Name = "GalreRenToolStripMenuItem"
        Me.GalreRenToolStripMenuItem.Size = New System.Drawing.Size(68, 34)
        Me.GalreRenToolStripMenuItem.Text = "Report"
        '
        'ChallanRegisterToolStripMenuItem1
        '
        Me.ChallanRegisterToolStripMenuItem1.Name = "ChallanRegisterToolStripMenuItem1"
        Me.ChallanRegisterToolStripMenuItem1.Size = New System.Drawing.Size(224, 36)
        Me.ChallanRegisterToolStripMenuItem1.Text = "Challan Register"
        '
        'TDSRateChartToolStripMenuItem
        '
        Me.TDSRateChartToolStripMenuItem.Image = CType(resources.GetObject("TDSRateChartToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TDSRateChartToolStripMenuItem.Name = "TDSRateChartToolStripMenuItem"
        Me.TDSRateChartToolStripMenuItem.Size = New System.Drawing.Size(224, 36)
        Me.TDSRateChartToolStripMenuItem.Text = "TDS Rate Chart"
        '
        'NewRegistartionToolStripMenuItem
        '
        Me.NewRegistartionToolStripMenuItem.Name = "NewRegistartionToolStripMenuItem"
        Me.NewRegistartionToolStripMenuItem.Size = New System.Drawing.Size(224, 36)
        Me.NewRegistartionToolStripMenuItem.Text = "License Details"
        '
        'StatusStrip
        '
        Me.StatusStrip.BackColor = System.Drawing.Color.Transparent
        Me.StatusStrip.BackgroundImage = CType(resources.GetObject("StatusStrip.BackgroundImage"), System.Drawing.Image)
        Me.StatusStrip.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.StatusStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel, Me.lblLicenseStatus, Me.ToolStripStatusLabel1, Me.lblLicenseProduct, Me.ToolStripStatusLabel4, Me.lblLicenseFY, Me.ToolStripStatusLabel5, Me.lblExpiryDate})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 694)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip.Size = New System.Drawing.Size(1339, 26)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(109, 20)
        Me.ToolStripStatusLabel.Text = "License Status:"
        '
        'lblLicenseStatus
        '
        Me.lblLicenseStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLicenseStatus.ForeColor = System.Drawing.Color.Blue
        Me.lblLicenseStatus.Name = "lblLicenseStatus"
        Me.lblLicenseStatus.Size = New System.Drawing.Size(53, 20)
        Me.lblLicenseStatus.Text = "Demo"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(13, 20)
        Me.ToolStripStatusLabel1.Text = "|"
        '
        'lblLicenseProduct
        '
        Me.lblLicenseProduct.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLicenseProduct.ForeColor = System.Drawing.Color.Blue
        Me.lblLicenseProduct.Name = "lblLicenseProduct"
        Me.lblLicenseProduct.Size = New System.Drawing.Size(0, 20)
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(89, 20)
        Me.ToolStripStatusLabel4.Text = "License F.Y."
        '
        'lblLicenseFY
        '
        Me.lblLicenseFY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLicenseFY.ForeColor = System.Drawing.Color.Blue
        Me.lblLicenseFY.Name = "lblLicenseFY"
        Me.lblLicenseFY.Size = New System.Drawing.Size(53, 20)
        Me.lblLicenseFY.Text = "Demo"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(13, 20)
        Me.ToolStripStatusLabel5.Text = "|"
        '
        'lblExpiryDate
        '
        Me.lblExpiryDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExpiryDate.ForeColor = System.Drawing.Color.Blue
        Me.lblExpiryDate.Name = "lblExpiryDate"
        Me.lblExpiryDate.Size = New System.Drawing.Size(0, 20)
        '
        'frmMDIParent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1339, 720)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmMDIParent"
        Me.Text = "GalreRen Challan"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents GalreRenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblCompanyName As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblLicenseStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblLicenseProduct As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblLicenseFY As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblExpiryDate As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblTPCRN As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TDSRateChartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChallanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChallansToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Challan281ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Challan282ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Challan284TaxUnderTheUndisclosedForeignIncomeAndAssetsAndImpositionOfTaxACT2015ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Challan285EqualizationLevyToolStrip As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChallancumReturn26QBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChallanRegisterToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewRegistartionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
