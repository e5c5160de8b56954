Partial Class Frm_sale
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_sale))
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripDel = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripClear = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripPrint = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripDesign = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripExit = New System.Windows.Forms.ToolStripButton()
        Me.ToolTip = New System.Windows.Forms.ToolTip()
        Me.TxtDocno = New System.Windows.Forms.TextBox()
        Me.BtnSeek = New System.Windows.Forms.Button()
        Me.LbDocno = New System.Windows.Forms.Label()
        Me.BtnRundoc = New System.Windows.Forms.Button()
        Me.LbDays = New System.Windows.Forms.Label()
        Me.TxtDays = New DevExpress.XtraEditors.DateEdit()
        Me.LbArname = New System.Windows.Forms.Label()
        Me.TxtArname = New System.Windows.Forms.TextBox()
        Me.LbAraddr = New System.Windows.Forms.Label()
        Me.TxtAraddr1 = New System.Windows.Forms.TextBox()
        Me.TxtAraddr2 = New System.Windows.Forms.TextBox()
        Me.TxtArtel = New System.Windows.Forms.TextBox()
        Me.LbAptel = New System.Windows.Forms.Label()
        Me.LbComments = New System.Windows.Forms.Label()
        Me.TxtComments = New System.Windows.Forms.TextBox()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Item = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Stcode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RpStcode = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.Stdes = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Usecount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Quan = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RpQuan = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.Price = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RpPrice = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.Sumprice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Reduceitempercent = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Reduceitemmoney = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RpReduceitemmoney = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.Amount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RpAmount = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.TxtTotalamount = New DevExpress.XtraEditors.CalcEdit()
        Me.LbTotalamount = New System.Windows.Forms.Label()
        Me.LbTotalreducepercent = New System.Windows.Forms.Label()
        Me.TxtTotalreducepercent = New DevExpress.XtraEditors.CalcEdit()
        Me.LbTotalall = New System.Windows.Forms.Label()
        Me.TxtTotalall = New DevExpress.XtraEditors.CalcEdit()
        Me.BtnRemoveItem = New System.Windows.Forms.Button()
        Me.BtnAddItem = New System.Windows.Forms.Button()
        Me.TabControl = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.BtnSeekArcode = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtArcode = New System.Windows.Forms.TextBox()
        Me.LbArbranchcode = New System.Windows.Forms.Label()
        Me.LbArtaxid = New System.Windows.Forms.Label()
        Me.TxtArbranchcode = New System.Windows.Forms.TextBox()
        Me.TxtArtaxid = New System.Windows.Forms.TextBox()
        Me.TxtRefdoc = New System.Windows.Forms.TextBox()
        Me.LbRefdoc = New System.Windows.Forms.Label()
        Me.TxtTotaltrade = New DevExpress.XtraEditors.CalcEdit()
        Me.LbTotaltrade = New System.Windows.Forms.Label()
        Me.ComboPrinttemptype = New System.Windows.Forms.ComboBox()
        Me.ComboPrinttaxtype = New System.Windows.Forms.ComboBox()
        Me.LbPrinttype = New System.Windows.Forms.Label()
        Me.LbSendday = New System.Windows.Forms.Label()
        Me.TxtSendday = New DevExpress.XtraEditors.DateEdit()
        Me.TxtTotaltax = New DevExpress.XtraEditors.CalcEdit()
        Me.LbTotaltax = New System.Windows.Forms.Label()
        Me.TxtTotalreducemoney = New DevExpress.XtraEditors.CalcEdit()
        Me.LbTotalreducemoney = New System.Windows.Forms.Label()
        Me.Lbemail = New System.Windows.Forms.Label()
        Me.TxtAremail = New System.Windows.Forms.TextBox()
        Me.LbApfax = New System.Windows.Forms.Label()
        Me.TxtArfax = New System.Windows.Forms.TextBox()
        Me.LbDateline = New System.Windows.Forms.Label()
        Me.TxtDateline = New DevExpress.XtraEditors.DateEdit()
        Me.TxtTimes = New System.Windows.Forms.MaskedTextBox()
        Me.LbTimes = New System.Windows.Forms.Label()
        Me.ComboTaxtype = New System.Windows.Forms.ComboBox()
        Me.LbSaletype = New System.Windows.Forms.Label()
        Me.LbTaxtype = New System.Windows.Forms.Label()
        Me.ComboSaletype = New System.Windows.Forms.ComboBox()
        Me.LbTaxrate = New System.Windows.Forms.Label()
        Me.TxtTaxrate = New DevExpress.XtraEditors.CalcEdit()
        Me.LbArtitle = New System.Windows.Forms.Label()
        Me.TxtArtitle = New System.Windows.Forms.TextBox()
        Me.ImageList = New System.Windows.Forms.ImageList()
        Me.ToolStrip.SuspendLayout()
        CType(Me.TxtDays.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RpStcode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RpQuan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RpPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RpReduceitemmoney, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RpAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTotalamount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTotalreducepercent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTotalall.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.TxtTotaltrade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSendday.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSendday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTotaltax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTotalreducemoney.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDateline.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDateline.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTaxrate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip
        '
        Me.ToolStrip.BackgroundImage = CType(resources.GetObject("ToolStrip.BackgroundImage"), System.Drawing.Image)
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSave, Me.ToolStripDel, Me.ToolStripSeparator1, Me.ToolStripClear, Me.ToolStripPrint, Me.ToolStripDesign, Me.ToolStripSeparator2, Me.ToolStripExit})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(874, 31)
        Me.ToolStrip.TabIndex = 0
        Me.ToolStrip.Text = "เพิ่ม"
        '
        'ToolStripSave
        '
        Me.ToolStripSave.Image = CType(resources.GetObject("ToolStripSave.Image"), System.Drawing.Image)
        Me.ToolStripSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSave.Name = "ToolStripSave"
        Me.ToolStripSave.Size = New System.Drawing.Size(86, 28)
        Me.ToolStripSave.Text = "บันทึก (F2)"
        Me.ToolStripSave.ToolTipText = "บันทึกข้อมูล"
        '
        'ToolStripDel
        '
        Me.ToolStripDel.Image = CType(resources.GetObject("ToolStripDel.Image"), System.Drawing.Image)
        Me.ToolStripDel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDel.Name = "ToolStripDel"
        Me.ToolStripDel.Size = New System.Drawing.Size(77, 28)
        Me.ToolStripDel.Text = "ลบ (F3)  "
        Me.ToolStripDel.ToolTipText = "ลบข้อมูล"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'ToolStripClear
        '
        Me.ToolStripClear.Image = CType(resources.GetObject("ToolStripClear.Image"), System.Drawing.Image)
        Me.ToolStripClear.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripClear.Name = "ToolStripClear"
        Me.ToolStripClear.Size = New System.Drawing.Size(80, 28)
        Me.ToolStripClear.Text = "ล้าง (F4)  "
        Me.ToolStripClear.ToolTipText = "ล้างข้อความ"
        '
        'ToolStripPrint
        '
        Me.ToolStripPrint.Image = CType(resources.GetObject("ToolStripPrint.Image"), System.Drawing.Image)
        Me.ToolStripPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripPrint.Name = "ToolStripPrint"
        Me.ToolStripPrint.Size = New System.Drawing.Size(84, 28)
        Me.ToolStripPrint.Text = "พิมพ์ (F5) "
        Me.ToolStripPrint.ToolTipText = "พิมพ์ข้อมูล"
        '
        'ToolStripDesign
        '
        Me.ToolStripDesign.Image = CType(resources.GetObject("ToolStripDesign.Image"), System.Drawing.Image)
        Me.ToolStripDesign.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDesign.Name = "ToolStripDesign"
        Me.ToolStripDesign.Size = New System.Drawing.Size(97, 28)
        Me.ToolStripDesign.Text = "ออกแบบ (F6)"
        Me.ToolStripDesign.ToolTipText = "ออกแบบรายงาน"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'ToolStripExit
        '
        Me.ToolStripExit.Image = CType(resources.GetObject("ToolStripExit.Image"), System.Drawing.Image)
        Me.ToolStripExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripExit.Name = "ToolStripExit"
        Me.ToolStripExit.Size = New System.Drawing.Size(80, 28)
        Me.ToolStripExit.Text = "ออก (F9) "
        Me.ToolStripExit.ToolTipText = "กลับสู่โปรแกรมหลัก"
        '
        'TxtDocno
        '
        Me.TxtDocno.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDocno.Location = New System.Drawing.Point(93, 12)
        Me.TxtDocno.MaxLength = 30
        Me.TxtDocno.Name = "TxtDocno"
        Me.TxtDocno.Size = New System.Drawing.Size(148, 20)
        Me.TxtDocno.TabIndex = 0
        '
        'BtnSeek
        '
        Me.BtnSeek.Image = CType(resources.GetObject("BtnSeek.Image"), System.Drawing.Image)
        Me.BtnSeek.Location = New System.Drawing.Point(280, 10)
        Me.BtnSeek.Name = "BtnSeek"
        Me.BtnSeek.Size = New System.Drawing.Size(27, 23)
        Me.BtnSeek.TabIndex = 3
        Me.BtnSeek.TabStop = False
        Me.BtnSeek.UseVisualStyleBackColor = True
        '
        'LbDocno
        '
        Me.LbDocno.AutoSize = True
        Me.LbDocno.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbDocno.Location = New System.Drawing.Point(7, 15)
        Me.LbDocno.Name = "LbDocno"
        Me.LbDocno.Size = New System.Drawing.Size(66, 13)
        Me.LbDocno.TabIndex = 69
        Me.LbDocno.Text = "เลขที่เอกสาร"
        '
        'BtnRundoc
        '
        Me.BtnRundoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.BtnRundoc.ForeColor = System.Drawing.Color.Blue
        Me.BtnRundoc.Location = New System.Drawing.Point(247, 10)
        Me.BtnRundoc.Name = "BtnRundoc"
        Me.BtnRundoc.Size = New System.Drawing.Size(27, 23)
        Me.BtnRundoc.TabIndex = 2
        Me.BtnRundoc.TabStop = False
        Me.BtnRundoc.Text = "R"
        Me.BtnRundoc.UseVisualStyleBackColor = True
        '
        'LbDays
        '
        Me.LbDays.AutoSize = True
        Me.LbDays.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbDays.Location = New System.Drawing.Point(331, 15)
        Me.LbDays.Name = "LbDays"
        Me.LbDays.Size = New System.Drawing.Size(28, 13)
        Me.LbDays.TabIndex = 71
        Me.LbDays.Text = "วันที่"
        '
        'TxtDays
        '
        Me.TxtDays.EditValue = Nothing
        Me.TxtDays.Location = New System.Drawing.Point(362, 12)
        Me.TxtDays.Name = "TxtDays"
        Me.TxtDays.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TxtDays.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TxtDays.Properties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F1)
        Me.TxtDays.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TxtDays.Size = New System.Drawing.Size(112, 20)
        Me.TxtDays.TabIndex = 1
        '
        'LbArname
        '
        Me.LbArname.AutoSize = True
        Me.LbArname.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbArname.Location = New System.Drawing.Point(480, 41)
        Me.LbArname.Name = "LbArname"
        Me.LbArname.Size = New System.Drawing.Size(45, 13)
        Me.LbArname.TabIndex = 73
        Me.LbArname.Text = "ชื่อลูกค้า"
        '
        'TxtArname
        '
        Me.TxtArname.Location = New System.Drawing.Point(536, 38)
        Me.TxtArname.MaxLength = 150
        Me.TxtArname.Name = "TxtArname"
        Me.TxtArname.Size = New System.Drawing.Size(314, 20)
        Me.TxtArname.TabIndex = 6
        '
        'LbAraddr
        '
        Me.LbAraddr.AutoSize = True
        Me.LbAraddr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbAraddr.Location = New System.Drawing.Point(7, 67)
        Me.LbAraddr.Name = "LbAraddr"
        Me.LbAraddr.Size = New System.Drawing.Size(27, 13)
        Me.LbAraddr.TabIndex = 75
        Me.LbAraddr.Text = "ที่อยู่"
        '
        'TxtAraddr1
        '
        Me.TxtAraddr1.Location = New System.Drawing.Point(93, 64)
        Me.TxtAraddr1.MaxLength = 100
        Me.TxtAraddr1.Name = "TxtAraddr1"
        Me.TxtAraddr1.Size = New System.Drawing.Size(382, 20)
        Me.TxtAraddr1.TabIndex = 7
        '
        'TxtAraddr2
        '
        Me.TxtAraddr2.Location = New System.Drawing.Point(481, 64)
        Me.TxtAraddr2.MaxLength = 100
        Me.TxtAraddr2.Name = "TxtAraddr2"
        Me.TxtAraddr2.Size = New System.Drawing.Size(369, 20)
        Me.TxtAraddr2.TabIndex = 8
        '
        'TxtArtel
        '
        Me.TxtArtel.Location = New System.Drawing.Point(93, 90)
        Me.TxtArtel.MaxLength = 100
        Me.TxtArtel.Name = "TxtArtel"
        Me.TxtArtel.Size = New System.Drawing.Size(181, 20)
        Me.TxtArtel.TabIndex = 9
        '
        'LbAptel
        '
        Me.LbAptel.AutoSize = True
        Me.LbAptel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbAptel.Location = New System.Drawing.Point(7, 93)
        Me.LbAptel.Name = "LbAptel"
        Me.LbAptel.Size = New System.Drawing.Size(48, 13)
        Me.LbAptel.TabIndex = 79
        Me.LbAptel.Text = "โทรศัพท์"
        '
        'LbComments
        '
        Me.LbComments.AutoSize = True
        Me.LbComments.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbComments.Location = New System.Drawing.Point(7, 198)
        Me.LbComments.Name = "LbComments"
        Me.LbComments.Size = New System.Drawing.Size(52, 13)
        Me.LbComments.TabIndex = 80
        Me.LbComments.Text = "หมายเหตุ"
        '
        'TxtComments
        '
        Me.TxtComments.Location = New System.Drawing.Point(93, 195)
        Me.TxtComments.MaxLength = 255
        Me.TxtComments.Name = "TxtComments"
        Me.TxtComments.Size = New System.Drawing.Size(757, 20)
        Me.TxtComments.TabIndex = 20
        '
        'GridControl
        '
        Me.GridControl.Location = New System.Drawing.Point(10, 221)
        Me.GridControl.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl"
        Me.GridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RpReduceitemmoney, Me.RpQuan, Me.RpAmount, Me.RpPrice, Me.RpStcode})
        Me.GridControl.Size = New System.Drawing.Size(840, 229)
        Me.GridControl.TabIndex = 20
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView.Appearance.Empty.BackColor = System.Drawing.Color.Azure
        Me.GridView.Appearance.Empty.Options.UseBackColor = True
        Me.GridView.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.GridView.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GridView.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GridView.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GridView.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView.Appearance.GroupRow.Options.UseFont = True
        Me.GridView.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.White
        Me.GridView.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GridView.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView.Appearance.Preview.Options.UseBackColor = True
        Me.GridView.Appearance.Preview.Options.UseForeColor = True
        Me.GridView.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.GridView.Appearance.Row.Options.UseBackColor = True
        Me.GridView.Appearance.Row.Options.UseForeColor = True
        Me.GridView.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Item, Me.Stcode, Me.Stdes, Me.Usecount, Me.Quan, Me.Price, Me.Sumprice, Me.Reduceitempercent, Me.Reduceitemmoney, Me.Amount})
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.AutoPopulateColumns = False
        Me.GridView.OptionsCustomization.AllowColumnMoving = False
        Me.GridView.OptionsCustomization.AllowGroup = False
        Me.GridView.OptionsNavigation.AutoFocusNewRow = True
        Me.GridView.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView.OptionsView.EnableAppearanceOddRow = True
        Me.GridView.OptionsView.ShowGroupPanel = False
        Me.GridView.OptionsView.ShowIndicator = False
        Me.GridView.PaintStyleName = "Office2003"
        '
        'Item
        '
        Me.Item.Caption = "Item"
        Me.Item.FieldName = "Item"
        Me.Item.Name = "Item"
        Me.Item.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Item.OptionsFilter.AllowAutoFilter = False
        Me.Item.OptionsFilter.AllowFilter = False
        '
        'Stcode
        '
        Me.Stcode.Caption = "รหัสสินค้า"
        Me.Stcode.ColumnEdit = Me.RpStcode
        Me.Stcode.FieldName = "Stcode"
        Me.Stcode.Name = "Stcode"
        Me.Stcode.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Stcode.OptionsFilter.AllowAutoFilter = False
        Me.Stcode.OptionsFilter.AllowFilter = False
        Me.Stcode.Visible = True
        Me.Stcode.VisibleIndex = 0
        Me.Stcode.Width = 103
        '
        'RpStcode
        '
        Me.RpStcode.AutoHeight = False
        Me.RpStcode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RpStcode.Name = "RpStcode"
        '
        'Stdes
        '
        Me.Stdes.Caption = "รายละเอียด"
        Me.Stdes.FieldName = "Stdes"
        Me.Stdes.Name = "Stdes"
        Me.Stdes.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Stdes.OptionsFilter.AllowAutoFilter = False
        Me.Stdes.OptionsFilter.AllowFilter = False
        Me.Stdes.Visible = True
        Me.Stdes.VisibleIndex = 1
        Me.Stdes.Width = 382
        '
        'Usecount
        '
        Me.Usecount.Caption = "หน่วยนับ"
        Me.Usecount.FieldName = "Usecount"
        Me.Usecount.Name = "Usecount"
        Me.Usecount.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Usecount.OptionsFilter.AllowAutoFilter = False
        Me.Usecount.OptionsFilter.AllowFilter = False
        Me.Usecount.Visible = True
        Me.Usecount.VisibleIndex = 2
        Me.Usecount.Width = 73
        '
        'Quan
        '
        Me.Quan.Caption = "จำนวน"
        Me.Quan.ColumnEdit = Me.RpQuan
        Me.Quan.DisplayFormat.FormatString = "n2"
        Me.Quan.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Quan.FieldName = "Quan"
        Me.Quan.Name = "Quan"
        Me.Quan.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Quan.OptionsFilter.AllowAutoFilter = False
        Me.Quan.OptionsFilter.AllowFilter = False
        Me.Quan.Visible = True
        Me.Quan.VisibleIndex = 3
        Me.Quan.Width = 54
        '
        'RpQuan
        '
        Me.RpQuan.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RpQuan.AutoHeight = False
        Me.RpQuan.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RpQuan.DisplayFormat.FormatString = "n2"
        Me.RpQuan.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RpQuan.EditFormat.FormatString = "n2"
        Me.RpQuan.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RpQuan.Name = "RpQuan"
        '
        'Price
        '
        Me.Price.Caption = "ราคาขาย/@"
        Me.Price.ColumnEdit = Me.RpPrice
        Me.Price.DisplayFormat.FormatString = "n2"
        Me.Price.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Price.FieldName = "Price"
        Me.Price.Name = "Price"
        Me.Price.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Price.OptionsFilter.AllowAutoFilter = False
        Me.Price.OptionsFilter.AllowFilter = False
        Me.Price.Visible = True
        Me.Price.VisibleIndex = 4
        Me.Price.Width = 74
        '
        'RpPrice
        '
        Me.RpPrice.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RpPrice.AutoHeight = False
        Me.RpPrice.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RpPrice.DisplayFormat.FormatString = "n2"
        Me.RpPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RpPrice.EditFormat.FormatString = "n2"
        Me.RpPrice.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RpPrice.Mask.EditMask = "n2"
        Me.RpPrice.Name = "RpPrice"
        '
        'Sumprice
        '
        Me.Sumprice.Caption = "รวม"
        Me.Sumprice.FieldName = "Sumprice"
        Me.Sumprice.Name = "Sumprice"
        Me.Sumprice.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        '
        'Reduceitempercent
        '
        Me.Reduceitempercent.Caption = "ส่วนลด %"
        Me.Reduceitempercent.DisplayFormat.FormatString = "n2"
        Me.Reduceitempercent.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Reduceitempercent.FieldName = "Reduceitempercent"
        Me.Reduceitempercent.Name = "Reduceitempercent"
        Me.Reduceitempercent.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Reduceitempercent.Width = 40
        '
        'Reduceitemmoney
        '
        Me.Reduceitemmoney.Caption = "ส่วนลด"
        Me.Reduceitemmoney.ColumnEdit = Me.RpReduceitemmoney
        Me.Reduceitemmoney.DisplayFormat.FormatString = "n2"
        Me.Reduceitemmoney.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Reduceitemmoney.FieldName = "Reduceitemmoney"
        Me.Reduceitemmoney.Name = "Reduceitemmoney"
        Me.Reduceitemmoney.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Reduceitemmoney.OptionsFilter.AllowAutoFilter = False
        Me.Reduceitemmoney.OptionsFilter.AllowFilter = False
        Me.Reduceitemmoney.Visible = True
        Me.Reduceitemmoney.VisibleIndex = 5
        Me.Reduceitemmoney.Width = 65
        '
        'RpReduceitemmoney
        '
        Me.RpReduceitemmoney.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RpReduceitemmoney.AutoHeight = False
        Me.RpReduceitemmoney.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RpReduceitemmoney.DisplayFormat.FormatString = "n2"
        Me.RpReduceitemmoney.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RpReduceitemmoney.EditFormat.FormatString = "n2"
        Me.RpReduceitemmoney.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RpReduceitemmoney.Mask.EditMask = "n2"
        Me.RpReduceitemmoney.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RpReduceitemmoney.Name = "RpReduceitemmoney"
        '
        'Amount
        '
        Me.Amount.Caption = "รวมเงิน"
        Me.Amount.ColumnEdit = Me.RpAmount
        Me.Amount.DisplayFormat.FormatString = "n2"
        Me.Amount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Amount.FieldName = "Amount"
        Me.Amount.Name = "Amount"
        Me.Amount.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Amount.OptionsFilter.AllowAutoFilter = False
        Me.Amount.OptionsFilter.AllowFilter = False
        Me.Amount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.Amount.Visible = True
        Me.Amount.VisibleIndex = 6
        Me.Amount.Width = 87
        '
        'RpAmount
        '
        Me.RpAmount.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RpAmount.AutoHeight = False
        Me.RpAmount.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RpAmount.DisplayFormat.FormatString = "n2"
        Me.RpAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RpAmount.EditFormat.FormatString = "n2"
        Me.RpAmount.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RpAmount.Mask.EditMask = "n2"
        Me.RpAmount.Name = "RpAmount"
        '
        'TxtTotalamount
        '
        Me.TxtTotalamount.Location = New System.Drawing.Point(334, 456)
        Me.TxtTotalamount.Name = "TxtTotalamount"
        Me.TxtTotalamount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TxtTotalamount.Properties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F1)
        Me.TxtTotalamount.Properties.DisplayFormat.FormatString = "n2"
        Me.TxtTotalamount.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtTotalamount.Properties.EditFormat.FormatString = "n2"
        Me.TxtTotalamount.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtTotalamount.Properties.Mask.EditMask = "n2"
        Me.TxtTotalamount.Size = New System.Drawing.Size(130, 20)
        Me.TxtTotalamount.TabIndex = 21
        '
        'LbTotalamount
        '
        Me.LbTotalamount.AutoSize = True
        Me.LbTotalamount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbTotalamount.Location = New System.Drawing.Point(284, 460)
        Me.LbTotalamount.Name = "LbTotalamount"
        Me.LbTotalamount.Size = New System.Drawing.Size(44, 13)
        Me.LbTotalamount.TabIndex = 82
        Me.LbTotalamount.Text = "รวมเงิน"
        '
        'LbTotalreducepercent
        '
        Me.LbTotalreducepercent.AutoSize = True
        Me.LbTotalreducepercent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbTotalreducepercent.Location = New System.Drawing.Point(477, 460)
        Me.LbTotalreducepercent.Name = "LbTotalreducepercent"
        Me.LbTotalreducepercent.Size = New System.Drawing.Size(48, 13)
        Me.LbTotalreducepercent.TabIndex = 83
        Me.LbTotalreducepercent.Text = "ส่วนลด%"
        '
        'TxtTotalreducepercent
        '
        Me.TxtTotalreducepercent.Location = New System.Drawing.Point(531, 457)
        Me.TxtTotalreducepercent.Name = "TxtTotalreducepercent"
        Me.TxtTotalreducepercent.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TxtTotalreducepercent.Properties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F1)
        Me.TxtTotalreducepercent.Properties.DisplayFormat.FormatString = "n2"
        Me.TxtTotalreducepercent.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtTotalreducepercent.Properties.EditFormat.FormatString = "n2"
        Me.TxtTotalreducepercent.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtTotalreducepercent.Properties.Mask.EditMask = "n2"
        Me.TxtTotalreducepercent.Size = New System.Drawing.Size(130, 20)
        Me.TxtTotalreducepercent.TabIndex = 22
        '
        'LbTotalall
        '
        Me.LbTotalall.AutoSize = True
        Me.LbTotalall.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbTotalall.Location = New System.Drawing.Point(674, 485)
        Me.LbTotalall.Name = "LbTotalall"
        Me.LbTotalall.Size = New System.Drawing.Size(52, 13)
        Me.LbTotalall.TabIndex = 85
        Me.LbTotalall.Text = "รวมทั้งสิ้น"
        '
        'TxtTotalall
        '
        Me.TxtTotalall.Location = New System.Drawing.Point(732, 482)
        Me.TxtTotalall.Name = "TxtTotalall"
        Me.TxtTotalall.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TxtTotalall.Properties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F1)
        Me.TxtTotalall.Properties.DisplayFormat.FormatString = "n2"
        Me.TxtTotalall.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtTotalall.Properties.EditFormat.FormatString = "n2"
        Me.TxtTotalall.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtTotalall.Properties.Mask.EditMask = "n2"
        Me.TxtTotalall.Size = New System.Drawing.Size(118, 20)
        Me.TxtTotalall.TabIndex = 26
        '
        'BtnRemoveItem
        '
        Me.BtnRemoveItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.BtnRemoveItem.ForeColor = System.Drawing.Color.Red
        Me.BtnRemoveItem.Location = New System.Drawing.Point(43, 458)
        Me.BtnRemoveItem.Name = "BtnRemoveItem"
        Me.BtnRemoveItem.Size = New System.Drawing.Size(27, 23)
        Me.BtnRemoveItem.TabIndex = 88
        Me.BtnRemoveItem.TabStop = False
        Me.BtnRemoveItem.Text = "-"
        Me.BtnRemoveItem.UseVisualStyleBackColor = True
        '
        'BtnAddItem
        '
        Me.BtnAddItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.BtnAddItem.ForeColor = System.Drawing.Color.Blue
        Me.BtnAddItem.Location = New System.Drawing.Point(10, 458)
        Me.BtnAddItem.Name = "BtnAddItem"
        Me.BtnAddItem.Size = New System.Drawing.Size(27, 23)
        Me.BtnAddItem.TabIndex = 87
        Me.BtnAddItem.TabStop = False
        Me.BtnAddItem.Text = "+"
        Me.BtnAddItem.UseVisualStyleBackColor = True
        '
        'TabControl
        '
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl.ImageList = Me.ImageList
        Me.TabControl.Location = New System.Drawing.Point(0, 31)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.Size = New System.Drawing.Size(874, 540)
        Me.TabControl.TabIndex = 0
        Me.TabControl.TabStop = False
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.BtnSeekArcode)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.TxtArcode)
        Me.TabPage1.Controls.Add(Me.LbArbranchcode)
        Me.TabPage1.Controls.Add(Me.LbArtaxid)
        Me.TabPage1.Controls.Add(Me.TxtArbranchcode)
        Me.TabPage1.Controls.Add(Me.TxtArtaxid)
        Me.TabPage1.Controls.Add(Me.TxtRefdoc)
        Me.TabPage1.Controls.Add(Me.LbRefdoc)
        Me.TabPage1.Controls.Add(Me.TxtTotaltrade)
        Me.TabPage1.Controls.Add(Me.LbTotaltrade)
        Me.TabPage1.Controls.Add(Me.ComboPrinttemptype)
        Me.TabPage1.Controls.Add(Me.ComboPrinttaxtype)
        Me.TabPage1.Controls.Add(Me.LbPrinttype)
        Me.TabPage1.Controls.Add(Me.LbSendday)
        Me.TabPage1.Controls.Add(Me.TxtSendday)
        Me.TabPage1.Controls.Add(Me.TxtTotaltax)
        Me.TabPage1.Controls.Add(Me.LbTotaltax)
        Me.TabPage1.Controls.Add(Me.TxtTotalreducemoney)
        Me.TabPage1.Controls.Add(Me.LbTotalreducemoney)
        Me.TabPage1.Controls.Add(Me.Lbemail)
        Me.TabPage1.Controls.Add(Me.TxtAremail)
        Me.TabPage1.Controls.Add(Me.LbApfax)
        Me.TabPage1.Controls.Add(Me.TxtArfax)
        Me.TabPage1.Controls.Add(Me.LbDateline)
        Me.TabPage1.Controls.Add(Me.TxtDateline)
        Me.TabPage1.Controls.Add(Me.TxtTimes)
        Me.TabPage1.Controls.Add(Me.LbTimes)
        Me.TabPage1.Controls.Add(Me.ComboTaxtype)
        Me.TabPage1.Controls.Add(Me.LbSaletype)
        Me.TabPage1.Controls.Add(Me.LbTaxtype)
        Me.TabPage1.Controls.Add(Me.ComboSaletype)
        Me.TabPage1.Controls.Add(Me.LbTaxrate)
        Me.TabPage1.Controls.Add(Me.TxtTaxrate)
        Me.TabPage1.Controls.Add(Me.LbArtitle)
        Me.TabPage1.Controls.Add(Me.TxtArtitle)
        Me.TabPage1.Controls.Add(Me.TxtDocno)
        Me.TabPage1.Controls.Add(Me.BtnRemoveItem)
        Me.TabPage1.Controls.Add(Me.LbDocno)
        Me.TabPage1.Controls.Add(Me.BtnAddItem)
        Me.TabPage1.Controls.Add(Me.BtnSeek)
        Me.TabPage1.Controls.Add(Me.TxtTotalall)
        Me.TabPage1.Controls.Add(Me.BtnRundoc)
        Me.TabPage1.Controls.Add(Me.LbTotalall)
        Me.TabPage1.Controls.Add(Me.LbDays)
        Me.TabPage1.Controls.Add(Me.TxtTotalreducepercent)
        Me.TabPage1.Controls.Add(Me.TxtDays)
        Me.TabPage1.Controls.Add(Me.LbTotalreducepercent)
        Me.TabPage1.Controls.Add(Me.LbArname)
        Me.TabPage1.Controls.Add(Me.LbTotalamount)
        Me.TabPage1.Controls.Add(Me.TxtArname)
        Me.TabPage1.Controls.Add(Me.TxtTotalamount)
        Me.TabPage1.Controls.Add(Me.LbAraddr)
        Me.TabPage1.Controls.Add(Me.GridControl)
        Me.TabPage1.Controls.Add(Me.TxtAraddr1)
        Me.TabPage1.Controls.Add(Me.TxtComments)
        Me.TabPage1.Controls.Add(Me.TxtAraddr2)
        Me.TabPage1.Controls.Add(Me.LbComments)
        Me.TabPage1.Controls.Add(Me.TxtArtel)
        Me.TabPage1.Controls.Add(Me.LbAptel)
        Me.TabPage1.ImageIndex = 0
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(866, 513)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "ข้อมูลการขายสินค้า"
        '
        'BtnSeekArcode
        '
        Me.BtnSeekArcode.Image = CType(resources.GetObject("BtnSeekArcode.Image"), System.Drawing.Image)
        Me.BtnSeekArcode.Location = New System.Drawing.Point(247, 36)
        Me.BtnSeekArcode.Name = "BtnSeekArcode"
        Me.BtnSeekArcode.Size = New System.Drawing.Size(27, 23)
        Me.BtnSeekArcode.TabIndex = 193
        Me.BtnSeekArcode.TabStop = False
        Me.BtnSeekArcode.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 13)
        Me.Label1.TabIndex = 192
        Me.Label1.Text = "รหัสลูกค้า"
        '
        'TxtArcode
        '
        Me.TxtArcode.Location = New System.Drawing.Point(93, 38)
        Me.TxtArcode.MaxLength = 30
        Me.TxtArcode.Name = "TxtArcode"
        Me.TxtArcode.Size = New System.Drawing.Size(148, 20)
        Me.TxtArcode.TabIndex = 4
        '
        'LbArbranchcode
        '
        Me.LbArbranchcode.AutoSize = True
        Me.LbArbranchcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbArbranchcode.Location = New System.Drawing.Point(308, 119)
        Me.LbArbranchcode.Name = "LbArbranchcode"
        Me.LbArbranchcode.Size = New System.Drawing.Size(48, 13)
        Me.LbArbranchcode.TabIndex = 190
        Me.LbArbranchcode.Text = "รหัสสาขา"
        '
        'LbArtaxid
        '
        Me.LbArtaxid.AutoSize = True
        Me.LbArtaxid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbArtaxid.Location = New System.Drawing.Point(7, 119)
        Me.LbArtaxid.Name = "LbArtaxid"
        Me.LbArtaxid.Size = New System.Drawing.Size(66, 13)
        Me.LbArtaxid.TabIndex = 189
        Me.LbArtaxid.Text = "เลขประจำตัว"
        '
        'TxtArbranchcode
        '
        Me.TxtArbranchcode.Location = New System.Drawing.Point(362, 116)
        Me.TxtArbranchcode.MaxLength = 30
        Me.TxtArbranchcode.Name = "TxtArbranchcode"
        Me.TxtArbranchcode.Size = New System.Drawing.Size(91, 20)
        Me.TxtArbranchcode.TabIndex = 13
        '
        'TxtArtaxid
        '
        Me.TxtArtaxid.Location = New System.Drawing.Point(92, 116)
        Me.TxtArtaxid.MaxLength = 30
        Me.TxtArtaxid.Name = "TxtArtaxid"
        Me.TxtArtaxid.Size = New System.Drawing.Size(182, 20)
        Me.TxtArtaxid.TabIndex = 12
        '
        'TxtRefdoc
        '
        Me.TxtRefdoc.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRefdoc.Location = New System.Drawing.Point(718, 12)
        Me.TxtRefdoc.MaxLength = 30
        Me.TxtRefdoc.Name = "TxtRefdoc"
        Me.TxtRefdoc.Size = New System.Drawing.Size(130, 20)
        Me.TxtRefdoc.TabIndex = 3
        '
        'LbRefdoc
        '
        Me.LbRefdoc.AutoSize = True
        Me.LbRefdoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbRefdoc.Location = New System.Drawing.Point(619, 15)
        Me.LbRefdoc.Name = "LbRefdoc"
        Me.LbRefdoc.Size = New System.Drawing.Size(93, 13)
        Me.LbRefdoc.TabIndex = 186
        Me.LbRefdoc.Text = "เลขที่เอกสารอ้างอิง"
        '
        'TxtTotaltrade
        '
        Me.TxtTotaltrade.Location = New System.Drawing.Point(334, 482)
        Me.TxtTotaltrade.Name = "TxtTotaltrade"
        Me.TxtTotaltrade.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TxtTotaltrade.Properties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F1)
        Me.TxtTotaltrade.Properties.DisplayFormat.FormatString = "n2"
        Me.TxtTotaltrade.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtTotaltrade.Properties.EditFormat.FormatString = "n2"
        Me.TxtTotaltrade.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtTotaltrade.Properties.Mask.EditMask = "n2"
        Me.TxtTotaltrade.Size = New System.Drawing.Size(130, 20)
        Me.TxtTotaltrade.TabIndex = 24
        '
        'LbTotaltrade
        '
        Me.LbTotaltrade.AutoSize = True
        Me.LbTotaltrade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbTotaltrade.Location = New System.Drawing.Point(270, 485)
        Me.LbTotaltrade.Name = "LbTotaltrade"
        Me.LbTotaltrade.Size = New System.Drawing.Size(58, 13)
        Me.LbTotaltrade.TabIndex = 184
        Me.LbTotaltrade.Text = "มูลค่าสินค้า"
        '
        'ComboPrinttemptype
        '
        Me.ComboPrinttemptype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboPrinttemptype.FormattingEnabled = True
        Me.ComboPrinttemptype.Items.AddRange(New Object() {"ใบเสร็จรับเงินชั่วคราว", "ใบส่งสินค้าชั่วคราว"})
        Me.ComboPrinttemptype.Location = New System.Drawing.Point(362, 168)
        Me.ComboPrinttemptype.Name = "ComboPrinttemptype"
        Me.ComboPrinttemptype.Size = New System.Drawing.Size(266, 21)
        Me.ComboPrinttemptype.TabIndex = 19
        '
        'ComboPrinttaxtype
        '
        Me.ComboPrinttaxtype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboPrinttaxtype.FormattingEnabled = True
        Me.ComboPrinttaxtype.Items.AddRange(New Object() {"ใบเสร็จรับเงิน/ใบกำกับภาษี", "ใบเสร็จรับเงิน", "ใบกำกับภาษี", "ใบส่งสินค้า/ใบกำกับภาษี", "ใบส่งสินค้า"})
        Me.ComboPrinttaxtype.Location = New System.Drawing.Point(362, 168)
        Me.ComboPrinttaxtype.Name = "ComboPrinttaxtype"
        Me.ComboPrinttaxtype.Size = New System.Drawing.Size(266, 21)
        Me.ComboPrinttaxtype.TabIndex = 21
        '
        'LbPrinttype
        '
        Me.LbPrinttype.AutoSize = True
        Me.LbPrinttype.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbPrinttype.Location = New System.Drawing.Point(286, 171)
        Me.LbPrinttype.Name = "LbPrinttype"
        Me.LbPrinttype.Size = New System.Drawing.Size(70, 13)
        Me.LbPrinttype.TabIndex = 182
        Me.LbPrinttype.Text = "ชนิดการพิมพ์"
        '
        'LbSendday
        '
        Me.LbSendday.AutoSize = True
        Me.LbSendday.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbSendday.Location = New System.Drawing.Point(456, 144)
        Me.LbSendday.Name = "LbSendday"
        Me.LbSendday.Size = New System.Drawing.Size(78, 13)
        Me.LbSendday.TabIndex = 172
        Me.LbSendday.Text = "กำหนดส่งสินค้า"
        Me.LbSendday.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TxtSendday
        '
        Me.TxtSendday.EditValue = Nothing
        Me.TxtSendday.Location = New System.Drawing.Point(536, 142)
        Me.TxtSendday.Name = "TxtSendday"
        Me.TxtSendday.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TxtSendday.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TxtSendday.Properties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F1)
        Me.TxtSendday.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TxtSendday.Size = New System.Drawing.Size(92, 20)
        Me.TxtSendday.TabIndex = 16
        '
        'TxtTotaltax
        '
        Me.TxtTotaltax.Location = New System.Drawing.Point(531, 483)
        Me.TxtTotaltax.Name = "TxtTotaltax"
        Me.TxtTotaltax.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TxtTotaltax.Properties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F1)
        Me.TxtTotaltax.Properties.DisplayFormat.FormatString = "n2"
        Me.TxtTotaltax.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtTotaltax.Properties.EditFormat.FormatString = "n2"
        Me.TxtTotaltax.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtTotaltax.Properties.Mask.EditMask = "n2"
        Me.TxtTotaltax.Size = New System.Drawing.Size(130, 20)
        Me.TxtTotaltax.TabIndex = 25
        '
        'LbTotaltax
        '
        Me.LbTotaltax.AutoSize = True
        Me.LbTotaltax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbTotaltax.Location = New System.Drawing.Point(498, 485)
        Me.LbTotaltax.Name = "LbTotaltax"
        Me.LbTotaltax.Size = New System.Drawing.Size(27, 13)
        Me.LbTotaltax.TabIndex = 161
        Me.LbTotaltax.Text = "ภาษี"
        '
        'TxtTotalreducemoney
        '
        Me.TxtTotalreducemoney.Location = New System.Drawing.Point(732, 456)
        Me.TxtTotalreducemoney.Name = "TxtTotalreducemoney"
        Me.TxtTotalreducemoney.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TxtTotalreducemoney.Properties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F1)
        Me.TxtTotalreducemoney.Properties.DisplayFormat.FormatString = "n2"
        Me.TxtTotalreducemoney.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtTotalreducemoney.Properties.EditFormat.FormatString = "n2"
        Me.TxtTotalreducemoney.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtTotalreducemoney.Properties.Mask.EditMask = "n2"
        Me.TxtTotalreducemoney.Size = New System.Drawing.Size(118, 20)
        Me.TxtTotalreducemoney.TabIndex = 23
        '
        'LbTotalreducemoney
        '
        Me.LbTotalreducemoney.AutoSize = True
        Me.LbTotalreducemoney.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbTotalreducemoney.Location = New System.Drawing.Point(667, 460)
        Me.LbTotalreducemoney.Name = "LbTotalreducemoney"
        Me.LbTotalreducemoney.Size = New System.Drawing.Size(59, 13)
        Me.LbTotalreducemoney.TabIndex = 150
        Me.LbTotalreducemoney.Text = "รวมส่วนลด"
        '
        'Lbemail
        '
        Me.Lbemail.AutoSize = True
        Me.Lbemail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Lbemail.Location = New System.Drawing.Point(677, 93)
        Me.Lbemail.Name = "Lbemail"
        Me.Lbemail.Size = New System.Drawing.Size(36, 13)
        Me.Lbemail.TabIndex = 148
        Me.Lbemail.Text = "E-Mail"
        Me.Lbemail.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TxtAremail
        '
        Me.TxtAremail.Location = New System.Drawing.Point(720, 90)
        Me.TxtAremail.MaxLength = 150
        Me.TxtAremail.Name = "TxtAremail"
        Me.TxtAremail.Size = New System.Drawing.Size(130, 20)
        Me.TxtAremail.TabIndex = 11
        '
        'LbApfax
        '
        Me.LbApfax.AutoSize = True
        Me.LbApfax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbApfax.Location = New System.Drawing.Point(322, 93)
        Me.LbApfax.Name = "LbApfax"
        Me.LbApfax.Size = New System.Drawing.Size(37, 13)
        Me.LbApfax.TabIndex = 146
        Me.LbApfax.Text = "แฟกซ์"
        Me.LbApfax.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TxtArfax
        '
        Me.TxtArfax.Location = New System.Drawing.Point(363, 90)
        Me.TxtArfax.MaxLength = 100
        Me.TxtArfax.Name = "TxtArfax"
        Me.TxtArfax.Size = New System.Drawing.Size(265, 20)
        Me.TxtArfax.TabIndex = 10
        '
        'LbDateline
        '
        Me.LbDateline.AutoSize = True
        Me.LbDateline.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbDateline.Location = New System.Drawing.Point(277, 145)
        Me.LbDateline.Name = "LbDateline"
        Me.LbDateline.Size = New System.Drawing.Size(82, 13)
        Me.LbDateline.TabIndex = 144
        Me.LbDateline.Text = "กำหนดชำระเงิน"
        Me.LbDateline.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TxtDateline
        '
        Me.TxtDateline.EditValue = Nothing
        Me.TxtDateline.Location = New System.Drawing.Point(362, 142)
        Me.TxtDateline.Name = "TxtDateline"
        Me.TxtDateline.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TxtDateline.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TxtDateline.Properties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F1)
        Me.TxtDateline.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TxtDateline.Size = New System.Drawing.Size(91, 20)
        Me.TxtDateline.TabIndex = 15
        '
        'TxtTimes
        '
        Me.TxtTimes.Location = New System.Drawing.Point(536, 12)
        Me.TxtTimes.Mask = "00:00:00"
        Me.TxtTimes.Name = "TxtTimes"
        Me.TxtTimes.Size = New System.Drawing.Size(56, 20)
        Me.TxtTimes.TabIndex = 2
        Me.TxtTimes.ValidatingType = GetType(Date)
        '
        'LbTimes
        '
        Me.LbTimes.AutoSize = True
        Me.LbTimes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbTimes.Location = New System.Drawing.Point(496, 15)
        Me.LbTimes.Name = "LbTimes"
        Me.LbTimes.Size = New System.Drawing.Size(29, 13)
        Me.LbTimes.TabIndex = 143
        Me.LbTimes.Text = "เวลา"
        '
        'ComboTaxtype
        '
        Me.ComboTaxtype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboTaxtype.FormattingEnabled = True
        Me.ComboTaxtype.Items.AddRange(New Object() {"1 = สินค้ารวมภาษี", "2 = สินค้าแยกภาษี", "3 = ไม่คิดภาษี"})
        Me.ComboTaxtype.Location = New System.Drawing.Point(93, 168)
        Me.ComboTaxtype.Name = "ComboTaxtype"
        Me.ComboTaxtype.Size = New System.Drawing.Size(181, 21)
        Me.ComboTaxtype.TabIndex = 18
        '
        'LbSaletype
        '
        Me.LbSaletype.AutoSize = True
        Me.LbSaletype.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbSaletype.Location = New System.Drawing.Point(7, 145)
        Me.LbSaletype.Name = "LbSaletype"
        Me.LbSaletype.Size = New System.Drawing.Size(80, 13)
        Me.LbSaletype.TabIndex = 141
        Me.LbSaletype.Text = "ประเภทการขาย"
        '
        'LbTaxtype
        '
        Me.LbTaxtype.AutoSize = True
        Me.LbTaxtype.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbTaxtype.Location = New System.Drawing.Point(7, 171)
        Me.LbTaxtype.Name = "LbTaxtype"
        Me.LbTaxtype.Size = New System.Drawing.Size(49, 13)
        Me.LbTaxtype.TabIndex = 142
        Me.LbTaxtype.Text = "ชนิดภาษี"
        '
        'ComboSaletype
        '
        Me.ComboSaletype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboSaletype.FormattingEnabled = True
        Me.ComboSaletype.Items.AddRange(New Object() {"1 = สด", "2 = เชื่อ", "3 = ฟรี", "4 = อื่นๆ"})
        Me.ComboSaletype.Location = New System.Drawing.Point(93, 142)
        Me.ComboSaletype.Name = "ComboSaletype"
        Me.ComboSaletype.Size = New System.Drawing.Size(181, 21)
        Me.ComboSaletype.TabIndex = 14
        '
        'LbTaxrate
        '
        Me.LbTaxrate.AutoSize = True
        Me.LbTaxrate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbTaxrate.Location = New System.Drawing.Point(661, 144)
        Me.LbTaxrate.Name = "LbTaxrate"
        Me.LbTaxrate.Size = New System.Drawing.Size(51, 13)
        Me.LbTaxrate.TabIndex = 140
        Me.LbTaxrate.Text = "อัตราภาษี"
        Me.LbTaxrate.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TxtTaxrate
        '
        Me.TxtTaxrate.Location = New System.Drawing.Point(720, 141)
        Me.TxtTaxrate.Name = "TxtTaxrate"
        Me.TxtTaxrate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TxtTaxrate.Properties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F1)
        Me.TxtTaxrate.Properties.DisplayFormat.FormatString = "n2"
        Me.TxtTaxrate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtTaxrate.Properties.EditFormat.FormatString = "n2"
        Me.TxtTaxrate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtTaxrate.Size = New System.Drawing.Size(130, 20)
        Me.TxtTaxrate.TabIndex = 17
        '
        'LbArtitle
        '
        Me.LbArtitle.AutoSize = True
        Me.LbArtitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbArtitle.Location = New System.Drawing.Point(291, 41)
        Me.LbArtitle.Name = "LbArtitle"
        Me.LbArtitle.Size = New System.Drawing.Size(65, 13)
        Me.LbArtitle.TabIndex = 98
        Me.LbArtitle.Text = "คำนำหน้าชื่อ"
        '
        'TxtArtitle
        '
        Me.TxtArtitle.Location = New System.Drawing.Point(362, 38)
        Me.TxtArtitle.MaxLength = 50
        Me.TxtArtitle.Name = "TxtArtitle"
        Me.TxtArtitle.Size = New System.Drawing.Size(112, 20)
        Me.TxtArtitle.TabIndex = 5
        '
        'ImageList
        '
        Me.ImageList.ImageStream = CType(resources.GetObject("ImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList.Images.SetKeyName(0, "pin_blue.png")
        '
        'Frm_sale
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(874, 571)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.ToolStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Frm_sale"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "บันทึกการออกบิล"
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        CType(Me.TxtDays.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RpStcode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RpQuan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RpPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RpReduceitemmoney, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RpAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTotalamount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTotalreducepercent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTotalall.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.TxtTotaltrade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSendday.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSendday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTotaltax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTotalreducemoney.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDateline.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDateline.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTaxrate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
