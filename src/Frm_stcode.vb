' Maintains the Stcode table, where each row holds a code with its description, price and unit,
' through a Windows form that works with Access, SQL Server or MySQL depending on the shared
' myDatabasetype. Leaving the code box, or picking a code in the seek dialog, runs ShowStcode,
' which fills the fields and writes Add or Edit mode into the form title. Save, delete, clear,
' print and design come from toolbar buttons or F-keys. AddData, EditData and DeleteData each put
' a new connection and command into the shared myConn and myCmd, check whether the row exists
' inside a ReadCommitted transaction, then write and commit, and reset the mode to Add in Finally.
' PrintData loads every row into a DataSet and gives it to a Stimulsoft report for preview or
' design.
Imports System.Data.OleDb
Imports Stimulsoft.Report
Public Class Frm_stcode
    ''' <summary>
    ''' Permission flags. Every check in this form compares a flag against "N" only, so any other
    ''' value grants the action. This form never changes them after these initial "Y" values.
    ''' </summary>
    Dim mCanopen As String = "Y"
    Dim mCanadd As String = "Y"
    Dim mCanedit As String = "Y"
    Dim mCandelete As String = "Y"
    Dim mCanprint As String = "Y"
    Dim mCandesign As String = "Y"
    ''' <summary>
    ''' Base caption, captured at Load. SetMode always receives this base caption rather than the
    ''' current title, so each mode change starts from the plain caption. The one exception is F12,
    ''' which passes the current title to SwitchMode.
    ''' </summary>
    Dim mFormtext As String = ""
    Dim mPathfile As String = ""
    ''' <summary>
    ''' Prefix for error reports; each Catch appends the exception's Message to it.
    ''' </summary>
    Dim mErrorMsg As String = "ไม่สามารถจัดการข้อมูล เนื่องจาก "
    Dim mAddMsg As String = "ต้องการบันทึกข้อมูลนี้หรือไม่ ? "
    Dim mEditMsg As String = "ต้องการแก้ไขข้อมูลนี้หรือไม่ ? "
    Dim mDeleteMsg As String = "ต้องการลบข้อมูลนี้หรือไม่ ? "
    Dim mWarningMsg As String = "ไม่มีการป้อนข้อมูลโปรดตรวจสอบ !"
    Dim mWarningPDMsg As String = "ไม่มีการป้อนข้อมูลรหัสสินค้าโปรดตรวจสอบ !"
    Dim mWarningCountMsg As String = "ไม่มีการป้อนข้อมูลหน่วยนับโปรดตรวจสอบ !"
    Dim mNotFoundMsg As String = "ไม่พบข้ออมูล โปรดตรวจสอบ !"
    Dim mDupMsg As String = "ข้อมูลซ้ำ โปรดตรวจสอบ !"

    ''' <summary>
    ''' The caption must be captured before ClearText runs, because ClearText builds the title from
    ''' mFormtext. If the order were reversed, the title would be built from an empty base.
    ''' </summary>
    Private Sub Frm_stcode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        mFormtext = Me.Text
        ClearText()
    End Sub

    ''' <summary>
    ''' Keys typed in child controls reach this handler only when the form's KeyPreview is on. That
    ''' is the only way the shortcuts work while focus sits in a text box.
    ''' </summary>
    Private Sub Frm_stcode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter and Down move focus forward by simulating Tab. Up sends Shift+Tab, because "+"
            ' means Shift in SendKeys syntax.
            System.Windows.Forms.SendKeys.SendWait("{Tab}")
        ElseIf e.KeyCode = Keys.Down Then
            System.Windows.Forms.SendKeys.SendWait("{Tab}")
        ElseIf e.KeyCode = Keys.Up Then
            System.Windows.Forms.SendKeys.SendWait("+{Tab}")
        Else
            ' F2 saves, F3 deletes, F4 clears, F5 previews the report, F6 opens the report
            ' designer, F9 closes the form and F12 toggles the mode held in the title.
            If e.KeyCode = Keys.F2 Then
                Call SaveData()

            End If
            If e.KeyCode = Keys.F3 Then
                Call DeleteData()
            End If
            If e.KeyCode = Keys.F4 Then
                Call ClearText()
            End If
            If e.KeyCode = Keys.F5 Then
                Call PrintData("P")
            End If
            If e.KeyCode = Keys.F6 Then
                Call PrintData("D")
            End If
            If e.KeyCode = Keys.F9 Then
                Me.Close()
            End If
            If e.KeyCode = Keys.F12 Then
                ' Toggling the mode by hand can force the next save to go to AddData or EditData.
                ' Each of those still checks in the database whether the row exists, so the wrong
                ' choice ends in a duplicate or not-found message rather than a write.
                Me.Text = SwitchMode(Me.Text)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Marks Return as handled so the key is not passed on to the focused control after KeyDown has
    ''' already turned it into a Tab.
    ''' </summary>
    Private Sub Frm_stcode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True
        End If
    End Sub

    Private Sub ToolStripClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripClear.Click
        Call ClearText()
    End Sub

    ''' <summary>
    ''' Puts the form back into Add mode with empty fields and zero price, then moves focus to the
    ''' code box so the next entry starts there.
    ''' </summary>
    Private Sub ClearText()
        Me.Text = SetMode(mFormtext, "Add")
        Me.TxtStcode.Text = ""
        Me.TxtStdes.Text = ""
        Me.TxtStstdcost.Value = 0
        Me.TxtStcount.Text = ""
        mPathfile = ""
        Me.TxtStcode.Focus()
    End Sub

    Private Sub ToolStripSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripSave.Click
        Call SaveData()
    End Sub

    Private Sub SaveData()
        ' SaveData exits only when adding and editing are both denied. Each callee then rechecks
        ' its own flag, so Edit mode with only mCanadd granted still does nothing.
        If mCanadd = "N" And mCanedit = "N" Then
            Exit Sub
        End If
        ' The save mode is read back from the form title, which SetMode writes. ShowStcode
        ' switches it to Edit when the code exists and to Add when it does not, and every save or
        ' delete resets it to Add.
        If ChkMode(Me.Text) = "A" Then
            Call AddData()
        Else
            Call EditData()
        End If
    End Sub

    ''' <summary>
    ''' Validation runs in this order: the trimmed code must be non-blank, then the unit, then the
    ''' user must confirm. Description may be empty and price may be zero. None of these early exits
    ''' touch the title mode, because Finally is reached only once the Try block starts.
    ''' </summary>
    Private Sub AddData()
        Dim mySelect As String
        Dim drStcode As Object
        Dim trStcode As Object = Nothing

        If mCanadd = "N" Then
            Exit Sub
        End If

        If Trim(Me.TxtStcode.Text).Length = 0 Then
            MessageBox.Show(mWarningPDMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        If Trim(Me.TxtStcount.Text).Length = 0 Then
            MessageBox.Show(mWarningCountMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If MessageBox.Show(mAddMsg, "Message", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        ' Picks the provider classes for the configured database. For any other value, the
        ' previous myConn and myCmd objects stay in place and are reopened.
        Select Case myDatabasetype
            Case DatabaseType.MicrosoftAccess
                myConn = New OleDbConnection
                myCmd = New OleDbCommand
            Case DatabaseType.Mssql
                myConn = New SqlClient.SqlConnection
                myCmd = New SqlClient.SqlCommand
            Case DatabaseType.Mysql
                myConn = New MySql.Data.MySqlClient.MySqlConnection
                myCmd = New MySql.Data.MySqlClient.MySqlCommand
        End Select
        myDbType = Nothing
        mySelect = ""
        Try
            With myConn
                If .State = ConnectionState.Open Then .Close()
                .ConnectionString = myStrConn
                .Open()
            End With
            ' The duplicate check and the insert share one transaction and are committed together.
            ' Any exception in between reaches the Catch, which rolls the transaction back.
            trStcode = myConn.BeginTransaction(IsolationLevel.ReadCommitted)
            ' With OleDb the ? placeholders are positional, so parameters must be added in the
            ' same order as the marks; the names given to AddWithValue do not decide the binding.
            mySelect = "Select * From  Stcode Where Stcode=?"
            With myCmd
                .CommandType = CommandType.Text
                .CommandText = mySelect
                .Connection = myConn
                .Transaction = trStcode
                .Parameters.Clear()
                .Parameters.AddWithValue("@Stcode", Me.TxtStcode.Text)
                drStcode = .ExecuteReader()
            End With

            ' Read is called before HasRows is tested. HasRows is True if the SELECT matched at
            ' least one row for the code.
            drStcode.Read()
            If drStcode.HasRows = True Then
                MessageBox.Show(mDupMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                drStcode.Close()
                ' Exit Sub inside Try still runs Finally, which sets the mode back to Add and
                ' closes the connection again.
                myConn.Close()
                Exit Sub
            End If
            drStcode.Close()
            mySelect = "Insert Into  Stcode (Stcode,Stdes,Price,"
            mySelect = mySelect & " Usecount) "
            ' The four values are bound below in the same order as the column list: code,
            ' description, price, unit.
            mySelect = mySelect & " Values( ?, "
            mySelect = mySelect & "?, "
            mySelect = mySelect & "?, "
            mySelect = mySelect & "?) "

            With myCmd
                .CommandType = CommandType.Text
                .CommandText = mySelect
                .Connection = myConn
                .Transaction = trStcode
                .Parameters.Clear()
                .Parameters.AddWithValue("@Stcode", Me.TxtStcode.Text)
                .Parameters.AddWithValue("@Stdes", Me.TxtStdes.Text)
                ' Price is passed as text through CStr using the current culture; for example, a
                ' value of 12.5 becomes "12.5". Converting it to the column's type is left to the
                ' provider.
                .Parameters.AddWithValue("@Price", CStr(Me.TxtStstdcost.Value))
                .Parameters.AddWithValue("@Usecount", Me.TxtStcount.Text)
                .ExecuteNonQuery()
            End With
            trStcode.Commit()
            myConn.Close()

            ' The shared myClearText option decides whether the fields are blanked after success.
            ' If they are kept, Finally still switches to Add, so saving the same values again
            ' ends with the duplicate message.
            If myClearText = "Y" Then
                Call ClearText()
            End If
        Catch myExcept As Exception
            MessageBox.Show(mErrorMsg & myExcept.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Rollback sits in its own Try because trStcode is still Nothing if the failure came
            ' before BeginTransaction, for example when Open fails. A late-bound call on Nothing
            ' would throw inside the Catch.
            Try
                trStcode.Rollback()
            Catch

            End Try
        Finally
            ' Runs on success, on duplicate and on error alike, so after any attempt that reaches
            ' the database the next save defaults to Add.
            Me.Text = SetMode(mFormtext, "Add")
            myConn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same steps as AddData but needs an existing row. The code itself is the key in
    ''' the WHERE clause, so this method changes the description, price and unit but cannot rename a
    ''' code.
    ''' </summary>
    Private Sub EditData()
        Dim mySelect As String
        Dim drStcode As Object
        Dim trStcode As Object = Nothing
        If mCanedit = "N" Then
            Exit Sub
        End If

        If Trim(Me.TxtStcode.Text).Length = 0 Then
            MessageBox.Show(mWarningPDMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        If Trim(Me.TxtStcount.Text).Length = 0 Then
            MessageBox.Show(mWarningCountMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If


        If MessageBox.Show(mEditMsg, "Message", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        Select Case myDatabasetype
            Case DatabaseType.MicrosoftAccess
                myConn = New OleDbConnection
                myCmd = New OleDbCommand
            Case DatabaseType.Mssql
                myConn = New SqlClient.SqlConnection
                myCmd = New SqlClient.SqlCommand
            Case DatabaseType.Mysql
                myConn = New MySql.Data.MySqlClient.MySqlConnection
                myCmd = New MySql.Data.MySqlClient.MySqlCommand
        End Select
        myDbType = Nothing
        mySelect = ""
        Try

            With myConn
                If .State = ConnectionState.Open Then .Close()
                .ConnectionString = myStrConn
                .Open()
            End With
            trStcode = myConn.BeginTransaction(IsolationLevel.ReadCommitted)
            mySelect = "Select * From  Stcode Where Stcode=?"
            With myCmd
                .CommandType = CommandType.Text
                .CommandText = mySelect
                .Connection = myConn
                .Transaction = trStcode
                .Parameters.Clear()
                .Parameters.AddWithValue("@Stcode", Me.TxtStcode.Text)
                drStcode = .ExecuteReader()
            End With

            drStcode.Read()
            ' With no matching row, nothing is written. This happens when the code was edited
            ' after loading or when the row was deleted meanwhile.
            If drStcode.HasRows = False Then
                MessageBox.Show(mNotFoundMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                drStcode.Close()
                myConn.Close()
                Exit Sub
            End If
            drStcode.Close()


            ' Placeholder order is description, price, unit, then the code last for the WHERE
            ' clause. The parameters below follow that order exactly.
            mySelect = "Update Stcode Set "
            mySelect = mySelect & "Stdes=?, "
            mySelect = mySelect & "Price=?, "
            mySelect = mySelect & "Usecount=? "
            mySelect = mySelect & "Where Stcode=?"


            With myCmd
                .CommandType = CommandType.Text
                .CommandText = mySelect
                .Connection = myConn
                .Transaction = trStcode
                .Parameters.Clear()
                .Parameters.AddWithValue("@Stdes", Me.TxtStdes.Text)
                .Parameters.AddWithValue("@Price", CStr(TxtStstdcost.Value))
                .Parameters.AddWithValue("@Usecount", TxtStcount.Text)
                .Parameters.AddWithValue("@Stcode", Me.TxtStcode.Text)
                .ExecuteNonQuery()
            End With
            trStcode.Commit()
            myConn.Close()
            ' The same myClearText rule applies as in AddData: without it, the edited values stay
            ' on screen but the mode returns to Add.
            If myClearText = "Y" Then
                Call ClearText()
            End If
        Catch myExcept As Exception
            MessageBox.Show(mErrorMsg & myExcept.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Try
                trStcode.Rollback()
            Catch

            End Try
        Finally
            Me.Text = SetMode(mFormtext, "Add")
            myConn.Close()
        End Try

    End Sub

    Private Sub ToolStripDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripDel.Click
        Call DeleteData()
    End Sub

    ''' <summary>
    ''' Only the code is required here; the unit is not checked. After a successful delete,
    ''' ClearText runs whatever myClearText says, so the removed row never stays on screen.
    ''' </summary>
    Private Sub DeleteData()
        Dim mySelect As String
        Dim drStcode As Object
        Dim trStcode As Object = Nothing
        If mCandelete = "N" Then
            Exit Sub
        End If

        If Trim(Me.TxtStcode.Text).Length = 0 Then
            MessageBox.Show(mWarningPDMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If MessageBox.Show(mDeleteMsg, "Message", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        Select Case myDatabasetype
            Case DatabaseType.MicrosoftAccess
                myConn = New OleDbConnection
                myCmd = New OleDbCommand
            Case DatabaseType.Mssql
                myConn = New SqlClient.SqlConnection
                myCmd = New SqlClient.SqlCommand
            Case DatabaseType.Mysql
                myConn = New MySql.Data.MySqlClient.MySqlConnection
                myCmd = New MySql.Data.MySqlClient.MySqlCommand
        End Select
        mySelect = ""
        Try

            With myConn
                If .State = ConnectionState.Open Then .Close()
                .ConnectionString = myStrConn
                .Open()
            End With
            ' The existence check and the delete share one transaction, so a row not found leaves
            ' nothing deleted.
            trStcode = myConn.BeginTransaction(IsolationLevel.ReadCommitted)
            mySelect = "Select * From  Stcode Where Stcode=?"
            With myCmd
                .CommandType = CommandType.Text
                .CommandText = mySelect
                .Connection = myConn
                .Transaction = trStcode
                .Parameters.Clear()
                .Parameters.AddWithValue("@Stcode", Me.TxtStcode.Text)
                drStcode = .ExecuteReader()
            End With

            drStcode.Read()
            If drStcode.HasRows = False Then
                MessageBox.Show(mNotFoundMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                drStcode.Close()
                myConn.Close()
                Exit Sub
            End If
            drStcode.Close()


            mySelect = "Delete From Stcode "
            mySelect = mySelect & "Where Stcode=?"

            With myCmd
                .CommandType = CommandType.Text
                .CommandText = mySelect
                .Connection = myConn
                .Transaction = trStcode
                .Parameters.Clear()
                .Parameters.AddWithValue("@Stcode", Me.TxtStcode.Text)
                .ExecuteNonQuery()
            End With
            trStcode.Commit()
            myConn.Close()
            Call ClearText()

        Catch myExcept As Exception
            MessageBox.Show(mErrorMsg & myExcept.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Try
                trStcode.Rollback()
            Catch

            End Try
        Finally
            Me.Text = SetMode(mFormtext, "Add")
            myConn.Close()
        End Try

    End Sub

    Private Sub ToolStripPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripPrint.Click
        Call PrintData("P")
    End Sub

    Private Sub ToolStripDesign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripDesign.Click
        Call PrintData("D")
    End Sub

    ''' <summary>
    ''' An argument of "P" opens a preview and any other value opens the designer. Each of the two
    ''' is gated by its own permission flag.
    ''' </summary>
    Private Sub PrintData(ByVal mChkprintdata As String)
        Dim Reportfile As String
        Dim mySelect As String
        Dim myStcodeDataset As DataSet
        Dim myReport As StiReport
        If mChkprintdata = "P" Then
            If mCanprint = "N" Then
                Exit Sub
            End If
        Else
            If mCandesign = "N" Then
                Exit Sub
            End If
        End If
        ' Only a connection is created here; the data adapter below gets its own command built
        ' from the SELECT text.
        Select Case myDatabasetype
            Case DatabaseType.MicrosoftAccess
                myConn = New OleDbConnection
            Case DatabaseType.Mssql
                myConn = New SqlClient.SqlConnection
            Case DatabaseType.Mysql
                myConn = New MySql.Data.MySqlClient.MySqlConnection
        End Select
        myReport = New StiReport()
        ' The report template is loaded from the shared report folder each time, so changes saved
        ' in the designer apply to the next print.
        Reportfile = myReportPath & "\Rep_stcode.mrt"
        mySelect = ""
        Try
            ' The wait cursor is reset both on the empty-data exit and in Finally, so it does not
            ' stay after an error.
            Cursor.Current = Cursors.WaitCursor
            With myConn
                If .State = ConnectionState.Open Then .Close()
                .ConnectionString = myStrConn
                .Open()
            End With

            mySelect = "Select * From Stcode Order By Stcode"
            Select Case myDatabasetype
                Case DatabaseType.MicrosoftAccess
                    myAdapter = New OleDbDataAdapter
                    myAdapter.SelectCommand = New OleDbCommand(mySelect, myConn)
                Case DatabaseType.Mssql
                    myAdapter = New SqlClient.SqlDataAdapter
                    myAdapter.SelectCommand = New SqlClient.SqlCommand(mySelect, myConn)
                Case DatabaseType.Mysql
                    myAdapter = New MySql.Data.MySqlClient.MySqlDataAdapter
                    myAdapter.SelectCommand = New MySql.Data.MySqlClient.MySqlCommand(mySelect, myConn)
            End Select
            myStcodeDataset = New DataSet
            ' The rows are filled into a table named "Stcode", and that name is how the table
            ' appears when the DataSet is registered with the report.
            myAdapter.Fill(myStcodeDataset, "Stcode")

            ' The empty check applies only to preview. The designer still opens with zero rows so
            ' the layout can be edited.
            If mChkprintdata = "P" Then
                If myStcodeDataset.Tables("Stcode").Rows.Count = 0 Then
                    Cursor.Current = Cursors.Default
                    MessageBox.Show(mNotFoundMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    myConn.Close()
                    Exit Sub
                End If
            End If

            myReport.ScriptLanguage = StiReportLanguageType.VB
            myReport.Load(Reportfile)
            ' The report is compiled before its variables are assigned, so the indexer below sets
            ' the variables on the compiled report. The company name and the printing user come
            ' from shared values.
            myReport.Compile()
            myReport("Companyname") = myCompanyName
            myReport("Printname") = myUserName


            ' Registers the DataSet as the report's data before Show or Design runs.
            myReport.RegData(myStcodeDataset)


            If mChkprintdata = "P" Then
                myReport.Show()
            Else
                myReport.Design()
            End If

            myConn.Close()
        Catch myExcept As Exception
            MessageBox.Show(mErrorMsg & myExcept.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            Cursor.Current = Cursors.Default
            myConn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' The lookup runs whenever the code box holds any characters, whitespace included. If no row
    ''' matches, ShowStcode switches to Add and keeps whatever the other fields already hold.
    ''' </summary>
    Private Sub TxtStcode_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtStcode.Leave
        If Me.TxtStcode.Text.Length > 0 Then
            Call ShowStcode(Me.TxtStcode.Text)
        End If
    End Sub

    ''' <summary>
    ''' The seek form returns the chosen code through the shared myFormParameterStrA. A blank or
    ''' whitespace-only value skips the lookup.
    ''' </summary>
    Private Sub BtnSeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSeek.Click
        Dim myForm As New Frm_seekstcode
        myForm.Location = New Point(129, 101)
        myForm.ShowDialog(Me)

        If Trim(myFormParameterStrA).Length > 0 Then
            Call ShowStcode(myFormParameterStrA)
        End If
    End Sub

    ''' <summary>
    ''' A read-only lookup with no transaction. On a match it overwrites all four fields with the
    ''' stored values, so unsaved edits in them are lost.
    ''' </summary>
    Private Sub ShowStcode(ByVal SeekCode As String)
        Dim mySelect As String
        Dim drStcode As Object
        If SeekCode.Length = 0 Then
            Exit Sub
        End If
        Select Case myDatabasetype
            Case DatabaseType.MicrosoftAccess
                myConn = New OleDbConnection
                myCmd = New OleDbCommand
            Case DatabaseType.Mssql
                myConn = New SqlClient.SqlConnection
                myCmd = New SqlClient.SqlCommand
            Case DatabaseType.Mysql
                myConn = New MySql.Data.MySqlClient.MySqlConnection
                myCmd = New MySql.Data.MySqlClient.MySqlCommand
        End Select
        mySelect = ""
        Try

            With myConn
                If .State = ConnectionState.Open Then .Close()
                .ConnectionString = myStrConn
                .Open()
            End With

            mySelect = "Select * From Stcode Where Stcode=?"
            With myCmd
                .CommandType = CommandType.Text
                .CommandText = mySelect
                .Connection = myConn
                .Parameters.Clear()
                .Parameters.AddWithValue("@Stcode", SeekCode)
                drStcode = .ExecuteReader()
            End With
            drStcode.Read()
            ' Edit mode is set when a row exists, Add when none does. A null column fails the
            ' implicit string or number conversion and is reported by the Catch below.
            If drStcode.HasRows = True Then
                Me.Text = SetMode(mFormtext, "Edit")
                ' The code box is refilled from the stored row, so it shows the code as the
                ' database holds it.
                Me.TxtStcode.Text = drStcode("Stcode")
                Me.TxtStdes.Text = drStcode("Stdes")
                Me.TxtStstdcost.Value = drStcode("Price")
                Me.TxtStcount.Text = drStcode("Usecount")
            Else
                Me.Text = SetMode(mFormtext, "Add")
            End If
            drStcode.Close()
            ' The reader is closed before the connection. The Catch path closes only the
            ' connection.
            myConn.Close()
        Catch myExcept As Exception
            MessageBox.Show(mErrorMsg & myExcept.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            myConn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form, the same as pressing F9.
    ''' </summary>
    Private Sub ToolStripExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripExit.Click
        Me.Close()
    End Sub
End Class
