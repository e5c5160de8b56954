<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_arcode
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_arcode))
        Me.ToolStrip = New System.Windows.Forms.ToolStrip
        Me.ToolStripSave = New System.Windows.Forms.ToolStripButton
        Me.ToolStripDel = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripClear = New System.Windows.Forms.ToolStripButton
        Me.ToolStripPrint = New System.Windows.Forms.ToolStripButton
        Me.ToolStripDesign = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripExit = New System.Windows.Forms.ToolStripButton
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.ImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.TxtArname = New System.Windows.Forms.TextBox
        Me.TxtArcode = New System.Windows.Forms.TextBox
        Me.LbArname = New System.Windows.Forms.Label
        Me.BtnSeek = New System.Windows.Forms.Button
        Me.LbArcode = New System.Windows.Forms.Label
        Me.TxtArtitle = New System.Windows.Forms.TextBox
        Me.LbArtitle = New System.Windows.Forms.Label
        Me.TxtAraddr1 = New System.Windows.Forms.TextBox
        Me.LbAraddr = New System.Windows.Forms.Label
        Me.TxtAraddr2 = New System.Windows.Forms.TextBox
        Me.TxtArtel = New System.Windows.Forms.TextBox
        Me.TxtArfax = New System.Windows.Forms.TextBox
        Me.LbArtel = New System.Windows.Forms.Label
        Me.LbArfax = New System.Windows.Forms.Label
        Me.TxtArmail = New System.Windows.Forms.TextBox
        Me.LbArmail = New System.Windows.Forms.Label
        Me.TxtArtaxid = New System.Windows.Forms.TextBox
        Me.LbArtaxid = New System.Windows.Forms.Label
        Me.PictureBoxBg = New System.Windows.Forms.PictureBox
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.TxtArbranchcode = New System.Windows.Forms.TextBox
        Me.LbArbranchcode = New System.Windows.Forms.Label
        Me.ToolStrip.SuspendLayout()
        CType(Me.PictureBoxBg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'ImageList
        '
        Me.ImageList.ImageStream = CType(resources.GetObject("ImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList.Images.SetKeyName(0, "pin_blue.png")
        Me.ImageList.Images.SetKeyName(1, "address_book_add_32 [].png")
        Me.ImageList.Images.SetKeyName(2, "onebit_021 [].png")
        '
        'TxtArname
        '
        Me.TxtArname.Location = New System.Drawing.Point(354, 77)
        Me.TxtArname.MaxLength = 150
        Me.TxtArname.Name = "TxtArname"
        Me.TxtArname.Size = New System.Drawing.Size(300, 20)
        Me.TxtArname.TabIndex = 2
        '
        'TxtArcode
        '
        Me.TxtArcode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtArcode.Location = New System.Drawing.Point(124, 51)
        Me.TxtArcode.MaxLength = 30
        Me.TxtArcode.Name = "TxtArcode"
        Me.TxtArcode.Size = New System.Drawing.Size(156, 20)
        Me.TxtArcode.TabIndex = 0
        '
        'LbArname
        '
        Me.LbArname.AutoSize = True
        Me.LbArname.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbArname.Location = New System.Drawing.Point(319, 80)
        Me.LbArname.Name = "LbArname"
        Me.LbArname.Size = New System.Drawing.Size(20, 13)
        Me.LbArname.TabIndex = 68
        Me.LbArname.Text = "ชื่อ"
        '
        'BtnSeek
        '
        Me.BtnSeek.Image = CType(resources.GetObject("BtnSeek.Image"), System.Drawing.Image)
        Me.BtnSeek.Location = New System.Drawing.Point(286, 48)
        Me.BtnSeek.Name = "BtnSeek"
        Me.BtnSeek.Size = New System.Drawing.Size(27, 23)
        Me.BtnSeek.TabIndex = 1
        Me.BtnSeek.TabStop = False
        Me.BtnSeek.UseVisualStyleBackColor = True
        '
        'LbArcode
        '
        Me.LbArcode.AutoSize = True
        Me.LbArcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbArcode.Location = New System.Drawing.Point(12, 54)
        Me.LbArcode.Name = "LbArcode"
        Me.LbArcode.Size = New System.Drawing.Size(51, 13)
        Me.LbArcode.TabIndex = 66
        Me.LbArcode.Text = "รหัสลูกค้า"
        '
        'TxtArtitle
        '
        Me.TxtArtitle.Location = New System.Drawing.Point(124, 77)
        Me.TxtArtitle.MaxLength = 50
        Me.TxtArtitle.Name = "TxtArtitle"
        Me.TxtArtitle.Size = New System.Drawing.Size(189, 20)
        Me.TxtArtitle.TabIndex = 1
        '
        'LbArtitle
        '
        Me.LbArtitle.AutoSize = True
        Me.LbArtitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbArtitle.Location = New System.Drawing.Point(12, 80)
        Me.LbArtitle.Name = "LbArtitle"
        Me.LbArtitle.Size = New System.Drawing.Size(65, 13)
        Me.LbArtitle.TabIndex = 114
        Me.LbArtitle.Text = "คำนำหน้าชื่อ"
        '
        'TxtAraddr1
        '
        Me.TxtAraddr1.Location = New System.Drawing.Point(124, 103)
        Me.TxtAraddr1.MaxLength = 100
        Me.TxtAraddr1.Name = "TxtAraddr1"
        Me.TxtAraddr1.Size = New System.Drawing.Size(530, 20)
        Me.TxtAraddr1.TabIndex = 3
        '
        'LbAraddr
        '
        Me.LbAraddr.AutoSize = True
        Me.LbAraddr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbAraddr.Location = New System.Drawing.Point(12, 106)
        Me.LbAraddr.Name = "LbAraddr"
        Me.LbAraddr.Size = New System.Drawing.Size(27, 13)
        Me.LbAraddr.TabIndex = 118
        Me.LbAraddr.Text = "ที่อยู่"
        '
        'TxtAraddr2
        '
        Me.TxtAraddr2.Location = New System.Drawing.Point(124, 129)
        Me.TxtAraddr2.MaxLength = 100
        Me.TxtAraddr2.Name = "TxtAraddr2"
        Me.TxtAraddr2.Size = New System.Drawing.Size(530, 20)
        Me.TxtAraddr2.TabIndex = 4
        '
        'TxtArtel
        '
        Me.TxtArtel.Location = New System.Drawing.Point(124, 155)
        Me.TxtArtel.MaxLength = 100
        Me.TxtArtel.Name = "TxtArtel"
        Me.TxtArtel.Size = New System.Drawing.Size(530, 20)
        Me.TxtArtel.TabIndex = 5
        '
        'TxtArfax
        '
        Me.TxtArfax.Location = New System.Drawing.Point(124, 181)
        Me.TxtArfax.MaxLength = 100
        Me.TxtArfax.Name = "TxtArfax"
        Me.TxtArfax.Size = New System.Drawing.Size(530, 20)
        Me.TxtArfax.TabIndex = 6
        '
        'LbArtel
        '
        Me.LbArtel.AutoSize = True
        Me.LbArtel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbArtel.Location = New System.Drawing.Point(13, 158)
        Me.LbArtel.Name = "LbArtel"
        Me.LbArtel.Size = New System.Drawing.Size(48, 13)
        Me.LbArtel.TabIndex = 122
        Me.LbArtel.Text = "โทรศัพท์"
        '
        'LbArfax
        '
        Me.LbArfax.AutoSize = True
        Me.LbArfax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbArfax.Location = New System.Drawing.Point(13, 182)
        Me.LbArfax.Name = "LbArfax"
        Me.LbArfax.Size = New System.Drawing.Size(37, 13)
        Me.LbArfax.TabIndex = 123
        Me.LbArfax.Text = "แฟกซ์"
        '
        'TxtArmail
        '
        Me.TxtArmail.Location = New System.Drawing.Point(124, 207)
        Me.TxtArmail.MaxLength = 150
        Me.TxtArmail.Name = "TxtArmail"
        Me.TxtArmail.Size = New System.Drawing.Size(530, 20)
        Me.TxtArmail.TabIndex = 7
        '
        'LbArmail
        '
        Me.LbArmail.AutoSize = True
        Me.LbArmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbArmail.Location = New System.Drawing.Point(13, 210)
        Me.LbArmail.Name = "LbArmail"
        Me.LbArmail.Size = New System.Drawing.Size(35, 13)
        Me.LbArmail.TabIndex = 125
        Me.LbArmail.Text = "E-mail"
        '
        'TxtArtaxid
        '
        Me.TxtArtaxid.Location = New System.Drawing.Point(124, 233)
        Me.TxtArtaxid.MaxLength = 30
        Me.TxtArtaxid.Name = "TxtArtaxid"
        Me.TxtArtaxid.Size = New System.Drawing.Size(138, 20)
        Me.TxtArtaxid.TabIndex = 8
        '
        'LbArtaxid
        '
        Me.LbArtaxid.AutoSize = True
        Me.LbArtaxid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbArtaxid.Location = New System.Drawing.Point(13, 236)
        Me.LbArtaxid.Name = "LbArtaxid"
        Me.LbArtaxid.Size = New System.Drawing.Size(66, 13)
        Me.LbArtaxid.TabIndex = 134
        Me.LbArtaxid.Text = "เลขประจำตัว"
        '
        'PictureBoxBg
        '
        Me.PictureBoxBg.Image = CType(resources.GetObject("PictureBoxBg.Image"), System.Drawing.Image)
        Me.PictureBoxBg.Location = New System.Drawing.Point(826, 525)
        Me.PictureBoxBg.Name = "PictureBoxBg"
        Me.PictureBoxBg.Size = New System.Drawing.Size(48, 46)
        Me.PictureBoxBg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxBg.TabIndex = 230
        Me.PictureBoxBg.TabStop = False
        '
        'GridView1
        '
        Me.GridView1.Name = "GridView1"
        '
        'TxtArbranchcode
        '
        Me.TxtArbranchcode.Location = New System.Drawing.Point(354, 233)
        Me.TxtArbranchcode.MaxLength = 30
        Me.TxtArbranchcode.Name = "TxtArbranchcode"
        Me.TxtArbranchcode.Size = New System.Drawing.Size(150, 20)
        Me.TxtArbranchcode.TabIndex = 9
        '
        'LbArbranchcode
        '
        Me.LbArbranchcode.AutoSize = True
        Me.LbArbranchcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbArbranchcode.Location = New System.Drawing.Point(283, 236)
        Me.LbArbranchcode.Name = "LbArbranchcode"
        Me.LbArbranchcode.Size = New System.Drawing.Size(53, 13)
        Me.LbArbranchcode.TabIndex = 135
        Me.LbArbranchcode.Text = "เลขที่สาขา"
        '
        'Frm_arcode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(874, 571)
        Me.Controls.Add(Me.LbArbranchcode)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.LbArtaxid)
        Me.Controls.Add(Me.LbArcode)
        Me.Controls.Add(Me.TxtArbranchcode)
        Me.Controls.Add(Me.TxtArtaxid)
        Me.Controls.Add(Me.TxtArname)
        Me.Controls.Add(Me.LbArmail)
        Me.Controls.Add(Me.TxtArcode)
        Me.Controls.Add(Me.TxtArmail)
        Me.Controls.Add(Me.LbArname)
        Me.Controls.Add(Me.LbArfax)
        Me.Controls.Add(Me.BtnSeek)
        Me.Controls.Add(Me.LbArtel)
        Me.Controls.Add(Me.TxtArtitle)
        Me.Controls.Add(Me.TxtArfax)
        Me.Controls.Add(Me.LbArtitle)
        Me.Controls.Add(Me.TxtArtel)
        Me.Controls.Add(Me.TxtAraddr1)
        Me.Controls.Add(Me.TxtAraddr2)
        Me.Controls.Add(Me.LbAraddr)
        Me.Controls.Add(Me.PictureBoxBg)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Frm_arcode"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "บันทึกรหัสลูกค้า"
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        CType(Me.PictureBoxBg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripDel As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripClear As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripDesign As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ImageList As System.Windows.Forms.ImageList
    Friend WithEvents TxtArname As System.Windows.Forms.TextBox
    Friend WithEvents TxtArcode As System.Windows.Forms.TextBox
    Friend WithEvents LbArname As System.Windows.Forms.Label
    Friend WithEvents BtnSeek As System.Windows.Forms.Button
    Friend WithEvents LbArcode As System.Windows.Forms.Label
    Friend WithEvents TxtArtitle As System.Windows.Forms.TextBox
    Friend WithEvents LbArtitle As System.Windows.Forms.Label
    Friend WithEvents TxtAraddr1 As System.Windows.Forms.TextBox
    Friend WithEvents LbAraddr As System.Windows.Forms.Label
    Friend WithEvents TxtAraddr2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtArtel As System.Windows.Forms.TextBox
    Friend WithEvents TxtArfax As System.Windows.Forms.TextBox
    Friend WithEvents LbArtel As System.Windows.Forms.Label
    Friend WithEvents LbArfax As System.Windows.Forms.Label
    Friend WithEvents TxtArmail As System.Windows.Forms.TextBox
    Friend WithEvents LbArmail As System.Windows.Forms.Label
    Friend WithEvents TxtArtaxid As System.Windows.Forms.TextBox
    Friend WithEvents LbArtaxid As System.Windows.Forms.Label
    Friend WithEvents PictureBoxBg As System.Windows.Forms.PictureBox
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TxtArbranchcode As System.Windows.Forms.TextBox
    Friend WithEvents LbArbranchcode As System.Windows.Forms.Label

End Class
