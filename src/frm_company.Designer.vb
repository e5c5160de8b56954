<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_company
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_company))
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripExit = New System.Windows.Forms.ToolStripButton()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TxtSaledocrun = New DevExpress.XtraEditors.CalcEdit()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TxtTaxrate = New DevExpress.XtraEditors.CalcEdit()
        Me.ComboSettax = New System.Windows.Forms.ComboBox()
        Me.LbTaxrate = New System.Windows.Forms.Label()
        Me.LbSettax = New System.Windows.Forms.Label()
        Me.TxtCompanyreg = New System.Windows.Forms.TextBox()
        Me.TxtCompanytax = New System.Windows.Forms.TextBox()
        Me.TxtCompanyweb = New System.Windows.Forms.TextBox()
        Me.TxtCompanymail = New System.Windows.Forms.TextBox()
        Me.TxtCompanyfax = New System.Windows.Forms.TextBox()
        Me.TxtCompanytel = New System.Windows.Forms.TextBox()
        Me.TxtCompanyaddr1 = New System.Windows.Forms.TextBox()
        Me.TxtCompanyshortname = New System.Windows.Forms.TextBox()
        Me.TxtCompanyname = New System.Windows.Forms.TextBox()
        Me.TxtCompanyaddr2 = New System.Windows.Forms.TextBox()
        Me.LbCompanyshortname = New System.Windows.Forms.Label()
        Me.LbCompanymail = New System.Windows.Forms.Label()
        Me.LbCompanyweb = New System.Windows.Forms.Label()
        Me.LbOpencode = New System.Windows.Forms.Label()
        Me.LbCompanyreg = New System.Windows.Forms.Label()
        Me.LbCompanytax = New System.Windows.Forms.Label()
        Me.LbCompanyname = New System.Windows.Forms.Label()
        Me.LbCompanyfax = New System.Windows.Forms.Label()
        Me.LbCompanytel = New System.Windows.Forms.Label()
        Me.TabControl = New System.Windows.Forms.TabControl()
        Me.ToolStrip.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.TxtSaledocrun.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTaxrate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip
        '
        Me.ToolStrip.BackgroundImage = CType(resources.GetObject("ToolStrip.BackgroundImage"), System.Drawing.Image)
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSave, Me.ToolStripExit})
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
        'ToolStripExit
        '
        Me.ToolStripExit.Image = CType(resources.GetObject("ToolStripExit.Image"), System.Drawing.Image)
        Me.ToolStripExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripExit.Name = "ToolStripExit"
        Me.ToolStripExit.Size = New System.Drawing.Size(80, 28)
        Me.ToolStripExit.Text = "ออก (F9) "
        Me.ToolStripExit.ToolTipText = "กลับสู่โปรแกรมหลัก"
        '
        'ImageList
        '
        Me.ImageList.ImageStream = CType(resources.GetObject("ImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList.Images.SetKeyName(0, "pin_blue.png")
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.TxtSaledocrun)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.PictureBox1)
        Me.TabPage1.Controls.Add(Me.TxtTaxrate)
        Me.TabPage1.Controls.Add(Me.ComboSettax)
        Me.TabPage1.Controls.Add(Me.LbTaxrate)
        Me.TabPage1.Controls.Add(Me.LbSettax)
        Me.TabPage1.Controls.Add(Me.TxtCompanyreg)
        Me.TabPage1.Controls.Add(Me.TxtCompanytax)
        Me.TabPage1.Controls.Add(Me.TxtCompanyweb)
        Me.TabPage1.Controls.Add(Me.TxtCompanymail)
        Me.TabPage1.Controls.Add(Me.TxtCompanyfax)
        Me.TabPage1.Controls.Add(Me.TxtCompanytel)
        Me.TabPage1.Controls.Add(Me.TxtCompanyaddr1)
        Me.TabPage1.Controls.Add(Me.TxtCompanyshortname)
        Me.TabPage1.Controls.Add(Me.TxtCompanyname)
        Me.TabPage1.Controls.Add(Me.TxtCompanyaddr2)
        Me.TabPage1.Controls.Add(Me.LbCompanyshortname)
        Me.TabPage1.Controls.Add(Me.LbCompanymail)
        Me.TabPage1.Controls.Add(Me.LbCompanyweb)
        Me.TabPage1.Controls.Add(Me.LbOpencode)
        Me.TabPage1.Controls.Add(Me.LbCompanyreg)
        Me.TabPage1.Controls.Add(Me.LbCompanytax)
        Me.TabPage1.Controls.Add(Me.LbCompanyname)
        Me.TabPage1.Controls.Add(Me.LbCompanyfax)
        Me.TabPage1.Controls.Add(Me.LbCompanytel)
        Me.TabPage1.ImageIndex = 0
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(866, 513)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "รายละเอียดกิจการ"
        '
        'TxtSaledocrun
        '
        Me.TxtSaledocrun.Location = New System.Drawing.Point(162, 341)
        Me.TxtSaledocrun.Name = "TxtSaledocrun"
        Me.TxtSaledocrun.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.TxtSaledocrun.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.TxtSaledocrun.Properties.DisplayFormat.FormatString = "n2"
        Me.TxtSaledocrun.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtSaledocrun.Properties.EditFormat.FormatString = "n2"
        Me.TxtSaledocrun.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtSaledocrun.Properties.Mask.EditMask = "n2"
        Me.TxtSaledocrun.Size = New System.Drawing.Size(157, 20)
        Me.TxtSaledocrun.TabIndex = 206
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(31, 344)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 205
        Me.Label1.Text = "เลขที่เอกสาร"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(661, 26)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(124, 115)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 204
        Me.PictureBox1.TabStop = False
        '
        'TxtTaxrate
        '
        Me.TxtTaxrate.Location = New System.Drawing.Point(162, 314)
        Me.TxtTaxrate.Name = "TxtTaxrate"
        Me.TxtTaxrate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.TxtTaxrate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.TxtTaxrate.Properties.DisplayFormat.FormatString = "n2"
        Me.TxtTaxrate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtTaxrate.Properties.EditFormat.FormatString = "n2"
        Me.TxtTaxrate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtTaxrate.Properties.Mask.EditMask = "n2"
        Me.TxtTaxrate.Size = New System.Drawing.Size(157, 20)
        Me.TxtTaxrate.TabIndex = 12
        '
        'ComboSettax
        '
        Me.ComboSettax.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboSettax.FormattingEnabled = True
        Me.ComboSettax.Items.AddRange(New Object() {"1 = สินค้ารวมภาษี", "2 = สินค้าแยกภาษี", "3 = ไม่คิดภาษี"})
        Me.ComboSettax.Location = New System.Drawing.Point(162, 287)
        Me.ComboSettax.Name = "ComboSettax"
        Me.ComboSettax.Size = New System.Drawing.Size(157, 21)
        Me.ComboSettax.TabIndex = 11
        '
        'LbTaxrate
        '
        Me.LbTaxrate.AutoSize = True
        Me.LbTaxrate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbTaxrate.Location = New System.Drawing.Point(31, 317)
        Me.LbTaxrate.Name = "LbTaxrate"
        Me.LbTaxrate.Size = New System.Drawing.Size(96, 13)
        Me.LbTaxrate.TabIndex = 203
        Me.LbTaxrate.Text = "อัตราภาษีมูลค่าเพิ่ม"
        '
        'LbSettax
        '
        Me.LbSettax.AutoSize = True
        Me.LbSettax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbSettax.Location = New System.Drawing.Point(31, 290)
        Me.LbSettax.Name = "LbSettax"
        Me.LbSettax.Size = New System.Drawing.Size(49, 13)
        Me.LbSettax.TabIndex = 202
        Me.LbSettax.Text = "ชนิดภาษี"
        '
        'TxtCompanyreg
        '
        Me.TxtCompanyreg.Location = New System.Drawing.Point(162, 261)
        Me.TxtCompanyreg.MaxLength = 50
        Me.TxtCompanyreg.Name = "TxtCompanyreg"
        Me.TxtCompanyreg.Size = New System.Drawing.Size(400, 20)
        Me.TxtCompanyreg.TabIndex = 10
        '
        'TxtCompanytax
        '
        Me.TxtCompanytax.Location = New System.Drawing.Point(162, 235)
        Me.TxtCompanytax.MaxLength = 50
        Me.TxtCompanytax.Name = "TxtCompanytax"
        Me.TxtCompanytax.Size = New System.Drawing.Size(400, 20)
        Me.TxtCompanytax.TabIndex = 9
        '
        'TxtCompanyweb
        '
        Me.TxtCompanyweb.Location = New System.Drawing.Point(162, 209)
        Me.TxtCompanyweb.MaxLength = 150
        Me.TxtCompanyweb.Name = "TxtCompanyweb"
        Me.TxtCompanyweb.Size = New System.Drawing.Size(400, 20)
        Me.TxtCompanyweb.TabIndex = 8
        '
        'TxtCompanymail
        '
        Me.TxtCompanymail.Location = New System.Drawing.Point(162, 183)
        Me.TxtCompanymail.MaxLength = 150
        Me.TxtCompanymail.Name = "TxtCompanymail"
        Me.TxtCompanymail.Size = New System.Drawing.Size(400, 20)
        Me.TxtCompanymail.TabIndex = 7
        '
        'TxtCompanyfax
        '
        Me.TxtCompanyfax.Location = New System.Drawing.Point(162, 157)
        Me.TxtCompanyfax.MaxLength = 50
        Me.TxtCompanyfax.Name = "TxtCompanyfax"
        Me.TxtCompanyfax.Size = New System.Drawing.Size(400, 20)
        Me.TxtCompanyfax.TabIndex = 6
        '
        'TxtCompanytel
        '
        Me.TxtCompanytel.Location = New System.Drawing.Point(162, 131)
        Me.TxtCompanytel.MaxLength = 50
        Me.TxtCompanytel.Name = "TxtCompanytel"
        Me.TxtCompanytel.Size = New System.Drawing.Size(400, 20)
        Me.TxtCompanytel.TabIndex = 5
        '
        'TxtCompanyaddr1
        '
        Me.TxtCompanyaddr1.Location = New System.Drawing.Point(162, 79)
        Me.TxtCompanyaddr1.MaxLength = 150
        Me.TxtCompanyaddr1.Name = "TxtCompanyaddr1"
        Me.TxtCompanyaddr1.Size = New System.Drawing.Size(400, 20)
        Me.TxtCompanyaddr1.TabIndex = 3
        '
        'TxtCompanyshortname
        '
        Me.TxtCompanyshortname.Location = New System.Drawing.Point(162, 53)
        Me.TxtCompanyshortname.MaxLength = 100
        Me.TxtCompanyshortname.Name = "TxtCompanyshortname"
        Me.TxtCompanyshortname.Size = New System.Drawing.Size(400, 20)
        Me.TxtCompanyshortname.TabIndex = 1
        '
        'TxtCompanyname
        '
        Me.TxtCompanyname.Location = New System.Drawing.Point(162, 26)
        Me.TxtCompanyname.MaxLength = 150
        Me.TxtCompanyname.Name = "TxtCompanyname"
        Me.TxtCompanyname.Size = New System.Drawing.Size(400, 20)
        Me.TxtCompanyname.TabIndex = 0
        '
        'TxtCompanyaddr2
        '
        Me.TxtCompanyaddr2.Location = New System.Drawing.Point(162, 105)
        Me.TxtCompanyaddr2.MaxLength = 150
        Me.TxtCompanyaddr2.Name = "TxtCompanyaddr2"
        Me.TxtCompanyaddr2.Size = New System.Drawing.Size(400, 20)
        Me.TxtCompanyaddr2.TabIndex = 4
        '
        'LbCompanyshortname
        '
        Me.LbCompanyshortname.AutoSize = True
        Me.LbCompanyshortname.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbCompanyshortname.Location = New System.Drawing.Point(31, 56)
        Me.LbCompanyshortname.Name = "LbCompanyshortname"
        Me.LbCompanyshortname.Size = New System.Drawing.Size(64, 13)
        Me.LbCompanyshortname.TabIndex = 192
        Me.LbCompanyshortname.Text = "ชื่อย่อกิจการ"
        '
        'LbCompanymail
        '
        Me.LbCompanymail.AutoSize = True
        Me.LbCompanymail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbCompanymail.Location = New System.Drawing.Point(31, 186)
        Me.LbCompanymail.Name = "LbCompanymail"
        Me.LbCompanymail.Size = New System.Drawing.Size(32, 13)
        Me.LbCompanymail.TabIndex = 191
        Me.LbCompanymail.Text = "Email"
        '
        'LbCompanyweb
        '
        Me.LbCompanyweb.AutoSize = True
        Me.LbCompanyweb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbCompanyweb.Location = New System.Drawing.Point(31, 212)
        Me.LbCompanyweb.Name = "LbCompanyweb"
        Me.LbCompanyweb.Size = New System.Drawing.Size(46, 13)
        Me.LbCompanyweb.TabIndex = 190
        Me.LbCompanyweb.Text = "Website"
        '
        'LbOpencode
        '
        Me.LbOpencode.AutoSize = True
        Me.LbOpencode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbOpencode.Location = New System.Drawing.Point(31, 83)
        Me.LbOpencode.Name = "LbOpencode"
        Me.LbOpencode.Size = New System.Drawing.Size(27, 13)
        Me.LbOpencode.TabIndex = 189
        Me.LbOpencode.Text = "ที่อยู่"
        '
        'LbCompanyreg
        '
        Me.LbCompanyreg.AutoSize = True
        Me.LbCompanyreg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbCompanyreg.Location = New System.Drawing.Point(31, 264)
        Me.LbCompanyreg.Name = "LbCompanyreg"
        Me.LbCompanyreg.Size = New System.Drawing.Size(90, 13)
        Me.LbCompanyreg.TabIndex = 182
        Me.LbCompanyreg.Text = "สาขาที่ออกเอกสาร"
        '
        'LbCompanytax
        '
        Me.LbCompanytax.AutoSize = True
        Me.LbCompanytax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbCompanytax.Location = New System.Drawing.Point(31, 238)
        Me.LbCompanytax.Name = "LbCompanytax"
        Me.LbCompanytax.Size = New System.Drawing.Size(111, 13)
        Me.LbCompanytax.TabIndex = 143
        Me.LbCompanytax.Text = "เลขประจำตัวผู้เสียภาษี"
        '
        'LbCompanyname
        '
        Me.LbCompanyname.AutoSize = True
        Me.LbCompanyname.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbCompanyname.Location = New System.Drawing.Point(31, 30)
        Me.LbCompanyname.Name = "LbCompanyname"
        Me.LbCompanyname.Size = New System.Drawing.Size(51, 13)
        Me.LbCompanyname.TabIndex = 69
        Me.LbCompanyname.Text = "ชื่อกิจการ"
        '
        'LbCompanyfax
        '
        Me.LbCompanyfax.AutoSize = True
        Me.LbCompanyfax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbCompanyfax.Location = New System.Drawing.Point(31, 160)
        Me.LbCompanyfax.Name = "LbCompanyfax"
        Me.LbCompanyfax.Size = New System.Drawing.Size(37, 13)
        Me.LbCompanyfax.TabIndex = 71
        Me.LbCompanyfax.Text = "แฟกซ์"
        '
        'LbCompanytel
        '
        Me.LbCompanytel.AutoSize = True
        Me.LbCompanytel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbCompanytel.Location = New System.Drawing.Point(31, 134)
        Me.LbCompanytel.Name = "LbCompanytel"
        Me.LbCompanytel.Size = New System.Drawing.Size(48, 13)
        Me.LbCompanytel.TabIndex = 80
        Me.LbCompanytel.Text = "โทรศัพท์"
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
        'Frm_company
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(874, 571)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.ToolStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Frm_company"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ตั้งค่าเริ่มต้นระบบ"
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.TxtSaledocrun.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTaxrate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ImageList As System.Windows.Forms.ImageList
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TxtTaxrate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents ComboSettax As System.Windows.Forms.ComboBox
    Friend WithEvents LbTaxrate As System.Windows.Forms.Label
    Friend WithEvents LbSettax As System.Windows.Forms.Label
    Friend WithEvents TxtCompanyreg As System.Windows.Forms.TextBox
    Friend WithEvents TxtCompanytax As System.Windows.Forms.TextBox
    Friend WithEvents TxtCompanyweb As System.Windows.Forms.TextBox
    Friend WithEvents TxtCompanymail As System.Windows.Forms.TextBox
    Friend WithEvents TxtCompanyfax As System.Windows.Forms.TextBox
    Friend WithEvents TxtCompanytel As System.Windows.Forms.TextBox
    Friend WithEvents TxtCompanyaddr1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtCompanyshortname As System.Windows.Forms.TextBox
    Friend WithEvents TxtCompanyname As System.Windows.Forms.TextBox
    Friend WithEvents TxtCompanyaddr2 As System.Windows.Forms.TextBox
    Friend WithEvents LbCompanyshortname As System.Windows.Forms.Label
    Friend WithEvents LbCompanymail As System.Windows.Forms.Label
    Friend WithEvents LbCompanyweb As System.Windows.Forms.Label
    Friend WithEvents LbOpencode As System.Windows.Forms.Label
    Friend WithEvents LbCompanyreg As System.Windows.Forms.Label
    Friend WithEvents LbCompanytax As System.Windows.Forms.Label
    Friend WithEvents LbCompanyname As System.Windows.Forms.Label
    Friend WithEvents LbCompanyfax As System.Windows.Forms.Label
    Friend WithEvents LbCompanytel As System.Windows.Forms.Label
    Friend WithEvents TabControl As System.Windows.Forms.TabControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TxtSaledocrun As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
