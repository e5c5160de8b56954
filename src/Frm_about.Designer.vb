<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_about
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
        Me.LbTitle = New System.Windows.Forms.Label()
        Me.LbVersion = New System.Windows.Forms.Label()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LbTitle
        '
        Me.LbTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbTitle.Location = New System.Drawing.Point(12, 20)
        Me.LbTitle.Name = "LbTitle"
        Me.LbTitle.Size = New System.Drawing.Size(356, 24)
        Me.LbTitle.TabIndex = 0
        Me.LbTitle.Text = "ชื่อโปรแกรม"
        Me.LbTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbVersion
        '
        Me.LbVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbVersion.Location = New System.Drawing.Point(12, 52)
        Me.LbVersion.Name = "LbVersion"
        Me.LbVersion.Size = New System.Drawing.Size(356, 20)
        Me.LbVersion.TabIndex = 1
        Me.LbVersion.Text = "เวอร์ชัน"
        Me.LbVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnExit
        '
        Me.BtnExit.Location = New System.Drawing.Point(140, 88)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(101, 30)
        Me.BtnExit.TabIndex = 2
        Me.BtnExit.Text = "ปิด"
        Me.BtnExit.UseVisualStyleBackColor = True
        '
        'Frm_about
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnExit
        Me.ClientSize = New System.Drawing.Size(380, 134)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.LbVersion)
        Me.Controls.Add(Me.LbTitle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_about"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "เกี่ยวกับโปรแกรม"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LbTitle As System.Windows.Forms.Label
    Friend WithEvents LbVersion As System.Windows.Forms.Label
    Friend WithEvents BtnExit As System.Windows.Forms.Button
End Class
