' Serves as the main menu window of a billing program. On load it fills shared company and
' settings globals with defaults, then a one-shot timer reads a database option text file, builds
' a connection string for Access, SQL Server or MySQL, and test-opens it. On success it reloads
' company settings from the Company table. The first letter of the status label ("N" or "C")
' records whether that test succeeded, and the tiles that open data forms check it to refuse entry
' while unconnected. The other tiles open helper forms through CheckForm, launch the web site or
' the help PDF, or toggle music playback.
Imports System.IO
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Public Class Frm_freebill

    ''' <summary>
    ''' Prefix that ShowCompany and the help tile put in front of an exception message.
    ''' </summary>
    Dim mErrorMsg As String = "ไม่สามารถจัดการข้อมูล เนื่องจาก "
    ''' <summary>
    ''' Shown when the connection test fails and when a data tile is clicked while the status label
    ''' starts with "N".
    ''' </summary>
    Dim mConnectMsg As String = "ไม่สามารถติดต่อกับฐานข้อมูล โปรดตรวจสอบ ! "
    ''' <summary>
    ''' True means the next click on the music tile starts playback, and False means it stops
    ''' playback.
    ''' </summary>
    Dim mPlaysong As Boolean = True

    ''' <summary>
    ''' Defaults go into the shared globals first, so other forms have values even if the database
    ''' never connects. ShowCompany overwrites the company fields, tax setting and tax rate only
    ''' after a successful connection.
    ''' </summary>
    Private Sub Frm_freebill_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        myCompanyName = "Example Software Co., Ltd."
        myCompanySName = "ES"
        myCompanyAddr1 = "เลขที่ 1/1 หมู่ 1 ตำบล ตัวอย่าง"
        myCompanyAddr2 = "อำเภอ เมือง จังหวัดตัวอย่าง 10000"
        myCompanyTel = "000-000001"
        myCompanyFax = "000-000002"
        myCompanyMail = "info@vendor.example"
        myCompanyWeb = "http://www.vendor.example"
        myCompanyTax = "0 00 0 00000 0"
        myCompanyReg = "0000000000000"
        myTaxrate = 7
        myRunDoc = "Y"
        myRunDigit = "5"
        myDatebegin = #1/1/2024#
        myClearText = "N"
        myFormcolor = "1"
        mySeekauto = "Y"
        myLogclear = 15
        myUserCode = "001"
        myUserName = "Admin"
        myMaincurrency = "BAHT"
        mySubcurrency = "SATANG"

        ' Starts in the unconnected state. The leading "N" of LabelStatus is what the data tile
        ' handlers test before opening their forms.
        PictureBoxOff.Visible = True
        PictureBoxOn.Visible = False
        LabelStatus.Text = "N : No connect database"

        myReportPath = Application.StartupPath & "\Reports"

        ' The connection attempt waits 2000 ms in the timer, so Load returns and the form is shown
        ' before the file read and Open run.
        TimerLogin.Interval = 2000
        TimerLogin.Enabled = True

        ' Any navigation error is swallowed, so Load always completes.
        Try
            WebBrowser.Navigate("http://www.vendor.example")
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Reads the option file, builds myStrConn and myDatabasetype, and test-opens a connection. The
    ''' timer is disabled first, so one enabling produces exactly one attempt.
    ''' </summary>
    Private Sub TimerLogin_Tick(sender As System.Object, e As System.EventArgs) Handles TimerLogin.Tick

        Dim myServer As String = ""
        Dim myDataname As String = ""
        Dim myUser As String = ""
        Dim myPassword As String = ""
        ' The file is read by line index: 0 is the type code, 1 the data name, 2 the server, 3 the
        ' database, 4 the user, 5 the password, 6 a read/write flag and 7 the authentication mode.
        ' Lines after index 7 are ignored, and absent lines keep the defaults above (empty
        ' strings, authentication "S").
        Dim myDtpath As String = Application.StartupPath & "\DatabaseOption.txt"
        Dim myAuthentication As String = "S"
        Dim myReadwrite As String = ""
        Dim cntLine As Integer
        Dim myDatabase As String = ""

        TimerLogin.Enabled = False

        ' Without the option file the method returns silently: no message is shown, and the status
        ' stays "N" from Load.
        If File.Exists(myDtpath) = False Then
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        Dim myFile As StreamReader = File.OpenText(myDtpath)
        Try
            cntLine = 0
            Dim myline As String = myFile.ReadLine()
            Do Until myline Is Nothing
                ' A type code other than "0", "1" or "2" leaves myDatabasetype unchanged, so the
                ' branches below use whatever value it already held.
                If cntLine = 0 Then
                    If myline = "0" Then
                        myDatabasetype = DatabaseType.MicrosoftAccess
                    End If
                    If myline = "1" Then
                        myDatabasetype = DatabaseType.Mssql
                    End If
                    If myline = "2" Then
                        myDatabasetype = DatabaseType.Mysql
                    End If
                End If
                If cntLine = 1 Then
                    myDataname = myline
                End If
                If cntLine = 2 Then
                    myServer = myline
                End If
                If cntLine = 3 Then
                    myDatabase = myline
                End If
                If cntLine = 4 Then
                    myUser = myline
                End If
                If cntLine = 5 Then
                    myPassword = myline
                End If
                If cntLine = 6 Then
                    If myline = "0" Then
                        myReadwrite = 0
                    Else
                        myReadwrite = 1
                    End If
                End If
                If cntLine = 7 Then
                    myAuthentication = myline
                End If
                myline = myFile.ReadLine()
                cntLine = cntLine + 1
            Loop
            myFile.Close()

        Finally
            ' Runs even if ReadLine throws, so the reader is released on every path out of the
            ' loop.
            If Not myFile Is Nothing Then
                myFile.Dispose()
            End If
        End Try

        myReadwrite = "1"

        If myReadwrite = "0" Then
            Cursor.Current = Cursors.Default
            Exit Sub
        End If

        If myDatabasetype = DatabaseType.MicrosoftAccess Then
            myDataname = Application.StartupPath & "\Data\ZendaVio.mdb"
            myStrConn = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & myDataname
        End If
        If myDatabasetype = DatabaseType.Mssql Then
            ' With "S" authentication, cno becomes 1 when the server value starts with a digit or
            ' has ":" as its fifth character. For example, a server starting with "1" produces
            ' "Data Source=<server>,1433;Network Library=DBMSSOCN;" with port 1433 and the TCP
            ' library. Any other server value gets the plain form with Persist Security Info.
            If myAuthentication = "S" Then
                Dim cno As Integer = 0
                Dim cni As Integer = 0
                For cni = 0 To 9
                    If Mid(myServer, 1, 1) = CStr(cni) Then cno = 1
                Next
                If Mid(myServer, 5, 1) = ":" Then cno = 1
                If cno = 0 Then
                    myStrConn = "Data Source=" & myServer & ";Initial Catalog=" & myDatabase & ";"
                    myStrConn = myStrConn & "Persist Security Info=True;User ID=" & myUser & ";Password=" & myPassword
                Else
                    myStrConn = "Data Source=" & myServer & ",1433;Network Library=DBMSSOCN;"
                    myStrConn = myStrConn & "Initial Catalog=" & myDatabase & ";User ID=" & myUser & ";Password=" & myPassword & ";"
                End If
            Else
                myStrConn = "Data Source=" & myServer & ";"
                myStrConn = myStrConn & "Initial Catalog=" & myDatabase & ";"
                myStrConn = myStrConn & "integrated Security=SSPI;"
                myStrConn = myStrConn & "Persist Security info=False;"
                myStrConn = myStrConn & "Trusted_Connection=Yes;"
            End If
        End If
        If myDatabasetype = DatabaseType.Mysql Then
            ' MySQL always connects on fixed port 3306.
            myStrConn = "Server=" & myServer & ";Port=3306;Database=" & myDatabase & ";"
            myStrConn = myStrConn & "Uid=" & myUser & ";Pwd=" & myPassword & ";"
        End If

        ' The connection is opened and closed immediately only to prove it is reachable. The
        ' shared myConn is replaced again inside ShowCompany.
        Try
            Select Case myDatabasetype
                Case DatabaseType.MicrosoftAccess
                    myConn = New OleDbConnection
                Case DatabaseType.Mssql
                    myConn = New SqlConnection
                Case DatabaseType.Mysql
                    myConn = New MySql.Data.MySqlClient.MySqlConnection
            End Select

            With myConn
                ' ADO.NET refuses a ConnectionString change while the connection is open, so it is
                ' closed first.
                If .State = ConnectionState.Open Then .Close()
                .ConnectionString = myStrConn
                .Open()
            End With

            myConn.Close()

            PictureBoxOff.Visible = False
            PictureBoxOn.Visible = True

            ' Text after "C :" tells the user which provider and target answered. Only the leading
            ' letter matters to the tile handlers.
            If myDatabasetype = DatabaseType.MicrosoftAccess Then
                LabelStatus.Text = "C : Connect status : Access Database [ " & myDataname & " ]"
            End If
            If myDatabasetype = DatabaseType.Mssql Then
                LabelStatus.Text = "C : Connect status : SQL Server [ Server Name : " & myServer & " ]  [ Database Name : " & myDatabase & " ]"
            End If
            If myDatabasetype = DatabaseType.Mysql Then
                LabelStatus.Text = "C : Connect status : MySQL [ Server Name : " & myServer & " ]  [ Database Name : " & myDatabase & " ]"
            End If

            Cursor.Current = Cursors.Default
            ' ShowCompany is reached only after the test Open succeeds, so it can rely on
            ' myStrConn being usable at that moment.
            ShowCompany()

        Catch
            ' A failure creating or opening the connection resets the icons and label to the "N"
            ' state. The exception detail is dropped and only mConnectMsg is shown.
            PictureBoxOff.Visible = True
            PictureBoxOn.Visible = False
            LabelStatus.Text = "N : No connect database"
            MessageBox.Show(mConnectMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Creates a fresh connection and command for the provider chosen in TimerLogin_Tick, stored in
    ''' the shared myConn and myCmd, and reuses the shared myStrConn. It then copies the Company row
    ''' into the company globals and tax settings.
    ''' </summary>
    Private Sub ShowCompany()

        Dim mysql As String

        Select Case myDatabasetype
            Case DatabaseType.MicrosoftAccess
                myConn = New OleDbConnection
                myCmd = New OleDbCommand
            Case DatabaseType.Mssql
                myConn = New SqlConnection
                myCmd = New SqlCommand
            Case DatabaseType.Mysql
                myConn = New MySql.Data.MySqlClient.MySqlConnection
                myCmd = New MySql.Data.MySqlClient.MySqlCommand
        End Select

        mysql = ""

        Try

            With myConn
                If .State = ConnectionState.Open Then .Close()
                .ConnectionString = myStrConn
                .Open()
            End With

            '------------ company file ------------------
            mysql = "Select * From Company "
            With myCmd
                .CommandType = CommandType.Text
                .CommandText = mysql
                .Connection = myConn
                mySqldr = .ExecuteReader
            End With

            ' Only the first row is used. An empty table leaves HasRows False and keeps the
            ' defaults from Load. A column that fails conversion jumps to the Catch, and the
            ' fields assigned before it stay overwritten.
            mySqldr.Read()
            If mySqldr.HasRows = True Then
                myCompanyName = mySqldr.Item("Companyname")
                myCompanySName = mySqldr.Item("Companyshortname")
                myCompanyAddr1 = mySqldr.Item("Companyaddr1")
                myCompanyAddr2 = mySqldr.Item("Companyaddr2")
                myCompanyTel = mySqldr.Item("Companytel")
                myCompanyFax = mySqldr.Item("Companyfax")
                myCompanyMail = mySqldr.Item("Companymail")
                myCompanyWeb = mySqldr.Item("Companyweb")
                myCompanyTax = mySqldr.Item("Companytax")
                myCompanyReg = mySqldr.Item("Companyreg")
                mySetTax = mySqldr.Item("Settax")
                myTaxrate = mySqldr.Item("Taxrate")
            End If
            mySqldr.Close()
            myConn.Close()

        Catch ex As Exception
            ' On any error the connection is closed and the message is shown with the mErrorMsg
            ' prefix.
            MessageBox.Show(mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            myConn.Close()
            Exit Sub
        End Try

    End Sub

    Private Sub TileItemExit_ItemClick(sender As System.Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItemExit.ItemClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' The helper form tiles all follow one pattern: a new form instance is created and shown only
    ''' when CheckForm returns False for its name.
    ''' </summary>
    Private Sub TileItemCalc_ItemClick(sender As System.Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItemCalc.ItemClick
        Dim myCt As Boolean
        myCt = CheckForm("Frm_calculator")
        If myCt = False Then
            Dim myForm As New Frm_calculator()
            myForm.Show()
        End If
    End Sub

    Private Sub TileItemConnectDB_ItemClick(sender As System.Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItemConnectDB.ItemClick
        Dim myCt As Boolean
        myCt = CheckForm("Frm_datalogin")
        If myCt = False Then
            Dim myForm As New Frm_datalogin()
            myForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other tiles, About opens modally with ShowDialog, so the menu is blocked until it
    ''' closes.
    ''' </summary>
    Private Sub TileItemAbout_ItemClick(sender As System.Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItemAbout.ItemClick
        Dim myCt As Boolean
        myCt = CheckForm("Frm_about")
        If myCt = False Then
            Dim myForm As New Frm_about()
            myForm.ShowDialog()
        End If
    End Sub

    Private Sub TileItemWeb_ItemClick(sender As System.Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItemWeb.ItemClick
        System.Diagnostics.Process.Start("http://www.vendor.example")
    End Sub

    ''' <summary>
    ''' The first character of LabelStatus acts as the connection flag. "N" means the last attempt
    ''' failed or never ran, so the form is not opened.
    ''' </summary>
    Private Sub TileItemBill_ItemClick(sender As System.Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItemBill.ItemClick
        Dim myCt As Boolean
        If Mid(LabelStatus.Text, 1, 1) = "N" Then
            MessageBox.Show(mConnectMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        myCt = CheckForm("Frm_sale")
        If myCt = False Then
            Dim myForm As New Frm_sale()
            myForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' This handler is wired to TileItemCompany and opens Frm_company behind the same connection
    ''' guard.
    ''' </summary>
    Private Sub TileItemLogin_ItemClick(sender As System.Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItemCompany.ItemClick
        Dim myCt As Boolean
        If Mid(LabelStatus.Text, 1, 1) = "N" Then
            MessageBox.Show(mConnectMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        myCt = CheckForm("Frm_company")
        If myCt = False Then
            Dim myForm As New Frm_company()
            myForm.Show()
        End If
    End Sub

    Private Sub LabelLogo_Click(sender As System.Object, e As System.EventArgs) Handles LabelLogo.Click
        System.Diagnostics.Process.Start("http://www.vendor.example")
    End Sub

    Private Sub LabelWebsite_Click(sender As System.Object, e As System.EventArgs) Handles LabelWebsite.Click
        System.Diagnostics.Process.Start("http://www.vendor.example")
    End Sub

    Private Sub TileItemReport_ItemClick(sender As System.Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItemReport.ItemClick
        Dim myCt As Boolean
        If Mid(LabelStatus.Text, 1, 1) = "N" Then
            MessageBox.Show(mConnectMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        myCt = CheckForm("Frm_repsale")
        If myCt = False Then
            Dim myForm As New Frm_repsale()
            myForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' The PDF beside the executable opens through the shell's file association. A missing file or
    ''' no associated viewer throws, and the error is reported with the mErrorMsg prefix.
    ''' </summary>
    Private Sub TileItemHelp_ItemClick(sender As System.Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItemHelp.ItemClick

        Dim myProcess As Process
        Dim myPath As String

        Try
            myPath = Application.StartupPath & "\Helpprogram.pdf"
            myProcess = Process.Start(myPath)
        Catch ex As Exception
            MessageBox.Show(mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Opens a fixed web address in the default handler and needs no connection.
    ''' </summary>
    Private Sub TileItemChild_ItemClick(sender As System.Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItemChild.ItemClick
        System.Diagnostics.Process.Start("http://www.youtube.com/watch?v=HK6EExxvcrg")
    End Sub

    ''' <summary>
    ''' The first click points the player at music.mp3 in the startup folder and plays it, and the
    ''' next click stops it. Errors are swallowed, so if play throws before the flag flips,
    ''' mPlaysong stays True and the next click tries to play again.
    ''' </summary>
    Private Sub TileItemMusic_ItemClick(sender As System.Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItemMusic.ItemClick
        Dim myMusic As String
        Try
            If mPlaysong = True Then
                myMusic = Application.StartupPath & "\music.mp3"
                WindowsMediaPlayer.URL = myMusic
                WindowsMediaPlayer.Ctlcontrols.play()
                mPlaysong = False
            Else
                WindowsMediaPlayer.Ctlcontrols.stop()
                mPlaysong = True
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' This handler is wired to TileItemStcode and opens Frm_stcode only when the status label does
    ''' not start with "N".
    ''' </summary>
    Private Sub TileItem1_ItemClick(sender As System.Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItemStcode.ItemClick
        Dim myCt As Boolean
        If Mid(LabelStatus.Text, 1, 1) = "N" Then
            MessageBox.Show(mConnectMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        myCt = CheckForm("Frm_stcode")
        If myCt = False Then
            Dim myForm As New Frm_stcode()
            myForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same connection guard and single-instance check as the other data tiles, here for
    ''' Frm_arcode.
    ''' </summary>
    Private Sub TileItemArcode_ItemClick(sender As System.Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItemArcode.ItemClick
        Dim myCt As Boolean
        If Mid(LabelStatus.Text, 1, 1) = "N" Then
            MessageBox.Show(mConnectMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        myCt = CheckForm("Frm_arcode")
        If myCt = False Then
            Dim myForm As New Frm_arcode()
            myForm.Show()
        End If
    End Sub

End Class
