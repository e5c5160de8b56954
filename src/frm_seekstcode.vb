' Looks up Stcode records and lets the user choose one. Each search matches the search text as a
' substring of either the description or the code, depending on the selected radio button, and
' shows the results in a grid. The shared connection and adapter are rebuilt on every search for
' the configured database type. Load clears myFormParameterStrA, and double-clicking a row stores
' that row's Stcode there. A caller that reads it after the form closes therefore gets an empty
' string when nothing was picked. When mySeekauto is "Y", a search runs as soon as the form loads.
Imports System.Data.OleDb
Public Class Frm_seekstcode

    Private mErrorMsg As String = "ไม่สามารถจัดการข้อมูล เนื่องจาก "

    Private Sub Frm_seekstcode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ClearText()
        ' Resetting here keeps a code chosen on an earlier visit from being returned after the
        ' form is closed without a selection.
        myModule.myFormParameterStrA = ""
        If mySeekauto = "Y" Then
            SeekData()
        End If
    End Sub
    Private Sub ToolStripExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripExit.Click
        Me.Close()
    End Sub
    Private Sub BtnSeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSeek.Click
        SeekData()
    End Sub
    Private Sub SeekData()
        Select Case myDatabasetype
            Case DatabaseType.MicrosoftAccess
                myConn = New OleDbConnection
            Case DatabaseType.Mssql
                myConn = New SqlClient.SqlConnection
            Case DatabaseType.Mysql
                myConn = New MySql.Data.MySqlClient.MySqlConnection
        End Select
        ' mySQL stays empty if neither radio button is checked; ClearText checks RadioButton1 on
        ' load so one is normally set.
        Dim mySQL As String = ""
        If RadioButton1.Checked = True Then
            ' The single ? placeholder is filled by the one parameter added later; OleDb binds by
            ' position, so the parameter's name is not used there.
            mySQL = "Select * From Stcode Where Stdes Like ?  "
            mySQL &= "Order By Stcode"
        End If
        If RadioButton2.Checked = True Then
            mySQL = "Select * From Stcode Where Stcode Like ?  "
            mySQL &= "Order By Stcode"
        End If
        Try
            With myConn
                If .State = ConnectionState.Open Then .Close()
                .ConnectionString = myStrConn
                .Open()
            End With
            Dim myCmd As Object = Nothing
            Select Case myDatabasetype
                Case DatabaseType.MicrosoftAccess
                    myAdapter = New OleDbDataAdapter
                    myCmd = New OleDbCommand(mySQL, myConn)
                Case DatabaseType.Mssql
                    myAdapter = New SqlClient.SqlDataAdapter
                    myCmd = New SqlClient.SqlCommand(mySQL, myConn)
                Case DatabaseType.Mysql
                    myAdapter = New MySql.Data.MySqlClient.MySqlDataAdapter
                    myCmd = New MySql.Data.MySqlClient.MySqlCommand(mySQL, myConn)
            End Select
            ' The wildcards make this a contains match. For example, "AB" becomes "%AB%" and
            ' matches "XABY". An empty box gives "%%", which matches every non-null value.
            myCmd.Parameters.AddWithValue("@Seek", "%" & TxtSeek.Text & "%")
            myAdapter.SelectCommand = myCmd
            Dim myDs As New DataSet
            myAdapter.Fill(myDs, "Stcode")
            ' The table name must match the one passed to Fill, or this lookup returns Nothing.
            GridControl.DataSource = myDs.Tables("Stcode")
            myConn.Close()
        Catch ex As Exception
            MessageBox.Show(mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Closing here too keeps a failed open or fill from leaving the shared connection
            ' open.
            myConn.Close()
        End Try
    End Sub
    Private Sub ToolStripClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripClear.Click
        ClearText()
    End Sub
    Private Sub ClearText()
        TxtSeek.Text = ""
        RadioButton1.Checked = True
        TxtSeek.Focus()
    End Sub
    Private Sub GridView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView.DoubleClick
        ' With an empty grid no value is stored, but the form still closes, so the caller sees the
        ' empty string set on load.
        If GridView.RowCount > 0 Then
            myFormParameterStrA = GridView.GetFocusedRowCellValue("Stcode")
        End If
        Me.Close()
    End Sub
    Private Sub Frm_seekstcode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.SendWait("{Tab}")
        ElseIf e.KeyCode = Keys.Down Then
            SendKeys.SendWait("{Tab}")
        ElseIf e.KeyCode = Keys.Up Then
            SendKeys.SendWait("+{Tab}")
        End If
        If e.KeyCode = Keys.F4 Then
            ClearText()
        End If
        If e.KeyCode = Keys.F7 Then
            SeekData()
        End If
        If e.KeyCode = Keys.F9 Then
            Me.Close()
        End If
    End Sub
    Private Sub Frm_seekstcode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Swallowing the Return character stops the Enter key, already turned into a Tab in
        ' KeyDown, from being processed a second time.
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True
        End If
    End Sub

    Private Sub ComboStgroupcode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SeekData()
    End Sub

End Class
