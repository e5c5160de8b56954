<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_calcreduce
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_calcreduce))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BtnReducepercent = New System.Windows.Forms.Button()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Calc = New Infragistics.Win.UltraWinEditors.UltraWinCalc.UltraCalculator()
        Me.BtnReducemoney = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.TxtAmount = New DevExpress.XtraEditors.CalcEdit()
        Me.TabControl = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TxtReduce = New System.Windows.Forms.TextBox()
        Me.ImageList = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.Calc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnReducepercent
        '
        Me.BtnReducepercent.ForeColor = System.Drawing.Color.Black
        Me.BtnReducepercent.Image = CType(resources.GetObject("BtnReducepercent.Image"), System.Drawing.Image)
        Me.BtnReducepercent.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnReducepercent.Location = New System.Drawing.Point(6, 291)
        Me.BtnReducepercent.Name = "BtnReducepercent"
        Me.BtnReducepercent.Size = New System.Drawing.Size(101, 54)
        Me.BtnReducepercent.TabIndex = 277
        Me.BtnReducepercent.Text = "ส่วนลด %"
        Me.BtnReducepercent.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnReducepercent.UseVisualStyleBackColor = True
        '
        'Calc
        '
        Me.Calc.Location = New System.Drawing.Point(8, 6)
        Me.Calc.Name = "Calc"
        Me.Calc.Size = New System.Drawing.Size(314, 279)
        Me.Calc.TabIndex = 278
        Me.Calc.Text = "0."
        '
        'BtnReducemoney
        '
        Me.BtnReducemoney.ForeColor = System.Drawing.Color.Black
        Me.BtnReducemoney.Image = CType(resources.GetObject("BtnReducemoney.Image"), System.Drawing.Image)
        Me.BtnReducemoney.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnReducemoney.Location = New System.Drawing.Point(112, 291)
        Me.BtnReducemoney.Name = "BtnReducemoney"
        Me.BtnReducemoney.Size = New System.Drawing.Size(101, 54)
        Me.BtnReducemoney.TabIndex = 279
        Me.BtnReducemoney.Text = "ลดเป็นจน.เงิน"
        Me.BtnReducemoney.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnReducemoney.UseVisualStyleBackColor = True
        '
        'BtnExit
        '
        Me.BtnExit.ForeColor = System.Drawing.Color.Black
        Me.BtnExit.Image = CType(resources.GetObject("BtnExit.Image"), System.Drawing.Image)
        Me.BtnExit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnExit.Location = New System.Drawing.Point(219, 291)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(101, 54)
        Me.BtnExit.TabIndex = 280
        Me.BtnExit.Text = "ยกเลิก"
        Me.BtnExit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnExit.UseVisualStyleBackColor = True
        '
        'TxtAmount
        '
        Me.TxtAmount.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.TxtAmount.Location = New System.Drawing.Point(173, 32)
        Me.TxtAmount.Name = "TxtAmount"
        Me.TxtAmount.Properties.AccessibleRole = System.Windows.Forms.AccessibleRole.Default
        Me.TxtAmount.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[Default]
        Me.TxtAmount.Properties.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.TxtAmount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.TxtAmount.Properties.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.TxtAmount.Properties.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.TxtAmount.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.TxtAmount.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.TxtAmount.Properties.AppearanceDisabled.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.TxtAmount.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.TxtAmount.Properties.AppearanceDisabled.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.TxtAmount.Properties.AppearanceDisabled.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.TxtAmount.Properties.AppearanceDisabled.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.TxtAmount.Properties.AppearanceDisabled.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.TxtAmount.Properties.AppearanceDropDown.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.TxtAmount.Properties.AppearanceDropDown.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.TxtAmount.Properties.AppearanceDropDown.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.TxtAmount.Properties.AppearanceDropDown.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.TxtAmount.Properties.AppearanceDropDown.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.TxtAmount.Properties.AppearanceDropDown.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.TxtAmount.Properties.AppearanceFocused.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.TxtAmount.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.TxtAmount.Properties.AppearanceFocused.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.TxtAmount.Properties.AppearanceFocused.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.TxtAmount.Properties.AppearanceFocused.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.TxtAmount.Properties.AppearanceFocused.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.TxtAmount.Properties.AppearanceReadOnly.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.TxtAmount.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.TxtAmount.Properties.AppearanceReadOnly.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.TxtAmount.Properties.AppearanceReadOnly.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.TxtAmount.Properties.AppearanceReadOnly.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.TxtAmount.Properties.AppearanceReadOnly.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.TxtAmount.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        SerializableAppearanceObject1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        SerializableAppearanceObject1.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        SerializableAppearanceObject1.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        SerializableAppearanceObject1.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        SerializableAppearanceObject1.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        SerializableAppearanceObject1.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.TxtAmount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.TxtAmount.Properties.CharacterCasing = CharacterCasing.Normal
        Me.TxtAmount.Properties.CloseUpKey = New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.F1 Or System.Windows.Forms.Keys.Shift))
        Me.TxtAmount.Properties.DisplayFormat.FormatString = "n2"
        Me.TxtAmount.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtAmount.Properties.EditFormat.FormatString = "n2"
        Me.TxtAmount.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtAmount.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.TxtAmount.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Default
        Me.TxtAmount.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TxtAmount.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.[Default]
        Me.TxtAmount.Properties.Mask.EditMask = "n2"
        Me.TxtAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtAmount.Properties.PopupResizeMode = DevExpress.XtraEditors.Controls.ResizeMode.[Default]
        Me.TxtAmount.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.TxtAmount.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.TxtAmount.Size = New System.Drawing.Size(99, 20)
        Me.TxtAmount.TabIndex = 281
        Me.TxtAmount.ToolTipIconType = DevExpress.Utils.ToolTipIconType.None
        Me.TxtAmount.Visible = False
        '
        'TabControl
        '
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl.ImageList = Me.ImageList
        Me.TabControl.Location = New System.Drawing.Point(0, 0)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.Size = New System.Drawing.Size(336, 378)
        Me.TabControl.TabIndex = 282
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.TxtAmount)
        Me.TabPage1.Controls.Add(Me.TxtReduce)
        Me.TabPage1.Controls.Add(Me.Calc)
        Me.TabPage1.Controls.Add(Me.BtnReducepercent)
        Me.TabPage1.Controls.Add(Me.BtnExit)
        Me.TabPage1.Controls.Add(Me.BtnReducemoney)
        Me.TabPage1.ImageIndex = 0
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(328, 351)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "ข้อมูลส่วนลด"
        '
        'TxtReduce
        '
        Me.TxtReduce.ForeColor = System.Drawing.Color.Green
        Me.TxtReduce.Location = New System.Drawing.Point(8, 32)
        Me.TxtReduce.MaxLength = 200
        Me.TxtReduce.Name = "TxtReduce"
        Me.TxtReduce.ReadOnly = True
        Me.TxtReduce.Size = New System.Drawing.Size(159, 20)
        Me.TxtReduce.TabIndex = 282
        Me.TxtReduce.Visible = False
        '
        'ImageList
        '
        Me.ImageList.ImageStream = CType(resources.GetObject("ImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList.Images.SetKeyName(0, "pin_blue.png")
        '
        'Frm_calcreduce
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(336, 378)
        Me.Controls.Add(Me.TabControl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_calcreduce"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "คำนวณ"
        CType(Me.Calc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnReducepercent As System.Windows.Forms.Button
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents Calc As Infragistics.Win.UltraWinEditors.UltraWinCalc.UltraCalculator
    Friend WithEvents BtnReducemoney As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents TxtAmount As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents TabControl As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents ImageList As System.Windows.Forms.ImageList
    Friend WithEvents TxtReduce As System.Windows.Forms.TextBox
End Class
