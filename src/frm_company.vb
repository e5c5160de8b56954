''' <summary>
''' Shows and edits the company details and the sale document running number. It reads them from the
''' Company and Docno tables when the form loads and writes both back in one transaction on save.
''' Load calls ShowCompany to fill the controls and then fades the form in. F2 or the Save button
''' goes through SaveData to AddData. Both database methods first rebuild the shared connection and
''' command for the configured database type, and after a commit AddData copies the saved values
''' into shared company variables so other code sees them.
''' </summary>
Public Class Frm_company
    ''' <summary>
    ''' Set on load to the form's caption; nothing shown here reads it afterwards.
    ''' </summary>
    Dim mFormtext As String = ""
    ''' <summary>
    ''' Prefix put in front of the exception message in each error box on this form.
    ''' </summary>
    Dim mErrorMsg As String = "ไม่สามารถจัดการข้อมูล เนื่องจาก "
    ''' <summary>
    ''' Yes/No question asked before saving; answering No cancels the whole save.
    ''' </summary>
    Dim mAddMsg As String = "ต้องการบันทึกข้อมูลนี้หรือไม่ ? "

    Private Sub Frm_company_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        mFormtext = Me.Text
        ShowCompany()
        'Handle FadeIn effect
        For i As Integer = 0 To 100
            ' Opacity rises from 0 to 1 in 101 steps, so i=50 gives 0.5; the empty nested loops
            ' spin about a million times between steps to stretch the fade out.
            Me.Opacity = i / 100
            For j As Integer = 0 To 1000
                For k As Integer = 0 To 1000
                Next
            Next
        Next
    End Sub

    Private Sub ShowCompany()

        '------------Select Database Type------(0-ACCESS,1-SQL Server,2-MySQL)--------
        Select Case myDatabasetype
            ' A new provider-specific connection and command replace the shared ones; a type not
            ' listed here keeps whatever objects were there before.
            Case DatabaseType.MicrosoftAccess
                myConn = New OleDb.OleDbConnection
                myCmd = New OleDb.OleDbCommand
            Case DatabaseType.Mssql
                myConn = New SqlClient.SqlConnection
                myCmd = New SqlClient.SqlCommand
            Case DatabaseType.Mysql
                myConn = New MySql.Data.MySqlClient.MySqlConnection
                myCmd = New MySql.Data.MySqlClient.MySqlCommand
        End Select
        Dim myStr As String = ""
        Try
            With myConn
                ' The connection is closed first so that its connection string can be reassigned,
                ' since it can't be changed while open.
                If .State = ConnectionState.Open Then .Close()
                .ConnectionString = myStrConn
                .Open()
            End With
            '----------------------ข้อมูลเริ่มต้นระบบ----------------------
            myStr = "Select * From Company "
            With myCmd
                .CommandType = CommandType.Text
                .CommandText = myStr
                .Connection = myConn
                mySqldr = .ExecuteReader
            End With
            ' Only the first row is used; if the table is empty, the controls keep their designer
            ' values.
            mySqldr.Read()
            If mySqldr.HasRows = True Then
                TxtCompanyname.Text = mySqldr.Item("Companyname")
                TxtCompanyshortname.Text = mySqldr.Item("Companyshortname")
                TxtCompanyaddr1.Text = mySqldr.Item("Companyaddr1")
                TxtCompanyaddr2.Text = mySqldr.Item("Companyaddr2")
                TxtCompanytel.Text = mySqldr.Item("Companytel")
                TxtCompanyfax.Text = mySqldr.Item("Companyfax")
                TxtCompanymail.Text = mySqldr.Item("Companymail")
                TxtCompanyweb.Text = mySqldr.Item("Companyweb")
                TxtCompanytax.Text = mySqldr.Item("Companytax")
                TxtCompanyreg.Text = mySqldr.Item("Companyreg")
                ' A stored Settax of n selects index n-1, so 1 picks the first item; AddData saves
                ' the first character of the shown text, so the two match when each item's text
                ' starts with its own 1-based number.
                ComboSettax.SelectedIndex = CInt(mySqldr.Item("Settax")) - 1
                TxtTaxrate.Value = mySqldr.Item("Taxrate")
            End If
            ' The reader is closed before the same connection runs the Docno query.
            mySqldr.Close()
            '----------------------ข้อมูลเริ่มต้นระบบ----------------------


            '----------------------ข้อมูลเลขที่เอกสาร----------------------
            myStr = "Select * From Docno "
            With myCmd
                .CommandType = CommandType.Text
                .CommandText = myStr
                .Connection = myConn
                mySqldr = .ExecuteReader
            End With
            mySqldr.Read()
            If mySqldr.HasRows = True Then
                TxtSaledocrun.Value = mySqldr.Item("Saledocrun")
            End If
            mySqldr.Close()
            '----------------------ข้อมูลเลขที่เอกสาร----------------------

            myConn.Close()
        Catch ex As Exception
            ' Controls filled before the failure keep their new values, and the rest keep their
            ' designer values.
            MessageBox.Show(mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            myConn.Close()
        End Try
    End Sub

    Private Sub Frm_company_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter and Down move focus forward with Tab, Up sends Shift+Tab to move back, F2 saves
        ' and F9 closes the form.
        If e.KeyCode = Keys.Enter Then
            SendKeys.SendWait("{Tab}")
        ElseIf e.KeyCode = Keys.Down Then
            SendKeys.SendWait("{Tab}")
        ElseIf e.KeyCode = Keys.Up Then
            SendKeys.SendWait("+{Tab}")
        ElseIf e.KeyCode = Keys.F2 Then
            SaveData()
        ElseIf e.KeyCode = Keys.F9 Then
            Me.Close()
        End If
    End Sub

    Private Sub Frm_company_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Marks the Enter character as handled so it isn't passed on to the focused control after
        ' KeyDown has already moved focus.
        If e.KeyChar = ChrW(Keys.Return) Then e.Handled = True
    End Sub

    Private Sub ToolStripExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripExit.Click
        Me.Close()
    End Sub

    Private Sub ToolStripSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripSave.Click
        SaveData()
    End Sub

    Private Sub SaveData()
        ' The form closes only when the save is done; after No or a failure the edits stay.
        If AddData() Then Me.Close()
    End Sub

    Private Function AddData() As Boolean
        ' Leaving here returns the default False, so SaveData keeps the form open.
        If MessageBox.Show(mAddMsg, "Message", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Function
        End If
        '------------Select Database Type------(0-ACCESS,1-SQL Server,2-MySQL)--------
        Select Case myDatabasetype
            Case DatabaseType.MicrosoftAccess
                myConn = New OleDb.OleDbConnection
                myCmd = New OleDb.OleDbCommand
            Case DatabaseType.Mssql
                myConn = New SqlClient.SqlConnection
                myCmd = New SqlClient.SqlCommand
            Case DatabaseType.Mysql
                myConn = New MySql.Data.MySqlClient.MySqlConnection
                myCmd = New MySql.Data.MySqlClient.MySqlCommand
        End Select
        Dim myStr As String = ""
        Try
            With myConn
                If .State = ConnectionState.Open Then .Close()
                .ConnectionString = myStrConn
                .Open()
            End With
            ' Both updates share this transaction, so Company and Docno either change together or,
            ' after a rollback, not at all.
            myTr = myConn.BeginTransaction(IsolationLevel.ReadCommitted)


            '----------------------ข้อมูลเริ่มต้นระบบ----------------------
            myStr = "Update Company Set "
            myStr &= "Companyname=@Companyname,"
            myStr &= "Companyshortname=@Companyshortname,"
            myStr &= "Companyaddr1=@Companyaddr1,"
            myStr &= "Companyaddr2=@Companyaddr2,"
            myStr &= "Companytel=@Companytel,"
            myStr &= "Companyfax=@Companyfax,"
            myStr &= "Companymail=@Companymail,"
            myStr &= "Companyweb=@Companyweb,"
            myStr &= "Companytax=@Companytax,"
            myStr &= "Companyreg=@Companyreg,"
            myStr &= "Settax=@Settax,"
            ' Taxrate is written into the text itself, so a value of 7 gives Taxrate=7; with no
            ' Where clause, the statement updates every row of Company.
            myStr &= "Taxrate=" & TxtTaxrate.Value & " "
            'แปลงค่าให้สามารถประมวณผลได้สำหรับ mysql
            If myDatabasetype = DatabaseType.Mysql Then
                ' For MySQL, each backslash in the statement text is replaced by three before it
                ' runs.
                myStr = Replace(myStr, "\", "\\\")
            End If
            With myCmd
                .CommandType = CommandType.Text
                .CommandText = myStr
                .Connection = myConn
                .Transaction = myTr
                .Parameters.Clear()
                ' OleDb binds placeholders by position, so these calls must follow the same order
                ' as the Set list above.
                .Parameters.AddWithValue("@Companyname", TxtCompanyname.Text)
                .Parameters.AddWithValue("@Companyshortname", TxtCompanyshortname.Text)
                .Parameters.AddWithValue("@Companyaddr1", TxtCompanyaddr1.Text)
                .Parameters.AddWithValue("@Companyaddr2", TxtCompanyaddr2.Text)
                .Parameters.AddWithValue("@Companytel", TxtCompanytel.Text)
                .Parameters.AddWithValue("@Companyfax", TxtCompanyfax.Text)
                .Parameters.AddWithValue("@Companymail", TxtCompanymail.Text)
                .Parameters.AddWithValue("@Companyweb", TxtCompanyweb.Text)
                .Parameters.AddWithValue("@Companytax", TxtCompanytax.Text)
                .Parameters.AddWithValue("@Companyreg", TxtCompanyreg.Text)
                ' Only the first character of the combo text is stored, so an item "1 ..." saves
                ' "1".
                .Parameters.AddWithValue("@Settax", Mid(ComboSettax.Text, 1, 1))
                .ExecuteNonQuery()
            End With
            '----------------------ข้อมูลเริ่มต้นระบบ----------------------


            '----------------------ข้อมูลเลขที่เอกสาร----------------------
            myStr = "Update Docno Set "
            ' The run number goes into the text directly, and every row of Docno is updated.
            myStr &= "Saledocrun=" & TxtSaledocrun.Value & " "
            With myCmd
                .CommandType = CommandType.Text
                .CommandText = myStr
                .Connection = myConn
                .Transaction = myTr
                .Parameters.Clear()
                .ExecuteNonQuery()
            End With
            '----------------------ข้อมูลเลขที่เอกสาร----------------------

            myTr.Commit()
            ' These shared values are updated only after the commit succeeds, so a failed save
            ' leaves them as they were.
            myCompanyName = TxtCompanyname.Text
            myCompanySName = TxtCompanyshortname.Text
            myCompanyAddr1 = TxtCompanyaddr1.Text
            myCompanyAddr2 = TxtCompanyaddr2.Text
            myCompanyTel = TxtCompanytel.Text
            myCompanyFax = TxtCompanyfax.Text
            myCompanyMail = TxtCompanymail.Text
            myCompanyWeb = TxtCompanyweb.Text
            myCompanyTax = TxtCompanytax.Text
            myCompanyReg = TxtCompanyreg.Text
            mySetTax = Mid(ComboSettax.Text, 1, 1)
            myTaxrate = TxtTaxrate.Value
            AddData = True

            myConn.Close()
        Catch ex As Exception
            MessageBox.Show(mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Try
                ' An error from the rollback itself is ignored, so the user sees only the original
                ' error.
                myTr.Rollback()
            Catch
            End Try
        Finally
            ' Runs on success and on failure, so the connection is closed whichever way the Try
            ' ends.
            myConn.Close()
        End Try

    End Function

End Class
