' Resets the sale form, prepares a blank detail grid and recalculates line amounts as cells
' change. ClearText resets the header fields to Add mode and calls SetTemp. SetTemp opens the
' shared connection for the configured database type, binds the grid to a Saledetail query and
' appends 55 empty numbered rows. The shared flag mChkLoop is set False while code writes cells,
' so GridView_CellValueChanged ignores those writes, and True afterwards, so user edits trigger
' CalcAmount and CalcTax. Key handling turns Enter and the arrow keys into focus moves and maps
' function keys to save, delete, clear, print, close and mode switching.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Partial Public Class Frm_sale
    Inherits System.Windows.Forms.Form


#Region "Load Form"
    ''' <summary>
    ''' The designer caption is kept in mFormtext so that ClearText can rebuild the title through
    ''' SetMode each time the form is reset.
    ''' </summary>
    Private Sub Frm_sale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        mFormtext = Me.Text
        Call ClearText()
        ' Fades the form in over 101 opacity steps from 0 to 1; the empty nested loops spin about
        ' a million times per step only to slow the fade, blocking the UI thread meanwhile.
        For i As Integer = 0 To 100
            Me.Opacity = i / 100
            For l As Integer = 0 To 1000
                For k As Integer = 0 To 1000
                Next
            Next
        Next
    End Sub

    Private Sub Frm_sale_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter and Down send Tab to move focus to the next control, and Up sends Shift+Tab to
        ' move back.
        If e.KeyCode = Keys.Enter Then
            System.Windows.Forms.SendKeys.SendWait("{Tab}")
        ElseIf e.KeyCode = Keys.Down Then
            System.Windows.Forms.SendKeys.SendWait("{Tab}")
        ElseIf e.KeyCode = Keys.Up Then
            System.Windows.Forms.SendKeys.SendWait("+{Tab}")
        Else
            If e.KeyCode = Keys.F2 Then Call SaveData()
            If e.KeyCode = Keys.F3 Then Call DeleteData()
            If e.KeyCode = Keys.F4 Then Call ClearText()
            If e.KeyCode = Keys.F5 Then Call PrintData("P")
            If e.KeyCode = Keys.F6 Then Call PrintData("D")
            If e.KeyCode = Keys.F9 Then Me.Close()
            ' The caption is replaced by whatever SwitchMode derives from the current caption.
            If e.KeyCode = Keys.F12 Then Me.Text = SwitchMode(Me.Text)
        End If
    End Sub

    Private Sub Frm_sale_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Marks the Return character as handled, so the Enter press that KeyDown already turned
        ' into Tab is not also delivered to the focused control.
        If e.KeyChar = ChrW(Keys.Return) Then e.Handled = True
    End Sub

    Private Sub ToolStripClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripClear.Click
        Call ClearText()
    End Sub

    Private Sub ClearText()
        ' The title comes from the stored original caption, not the current one, so repeated
        ' clears do not stack mode text.
        Me.Text = SetMode(mFormtext, "Add")
        TxtDocno.Text = ""
        TxtRefdoc.Text = ""
        TxtDays.DateTime = Now.Date
        TxtTimes.Text = Timenow()

        TxtArcode.Text = ""
        TxtArtitle.Text = ""
        TxtArname.Text = ""
        TxtAraddr1.Text = ""
        TxtAraddr2.Text = ""
        TxtAremail.Text = ""
        TxtArtel.Text = ""
        TxtArfax.Text = ""
        TxtArtaxid.Text = ""
        TxtArbranchcode.Text = ""

        ComboSaletype.SelectedIndex = 0

        TxtDateline.DateTime = Now.Date
        TxtSendday.DateTime = Now.Date

        ' The combo is zero-based, so the setting is reduced by one; for example a setting of 3
        ' selects index 2, which is the case below that shows ComboPrinttemptype instead of
        ' ComboPrinttaxtype.
        ComboTaxtype.SelectedIndex = CInt(mySetTax) - 1
        TxtTaxrate.Value = myTaxrate


        TxtTotalamount.Value = 0
        TxtTotalreducepercent.Value = 0
        TxtTotalreducemoney.Value = 0
        TxtTotalall.Value = 0
        TxtTotaltrade.Value = 0
        TxtTotaltax.Value = 0
        TxtComments.Text = ""

        ComboPrinttaxtype.SelectedIndex = 0
        ComboPrinttemptype.SelectedIndex = 0
        If ComboTaxtype.SelectedIndex = 2 Then
            ComboPrinttaxtype.Visible = False
            ComboPrinttemptype.Visible = True
        Else
            ComboPrinttaxtype.Visible = True
            ComboPrinttemptype.Visible = False
        End If

        ' SetTemp rebuilds the detail grid with fresh numbered rows.
        Call SetTemp()
        TxtDocno.Focus()
        mChkrundoc = "N"

    End Sub

    Private Sub SetTemp()
        mChkLoop = False
        Select Case myDatabasetype
            Case DatabaseType.MicrosoftAccess
                myConn = New OleDbConnection
            Case DatabaseType.Mssql
                myConn = New SqlConnection
            Case DatabaseType.Mysql
                myConn = New MySqlConnection
        End Select


        Dim strSQL As String

        strSQL = ""
        ' The fixed Docno filter is used to obtain the Saledetail column layout for binding; any
        ' rows stored under that literal number would also be loaded.
        strSQL = "Select * From Saledetail Where Docno='BLANK' "

        Try


            With myConn
                ' The connection is closed before ConnectionString is changed, because the
                ' connection string cannot be changed on an open connection.
                If .State = ConnectionState.Open Then .Close()
                .ConnectionString = myStrConn
                .Open()
            End With


            Select Case myDatabasetype
                Case DatabaseType.MicrosoftAccess
                    myAdapter = New OleDbDataAdapter
                    myAdapter.SelectCommand = New OleDbCommand(strSQL, myConn)
                Case DatabaseType.Mssql
                    myAdapter = New SqlDataAdapter
                    myAdapter.SelectCommand = New SqlCommand(strSQL, myConn)
                Case DatabaseType.Mysql
                    myAdapter = New MySqlDataAdapter
                    myAdapter.SelectCommand = New MySqlCommand(strSQL, myConn)
            End Select

            Dim myData As DataSet
            myData = New DataSet
            myAdapter.Fill(myData, "Saledetail")

            Me.GridControl.DataSource = myData.Tables("Saledetail")

            ' Creates rows with Item 1 to 55, empty text cells and zero numbers; mChkLoop is still
            ' False, so these writes do not trigger recalculation.
            Dim n As Integer
            For n = 1 To 55
                Me.GridView.AddNewRow()
                Me.GridView.SetFocusedRowCellValue(Me.GridView.Columns("Item"), n)
                Me.GridView.SetFocusedRowCellValue(Me.GridView.Columns("Stcode"), "")
                Me.GridView.SetFocusedRowCellValue(Me.GridView.Columns("Stdes"), "")
                Me.GridView.SetFocusedRowCellValue(Me.GridView.Columns("Usecount"), "")
                Me.GridView.SetFocusedRowCellValue(Me.GridView.Columns("Quan"), 0.0)
                Me.GridView.SetFocusedRowCellValue(Me.GridView.Columns("Price"), 0.0)
                Me.GridView.SetFocusedRowCellValue(Me.GridView.Columns("Sumprice"), 0.0)
                Me.GridView.SetFocusedRowCellValue(Me.GridView.Columns("Reduceitempercent"), 0.0)
                Me.GridView.SetFocusedRowCellValue(Me.GridView.Columns("Reduceitemmoney"), 0.0)
                Me.GridView.SetFocusedRowCellValue(Me.GridView.Columns("Amount"), 0.0)
            Next
            ' Focus returns to the first row so editing starts at Item 1.
            Me.GridView.MoveFirst()
            myConn.Close()


        Catch ex As Exception
            MessageBox.Show(mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            ' The Finally block re-enables cell-change handling and closes the connection even
            ' when loading failed.
            mChkLoop = True
            myConn.Close()
        End Try
    End Sub

#End Region


#Region "GridControl"

    Private Sub ToolStripExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The new row's Item is one more than the last row's; for example, after the initial load the
    ''' last Item is 55, so the new row gets 56.
    ''' </summary>
    Private Sub BtnAddItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddItem.Click
        mChkLoop = False
        Me.GridView.MoveLast()
        Dim cntrow As Integer = Me.GridView.GetFocusedRowCellValue("Item")

        Me.GridView.AddNewRow()
        Me.GridView.SetFocusedRowCellValue(Me.GridView.Columns("Item"), cntrow + 1)
        Me.GridView.SetFocusedRowCellValue(Me.GridView.Columns("Stcode"), "")
        Me.GridView.SetFocusedRowCellValue(Me.GridView.Columns("Stdes"), "")
        Me.GridView.SetFocusedRowCellValue(Me.GridView.Columns("Usecount"), "")
        Me.GridView.SetFocusedRowCellValue(Me.GridView.Columns("Quan"), 0.0)
        Me.GridView.SetFocusedRowCellValue(Me.GridView.Columns("Price"), 0.0)
        Me.GridView.SetFocusedRowCellValue(Me.GridView.Columns("Sumprice"), 0.0)
        Me.GridView.SetFocusedRowCellValue(Me.GridView.Columns("Reduceitempercent"), 0.0)
        Me.GridView.SetFocusedRowCellValue(Me.GridView.Columns("Reduceitemmoney"), 0.0)
        Me.GridView.SetFocusedRowCellValue(Me.GridView.Columns("Amount"), 0.0)
        ' Starting a second new row ends editing of the filled one, and deleting the focused,
        ' still-empty row discards the extra.
        Me.GridView.AddNewRow()
        Me.GridView.DeleteRow(Me.GridView.FocusedRowHandle)
        mChkLoop = True
    End Sub


    Private Sub BtnRemoveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRemoveItem.Click
        mChkLoop = False
        Me.GridView.DeleteRow(Me.GridView.FocusedRowHandle)
        ' With no rows left, the totals are zeroed directly. Otherwise the amount is recalculated
        ' for whichever row now has focus, and then the tax.
        If (Me.GridView.RowCount = 0) Then
            TxtTotalamount.Value = 0.0
            TxtTotalreducepercent.Value = 0.0
            TxtTotalreducemoney.Value = 0.0
            TxtTotalall.Value = 0.0
            TxtTotaltrade.Value = 0.0
            TxtTotaltax.Value = 0.0
        Else
            Call CalcAmount()
            Call CalcTax()
        End If
        mChkLoop = True
    End Sub

    ''' <summary>
    ''' Formatting with this pattern rounds to at most two decimals and adds separators, and the
    ''' string is implicitly converted back. For example, 1234.567 becomes "1,234.57" and then
    ''' 1234.57. A zero result formats to an empty string, which fails conversion and is caught,
    ''' returning 0.
    ''' </summary>
    Public Function ConV2Unit(ByVal mNumbercon As Decimal)
        Try
            Dim mCost As Decimal = 0.0
            mCost = Format(mNumbercon, "#,###,###,###.##")
            Return mCost
        Catch
            Return 0.0
        End Try
    End Function

    Private Sub GridView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView.CellValueChanged
        ' Skips changes made by code while mChkLoop is False.
        If mChkLoop = False Then Exit Sub

        Dim mstr As String

        ' These checks compare the column's Name, so the grid columns must carry these exact names
        ' for recalculation to happen.
        If e.Column.Name = "Quan" Then
            CalcAmount()
            CalcTax()
        End If

        If e.Column.Name = "Price" Then
            CalcAmount()
            CalcTax()
        End If

        If e.Column.Name = "Reduceitemmoney" Then
            CalcAmount()
            CalcTax()
        End If

        If e.Column.Name = "Stcode" Then
            mstr = e.Value
            ' Any Stcode other than a lone "-", after trimming, is looked up through ShowStcode.
            If Trim(mstr) <> "-" Then
                ShowStcode(mstr)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Computes the focused row's Amount as Price × Quan − Reduceitemmoney, rounded by ConV2Unit.
    ''' For example, quantity 3 at 12.50 with 5 off gives 32.50. A cell that cannot convert to
    ''' Decimal, such as a database null, raises an error that is shown as a warning.
    ''' </summary>
    Private Sub CalcAmount()
        Dim mQuan As Decimal = 0.0
        Dim mPrice As Decimal = 0.0
        Dim mAmount As Decimal = 0.0
        Dim mReduceitemmoney As Decimal = 0.0
        Dim mSumamount As Decimal = 0.0
        Try
            mQuan = GridView.GetFocusedRowCellValue("Quan")
            mPrice = GridView.GetFocusedRowCellValue("Price")
            mReduceitemmoney = GridView.GetFocusedRowCellValue("Reduceitemmoney")

            mSumamount = (mPrice * mQuan) - mReduceitemmoney
            ' Writing Amount raises CellValueChanged again, but Amount is not one of the handled
            ' columns, so the calculation does not recurse.
            GridView.SetFocusedRowCellValue(GridView.Columns("Amount"), ConV2Unit(mSumamount))

        Catch ex As Exception
            MessageBox.Show(mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub


#End Region


End Class
