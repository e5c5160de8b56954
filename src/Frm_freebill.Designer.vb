<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_freebill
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_freebill))
        Dim TileItemElement1 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement17 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemFrame1 As DevExpress.XtraEditors.TileItemFrame = New DevExpress.XtraEditors.TileItemFrame()
        Dim TileItemElement3 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement4 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement5 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement6 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemFrame2 As DevExpress.XtraEditors.TileItemFrame = New DevExpress.XtraEditors.TileItemFrame()
        Dim TileItemElement7 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemFrame3 As DevExpress.XtraEditors.TileItemFrame = New DevExpress.XtraEditors.TileItemFrame()
        Dim TileItemElement8 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement9 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement2 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement10 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement11 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement13 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement14 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement15 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemFrame4 As DevExpress.XtraEditors.TileItemFrame = New DevExpress.XtraEditors.TileItemFrame()
        Dim TileItemElement16 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemFrame5 As DevExpress.XtraEditors.TileItemFrame = New DevExpress.XtraEditors.TileItemFrame()
        Dim TileItemElement18 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement19 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Me.PanelTop = New System.Windows.Forms.Panel()
        Me.WebBrowser = New System.Windows.Forms.WebBrowser()
        Me.LabelLogo = New System.Windows.Forms.Label()
        Me.LabelWebsite = New System.Windows.Forms.Label()
        Me.PictureBoxOff = New System.Windows.Forms.PictureBox()
        Me.LabelStatus = New System.Windows.Forms.Label()
        Me.PictureBoxOn = New System.Windows.Forms.PictureBox()
        Me.PanelButtom = New System.Windows.Forms.Panel()
        Me.WindowsMediaPlayer = New AxWMPLib.AxWindowsMediaPlayer()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TileControl = New DevExpress.XtraEditors.TileControl()
        Me.TileGroup2 = New DevExpress.XtraEditors.TileGroup()
        Me.TileItemBill = New DevExpress.XtraEditors.TileItem()
        Me.TileItemArcode = New DevExpress.XtraEditors.TileItem()
        Me.TileItemStcode = New DevExpress.XtraEditors.TileItem()
        Me.TileItemMusic = New DevExpress.XtraEditors.TileItem()
        Me.TileItemChild = New DevExpress.XtraEditors.TileItem()
        Me.TileItemReport = New DevExpress.XtraEditors.TileItem()
        Me.TileItemCompany = New DevExpress.XtraEditors.TileItem()
        Me.TileItemCalc = New DevExpress.XtraEditors.TileItem()
        Me.TileItemWeb = New DevExpress.XtraEditors.TileItem()
        Me.TileItemConnectDB = New DevExpress.XtraEditors.TileItem()
        Me.TileItemHelp = New DevExpress.XtraEditors.TileItem()
        Me.TileItemAbout = New DevExpress.XtraEditors.TileItem()
        Me.TileItemExit = New DevExpress.XtraEditors.TileItem()
        Me.TimerLogin = New System.Windows.Forms.Timer(Me.components)
        Me.PanelTop.SuspendLayout()
        CType(Me.PictureBoxOff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelButtom.SuspendLayout()
        CType(Me.WindowsMediaPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelTop
        '
        Me.PanelTop.BackColor = System.Drawing.Color.Gray
        Me.PanelTop.Controls.Add(Me.WebBrowser)
        Me.PanelTop.Controls.Add(Me.LabelLogo)
        Me.PanelTop.Controls.Add(Me.LabelWebsite)
        Me.PanelTop.Controls.Add(Me.PictureBoxOff)
        Me.PanelTop.Controls.Add(Me.LabelStatus)
        Me.PanelTop.Controls.Add(Me.PictureBoxOn)
        Me.PanelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTop.Location = New System.Drawing.Point(0, 0)
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(934, 200)
        Me.PanelTop.TabIndex = 1
        '
        'WebBrowser
        '
        Me.WebBrowser.Location = New System.Drawing.Point(660, 12)
        Me.WebBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser.Name = "WebBrowser"
        Me.WebBrowser.Size = New System.Drawing.Size(250, 165)
        Me.WebBrowser.TabIndex = 6
        Me.WebBrowser.Visible = False
        '
        'LabelLogo
        '
        Me.LabelLogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelLogo.Font = New System.Drawing.Font("Arial Rounded MT Bold", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLogo.ForeColor = System.Drawing.Color.White
        Me.LabelLogo.Location = New System.Drawing.Point(25, 45)
        Me.LabelLogo.Name = "LabelLogo"
        Me.LabelLogo.Size = New System.Drawing.Size(341, 35)
        Me.LabelLogo.TabIndex = 2
        Me.LabelLogo.Text = "Prisarix Free Bill.NET"
        Me.LabelLogo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelWebsite
        '
        Me.LabelWebsite.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelWebsite.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelWebsite.ForeColor = System.Drawing.Color.Aqua
        Me.LabelWebsite.Location = New System.Drawing.Point(27, 80)
        Me.LabelWebsite.Name = "LabelWebsite"
        Me.LabelWebsite.Size = New System.Drawing.Size(319, 35)
        Me.LabelWebsite.TabIndex = 1
        Me.LabelWebsite.Text = "www.vendor.example"
        Me.LabelWebsite.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBoxOff
        '
        Me.PictureBoxOff.Image = CType(resources.GetObject("PictureBoxOff.Image"), System.Drawing.Image)
        Me.PictureBoxOff.Location = New System.Drawing.Point(32, 129)
        Me.PictureBoxOff.Name = "PictureBoxOff"
        Me.PictureBoxOff.Size = New System.Drawing.Size(48, 48)
        Me.PictureBoxOff.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxOff.TabIndex = 4
        Me.PictureBoxOff.TabStop = False
        '
        'LabelStatus
        '
        Me.LabelStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelStatus.ForeColor = System.Drawing.Color.White
        Me.LabelStatus.Location = New System.Drawing.Point(86, 129)
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.Size = New System.Drawing.Size(796, 48)
        Me.LabelStatus.TabIndex = 3
        Me.LabelStatus.Text = "Status : N = No connect database"
        Me.LabelStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxOn
        '
        Me.PictureBoxOn.Image = CType(resources.GetObject("PictureBoxOn.Image"), System.Drawing.Image)
        Me.PictureBoxOn.Location = New System.Drawing.Point(32, 129)
        Me.PictureBoxOn.Name = "PictureBoxOn"
        Me.PictureBoxOn.Size = New System.Drawing.Size(48, 48)
        Me.PictureBoxOn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxOn.TabIndex = 5
        Me.PictureBoxOn.TabStop = False
        '
        'PanelButtom
        '
        Me.PanelButtom.BackColor = System.Drawing.Color.Gray
        Me.PanelButtom.Controls.Add(Me.WindowsMediaPlayer)
        Me.PanelButtom.Controls.Add(Me.Label4)
        Me.PanelButtom.Controls.Add(Me.Label3)
        Me.PanelButtom.Controls.Add(Me.Label2)
        Me.PanelButtom.Controls.Add(Me.Label1)
        Me.PanelButtom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelButtom.Location = New System.Drawing.Point(0, 364)
        Me.PanelButtom.Name = "PanelButtom"
        Me.PanelButtom.Size = New System.Drawing.Size(934, 200)
        Me.PanelButtom.TabIndex = 3
        '
        'WindowsMediaPlayer
        '
        Me.WindowsMediaPlayer.Enabled = True
        Me.WindowsMediaPlayer.Location = New System.Drawing.Point(697, 23)
        Me.WindowsMediaPlayer.Name = "WindowsMediaPlayer"
        Me.WindowsMediaPlayer.OcxState = CType(resources.GetObject("WindowsMediaPlayer.OcxState"), System.Windows.Forms.AxHost.State)
        Me.WindowsMediaPlayer.Size = New System.Drawing.Size(213, 47)
        Me.WindowsMediaPlayer.TabIndex = 10
        Me.WindowsMediaPlayer.Visible = False
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Yellow
        Me.Label4.Location = New System.Drawing.Point(0, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(934, 34)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "โปรแกรมนี้ทำเพื่อแจกจ่ายฟรี โดยไม่มีค่าใช้จ่ายใดๆ ทั้งสิ้น หากท่านเห็นคุณค่าของโปรแกรม" & _
            " และ ใช้เป็น" & _
            "ประโยชน์ได้ ผู้พัฒนา ขอมอบคุณความดีนี้ ให้กับ ..."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(0, 98)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(934, 34)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "มูลนิธิเด็กกำพร้าบ้านกิ่งแก้ววิบูลสันติ Tel :  053-3275650  เลขบัญชี 424-0-38423-2" & _
            " ธ.กรุงเทพฯ" & _
            " สาขาประตูเชียงใหม่"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(0, 132)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(934, 34)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "สถานสงเคราะห์เด็กบ้านเวียงพิงค์ Tel : 053-121161  เลขบัญชี 515-122-5251 ธ.กรุงไท" & _
            "ย สาขาแม่ริม"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(0, 166)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(934, 34)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "มูลนิธิเด็กกำพร้าวัดดอนจั่น Tel : 053-240184"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TileControl
        '
        Me.TileControl.BackColor = System.Drawing.Color.Gray
        Me.TileControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TileControl.Groups.Add(Me.TileGroup2)
        Me.TileControl.Location = New System.Drawing.Point(0, 200)
        Me.TileControl.MaxId = 14
        Me.TileControl.Name = "TileControl"
        Me.TileControl.Size = New System.Drawing.Size(934, 164)
        Me.TileControl.TabIndex = 4
        Me.TileControl.Text = "Child Help"
        '
        'TileGroup2
        '
        Me.TileGroup2.Items.Add(Me.TileItemBill)
        Me.TileGroup2.Items.Add(Me.TileItemArcode)
        Me.TileGroup2.Items.Add(Me.TileItemStcode)
        Me.TileGroup2.Items.Add(Me.TileItemMusic)
        Me.TileGroup2.Items.Add(Me.TileItemChild)
        Me.TileGroup2.Items.Add(Me.TileItemReport)
        Me.TileGroup2.Items.Add(Me.TileItemCompany)
        Me.TileGroup2.Items.Add(Me.TileItemCalc)
        Me.TileGroup2.Items.Add(Me.TileItemWeb)
        Me.TileGroup2.Items.Add(Me.TileItemConnectDB)
        Me.TileGroup2.Items.Add(Me.TileItemHelp)
        Me.TileGroup2.Items.Add(Me.TileItemAbout)
        Me.TileGroup2.Items.Add(Me.TileItemExit)
        Me.TileGroup2.Name = "TileGroup2"
        Me.TileGroup2.Text = Nothing
        '
        'TileItemBill
        '
        Me.TileItemBill.BackgroundImage = CType(resources.GetObject("TileItemBill.BackgroundImage"), System.Drawing.Image)
        TileItemElement1.Text = "บันทึกการออกบิล"
        Me.TileItemBill.Elements.Add(TileItemElement1)
        TileItemFrame1.BackgroundImage = CType(resources.GetObject("TileItemFrame1.BackgroundImage"), System.Drawing.Image)
        TileItemElement17.Text = "บันทึกการออกบิล"
        TileItemFrame1.Elements.Add(TileItemElement17)
        Me.TileItemBill.Frames.Add(TileItemFrame1)
        Me.TileItemBill.Id = 8
        Me.TileItemBill.IsLarge = True
        Me.TileItemBill.Name = "TileItemBill"
        '
        'TileItemArcode
        '
        TileItemElement3.Image = CType(resources.GetObject("TileItemElement3.Image"), System.Drawing.Image)
        TileItemElement3.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement3.Text = "รหัสลูกค้า"
        Me.TileItemArcode.Elements.Add(TileItemElement3)
        Me.TileItemArcode.Id = 12
        Me.TileItemArcode.Name = "TileItemArcode"
        '
        'TileItemStcode
        '
        Me.TileItemStcode.BackgroundImage = CType(resources.GetObject("TileItemStcode.BackgroundImage"), System.Drawing.Image)
        TileItemElement4.Text = "รหัสสินค้า"
        Me.TileItemStcode.Elements.Add(TileItemElement4)
        Me.TileItemStcode.Id = 13
        Me.TileItemStcode.Name = "TileItemStcode"
        '
        'TileItemMusic
        '
        TileItemElement5.Image = CType(resources.GetObject("TileItemElement5.Image"), System.Drawing.Image)
        TileItemElement5.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement5.Text = "Music"
        Me.TileItemMusic.Elements.Add(TileItemElement5)
        Me.TileItemMusic.Id = 11
        Me.TileItemMusic.Name = "TileItemMusic"
        '
        'TileItemChild
        '
        TileItemElement6.Image = CType(resources.GetObject("TileItemElement6.Image"), System.Drawing.Image)
        TileItemElement6.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement6.Text = "Child Help"
        Me.TileItemChild.Elements.Add(TileItemElement6)
        TileItemElement7.Image = CType(resources.GetObject("TileItemElement7.Image"), System.Drawing.Image)
        TileItemElement7.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement7.Text = "Child Help"
        TileItemFrame2.Elements.Add(TileItemElement7)
        TileItemFrame2.Image = CType(resources.GetObject("TileItemFrame2.Image"), System.Drawing.Image)
        TileItemElement8.Image = CType(resources.GetObject("TileItemElement8.Image"), System.Drawing.Image)
        TileItemElement8.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement8.Text = "Child Help"
        TileItemFrame3.Elements.Add(TileItemElement8)
        TileItemFrame3.Image = CType(resources.GetObject("TileItemFrame3.Image"), System.Drawing.Image)
        Me.TileItemChild.Frames.Add(TileItemFrame2)
        Me.TileItemChild.Frames.Add(TileItemFrame3)
        Me.TileItemChild.Name = "TileItemChild"
        '
        'TileItemReport
        '
        TileItemElement9.Image = CType(resources.GetObject("TileItemElement9.Image"), System.Drawing.Image)
        TileItemElement9.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement9.Text = "รายงานการออกบิล"
        Me.TileItemReport.Elements.Add(TileItemElement9)
        Me.TileItemReport.Id = 1
        Me.TileItemReport.Name = "TileItemReport"
        '
        'TileItemCompany
        '
        TileItemElement2.Image = CType(resources.GetObject("TileItemElement10.Image"), System.Drawing.Image)
        TileItemElement2.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement2.Text = "ค่าเริ่มต้นระบบ"
        Me.TileItemCompany.Elements.Add(TileItemElement2)
        Me.TileItemCompany.Id = 2
        Me.TileItemCompany.Name = "TileItemCompany"
        '
        'TileItemCalc
        '
        TileItemElement10.Image = CType(resources.GetObject("TileItemElement11.Image"), System.Drawing.Image)
        TileItemElement10.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement10.Text = "Calculator"
        Me.TileItemCalc.Elements.Add(TileItemElement10)
        Me.TileItemCalc.Id = 9
        Me.TileItemCalc.Name = "TileItemCalc"
        '
        'TileItemWeb
        '
        TileItemElement11.Image = CType(resources.GetObject("TileItemElement12.Image"), System.Drawing.Image)
        TileItemElement11.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement11.Text = "Visit Website"
        Me.TileItemWeb.Elements.Add(TileItemElement11)
        Me.TileItemWeb.Id = 10
        Me.TileItemWeb.Name = "TileItemWeb"
        '
        'TileItemConnectDB
        '
        TileItemElement13.Image = CType(resources.GetObject("TileItemElement13.Image"), System.Drawing.Image)
        TileItemElement13.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement13.Text = "Connect Database"
        Me.TileItemConnectDB.Elements.Add(TileItemElement13)
        Me.TileItemConnectDB.Id = 4
        Me.TileItemConnectDB.IsLarge = True
        Me.TileItemConnectDB.Name = "TileItemConnectDB"
        '
        'TileItemHelp
        '
        TileItemElement14.Image = CType(resources.GetObject("TileItemElement14.Image"), System.Drawing.Image)
        TileItemElement14.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement14.Text = "Help"
        Me.TileItemHelp.Elements.Add(TileItemElement14)
        Me.TileItemHelp.Id = 5
        Me.TileItemHelp.IsLarge = True
        Me.TileItemHelp.Name = "TileItemHelp"
        '
        'TileItemAbout
        '
        TileItemElement15.Image = CType(resources.GetObject("TileItemElement15.Image"), System.Drawing.Image)
        TileItemElement15.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement15.Text = "About"
        Me.TileItemAbout.Elements.Add(TileItemElement15)
        Me.TileItemAbout.FrameAnimationInterval = 3500
        TileItemElement16.Image = CType(resources.GetObject("TileItemElement16.Image"), System.Drawing.Image)
        TileItemElement16.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement16.Text = "About"
        TileItemFrame4.Elements.Add(TileItemElement16)
        TileItemFrame4.Image = CType(resources.GetObject("TileItemFrame4.Image"), System.Drawing.Image)
        TileItemElement18.Image = CType(resources.GetObject("TileItemElement17.Image"), System.Drawing.Image)
        TileItemElement18.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement18.Text = "About"
        TileItemFrame5.Elements.Add(TileItemElement18)
        TileItemFrame5.Image = CType(resources.GetObject("TileItemFrame5.Image"), System.Drawing.Image)
        Me.TileItemAbout.Frames.Add(TileItemFrame4)
        Me.TileItemAbout.Frames.Add(TileItemFrame5)
        Me.TileItemAbout.Id = 6
        Me.TileItemAbout.IsLarge = True
        Me.TileItemAbout.Name = "TileItemAbout"
        '
        'TileItemExit
        '
        TileItemElement19.Image = CType(resources.GetObject("TileItemElement18.Image"), System.Drawing.Image)
        TileItemElement19.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement19.Text = "จบการทำงาน"
        Me.TileItemExit.Elements.Add(TileItemElement19)
        Me.TileItemExit.Id = 3
        Me.TileItemExit.IsLarge = True
        Me.TileItemExit.Name = "TileItemExit"
        '
        'TimerLogin
        '
        Me.TimerLogin.Interval = 2000
        '
        'Frm_freebill
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(934, 564)
        Me.Controls.Add(Me.TileControl)
        Me.Controls.Add(Me.PanelButtom)
        Me.Controls.Add(Me.PanelTop)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "Frm_freebill"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Prisarix Free Bill.NET Build : 29-01-2024 Version 3.1 C"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelTop.ResumeLayout(False)
        Me.PanelTop.PerformLayout()
        CType(Me.PictureBoxOff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxOn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelButtom.ResumeLayout(False)
        CType(Me.WindowsMediaPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelTop As System.Windows.Forms.Panel
    Friend WithEvents PanelButtom As System.Windows.Forms.Panel
    Friend WithEvents TileControl As DevExpress.XtraEditors.TileControl
    Friend WithEvents TileGroup2 As DevExpress.XtraEditors.TileGroup
    Friend WithEvents TileItemReport As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItemCompany As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItemExit As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItemConnectDB As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItemHelp As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItemAbout As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItemBill As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItemCalc As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItemWeb As DevExpress.XtraEditors.TileItem
    Friend WithEvents LabelWebsite As System.Windows.Forms.Label
    Friend WithEvents LabelLogo As System.Windows.Forms.Label
    Friend WithEvents LabelStatus As System.Windows.Forms.Label
    Friend WithEvents PictureBoxOn As System.Windows.Forms.PictureBox
    Friend WithEvents WebBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents TimerLogin As System.Windows.Forms.Timer
    Friend WithEvents PictureBoxOff As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TileItemChild As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItemMusic As DevExpress.XtraEditors.TileItem
    Friend WithEvents WindowsMediaPlayer As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents TileItemArcode As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItemStcode As DevExpress.XtraEditors.TileItem

End Class
