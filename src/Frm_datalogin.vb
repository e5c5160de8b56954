Public Class Frm_datalogin
    Dim mErrorMsg As String = "ไม่สามารถจัดการข้อมูล เนื่องจาก "
    Dim mAddMsg As String = "ต้องการบันทึกข้อมูลนี้หรือไม่ ? "
    ''' <summary>
    ''' The same path TimerLogin_Tick of Frm_freebill reads.
    ''' </summary>
    Dim mDtpath As String = Application.StartupPath & "\DatabaseOption.txt"

    Private Sub Frm_datalogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboDatabasetype.SelectedIndex = 0
        ComboReadwrite.SelectedIndex = 1
        ComboAuthentication.SelectedIndex = 0

        If System.IO.File.Exists(mDtpath) = False Then
            Exit Sub
        End If

        Try
            ' The lines are read as TimerLogin_Tick reads them: type, Access file, server,
            ' database, user, password, read/write ("0" read only, anything else read and write)
            ' and authentication ("S" SQL Server, anything else Windows).
            Dim myLines() As String = System.IO.File.ReadAllLines(mDtpath)
            If myLines.Length > 0 Then
                If myLines(0) = "0" Or myLines(0) = "1" Or myLines(0) = "2" Then
                    ComboDatabasetype.SelectedIndex = CInt(myLines(0))
                End If
            End If
            If myLines.Length > 1 Then TxtDataname.Text = myLines(1)
            If myLines.Length > 2 Then TxtServer.Text = myLines(2)
            If myLines.Length > 3 Then TxtDatabase.Text = myLines(3)
            If myLines.Length > 4 Then TxtUser.Text = myLines(4)
            If myLines.Length > 5 Then TxtPassword.Text = myLines(5)
            If myLines.Length > 6 Then
                If myLines(6) = "0" Then
                    ComboReadwrite.SelectedIndex = 0
                Else
                    ComboReadwrite.SelectedIndex = 1
                End If
            End If
            If myLines.Length > 7 Then
                If myLines(7) = "S" Then
                    ComboAuthentication.SelectedIndex = 0
                Else
                    ComboAuthentication.SelectedIndex = 1
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub Frm_datalogin_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            SaveData()
        ElseIf e.KeyCode = Keys.F9 Then
            Me.Close()
        End If
    End Sub

    Private Sub ToolStripExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripExit.Click
        Me.Close()
    End Sub

    Private Sub ToolStripSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripSave.Click
        SaveData()
    End Sub

    Private Sub SaveData()
        ' Answering No leaves the file unchanged and the form open.
        If MessageBox.Show(mAddMsg, "Message", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Try
            ' Eight lines in the order TimerLogin_Tick reads them. The first character of each
            ' list item is the code written to the file.
            System.IO.File.WriteAllLines(mDtpath, New String() { _
                Mid(ComboDatabasetype.Text, 1, 1), _
                TxtDataname.Text, _
                TxtServer.Text, _
                TxtDatabase.Text, _
                TxtUser.Text, _
                TxtPassword.Text, _
                Mid(ComboReadwrite.Text, 1, 1), _
                Mid(ComboAuthentication.Text, 1, 1)})
        Catch ex As Exception
            MessageBox.Show(mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        ' The main window connects again with the new file: its TimerLogin ticks after two seconds
        ' and sets the status line, and the company settings when the connection succeeds.
        Dim myForm As Form = Application.OpenForms("Frm_freebill")
        If Not myForm Is Nothing Then
            CType(myForm, Frm_freebill).TimerLogin.Enabled = True
        End If
        Me.Close()
    End Sub

End Class
