' Maintains customer code records in an Arcode table through a single form. Typing or seeking a
' code loads the matching row and puts the form in Edit mode, while an unknown code leaves it in
' Add mode. The mode is kept in the window title: SetMode builds it from the title captured at
' load, and ChkMode reads it back, so SaveData picks insert or update from the title alone. Add,
' edit and delete each put new provider-specific objects into the shared myConn and myCmd, check
' the code inside a transaction, then run their statement. Preview and report design fill a
' DataSet for the current code and pass it to a Stimulsoft report, and function keys duplicate the
' toolbar actions.
Imports System.Data.OleDb

Public Class Frm_arcode

    ''' <summary>
    ''' Permission flags. Each action exits early only when its flag is exactly "N", so any other
    ''' value, including the "Y" set here, allows it; SaveData refuses only when both add and edit
    ''' are "N".
    ''' </summary>
    Private mCanopen As String = "Y"
    Private mCanadd As String = "Y"
    Private mCanedit As String = "Y"
    Private mCandelete As String = "Y"
    Private mCanprint As String = "Y"
    Private mCandesign As String = "Y"
    ''' <summary>
    ''' Base window title captured at load; every mode change passes this value, not the current
    ''' title, to SetMode.
    ''' </summary>
    Private mFormtext As String = ""
    Private mPathfile As String = ""
    ''' <summary>
    ''' Prefix shown before ex.Message in every Catch block of this form.
    ''' </summary>
    Private mErrorMsg As String = "ไม่สามารถจัดการข้อมูล เนื่องจาก "
    ''' <summary>
    ''' Confirmation prompts for insert, update and delete; answering No returns before any
    ''' connection is created.
    ''' </summary>
    Private mAddMsg As String = "ต้องการบันทึกข้อมูลนี้หรือไม่ ? "
    Private mEditMsg As String = "ต้องการแก้ไขข้อมูลนี้หรือไม่ ? "
    Private mDeleteMsg As String = "ต้องการลบข้อมูลนี้หรือไม่ ? "
    Private mWarningMsg As String = "ไม่มีการป้อนข้อมูลโปรดตรวจสอบ !"
    ''' <summary>
    ''' Shown by add, edit and delete alike when the code box is empty or holds only spaces.
    ''' </summary>
    Private mWarningCusMsg As String = "ไม่มีการป้อนข้อมูลรหัสลูกค้าโปรดตรวจสอบ !"
    ''' <summary>
    ''' Shown when edit, delete or preview find no row for the code; mDupMsg is shown instead when
    ''' add finds one.
    ''' </summary>
    Private mNotFoundMsg As String = "ไม่พบข้อมูล โปรดตรวจสอบ !"
    Private mDupMsg As String = "ข้ออมูลซ้ำ โปรดตรวจสอบ !"

    Private Sub Frm_arcode_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

        ' Captured before ClearText runs, because ClearText already passes this value to SetMode;
        ' in the reverse order the title would be built from an empty base.
        Me.mFormtext = Me.Text
        Call ClearText()

    End Sub

    Private Sub Frm_arcode_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown

        ' Enter and Down move focus forward and Up moves it back by simulating Tab and Shift+Tab,
        ' so entry can run through the fields from the keyboard.
        If e.KeyCode = Keys.Enter Then
            SendKeys.SendWait("{Tab}")
        ElseIf e.KeyCode = Keys.Down Then
            SendKeys.SendWait("{Tab}")
        ElseIf e.KeyCode = Keys.Up Then
            SendKeys.SendWait("+{Tab}")
        ElseIf e.KeyCode = Keys.F2 Then
            Call SaveData()
        ElseIf e.KeyCode = Keys.F3 Then
            Call DeleteData()
        ElseIf e.KeyCode = Keys.F4 Then
            Call ClearText()
        ElseIf e.KeyCode = Keys.F5 Then
            Call PrintData("P")
        ElseIf e.KeyCode = Keys.F6 Then
            Call PrintData("D")
        ElseIf e.KeyCode = Keys.F9 Then
            Me.Close()
        ElseIf e.KeyCode = Keys.F12 Then
            ' F12 has no toolbar counterpart; the title returned by SwitchMode is what ChkMode
            ' later reads when saving.
            Me.Text = SwitchMode(Me.Text)
        End If

    End Sub

    Private Sub Frm_arcode_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles Me.KeyPress

        ' KeyDown has already turned Enter into a Tab; marking the Return character handled keeps
        ' the focused control from also processing it.
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True
        End If

    End Sub

    Private Sub ToolStripClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripClear.Click
        Call ClearText()
    End Sub

    Private Sub ClearText()

        ' Resetting to Add mode means the next save inserts, even if a record had been loaded
        ' before.
        Me.Text = SetMode(Me.mFormtext, "Add")

        Me.TxtArcode.Text = ""
        Me.TxtArtitle.Text = ""
        Me.TxtArname.Text = ""
        Me.TxtAraddr1.Text = ""
        Me.TxtAraddr2.Text = ""
        Me.TxtArtel.Text = ""
        Me.TxtArfax.Text = ""
        Me.TxtArmail.Text = ""
        Me.TxtArtaxid.Text = ""
        Me.TxtArbranchcode.Text = ""
        Me.mPathfile = ""

        ' Focus returns to the code box, so leaving it again triggers the lookup in
        ' TxtArcode_Leave.
        Me.TxtArcode.Focus()

    End Sub

    Private Sub ToolStripSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripSave.Click
        Call SaveData()
    End Sub

    Private Sub SaveData()

        ' Both flags must be "N" to stop here; otherwise AddData or EditData checks its own flag.
        If Me.mCanadd = "N" And Me.mCanedit = "N" Then
            Exit Sub
        End If

        ' The mode is read from the title: "A" goes to insert, and any other result goes to
        ' update.
        If ChkMode(Me.Text) = "A" Then
            Call AddData()
        Else
            Call EditData()
        End If

    End Sub

    Private Sub AddData()
        If Me.mCanadd = "N" Then
            Exit Sub
        End If

        ' Trim makes a code of only spaces count as empty, but the code itself is bound untrimmed
        ' below, so " A1" is stored with its leading space.
        If Trim(Me.TxtArcode.Text).Length = 0 Then
            MessageBox.Show(Me.mWarningCusMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If MessageBox.Show(Me.mAddMsg, "Message", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        ' New connection and command objects for the configured provider replace the shared ones;
        ' if myDatabasetype matches none of the three cases, the previous objects are used.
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
        Dim Mycommand As String = ""
        Dim myTran As Object = Nothing
        Try

            ' The connection string cannot be changed on an open connection, so any open state is
            ' closed before it is set.
            With myConn
                If .State = ConnectionState.Open Then
                    .Close()
                End If
                .ConnectionString = myStrConn
                .Open()
            End With

            ' The existence check and the insert run in one ReadCommitted transaction, which is
            ' why each command below gets myTran before it executes.
            myTran = myConn.BeginTransaction(IsolationLevel.ReadCommitted)

            '----------- เช็คซ้ำ --------------
            Mycommand = "Select * From  Arcode Where Arcode=?"

            With myCmd
                .CommandType = CommandType.Text
                .CommandText = Mycommand
                .Connection = myConn
                .Transaction = myTran
                .Parameters.Clear()
                ' The statement uses ? marks, so the values bind in the order they are added and
                ' the names given here don't matter.
                .Parameters.AddWithValue("@Arcode", Me.TxtArcode.Text)
                Dim myReader As Object = .ExecuteReader

                ' Read is called before HasRows is tested. A matching code shows mDupMsg and exits
                ' without inserting; Exit Sub still runs the Finally block, so the title returns
                ' to Add and Close is called again on a connection that is already closed.
                myReader.Read()
                If myReader.HasRows Then
                    MessageBox.Show(Me.mDupMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    myReader.Close()
                    myConn.Close()
                    Exit Sub
                End If
                myReader.Close()

            End With


            '----------- บันทึกข้อมูล -------------------
            Mycommand = "Insert Into  Arcode (Arcode,Artitle,Arname,Araddr1,Araddr2,Artel,Arfax,"
            Mycommand = Mycommand & " Armail,Artaxid,Arbranchcode) "
            Mycommand = Mycommand & " Values(?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"

            ' Ten columns and ten ? marks, with the AddWithValue calls in column order; adding a
            ' column means adding a mark and a parameter at the same position.
            With myCmd
                .CommandType = CommandType.Text
                .CommandText = Mycommand
                .Connection = myConn
                .Transaction = myTran
                .Parameters.Clear()
                .Parameters.AddWithValue("@Arcode", Me.TxtArcode.Text)
                .Parameters.AddWithValue("@Artitle", Me.TxtArtitle.Text)
                .Parameters.AddWithValue("@Arname", Me.TxtArname.Text)
                .Parameters.AddWithValue("@Araddr1", Me.TxtAraddr1.Text)
                .Parameters.AddWithValue("@Araddr2", Me.TxtAraddr2.Text)
                .Parameters.AddWithValue("@Artel", Me.TxtArtel.Text)
                .Parameters.AddWithValue("@Arfax", Me.TxtArfax.Text)
                .Parameters.AddWithValue("@Armail", Me.TxtArmail.Text)
                .Parameters.AddWithValue("@Artaxid", Me.TxtArtaxid.Text)
                ' Only the branch code is trimmed; every other field is stored exactly as typed.
                .Parameters.AddWithValue("@Arbranchcode", Trim(Me.TxtArbranchcode.Text))
                .ExecuteNonQuery()
            End With
            ' The insert is made permanent only by Commit; an exception before this point goes to
            ' the Catch, which rolls it back.
            myTran.Commit()
            myConn.Close()

            ' When myClearText is "Y" the fields are emptied after saving. Otherwise they stay
            ' filled, but the Finally still sets the title to Add, so saving again without
            ' reloading the code goes through AddData and stops at the duplicate check.
            If myClearText = "Y" Then
                Call ClearText()
            End If

        Catch ex As Exception
            MessageBox.Show(Me.mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' myTran is still Nothing when Open or BeginTransaction failed, so the late-bound
            ' Rollback throws; the empty Catch swallows that, leaving the first message as the
            ' only one shown.
            Try
                myTran.Rollback()
            Catch
            End Try
        Finally
            ' Runs on every path out of the Try, including the duplicate exit, so the form ends in
            ' Add mode after any insert attempt that reached the database.
            Me.Text = SetMode(Me.mFormtext, "Add")
            myConn.Close()
        End Try

    End Sub

    Private Sub EditData()

        If Me.mCanedit = "N" Then
            Exit Sub
        End If

        ' Validation, confirmation, connection setup and transaction follow the same steps as in
        ' AddData.
        If Trim(Me.TxtArcode.Text).Length = 0 Then
            MessageBox.Show(Me.mWarningCusMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If MessageBox.Show(Me.mEditMsg, "Message", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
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
        Dim Mycommand As String = ""
        Dim myTran As Object = Nothing
        Try

            With myConn
                If .State = ConnectionState.Open Then
                    .Close()
                End If
                .ConnectionString = myStrConn
                .Open()
            End With

            myTran = myConn.BeginTransaction(IsolationLevel.ReadCommitted)

            '----------- เช็คซ้ำ --------------
            Mycommand = "Select * From  Arcode Where Arcode=?"

            With myCmd
                .CommandType = CommandType.Text
                .CommandText = Mycommand
                .Connection = myConn
                .Transaction = myTran
                .Parameters.Clear()
                .Parameters.AddWithValue("@Arcode", Me.TxtArcode.Text)
                Dim myReader As Object = .ExecuteReader

                myReader.Read()
                ' The opposite test from AddData: the update runs only when the code exists.
                ' Otherwise mNotFoundMsg is shown, and the Finally still resets the title to Add.
                If Not myReader.HasRows Then
                    MessageBox.Show(Me.mNotFoundMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    myReader.Close()
                    myConn.Close()
                    Exit Sub
                End If
                myReader.Close()

            End With

            '----------- แก้ไขข้อมูล  ---------------

            Mycommand = "update Arcode set  "
            Mycommand = Mycommand & "Artitle = ?, "
            Mycommand = Mycommand & "Arname = ?, "
            Mycommand = Mycommand & "Araddr1 = ?, "
            Mycommand = Mycommand & "Araddr2 = ?, "
            Mycommand = Mycommand & "Artel = ?, "
            Mycommand = Mycommand & "Arfax = ?, "
            Mycommand = Mycommand & "Armail = ?, "
            Mycommand = Mycommand & "Artaxid = ?, "
            Mycommand = Mycommand & "Arbranchcode = ? "
            Mycommand = Mycommand & "Where Arcode = ?"


            ' Bound by position: the nine SET values come first and the code last for the WHERE
            ' clause. Reordering these calls would write values into the wrong columns or match
            ' the wrong row, and the code column itself is never changed by this update.
            With myCmd
                .CommandType = CommandType.Text
                .CommandText = Mycommand
                .Connection = myConn
                .Transaction = myTran
                .Parameters.Clear()
                .Parameters.AddWithValue("@Artitle", Me.TxtArtitle.Text)
                .Parameters.AddWithValue("@Arname", Me.TxtArname.Text)
                .Parameters.AddWithValue("@Araddr1", Me.TxtAraddr1.Text)
                .Parameters.AddWithValue("@Araddr2", Me.TxtAraddr2.Text)
                .Parameters.AddWithValue("@Artel", Me.TxtArtel.Text)
                .Parameters.AddWithValue("@Arfax", Me.TxtArfax.Text)
                .Parameters.AddWithValue("@Armail", Me.TxtArmail.Text)
                .Parameters.AddWithValue("@Artaxid", Me.TxtArtaxid.Text)
                .Parameters.AddWithValue("@Arbranchcode", Trim(Me.TxtArbranchcode.Text))
                .Parameters.AddWithValue("@Arcode", Me.TxtArcode.Text)
                .ExecuteNonQuery()
            End With
            myTran.Commit()
            myConn.Close()

            ' As in AddData, the fields stay filled unless myClearText is "Y", while the Finally
            ' returns the title to Add either way.
            If myClearText = "Y" Then
                Call ClearText()
            End If

        Catch ex As Exception
            MessageBox.Show(Me.mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Try
                myTran.Rollback()
            Catch
            End Try
        Finally
            Me.Text = SetMode(Me.mFormtext, "Add")
            myConn.Close()
        End Try

    End Sub

    Private Sub ToolStripDel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripDel.Click
        Call DeleteData()
    End Sub

    Private Sub DeleteData()

        ' Only mCandelete is checked; the add and edit flags have no effect on deleting.
        If Me.mCandelete = "N" Then
            Exit Sub
        End If

        If Trim(Me.TxtArcode.Text).Length = 0 Then
            MessageBox.Show(Me.mWarningCusMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If MessageBox.Show(Me.mDeleteMsg, "Message", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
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
        Dim Mycommand As String = ""
        Dim myTran As Object = Nothing
        Try

            With myConn
                If .State = ConnectionState.Open Then
                    .Close()
                End If
                .ConnectionString = myStrConn
                .Open()
            End With

            myTran = myConn.BeginTransaction(IsolationLevel.ReadCommitted)
            '----------- เช็คซ้ำ --------------
            Mycommand = "Select * From  Arcode Where Arcode=? "

            With myCmd
                .CommandType = CommandType.Text
                .CommandText = Mycommand
                .Connection = myConn
                .Transaction = myTran
                .Parameters.Clear()
                .Parameters.AddWithValue("@Arcode", Me.TxtArcode.Text)
                Dim myReader As Object = .ExecuteReader

                myReader.Read()
                ' A missing code shows mNotFoundMsg and deletes nothing; the Finally still resets
                ' the title.
                If Not myReader.HasRows Then
                    MessageBox.Show(Me.mNotFoundMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    myReader.Close()
                    myConn.Close()
                    Exit Sub
                End If

                myReader.Close()
            End With

            '----------- ลบข้อมูล ------------------------

            Mycommand = "Delete From Arcode "
            Mycommand = Mycommand & "Where Arcode=?"

            ' Removes every row whose Arcode equals the untrimmed text box value, inside the same
            ' transaction as the check above.
            With myCmd
                .CommandType = CommandType.Text
                .CommandText = Mycommand
                .Connection = myConn
                .Transaction = myTran
                .Parameters.Clear()
                .Parameters.AddWithValue("@Arcode", Me.TxtArcode.Text)
                .ExecuteNonQuery()
            End With
            myTran.Commit()
            myConn.Close()
            ' Unlike add and edit, the fields are always cleared after a delete, whatever
            ' myClearText holds.
            Call ClearText()

        Catch ex As Exception
            MessageBox.Show(Me.mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Try
                myTran.Rollback()
            Catch
            End Try
        Finally
            Me.Text = SetMode(Me.mFormtext, "Add")
            myConn.Close()
        End Try

    End Sub

    Private Sub ToolStripPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripPrint.Click
        Call PrintData("P")
    End Sub

    Private Sub ToolStripDesign_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripDesign.Click
        Call PrintData("D")
    End Sub

    Private Sub PrintData(ByVal mChkprintdata As String)

        ' "P" previews the report and is governed by mCanprint; any other value opens the designer
        ' and is governed by mCandesign.
        If mChkprintdata = "P" Then

            If Me.mCanprint = "N" Then
                Exit Sub
            End If

        Else

            If Me.mCandesign = "N" Then
                Exit Sub
            End If

        End If

        ' Only the connection is created here; the matching command and adapter are built once the
        ' connection is open.
        Select Case myDatabasetype
            Case DatabaseType.MicrosoftAccess
                myConn = New OleDbConnection
            Case DatabaseType.Mssql
                myConn = New SqlClient.SqlConnection
            Case DatabaseType.Mysql
                myConn = New MySql.Data.MySqlClient.MySqlConnection
        End Select
        Dim myReport As New Stimulsoft.Report.StiReport
        ' The layout is loaded from Rep_arcode.mrt under myReportPath on every call.
        Dim myReportFile As String = myReportPath & "\Rep_arcode.mrt"
        Dim mCommand As String = ""
        Try

            Cursor.Current = Cursors.WaitCursor

            With myConn
                If .State = ConnectionState.Open Then .Close()
                .ConnectionString = myStrConn
                .Open()
            End With

            mCommand = "Select * From Arcode Where Arcode =? "

            Dim mSelectCmd As Object = Nothing
            ' The adapter and command must come from the same provider as myConn, which is why
            ' myDatabasetype is switched on a second time.
            Select Case myDatabasetype
                Case DatabaseType.MicrosoftAccess
                    myAdapter = New OleDbDataAdapter
                    mSelectCmd = New OleDbCommand(mCommand, myConn)
                Case DatabaseType.Mssql
                    myAdapter = New SqlClient.SqlDataAdapter
                    mSelectCmd = New SqlClient.SqlCommand(mCommand, myConn)
                Case DatabaseType.Mysql
                    myAdapter = New MySql.Data.MySqlClient.MySqlDataAdapter
                    mSelectCmd = New MySql.Data.MySqlClient.MySqlCommand(mCommand, myConn)
            End Select
            mSelectCmd.Parameters.AddWithValue("@Arcode", Me.TxtArcode.Text)
            myAdapter.SelectCommand = mSelectCmd

            Dim myDataset As New DataSet

            ' Fill runs the parameterised select for the current code into a table named Arcode in
            ' a new DataSet, and the empty check below reads that table by name.
            myAdapter.Fill(myDataset, "Arcode")

            ' Only preview needs a matching row. The designer opens even when the code is empty or
            ' unknown, so the layout can be edited without data.
            If mChkprintdata = "P" Then
                If myDataset.Tables("Arcode").Rows.Count = 0 Then
                    Cursor.Current = Cursors.Default
                    MessageBox.Show(Me.mNotFoundMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    myConn.Close()
                    Exit Sub
                End If
            End If

            myReport.ScriptLanguage = Stimulsoft.Report.StiReportLanguageType.VB
            myReport.Load(myReportFile)
            ' The report variables are set after the layout is loaded and compiled, and their
            ' values come from shared settings, not from the selected row.
            myReport.Compile()
            myReport("Companyname") = myCompanyName
            myReport("Printname") = myUserName

            ' RegData passes the filled DataSet to the report as its data before preview or design
            ' starts.
            myReport.RegData(myDataset)

            If mChkprintdata = "P" Then
                myReport.Show()
            Else
                myReport.Design()
            End If

            myConn.Close()

        Catch ex As Exception
            ' No rollback is needed here because printing only reads data.
            MessageBox.Show(Me.mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            ' The wait cursor set at the start is reset on every path out of the Try, including
            ' the exit when no row is found.
            Cursor.Current = Cursors.Default
            myConn.Close()
        End Try

    End Sub

    Private Sub TxtArcode_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtArcode.Leave

        ' Any non-empty text, even spaces, triggers a lookup each time focus leaves the code box;
        ' a match overwrites every field with the stored values.
        If Me.TxtArcode.Text.Length > 0 Then
            Call ShowArcode(Me.TxtArcode.Text)
        End If

    End Sub

    Private Sub BtnSeek_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSeek.Click

        ' The seek form is shown modally at a fixed location. The chosen code is then read from
        ' the shared myFormParameterStrA rather than from the form object.
        Dim xfrm As New Frm_seekarcode
        xfrm.Location = New Point(129, 101)
        xfrm.ShowDialog(Me)


        ' Only a value that is non-empty after trimming is looked up, and ShowArcode receives it
        ' untrimmed.
        If Trim(myFormParameterStrA).Length > 0 Then
            Call ShowArcode(myFormParameterStrA)
        End If

    End Sub

    Private Sub ShowArcode(ByVal SeekCode As String)

        ' Guards direct calls; both callers already skip empty codes before calling.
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
        Dim Mycommand As String = ""
        ' The lookup is a plain read without a transaction, unlike add, edit and delete.
        Try

            With myConn
                If .State = ConnectionState.Open Then
                    .Close()
                End If
                .ConnectionString = myStrConn
                .Open()
            End With

            Mycommand = "Select * From Arcode Where Arcode=?"

            With myCmd
                .CommandType = CommandType.Text
                .CommandText = Mycommand
                .Connection = myConn
                .Parameters.Clear()
                .Parameters.AddWithValue("@Arcode", SeekCode)
                Dim myReader As Object = .ExecuteReader

                myReader.Read()
                ' A match switches the form to Edit mode, so the next save updates this code
                ' instead of inserting it; a new code switches it back to Add.
                If myReader.HasRows Then
                    Me.Text = SetMode(Me.mFormtext, "Edit")
                    ' Appending "" turns a DBNull column into an empty string; the code column is
                    ' copied without it.
                    Me.TxtArcode.Text = myReader.Item("Arcode")
                    Me.TxtArtitle.Text = myReader.Item("Artitle") & ""
                    Me.TxtArname.Text = myReader.Item("Arname") & ""
                    Me.TxtAraddr1.Text = myReader.Item("Araddr1") & ""
                    Me.TxtAraddr2.Text = myReader.Item("Araddr2") & ""
                    Me.TxtArtel.Text = myReader.Item("Artel") & ""
                    Me.TxtArfax.Text = myReader.Item("Arfax") & ""
                    Me.TxtArmail.Text = myReader.Item("Armail") & ""
                    Me.TxtArtaxid.Text = myReader.Item("Artaxid") & ""
                    Me.TxtArbranchcode.Text = myReader.Item("Arbranchcode") & ""
                Else
                    ' When nothing matches, only the title changes; whatever the user typed in the
                    ' other fields is kept for a new record.
                    Me.Text = SetMode(Me.mFormtext, "Add")
                End If
                myReader.Close()
            End With
            myConn.Close()

        Catch ex As Exception
            ' On error the fields and the title keep whatever state they had before the lookup
            ' failed.
            MessageBox.Show(Me.mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            myConn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Same action as the F9 key.
    ''' </summary>
    Private Sub ToolStripExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripExit.Click
        Me.Close()
    End Sub

End Class
