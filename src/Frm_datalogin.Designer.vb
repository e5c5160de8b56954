<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_datalogin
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
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripExit = New System.Windows.Forms.ToolStripButton()
        Me.TabControl = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.LbDatabasetype = New System.Windows.Forms.Label()
        Me.ComboDatabasetype = New System.Windows.Forms.ComboBox()
        Me.LbDataname = New System.Windows.Forms.Label()
        Me.TxtDataname = New System.Windows.Forms.TextBox()
        Me.LbServer = New System.Windows.Forms.Label()
        Me.TxtServer = New System.Windows.Forms.TextBox()
        Me.LbDatabase = New System.Windows.Forms.Label()
        Me.TxtDatabase = New System.Windows.Forms.TextBox()
        Me.LbUser = New System.Windows.Forms.Label()
        Me.TxtUser = New System.Windows.Forms.TextBox()
        Me.LbPassword = New System.Windows.Forms.Label()
        Me.TxtPassword = New System.Windows.Forms.TextBox()
        Me.LbReadwrite = New System.Windows.Forms.Label()
        Me.ComboReadwrite = New System.Windows.Forms.ComboBox()
        Me.LbAuthentication = New System.Windows.Forms.Label()
        Me.ComboAuthentication = New System.Windows.Forms.ComboBox()
        Me.ToolStrip.SuspendLayout()
        Me.TabControl.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip
        '
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSave, Me.ToolStripExit})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(464, 25)
        Me.ToolStrip.TabIndex = 0
        Me.ToolStrip.Text = "เพิ่ม"
        '
        'ToolStripSave
        '
        Me.ToolStripSave.Name = "ToolStripSave"
        Me.ToolStripSave.Size = New System.Drawing.Size(86, 22)
        Me.ToolStripSave.Text = "บันทึก (F2)"
        Me.ToolStripSave.ToolTipText = "บันทึกข้อมูล"
        '
        'ToolStripExit
        '
        Me.ToolStripExit.Name = "ToolStripExit"
        Me.ToolStripExit.Size = New System.Drawing.Size(80, 22)
        Me.ToolStripExit.Text = "ออก (F9) "
        Me.ToolStripExit.ToolTipText = "กลับสู่โปรแกรมหลัก"
        '
        'TabControl
        '
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl.Location = New System.Drawing.Point(0, 25)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.Size = New System.Drawing.Size(464, 306)
        Me.TabControl.TabIndex = 1
        Me.TabControl.TabStop = False
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.LbDatabasetype)
        Me.TabPage1.Controls.Add(Me.ComboDatabasetype)
        Me.TabPage1.Controls.Add(Me.LbDataname)
        Me.TabPage1.Controls.Add(Me.TxtDataname)
        Me.TabPage1.Controls.Add(Me.LbServer)
        Me.TabPage1.Controls.Add(Me.TxtServer)
        Me.TabPage1.Controls.Add(Me.LbDatabase)
        Me.TabPage1.Controls.Add(Me.TxtDatabase)
        Me.TabPage1.Controls.Add(Me.LbUser)
        Me.TabPage1.Controls.Add(Me.TxtUser)
        Me.TabPage1.Controls.Add(Me.LbPassword)
        Me.TabPage1.Controls.Add(Me.TxtPassword)
        Me.TabPage1.Controls.Add(Me.LbReadwrite)
        Me.TabPage1.Controls.Add(Me.ComboReadwrite)
        Me.TabPage1.Controls.Add(Me.LbAuthentication)
        Me.TabPage1.Controls.Add(Me.ComboAuthentication)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(456, 280)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "ตั้งค่าการเชื่อมต่อฐานข้อมูล"
        '
        'LbDatabasetype
        '
        Me.LbDatabasetype.AutoSize = True
        Me.LbDatabasetype.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbDatabasetype.Location = New System.Drawing.Point(20, 23)
        Me.LbDatabasetype.Name = "LbDatabasetype"
        Me.LbDatabasetype.Size = New System.Drawing.Size(100, 13)
        Me.LbDatabasetype.TabIndex = 0
        Me.LbDatabasetype.Text = "ประเภทฐานข้อมูล"
        '
        'ComboDatabasetype
        '
        Me.ComboDatabasetype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboDatabasetype.FormattingEnabled = True
        Me.ComboDatabasetype.Items.AddRange(New Object() {"0 = Microsoft Access", "1 = Microsoft SQL Server", "2 = MySQL"})
        Me.ComboDatabasetype.Location = New System.Drawing.Point(180, 20)
        Me.ComboDatabasetype.Name = "ComboDatabasetype"
        Me.ComboDatabasetype.Size = New System.Drawing.Size(250, 21)
        Me.ComboDatabasetype.TabIndex = 1
        '
        'LbDataname
        '
        Me.LbDataname.AutoSize = True
        Me.LbDataname.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbDataname.Location = New System.Drawing.Point(20, 55)
        Me.LbDataname.Name = "LbDataname"
        Me.LbDataname.Size = New System.Drawing.Size(100, 13)
        Me.LbDataname.TabIndex = 2
        Me.LbDataname.Text = "ไฟล์ฐานข้อมูล Access"
        '
        'TxtDataname
        '
        Me.TxtDataname.Location = New System.Drawing.Point(180, 52)
        Me.TxtDataname.MaxLength = 200
        Me.TxtDataname.Name = "TxtDataname"
        Me.TxtDataname.Size = New System.Drawing.Size(250, 21)
        Me.TxtDataname.TabIndex = 3
        '
        'LbServer
        '
        Me.LbServer.AutoSize = True
        Me.LbServer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbServer.Location = New System.Drawing.Point(20, 87)
        Me.LbServer.Name = "LbServer"
        Me.LbServer.Size = New System.Drawing.Size(100, 13)
        Me.LbServer.TabIndex = 4
        Me.LbServer.Text = "ชื่อเซิร์ฟเวอร์"
        '
        'TxtServer
        '
        Me.TxtServer.Location = New System.Drawing.Point(180, 84)
        Me.TxtServer.MaxLength = 200
        Me.TxtServer.Name = "TxtServer"
        Me.TxtServer.Size = New System.Drawing.Size(250, 21)
        Me.TxtServer.TabIndex = 5
        '
        'LbDatabase
        '
        Me.LbDatabase.AutoSize = True
        Me.LbDatabase.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbDatabase.Location = New System.Drawing.Point(20, 119)
        Me.LbDatabase.Name = "LbDatabase"
        Me.LbDatabase.Size = New System.Drawing.Size(100, 13)
        Me.LbDatabase.TabIndex = 6
        Me.LbDatabase.Text = "ชื่อฐานข้อมูล"
        '
        'TxtDatabase
        '
        Me.TxtDatabase.Location = New System.Drawing.Point(180, 116)
        Me.TxtDatabase.MaxLength = 200
        Me.TxtDatabase.Name = "TxtDatabase"
        Me.TxtDatabase.Size = New System.Drawing.Size(250, 21)
        Me.TxtDatabase.TabIndex = 7
        '
        'LbUser
        '
        Me.LbUser.AutoSize = True
        Me.LbUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbUser.Location = New System.Drawing.Point(20, 151)
        Me.LbUser.Name = "LbUser"
        Me.LbUser.Size = New System.Drawing.Size(100, 13)
        Me.LbUser.TabIndex = 8
        Me.LbUser.Text = "ชื่อผู้ใช้"
        '
        'TxtUser
        '
        Me.TxtUser.Location = New System.Drawing.Point(180, 148)
        Me.TxtUser.MaxLength = 200
        Me.TxtUser.Name = "TxtUser"
        Me.TxtUser.Size = New System.Drawing.Size(250, 21)
        Me.TxtUser.TabIndex = 9
        '
        'LbPassword
        '
        Me.LbPassword.AutoSize = True
        Me.LbPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbPassword.Location = New System.Drawing.Point(20, 183)
        Me.LbPassword.Name = "LbPassword"
        Me.LbPassword.Size = New System.Drawing.Size(100, 13)
        Me.LbPassword.TabIndex = 10
        Me.LbPassword.Text = "รหัสผ่าน"
        '
        'TxtPassword
        '
        Me.TxtPassword.Location = New System.Drawing.Point(180, 180)
        Me.TxtPassword.MaxLength = 200
        Me.TxtPassword.Name = "TxtPassword"
        Me.TxtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtPassword.Size = New System.Drawing.Size(250, 21)
        Me.TxtPassword.TabIndex = 11
        '
        'LbReadwrite
        '
        Me.LbReadwrite.AutoSize = True
        Me.LbReadwrite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbReadwrite.Location = New System.Drawing.Point(20, 215)
        Me.LbReadwrite.Name = "LbReadwrite"
        Me.LbReadwrite.Size = New System.Drawing.Size(100, 13)
        Me.LbReadwrite.TabIndex = 12
        Me.LbReadwrite.Text = "การเข้าถึงข้อมูล"
        '
        'ComboReadwrite
        '
        Me.ComboReadwrite.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboReadwrite.FormattingEnabled = True
        Me.ComboReadwrite.Items.AddRange(New Object() {"0 = อ่านอย่างเดียว", "1 = อ่านและเขียน"})
        Me.ComboReadwrite.Location = New System.Drawing.Point(180, 212)
        Me.ComboReadwrite.Name = "ComboReadwrite"
        Me.ComboReadwrite.Size = New System.Drawing.Size(250, 21)
        Me.ComboReadwrite.TabIndex = 13
        '
        'LbAuthentication
        '
        Me.LbAuthentication.AutoSize = True
        Me.LbAuthentication.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbAuthentication.Location = New System.Drawing.Point(20, 247)
        Me.LbAuthentication.Name = "LbAuthentication"
        Me.LbAuthentication.Size = New System.Drawing.Size(100, 13)
        Me.LbAuthentication.TabIndex = 14
        Me.LbAuthentication.Text = "การยืนยันตัวตน SQL Server"
        '
        'ComboAuthentication
        '
        Me.ComboAuthentication.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboAuthentication.FormattingEnabled = True
        Me.ComboAuthentication.Items.AddRange(New Object() {"S = SQL Server Authentication", "W = Windows Authentication"})
        Me.ComboAuthentication.Location = New System.Drawing.Point(180, 244)
        Me.ComboAuthentication.Name = "ComboAuthentication"
        Me.ComboAuthentication.Size = New System.Drawing.Size(250, 21)
        Me.ComboAuthentication.TabIndex = 15
        '
        'Frm_datalogin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(464, 331)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.ToolStrip)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Frm_datalogin"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ตั้งค่าฐานข้อมูล"
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.TabControl.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabControl As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents LbDatabasetype As System.Windows.Forms.Label
    Friend WithEvents ComboDatabasetype As System.Windows.Forms.ComboBox
    Friend WithEvents LbDataname As System.Windows.Forms.Label
    Friend WithEvents TxtDataname As System.Windows.Forms.TextBox
    Friend WithEvents LbServer As System.Windows.Forms.Label
    Friend WithEvents TxtServer As System.Windows.Forms.TextBox
    Friend WithEvents LbDatabase As System.Windows.Forms.Label
    Friend WithEvents TxtDatabase As System.Windows.Forms.TextBox
    Friend WithEvents LbUser As System.Windows.Forms.Label
    Friend WithEvents TxtUser As System.Windows.Forms.TextBox
    Friend WithEvents LbPassword As System.Windows.Forms.Label
    Friend WithEvents TxtPassword As System.Windows.Forms.TextBox
    Friend WithEvents LbReadwrite As System.Windows.Forms.Label
    Friend WithEvents ComboReadwrite As System.Windows.Forms.ComboBox
    Friend WithEvents LbAuthentication As System.Windows.Forms.Label
    Friend WithEvents ComboAuthentication As System.Windows.Forms.ComboBox
End Class
