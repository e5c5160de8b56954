<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_repsale
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_repsale))
        Me.ToolStripExit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripClear = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripPrint = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolStripDesign = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Apphoneext = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemCalcEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.LbEndday = New System.Windows.Forms.Label()
        Me.TxtEndday = New DevExpress.XtraEditors.DateEdit()
        Me.TxtBeginday = New DevExpress.XtraEditors.DateEdit()
        Me.GroupBoxConditionhead = New System.Windows.Forms.GroupBox()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.TabControl = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.LbSaletype = New System.Windows.Forms.Label()
        Me.ComboSaletype = New System.Windows.Forms.ComboBox()
        Me.ComboTaxtype = New System.Windows.Forms.ComboBox()
        Me.LbTaxtype = New System.Windows.Forms.Label()
        Me.LbBeginday = New System.Windows.Forms.Label()
        Me.ToolStrip.SuspendLayout()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEndday.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEndday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtBeginday.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtBeginday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxConditionhead.SuspendLayout()
        Me.TabControl.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripExit
        '
        Me.ToolStripExit.Image = CType(resources.GetObject("ToolStripExit.Image"), System.Drawing.Image)
        Me.ToolStripExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripExit.Name = "ToolStripExit"
        Me.ToolStripExit.Size = New System.Drawing.Size(77, 28)
        Me.ToolStripExit.Text = "ออก (F9)"
        Me.ToolStripExit.ToolTipText = "กลับสู่โปรแกรมหลัก"
        '
        'ToolStripClear
        '
        Me.ToolStripClear.Image = CType(resources.GetObject("ToolStripClear.Image"), System.Drawing.Image)
        Me.ToolStripClear.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripClear.Name = "ToolStripClear"
        Me.ToolStripClear.Size = New System.Drawing.Size(74, 28)
        Me.ToolStripClear.Text = "ล้าง (F4)"
        Me.ToolStripClear.ToolTipText = "ล้างข้อความ"
        '
        'ToolStripPrint
        '
        Me.ToolStripPrint.Image = CType(resources.GetObject("ToolStripPrint.Image"), System.Drawing.Image)
        Me.ToolStripPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripPrint.Name = "ToolStripPrint"
        Me.ToolStripPrint.Size = New System.Drawing.Size(81, 28)
        Me.ToolStripPrint.Text = "พิมพ์ (F5)"
        Me.ToolStripPrint.ToolTipText = "พิมพ์ข้อมูล"
        '
        'ToolStrip
        '
        Me.ToolStrip.BackgroundImage = CType(resources.GetObject("ToolStrip.BackgroundImage"), System.Drawing.Image)
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripPrint, Me.ToolStripDesign, Me.ToolStripClear, Me.ToolStripSeparator2, Me.ToolStripExit})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(874, 31)
        Me.ToolStrip.TabIndex = 0
        Me.ToolStrip.Text = "เพิ่ม"
        '
        'ToolStripDesign
        '
        Me.ToolStripDesign.Image = CType(resources.GetObject("ToolStripDesign.Image"), System.Drawing.Image)
        Me.ToolStripDesign.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDesign.Name = "ToolStripDesign"
        Me.ToolStripDesign.Size = New System.Drawing.Size(99, 28)
        Me.ToolStripDesign.Text = "ออกแบบ (F6)"
        Me.ToolStripDesign.ToolTipText = "ออกแบบรายงาน"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'Apphoneext
        '
        Me.Apphoneext.Caption = "เบอร์ต่อ"
        Me.Apphoneext.FieldName = "Apphoneext"
        Me.Apphoneext.Name = "Apphoneext"
        Me.Apphoneext.Visible = True
        Me.Apphoneext.VisibleIndex = 2
        Me.Apphoneext.Width = 200
        '
        'RepositoryItemButtonEdit1
        '
        Me.RepositoryItemButtonEdit1.AutoHeight = False
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F12)
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'RepositoryItemCalcEdit2
        '
        Me.RepositoryItemCalcEdit2.AutoHeight = False
        Me.RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit2.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F12)
        Me.RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
        '
        'RepositoryItemCalcEdit3
        '
        Me.RepositoryItemCalcEdit3.AutoHeight = False
        Me.RepositoryItemCalcEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit3.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F12)
        Me.RepositoryItemCalcEdit3.Name = "RepositoryItemCalcEdit3"
        '
        'LbEndday
        '
        Me.LbEndday.AutoSize = True
        Me.LbEndday.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbEndday.Location = New System.Drawing.Point(474, 59)
        Me.LbEndday.Name = "LbEndday"
        Me.LbEndday.Size = New System.Drawing.Size(40, 13)
        Me.LbEndday.TabIndex = 172
        Me.LbEndday.Text = "ถึงวันที่"
        Me.LbEndday.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtEndday
        '
        Me.TxtEndday.EditValue = New Date(2007, 3, 26, 0, 0, 0, 0)
        Me.TxtEndday.Location = New System.Drawing.Point(579, 56)
        Me.TxtEndday.Name = "TxtEndday"
        Me.TxtEndday.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TxtEndday.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TxtEndday.Properties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F12)
        Me.TxtEndday.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TxtEndday.Size = New System.Drawing.Size(154, 20)
        Me.TxtEndday.TabIndex = 1
        '
        'TxtBeginday
        '
        Me.TxtBeginday.EditValue = New Date(2007, 3, 26, 0, 0, 0, 0)
        Me.TxtBeginday.Location = New System.Drawing.Point(579, 30)
        Me.TxtBeginday.Name = "TxtBeginday"
        Me.TxtBeginday.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TxtBeginday.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TxtBeginday.Properties.CloseUpKey = New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys))
        Me.TxtBeginday.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TxtBeginday.Size = New System.Drawing.Size(154, 20)
        Me.TxtBeginday.TabIndex = 0
        '
        'GroupBoxConditionhead
        '
        Me.GroupBoxConditionhead.Controls.Add(Me.RadioButton4)
        Me.GroupBoxConditionhead.Controls.Add(Me.RadioButton3)
        Me.GroupBoxConditionhead.Controls.Add(Me.RadioButton2)
        Me.GroupBoxConditionhead.Controls.Add(Me.RadioButton1)
        Me.GroupBoxConditionhead.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxConditionhead.Name = "GroupBoxConditionhead"
        Me.GroupBoxConditionhead.Size = New System.Drawing.Size(422, 485)
        Me.GroupBoxConditionhead.TabIndex = 176
        Me.GroupBoxConditionhead.TabStop = False
        Me.GroupBoxConditionhead.Text = "เลือกชนิดรายงาน"
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(11, 95)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(99, 17)
        Me.RadioButton4.TabIndex = 7
        Me.RadioButton4.Text = "รายงานภาษีขาย"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(11, 72)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(234, 17)
        Me.RadioButton3.TabIndex = 6
        Me.RadioButton3.Text = "รายงานสรุปการขายสินค้าตามประเภทการขาย"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(11, 49)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(203, 17)
        Me.RadioButton2.TabIndex = 5
        Me.RadioButton2.Text = "รายงานสรุปการขายสินค้าตามชนิดภาษี"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(11, 27)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(185, 17)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "รายงานสรุปการขายสินค้าประจำวัน"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'TabControl
        '
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TabControl.Location = New System.Drawing.Point(0, 31)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.Size = New System.Drawing.Size(874, 540)
        Me.TabControl.TabIndex = 179
        Me.TabControl.TabStop = False
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.LbSaletype)
        Me.TabPage1.Controls.Add(Me.ComboSaletype)
        Me.TabPage1.Controls.Add(Me.ComboTaxtype)
        Me.TabPage1.Controls.Add(Me.LbTaxtype)
        Me.TabPage1.Controls.Add(Me.LbBeginday)
        Me.TabPage1.Controls.Add(Me.GroupBoxConditionhead)
        Me.TabPage1.Controls.Add(Me.TxtBeginday)
        Me.TabPage1.Controls.Add(Me.LbEndday)
        Me.TabPage1.Controls.Add(Me.TxtEndday)
        Me.TabPage1.ImageIndex = 0
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(866, 514)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "ชนิดรายงาน"
        '
        'LbSaletype
        '
        Me.LbSaletype.AutoSize = True
        Me.LbSaletype.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbSaletype.Location = New System.Drawing.Point(474, 112)
        Me.LbSaletype.Name = "LbSaletype"
        Me.LbSaletype.Size = New System.Drawing.Size(80, 13)
        Me.LbSaletype.TabIndex = 221
        Me.LbSaletype.Text = "ประเภทการขาย"
        '
        'ComboSaletype
        '
        Me.ComboSaletype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboSaletype.FormattingEnabled = True
        Me.ComboSaletype.Items.AddRange(New Object() {"1 = สด", "2 = เชื่อ", "3 = ฟรี", "4 = อื่นๆ"})
        Me.ComboSaletype.Location = New System.Drawing.Point(579, 109)
        Me.ComboSaletype.Name = "ComboSaletype"
        Me.ComboSaletype.Size = New System.Drawing.Size(154, 21)
        Me.ComboSaletype.TabIndex = 220
        '
        'ComboTaxtype
        '
        Me.ComboTaxtype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboTaxtype.FormattingEnabled = True
        Me.ComboTaxtype.Items.AddRange(New Object() {"1 = สินค้ารวมภาษี", "2 = สินค้าแยกภาษี", "3 = ไม่คิดภาษี"})
        Me.ComboTaxtype.Location = New System.Drawing.Point(579, 82)
        Me.ComboTaxtype.Name = "ComboTaxtype"
        Me.ComboTaxtype.Size = New System.Drawing.Size(154, 21)
        Me.ComboTaxtype.TabIndex = 215
        '
        'LbTaxtype
        '
        Me.LbTaxtype.AutoSize = True
        Me.LbTaxtype.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbTaxtype.Location = New System.Drawing.Point(474, 85)
        Me.LbTaxtype.Name = "LbTaxtype"
        Me.LbTaxtype.Size = New System.Drawing.Size(49, 13)
        Me.LbTaxtype.TabIndex = 216
        Me.LbTaxtype.Text = "ชนิดภาษี"
        '
        'LbBeginday
        '
        Me.LbBeginday.AutoSize = True
        Me.LbBeginday.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbBeginday.Location = New System.Drawing.Point(474, 33)
        Me.LbBeginday.Name = "LbBeginday"
        Me.LbBeginday.Size = New System.Drawing.Size(55, 13)
        Me.LbBeginday.TabIndex = 198
        Me.LbBeginday.Text = "ตั้งแต่วันที่"
        Me.LbBeginday.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Frm_repsale
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(874, 571)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.ToolStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Frm_repsale"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายงานการขายสินค้า"
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEndday.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEndday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtBeginday.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtBeginday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxConditionhead.ResumeLayout(False)
        Me.GroupBoxConditionhead.PerformLayout()
        Me.TabControl.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStripExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripClear As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents Apphoneext As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemCalcEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents LbEndday As System.Windows.Forms.Label
    Friend WithEvents TxtEndday As DevExpress.XtraEditors.DateEdit
    Friend WithEvents TxtBeginday As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ToolStripDesign As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GroupBoxConditionhead As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents TabControl As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents LbBeginday As System.Windows.Forms.Label
    Friend WithEvents ComboTaxtype As System.Windows.Forms.ComboBox
    Friend WithEvents LbTaxtype As System.Windows.Forms.Label
    Friend WithEvents LbSaletype As System.Windows.Forms.Label
    Friend WithEvents ComboSaletype As System.Windows.Forms.ComboBox
End Class
