<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChallan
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
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim DateTimeCellType1 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmChallan))
        Dim DateTimeCellType2 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.sprChallanDetails1 = New FarPoint.Win.Spread.FpSpread()
        Me.sprChallanDetails1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cboGroup = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnExportToExcel = New System.Windows.Forms.Button()
        Me.lblAssesseeNo = New System.Windows.Forms.Label()
        Me.lblFY = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnPreviewOrPrint = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        CType(Me.sprChallanDetails1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprChallanDetails1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'sprChallanDetails1
        '
        Me.sprChallanDetails1.About = "3.0.2004.2005"
        Me.sprChallanDetails1.AccessibleDescription = "sprChallanDetails1, Sheet1, Row 0, Column 0, "
        Me.sprChallanDetails1.BackColor = System.Drawing.Color.Transparent
        Me.sprChallanDetails1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprChallanDetails1.EditModeReplace = True
        Me.sprChallanDetails1.Location = New System.Drawing.Point(0, 0)
        Me.sprChallanDetails1.Name = "sprChallanDetails1"
        Me.sprChallanDetails1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.sprChallanDetails1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprChallanDetails1_Sheet1})
        Me.sprChallanDetails1.Size = New System.Drawing.Size(992, 411)
        Me.sprChallanDetails1.TabIndex = 16
        TipAppearance1.BackColor = System.Drawing.SystemColors.Info
        TipAppearance1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.sprChallanDetails1.TextTipAppearance = TipAppearance1
        Me.sprChallanDetails1.VisualStyles = FarPoint.Win.VisualStyles.Off
        '
        'sprChallanDetails1_Sheet1
        '
        Me.sprChallanDetails1_Sheet1.Reset()
        Me.sprChallanDetails1_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprChallanDetails1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprChallanDetails1_Sheet1.ColumnCount = 16
        Me.sprChallanDetails1_Sheet1.RowCount = 5
        Me.sprChallanDetails1_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "ID"
        Me.sprChallanDetails1_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "Challan"
        Me.sprChallanDetails1_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "AY"
        Me.sprChallanDetails1_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "Quarter"
        Me.sprChallanDetails1_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "Challan Date"
        Me.sprChallanDetails1_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "Installment No"
        Me.sprChallanDetails1_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "Tax Applicable"
        Me.sprChallanDetails1_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "Type Of Payment" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.sprChallanDetails1_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "Nature of Payment" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.sprChallanDetails1_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "Total Amount"
        Me.sprChallanDetails1_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "Cheque Date"
        Me.sprChallanDetails1_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "Drawn On" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.sprChallanDetails1_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "Date of Payment"
        Me.sprChallanDetails1_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "Deposited in Bank Branch"
        Me.sprChallanDetails1_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "BSR Code Given By Bank"
        Me.sprChallanDetails1_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "Challan Sr. No. Given by Bank" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.sprChallanDetails1_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Transparent
        Me.sprChallanDetails1_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.sprChallanDetails1_Sheet1.ColumnHeader.Rows.Get(0).Height = 30.0!
        Me.sprChallanDetails1_Sheet1.Columns.Get(0).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.sprChallanDetails1_Sheet1.Columns.Get(0).Label = "ID"
        Me.sprChallanDetails1_Sheet1.Columns.Get(0).Locked = True
        Me.sprChallanDetails1_Sheet1.Columns.Get(0).Visible = False
        Me.sprChallanDetails1_Sheet1.Columns.Get(0).Width = 99.0!
        Me.sprChallanDetails1_Sheet1.Columns.Get(1).AllowAutoFilter = True
        Me.sprChallanDetails1_Sheet1.Columns.Get(1).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.sprChallanDetails1_Sheet1.Columns.Get(1).Label = "Challan"
        Me.sprChallanDetails1_Sheet1.Columns.Get(1).Locked = True
        Me.sprChallanDetails1_Sheet1.Columns.Get(1).Width = 78.0!
        Me.sprChallanDetails1_Sheet1.Columns.Get(2).AllowAutoFilter = True
        Me.sprChallanDetails1_Sheet1.Columns.Get(2).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.sprChallanDetails1_Sheet1.Columns.Get(2).Label = "AY"
        Me.sprChallanDetails1_Sheet1.Columns.Get(2).Locked = True
        Me.sprChallanDetails1_Sheet1.Columns.Get(2).Width = 85.0!
        Me.sprChallanDetails1_Sheet1.Columns.Get(3).AllowAutoFilter = True
        Me.sprChallanDetails1_Sheet1.Columns.Get(3).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.sprChallanDetails1_Sheet1.Columns.Get(3).Label = "Quarter"
        Me.sprChallanDetails1_Sheet1.Columns.Get(3).Locked = True
        Me.sprChallanDetails1_Sheet1.Columns.Get(3).Width = 86.0!
        Me.sprChallanDetails1_Sheet1.Columns.Get(4).AllowAutoFilter = True
        Me.sprChallanDetails1_Sheet1.Columns.Get(4).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DateTimeCellType1.Calendar = CType(resources.GetObject("DateTimeCellType1.Calendar"), System.Globalization.Calendar)
        DateTimeCellType1.CalendarDayFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DateTimeCellType1.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType1.DateDefault = New Date(2016, 7, 28, 17, 30, 17, 0)
        DateTimeCellType1.TimeDefault = New Date(2016, 7, 28, 17, 30, 17, 0)
        Me.sprChallanDetails1_Sheet1.Columns.Get(4).CellType = DateTimeCellType1
        Me.sprChallanDetails1_Sheet1.Columns.Get(4).Label = "Challan Date"
        Me.sprChallanDetails1_Sheet1.Columns.Get(4).Locked = True
        Me.sprChallanDetails1_Sheet1.Columns.Get(4).Width = 95.0!
        Me.sprChallanDetails1_Sheet1.Columns.Get(5).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.sprChallanDetails1_Sheet1.Columns.Get(5).Label = "Installment No"
        Me.sprChallanDetails1_Sheet1.Columns.Get(5).Locked = True
        Me.sprChallanDetails1_Sheet1.Columns.Get(5).Width = 81.0!
        Me.sprChallanDetails1_Sheet1.Columns.Get(6).AllowAutoFilter = True
        Me.sprChallanDetails1_Sheet1.Columns.Get(6).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.sprChallanDetails1_Sheet1.Columns.Get(6).Label = "Tax Applicable"
        Me.sprChallanDetails1_Sheet1.Columns.Get(6).Locked = True
        Me.sprChallanDetails1_Sheet1.Columns.Get(6).Width = 123.0!
        Me.sprChallanDetails1_Sheet1.Columns.Get(7).AllowAutoFilter = True
        Me.sprChallanDetails1_Sheet1.Columns.Get(7).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.sprChallanDetails1_Sheet1.Columns.Get(7).Label = "Type Of Payment" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.sprChallanDetails1_Sheet1.Columns.Get(7).Locked = True
        Me.sprChallanDetails1_Sheet1.Columns.Get(7).Width = 124.0!
        Me.sprChallanDetails1_Sheet1.Columns.Get(8).AllowAutoFilter = True
        Me.sprChallanDetails1_Sheet1.Columns.Get(8).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.sprChallanDetails1_Sheet1.Columns.Get(8).Label = "Nature of Payment" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.sprChallanDetails1_Sheet1.Columns.Get(8).Locked = True
        Me.sprChallanDetails1_Sheet1.Columns.Get(8).Width = 121.0!
        Me.sprChallanDetails1_Sheet1.Columns.Get(9).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.sprChallanDetails1_Sheet1.Columns.Get(9).Label = "Total Amount"
        Me.sprChallanDetails1_Sheet1.Columns.Get(9).Locked = True
        Me.sprChallanDetails1_Sheet1.Columns.Get(9).Width = 125.0!
        Me.sprChallanDetails1_Sheet1.Columns.Get(10).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.sprChallanDetails1_Sheet1.Columns.Get(10).Label = "Cheque Date"
        Me.sprChallanDetails1_Sheet1.Columns.Get(10).Locked = True
        Me.sprChallanDetails1_Sheet1.Columns.Get(10).Width = 121.0!
        Me.sprChallanDetails1_Sheet1.Columns.Get(11).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.sprChallanDetails1_Sheet1.Columns.Get(11).Label = "Drawn On" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.sprChallanDetails1_Sheet1.Columns.Get(11).Locked = True
        Me.sprChallanDetails1_Sheet1.Columns.Get(11).Width = 120.0!
        DateTimeCellType2.Calendar = CType(resources.GetObject("DateTimeCellType2.Calendar"), System.Globalization.Calendar)
        DateTimeCellType2.CalendarDayFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DateTimeCellType2.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType2.DateDefault = New Date(2015, 3, 3, 13, 36, 48, 0)
        DateTimeCellType2.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType2.TimeDefault = New Date(2015, 3, 3, 13, 36, 48, 0)
        DateTimeCellType2.UserDefinedFormat = "dd/MM/yyyy"
        Me.sprChallanDetails1_Sheet1.Columns.Get(12).CellType = DateTimeCellType2
        Me.sprChallanDetails1_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprChallanDetails1_Sheet1.Columns.Get(12).Label = "Date of Payment"
        Me.sprChallanDetails1_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprChallanDetails1_Sheet1.Columns.Get(12).Width = 118.0!
        TextCellType1.MaxLength = 500
        TextCellType1.Multiline = True
        TextCellType1.WordWrap = True
        Me.sprChallanDetails1_Sheet1.Columns.Get(13).CellType = TextCellType1
        Me.sprChallanDetails1_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprChallanDetails1_Sheet1.Columns.Get(13).Label = "Deposited in Bank Branch"
        Me.sprChallanDetails1_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprChallanDetails1_Sheet1.Columns.Get(13).Width = 119.0!
        TextCellType2.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        Me.sprChallanDetails1_Sheet1.Columns.Get(14).CellType = TextCellType2
        Me.sprChallanDetails1_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprChallanDetails1_Sheet1.Columns.Get(14).Label = "BSR Code Given By Bank"
        Me.sprChallanDetails1_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprChallanDetails1_Sheet1.Columns.Get(14).Width = 117.0!
        TextCellType3.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Numeric
        Me.sprChallanDetails1_Sheet1.Columns.Get(15).CellType = TextCellType3
        Me.sprChallanDetails1_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprChallanDetails1_Sheet1.Columns.Get(15).Label = "Challan Sr. No. Given by Bank" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.sprChallanDetails1_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprChallanDetails1_Sheet1.Columns.Get(15).Width = 129.0!
        Me.sprChallanDetails1_Sheet1.DataAutoCellTypes = False
        Me.sprChallanDetails1_Sheet1.DataAutoHeadings = False
        Me.sprChallanDetails1_Sheet1.DataAutoSizeColumns = False
        Me.sprChallanDetails1_Sheet1.GrayAreaBackColor = System.Drawing.Color.Transparent
        Me.sprChallanDetails1_Sheet1.RowHeader.Columns.Default.Resizable = True
        Me.sprChallanDetails1_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Transparent
        Me.sprChallanDetails1_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderDefault"
        Me.sprChallanDetails1_Sheet1.Rows.Get(0).Height = 22.0!
        Me.sprChallanDetails1_Sheet1.Rows.Get(1).Height = 22.0!
        Me.sprChallanDetails1_Sheet1.Rows.Get(2).Height = 22.0!
        Me.sprChallanDetails1_Sheet1.Rows.Get(3).Height = 22.0!
        Me.sprChallanDetails1_Sheet1.Rows.Get(4).Height = 22.0!
        Me.sprChallanDetails1_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Transparent
        Me.sprChallanDetails1_Sheet1.SheetCornerStyle.Parent = "CornerDefault"
        Me.sprChallanDetails1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        Me.sprChallanDetails1.SetViewportLeftColumn(0, 0, 1)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(430, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(123, 16)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Challan Register"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.cboGroup)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.btnExportToExcel)
        Me.Panel1.Controls.Add(Me.lblAssesseeNo)
        Me.Panel1.Controls.Add(Me.lblFY)
        Me.Panel1.Controls.Add(Me.Label60)
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Controls.Add(Me.btnPreviewOrPrint)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(992, 65)
        Me.Panel1.TabIndex = 18
        '
        'cboGroup
        '
        Me.cboGroup.FormattingEnabled = True
        Me.cboGroup.Location = New System.Drawing.Point(107, 32)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Size = New System.Drawing.Size(255, 21)
        Me.cboGroup.TabIndex = 439
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 16)
        Me.Label2.TabIndex = 438
        Me.Label2.Text = "Select Group"
        '
        'btnExportToExcel
        '
        Me.btnExportToExcel.BackColor = System.Drawing.Color.Transparent
        Me.btnExportToExcel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnExportToExcel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExportToExcel.Location = New System.Drawing.Point(773, 3)
        Me.btnExportToExcel.Name = "btnExportToExcel"
        Me.btnExportToExcel.Size = New System.Drawing.Size(89, 25)
        Me.btnExportToExcel.TabIndex = 437
        Me.btnExportToExcel.Text = "Export to Excel"
        Me.btnExportToExcel.UseVisualStyleBackColor = False
        '
        'lblAssesseeNo
        '
        Me.lblAssesseeNo.AutoSize = True
        Me.lblAssesseeNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAssesseeNo.Location = New System.Drawing.Point(214, 1)
        Me.lblAssesseeNo.Name = "lblAssesseeNo"
        Me.lblAssesseeNo.Size = New System.Drawing.Size(35, 16)
        Me.lblAssesseeNo.TabIndex = 435
        Me.lblAssesseeNo.Text = "ANo"
        Me.lblAssesseeNo.Visible = False
        '
        'lblFY
        '
        Me.lblFY.AutoSize = True
        Me.lblFY.BackColor = System.Drawing.Color.Transparent
        Me.lblFY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFY.Location = New System.Drawing.Point(104, 2)
        Me.lblFY.Name = "lblFY"
        Me.lblFY.Size = New System.Drawing.Size(77, 16)
        Me.lblFY.TabIndex = 434
        Me.lblFY.Text = "2014-2015"
        Me.lblFY.Visible = False
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(4, 1)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(94, 16)
        Me.Label60.TabIndex = 433
        Me.Label60.Text = "Financial Year"
        Me.Label60.Visible = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.Transparent
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(868, 3)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(66, 25)
        Me.btnClose.TabIndex = 21
        Me.btnClose.Text = "&Close"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.Transparent
        Me.btnSave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(592, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(66, 25)
        Me.btnSave.TabIndex = 18
        Me.btnSave.Text = "&Save "
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'btnPreviewOrPrint
        '
        Me.btnPreviewOrPrint.BackColor = System.Drawing.Color.Transparent
        Me.btnPreviewOrPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPreviewOrPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPreviewOrPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPreviewOrPrint.Image = CType(resources.GetObject("btnPreviewOrPrint.Image"), System.Drawing.Image)
        Me.btnPreviewOrPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPreviewOrPrint.Location = New System.Drawing.Point(663, 3)
        Me.btnPreviewOrPrint.Name = "btnPreviewOrPrint"
        Me.btnPreviewOrPrint.Size = New System.Drawing.Size(103, 25)
        Me.btnPreviewOrPrint.TabIndex = 19
        Me.btnPreviewOrPrint.Text = "Preview/Print"
        Me.btnPreviewOrPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPreviewOrPrint.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.sprChallanDetails1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 65)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(992, 411)
        Me.Panel2.TabIndex = 19
        '
        'frmChallan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(992, 476)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmChallan"
        Me.Text = "Challan Register"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.sprChallanDetails1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprChallanDetails1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents sprChallanDetails1 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents btnExportToExcel As System.Windows.Forms.Button
    Friend WithEvents sprChallanDetails1_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnPreviewOrPrint As System.Windows.Forms.Button
    Friend WithEvents lblFY As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents lblAssesseeNo As System.Windows.Forms.Label
    Friend WithEvents sprChallan As FarPoint.Win.Spread.FpSpread
    Friend WithEvents cboGroup As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
