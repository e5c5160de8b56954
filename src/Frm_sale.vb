' Holds the state and controls of a sales entry form. Access flags and run options are kept as
' "Y"/"N" strings, and user-facing messages are kept as Thai text. WithEvents fields hold the
' DevExpress grid columns, the in-place calculator and button editors, and the standard WinForms
' labels, text boxes and combo boxes. Dispose releases the designer's component container before
' the base form cleans up.
Imports MySql.Data.MySqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_sale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Access flags are "Y"/"N" strings, not Boolean, and all start as "Y".
    ''' </summary>
    Private mCanopen As String = "Y"
    Private mCanadd As String = "Y"
    Private mCanedit As String = "Y"
    Private mCandelete As String = "Y"
    Private mCanprint As String = "Y"
    Private mCandesign As String = "Y"
    Private mFormtext As String = ""
    ''' <summary>
    ''' These run options start as "N".
    ''' </summary>
    Private mChkrundoc As String = "N"
    Private mChkruntax As String = "N"
    Private mChkLoop As Boolean = False
    Private mCreditmoney As Decimal
    ''' <summary>
    ''' Ends with a space, so text can follow it directly.
    ''' </summary>
    Private mErrorMsg As String = "ไม่สามารถจัดการข้อมูล เนื่องจาก "
    ''' <summary>
    ''' Confirmation prompts for saving, editing and deleting.
    ''' </summary>
    Private mAddMsg As String = "ต้องการบันทึกข้อมูลนี้หรือไม่ ? "
    Private mEditMsg As String = "ต้องการแก้ไขข้อมูลนี้หรือไม่ ? "
    Private mDeleteMsg As String = "ต้องการลบข้อมูลนี้หรือไม่ ? "
    ''' <summary>
    ''' Warnings for a missing document number, missing product lines and a missing customer name.
    ''' </summary>
    Private mWarningMsg1 As String = "ไม่มีการป้อนเลขที่เอกสารโปรดตรวจสอบ !"
    Private mWarningMsg2 As String = "ไม่มีการป้อนรายการสินค้าโปรดตรวจสอบ !"
    Private mWarningMsg3 As String = "ไม่มีการป้อนชื่อลูกค้าโปรดตรวจสอบ ! "
    Private mNotFoundMsg As String = "ไม่พบข้อมูล โปรดตรวจสอบ !"
    Private mDupMsg As String = "ข้อมูลซ้ำโปรดตรวจสอบ !"

    ''' <summary>
    ''' Field initializers above run before InitializeComponent creates the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is still disposed if releasing components
        ' throws.
        Try
            ' Components are released only on an explicit Dispose, not from the finalizer, and
            ' only if the designer created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Repository calculator editors serve as in-place cell editors for grid columns.
    ''' </summary>
    Friend WithEvents RpQuan As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RpAmount As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents LbSendday As System.Windows.Forms.Label
    Friend WithEvents TxtSendday As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ComboPrinttaxtype As System.Windows.Forms.ComboBox
    Friend WithEvents LbPrinttype As System.Windows.Forms.Label
    Friend WithEvents Price As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Sumprice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ComboPrinttemptype As System.Windows.Forms.ComboBox
    Friend WithEvents RpPrice As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents Usecount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TxtTotaltrade As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LbTotaltrade As System.Windows.Forms.Label
    Friend WithEvents TxtRefdoc As System.Windows.Forms.TextBox
    Friend WithEvents LbRefdoc As System.Windows.Forms.Label
    Friend WithEvents LbArbranchcode As System.Windows.Forms.Label
    Friend WithEvents LbArtaxid As System.Windows.Forms.Label
    Friend WithEvents TxtArbranchcode As System.Windows.Forms.TextBox
    Friend WithEvents TxtArtaxid As System.Windows.Forms.TextBox
    Friend WithEvents BtnSeekArcode As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtArcode As System.Windows.Forms.TextBox
    Friend WithEvents RpStcode As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
End Class
