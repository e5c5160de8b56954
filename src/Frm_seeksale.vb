' Implements a sale-header lookup form: the user picks one of four search modes by radio button,
' and SeekData builds a SELECT over the Salehead table for the configured database engine. It
' fills the grid with the results. The date mode places both date bounds straight into the SQL
' text, while the name, document-number and phone/fax modes bind the typed text as a
' contains-match parameter. Double-clicking a row stores its Docno in the shared
' myFormParameterStrA and closes the form, so that value is empty on close unless a row was
' chosen.
Imports System.Data.OleDb
Imports MySql.Data

Public Class Frm_seeksale
    Dim mErrorMsg As String = "ไม่สามารถจัดการข้อมูล เนื่องจาก "
    ''' <summary>
    ''' Clears the shared result first, so an earlier value cannot survive when the form closes
    ''' without a selection; mySeekauto set to "Y" runs the search right away with the default date
    ''' range of today.
    ''' </summary>
    Private Sub Frm_seeksale_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ClearText()
        myFormParameterStrA = ""
        If mySeekauto = "Y" Then
            SeekData()
        End If
    End Sub

    Private Sub ToolStripExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripExit.Click
        Me.Close()
    End Sub

    Private Sub BtnSeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSeek.Click
        Call SeekData()
    End Sub

    ''' <summary>
    ''' Creates the connection and adapter types that match myDatabasetype. mSeekCount records how
    ''' many placeholders the chosen mode put in the SQL, so exactly that many parameters get bound.
    ''' </summary>
    Private Sub SeekData()
        Select Case myDatabasetype
            Case DatabaseType.MicrosoftAccess
                myConn = New OleDbConnection
                myCmd = New OleDbCommand
            Case DatabaseType.Mssql
                myConn = New SqlClient.SqlConnection
                myCmd = New SqlClient.SqlCommand
            Case DatabaseType.Mysql
                myConn = New MySqlClient.MySqlConnection
                myCmd = New MySqlClient.MySqlCommand
        End Select
        Dim mStr As String = ""
        ' Wraps the input for a contains match, so "081" becomes "%081%"; empty input gives "%%",
        ' which matches every non-null value.
        Dim mSeek As String = "%" + TxtSeek.Text + "%"
        Dim mSeekCount As Integer = 0
        Dim mMark1 As String = "@Seek1"
        Dim mMark2 As String = "@Seek2"
        ' OleDb binds parameters by position with "?", so for Access the AddWithValue order below
        ' must follow placeholder order in the SQL.
        If myDatabasetype = DatabaseType.MicrosoftAccess Then
            mMark1 = "?"
            mMark2 = "?"
        End If
        If RadioButton1.Checked = True Then
            ' The date mode embeds SeekDate's text for both pickers instead of using parameters,
            ' which leaves mSeekCount at 0.
            mStr = " Select * From Salehead Where Days Between " + SeekDate(TxtBeginday.DateTime) + " "
            mStr += " And " + SeekDate(TxtEndday.DateTime) + " Order By Days,Docno"
        End If
        If RadioButton2.Checked = True Then
            mStr = "Select * From Salehead Where Arname Like " + mMark1 + " Order By Days,Docno"
            mSeekCount = 1
        End If
        If RadioButton3.Checked = True Then
            mStr = "Select * From Salehead Where Docno Like " + mMark1 + " Order By Days,Docno"
            mSeekCount = 1
        End If
        If RadioButton4.Checked = True Then
            mStr = "Select * From Salehead Where (Artel Like " + mMark1 + " Or Arfax Like " + mMark2 + " ) "
            mStr += "  Order By Days,Docno"
            mSeekCount = 2
        End If
        Try
            With myConn
                ' myConn is shared, so any connection still open is closed before its connection
                ' string is replaced.
                If .State = ConnectionState.Open Then .Close()
                .ConnectionString = myStrConn
                .Open()
            End With
            ' Declared as Object so one late-bound Parameters.AddWithValue call works for all
            ' three provider command types.
            Dim mSeekCmd As Object = Nothing
            Select Case myDatabasetype
                Case DatabaseType.MicrosoftAccess
                    myAdapter = New OleDbDataAdapter
                    mSeekCmd = New OleDbCommand(mStr, myConn)
                Case DatabaseType.Mssql
                    myAdapter = New SqlClient.SqlDataAdapter
                    mSeekCmd = New SqlClient.SqlCommand(mStr, myConn)
                Case DatabaseType.Mysql
                    myAdapter = New MySqlClient.MySqlDataAdapter
                    mSeekCmd = New MySqlClient.MySqlCommand(mStr, myConn)
            End Select
            If mSeekCmd IsNot Nothing Then
                If mSeekCount >= 1 Then mSeekCmd.Parameters.AddWithValue(mMark1, mSeek)
                ' In the phone/fax mode the same pattern goes into both placeholders, so a row
                ' matches when either column contains the text.
                If mSeekCount >= 2 Then mSeekCmd.Parameters.AddWithValue(mMark2, mSeek)
                myAdapter.SelectCommand = mSeekCmd
            End If
            Dim myDs As DataSet = New DataSet
            myAdapter.Fill(myDs, "Salehead")
            GridControl.DataSource = myDs.Tables("Salehead")
            myConn.Close()
        Catch ex As Exception
            ' Any connection or query error is shown after the fixed prefix in mErrorMsg, and the
            ' grid keeps its earlier data.
            MessageBox.Show(mErrorMsg + ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            myConn.Close()
        End Try
    End Sub

    Private Sub ToolStripClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripClear.Click
        Call ClearText()
    End Sub

    ''' <summary>
    ''' Returns the form to the date mode with both bounds set to now. Checking RadioButton1 also
    ''' raises its CheckedChanged handler if it was not checked already.
    ''' </summary>
    Private Sub ClearText()
        TxtSeek.Text = ""
        TxtSeek.Visible = False
        TxtBeginday.Visible = True
        TxtEndday.Visible = True
        TxtBeginday.DateTime = Date.Now
        TxtEndday.DateTime = Date.Now
        LbBeginday.Visible = True
        LbEndday.Visible = True
        RadioButton1.Checked = True
        TxtSeek.Focus()
    End Sub

    ''' <summary>
    ''' A double-click on an empty grid still closes the form, but leaves myFormParameterStrA empty.
    ''' </summary>
    Private Sub GridView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView.DoubleClick
        If GridView.RowCount > 0 Then
            myFormParameterStrA = GridView.GetFocusedRowCellValue("Docno")
        End If
        Me.Close()
    End Sub

    Private Sub Frm_seeksale_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter and Down move focus forward and Up moves it back by sending Tab or Shift+Tab; F4
        ' clears, F7 searches and F9 closes.
        If e.KeyCode = Keys.Enter Then
            System.Windows.Forms.SendKeys.SendWait("{Tab}")
        ElseIf e.KeyCode = Keys.Down Then
            System.Windows.Forms.SendKeys.SendWait("{Tab}")
        ElseIf e.KeyCode = Keys.Up Then
            System.Windows.Forms.SendKeys.SendWait("+{Tab}")
        ElseIf e.KeyCode = Keys.F4 Then
            Call ClearText()
        ElseIf e.KeyCode = Keys.F7 Then
            Call SeekData()
        ElseIf e.KeyCode = Keys.F9 Then
            Me.Close()
        End If
    End Sub

    Private Sub Frm_seeksale_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Marks the Enter character as handled, because KeyDown has already turned Enter into a
        ' Tab.
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
        End If
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        TxtSeek.Visible = False
        TxtBeginday.Visible = True
        TxtEndday.Visible = True
        LbBeginday.Visible = True
        LbEndday.Visible = True
    End Sub

    ''' <summary>
    ''' The three text modes share this layout, and each blanks the search box when it is selected.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        TxtSeek.Visible = True
        TxtSeek.Text = ""
        TxtBeginday.Visible = False
        TxtEndday.Visible = False
        LbBeginday.Visible = False
        LbEndday.Visible = False
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        TxtSeek.Visible = True
        TxtSeek.Text = ""
        TxtBeginday.Visible = False
        TxtEndday.Visible = False
        LbBeginday.Visible = False
        LbEndday.Visible = False
    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        TxtSeek.Visible = True
        TxtSeek.Text = ""
        TxtBeginday.Visible = False
        TxtEndday.Visible = False
        LbBeginday.Visible = False
        LbEndday.Visible = False
    End Sub

End Class
