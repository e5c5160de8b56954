' A lookup dialog that searches the Arcode table and shows the matching rows in a grid.
' Double-clicking a row stores its Arcode in the shared myFormParameterStrA and closes the form,
' so the caller reads that value once the dialog is gone. Loading the form clears the search and
' resets that value, and runs a search straight away when mySeekauto is "Y". SeekData picks the
' connection, adapter and command classes from myDatabasetype and reuses the shared myConn and
' myAdapter.
Imports System.Data.OleDb
Public Class Frm_seekarcode
    Private mErrorMsg As String = "ไม่สามารถจัดการข้อมูล เนื่องจาก "

    Private Sub Frm_seekarcode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ClearText()
        ' Reset so that closing without picking a row leaves the caller an empty result.
        myFormParameterStrA = ""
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
    Sub SeekData()
        Select Case myDatabasetype
            Case DatabaseType.MicrosoftAccess
                myConn = New OleDbConnection()
            Case DatabaseType.Mssql
                myConn = New SqlClient.SqlConnection()
            Case DatabaseType.Mysql
                myConn = New MySql.Data.MySqlClient.MySqlConnection()
        End Select
        Dim strDATA As String = ""
        ' RadioButton1 searches by Arname and RadioButton2 by Arcode, and both sort by Arcode.
        If RadioButton1.Checked = True Then
            strDATA = "Select * From Arcode Where Arname Like ?  "
            strDATA = strDATA & "Order By Arcode"
        End If

        If RadioButton2.Checked = True Then
            strDATA = "Select * From Arcode Where Arcode Like ?  "
            strDATA = strDATA & "Order By Arcode"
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
                    myAdapter = New OleDbDataAdapter()
                    myCmd = New OleDbCommand(strDATA, myConn)
                Case DatabaseType.Mssql
                    myAdapter = New SqlClient.SqlDataAdapter()
                    myCmd = New SqlClient.SqlCommand(strDATA, myConn)
                Case DatabaseType.Mysql
                    myAdapter = New MySql.Data.MySqlClient.MySqlDataAdapter()
                    myCmd = New MySql.Data.MySqlClient.MySqlCommand(strDATA, myConn)
            End Select
            ' The text is wrapped in % signs so Like matches it anywhere in the column; for
            ' example, "10" finds both "A105" and "X10".
            myCmd.Parameters.AddWithValue("@seek", "%" & Me.TxtSeek.Text & "%")
            myAdapter.SelectCommand = myCmd
            Dim myDS As DataSet = New DataSet
            ' Fill runs the query and stores the rows in a table named Arcode, which the next step
            ' reads by that name.
            myAdapter.Fill(myDS, "Arcode")

            Me.GridControl.DataSource = myDS.Tables("Arcode")
            myConn.Close()

        Catch ex As Exception
            MessageBox.Show(mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            myConn.Close()
        End Try
    End Sub

    Private Sub ToolStripClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripClear.Click
        ClearText()
    End Sub
    Private Sub ClearText()
        Me.TxtSeek.Text = ""
        RadioButton1.Checked = True
        TxtSeek.Focus()
    End Sub
    Private Sub GridView_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView.DoubleClick
        ' An empty grid closes the form without setting a value.
        If GridView.RowCount > 0 Then
            myFormParameterStrA = Me.GridView.GetFocusedRowCellValue("Arcode")
        End If
        Me.Close()
    End Sub
    Private Sub Frm_seekarcode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter and Down move focus forward and Up moves it back by sending Tab or Shift+Tab. F4
        ' clears, F7 searches and F9 closes.
        If e.KeyCode = Keys.Enter Then
            SendKeys.SendWait("{Tab}")
        ElseIf e.KeyCode = Keys.Down Then
            SendKeys.SendWait("{Tab}")
        ElseIf e.KeyCode = Keys.Up Then
            SendKeys.SendWait("+{Tab}")
        End If
        If e.KeyCode = Keys.F4 Then Call ClearText()
        If e.KeyCode = Keys.F7 Then Call SeekData()

        If e.KeyCode = Keys.F9 Then Me.Close()
    End Sub

    Private Sub Frm_seekarcode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' KeyDown has already turned Enter into a Tab, so this keeps the Return character from
        ' reaching the focused control as well.
        If (e.KeyChar = ChrW(Keys.Return)) Then
            e.Handled = True 'การกำหนดให้เป็น True คือการยกเลิกการทำงานของปุ่มที่กด
        End If

    End Sub

    Private Sub ComboArgroupcode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SeekData()
    End Sub
End Class
