' Lets the user pick a date range and one of four sale-report layouts, fills a DataSet from the
' Salehead table, and hands it to a Stimulsoft report to preview or to open in the designer. On
' load, the form applies texts from an optional language file, reads the user's Permission row to
' set the open, print and design flags, and resets the inputs. Those flags gate both the toolbar
' buttons and PrintData, which the F5 and F6 keys also reach. The checked radio button decides
' which query, report file and filter combo are used. Database work goes through the shared
' myConn, myCmd and myAdapter objects, rebuilt for the configured database type before each use.
Imports System.Windows
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient

Public Class Frm_repsale
    ''' <summary>
    ''' Permission flags are only ever compared against "N". They start as "Y", so a user with no
    ''' Permission row for this form keeps full access.
    ''' </summary>
    Dim mCanopen As String = "Y", mCanprint As String = "Y", mCandesign As String = "Y"
    Dim mFormtext As String = "", mChkrundoc As String = "N"
    Dim mChkLoop As Boolean = False
    ''' <summary>
    ''' Default message texts. SetLanguage overwrites each one when the language file holds an MSG
    ''' line with the matching key: ERR, WAN1, WAN2, NFD or DUP. mErrorMsg is used as a prefix
    ''' placed ahead of an exception's message.
    ''' </summary>
    Private mErrorMsg As String = "ไม่สามารถจัดการข้อมูล เนื่องจาก "
    Private mWarningMsg1 As String = "ไม่มีการป้อนเลขที่เอกสารโปรดตรวจสอบ !"
    Private mWarningMsg2 As String = "ไม่มีการป้อนรายการสินค้าโปรดตรวจสอบ !"
    Private mNotFoundMsg As String = "ไม่พบข้อมูล โปรดตรวจสอบ !"
    Private mDupMsg As String = "ข้อมูลซ้ำ โปรดตรวจสอบ !"

    ''' <summary>
    ''' Order matters here. ClearText runs last and selects index 0 in both combos, so they must
    ''' hold items by then. SetLanguage, which runs first, empties both combo lists whenever a
    ''' language file exists.
    ''' </summary>
    Private Sub Frm_repsale_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        mFormtext = Me.Text

        SetLanguage()
        CheckPermission()
        ClearText()
    End Sub

    Private Sub SetLanguage()
        ' The path is built from the form's Name, giving "<startup
        ' folder>\Language\Frm_repsale.ns". Without that file, the designer texts, combo items and
        ' default messages all stay as they are.
        Dim strAppPath As String = Application.StartupPath & "\Language\" & Me.Name & ".ns"

        If System.IO.File.Exists(strAppPath) = False Then Exit Sub
        Using oFile As System.IO.StreamReader = System.IO.File.OpenText(strAppPath)

            Dim sLine As String
            Dim oVal As String
            Dim sDetail() As String

            sLine = oFile.ReadLine()

            ' Both combo lists are emptied once, before any line is read, and only when the file
            ' exists.
            Me.ComboSaletype.Items.Clear()
            Me.ComboTaxtype.Items.Clear()

            Do Until sLine Is Nothing
                ' Each line is comma-separated with a type code first. For "MSG,WAN1,..."
                ' sDetail(0) trims to "MSG" and sDetail(1) is "WAN1". Only the type code is
                ' trimmed, so the message key must match exactly.
                sDetail = Split(sLine, ",")
                oVal = Trim(sDetail(0))

                ' These six codes share one handler, which is given the form, TabControl and
                ' ToolTip. The other codes each go to their own handler.
                If oVal = "LAB" Or oVal = "BTN" Or oVal = "CKB" Or oVal = "TOT" Or oVal = "GRB" Or oVal = "TAB" Then
                    ShowLangText(Me, TabControl, ToolTip, sDetail)
                End If

                If oVal = "RBT" Then
                    ShowLangRadio(Me, TabControl, sDetail)
                End If

                If oVal = "CMB" Then
                    ShowLangCombo(Me, TabControl, sDetail)
                End If

                If oVal = "FRM" Then
                    ShowLangForm(Me, sDetail)
                End If

                If oVal = "TST" Or oVal = "TSP" Then
                    ShowLangToolStrip(Me, sDetail)
                End If

                If oVal = "MSG" Then
                    If sDetail(1) = "WAN1" Then mWarningMsg1 = ShowLangMSG(sDetail(1), sDetail)
                    If sDetail(1) = "WAN2" Then mWarningMsg2 = ShowLangMSG(sDetail(1), sDetail)
                    If sDetail(1) = "DUP" Then mDupMsg = ShowLangMSG(sDetail(1), sDetail)
                    If sDetail(1) = "NFD" Then mNotFoundMsg = ShowLangMSG(sDetail(1), sDetail)
                    If sDetail(1) = "ERR" Then mErrorMsg = ShowLangMSG(sDetail(1), sDetail)
                End If

                sLine = oFile.ReadLine
                ' Reading stops at the first blank line, not only at end of file. At end of file
                ' ReadLine returns Nothing and VB's Trim turns that into an empty string, so the
                ' loop also leaves here rather than at its Until test.
                If Trim(sLine).Length = 0 Then Exit Do
            Loop

            oFile.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Reads the current user's permission row for this form and applies it to the toolbar buttons
    ''' and to whether the form stays open. On an exception the message is shown, and any flag not
    ''' yet read keeps its previous value.
    ''' </summary>
    Private Sub CheckPermission()
        ' A new connection and command of the matching provider are created on every call, so
        ' parameters added to an earlier myCmd are not carried into this query.
        Select Case myDatabasetype
            Case DatabaseType.MicrosoftAccess : myConn = New OleDbConnection : myCmd = New OleDbCommand
            Case DatabaseType.Mssql : myConn = New SqlConnection : myCmd = New SqlCommand
            Case DatabaseType.Mysql : myConn = New MySqlConnection : myCmd = New MySqlCommand
        End Select

        Dim strSql As String = ""
        Dim mFormname As String = Me.Name

        Try
            With myConn
                If .State = ConnectionState.Open Then .Close()
                .ConnectionString = myStrConn
                .Open()
            End With

            ' Access goes through OleDb, whose ? placeholders are bound by position. The two
            ' AddWithValue calls below must therefore stay in Usercode, Formname order. The SQL
            ' Server and MySQL providers bind by the @ names instead.
            If myDatabasetype = DatabaseType.MicrosoftAccess Then
                strSql = ("Select * From Permission Where Usercode=? ")
                strSql = (strSql & "And Formname=?")
            Else
                strSql = ("Select * From Permission Where Usercode=@Usercode ")
                strSql = (strSql & "And Formname=@Formname")
            End If

            With myCmd
                .CommandType = CommandType.Text
                .CommandText = strSql
                .Connection = myConn
                .Parameters.AddWithValue("@Usercode", myUserCode)
                .Parameters.AddWithValue("@Formname", mFormname)
                mySqldr = .ExecuteReader()
            End With

            ' Only the first matching row is used, and HasRows decides whether any row was found
            ' at all.
            mySqldr.Read()
            If mySqldr.HasRows = True Then
                mCanopen = (mySqldr.Item("Canopen").ToString).ToUpper
                mCanprint = (mySqldr.Item("Canprint").ToString).ToUpper
                mCandesign = (mySqldr.Item("Candesign").ToString).ToUpper

                If mCanprint = "N" Then Me.ToolStripPrint.Enabled = False
                If mCandesign = "N" Then Me.ToolStripDesign.Enabled = False

                ' The close is queued with BeginInvoke, so it runs after the Load handler has
                ' finished rather than from inside it. The permission query itself has already
                ' completed by then.
                If mCanopen = "N" Then
                    myConn.Close()
                    Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
                End If
            End If

            myConn.Close()
        Catch ex As Exception
            MessageBox.Show(mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            myConn.Close()
        End Try
    End Sub

    Private Sub ToolStripClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripClear.Click
        ClearText()
    End Sub

    ''' <summary>
    ''' Resets the filters to the first layout. Both dates go to now, the date labels and pickers
    ''' are shown, and the tax-type and sale-type controls are hidden and set to their first item.
    ''' Setting index 0 throws if a combo has no items.
    ''' </summary>
    Private Sub ClearText()
        Me.LbBeginday.Visible = True : Me.LbEndday.Visible = True
        Me.LbTaxtype.Visible = False : Me.LbSaletype.Visible = False
        Me.TxtBeginday.DateTime = Date.Now : Me.TxtEndday.DateTime = Date.Now
        Me.TxtBeginday.Visible = True : Me.TxtEndday.Visible = True

        Me.ComboTaxtype.Visible = False : Me.ComboTaxtype.SelectedIndex = 0
        Me.ComboSaletype.Visible = False : Me.ComboSaletype.SelectedIndex = 0
        Me.RadioButton1.Checked = True
    End Sub

    ''' <summary>
    ''' Enter and Down move focus forward and Up moves it back ("+" means Shift in SendKeys). F4
    ''' clears, F5 previews, F6 opens the designer and F9 closes. F5 and F6 reach PrintData even
    ''' when the toolbar buttons are disabled.
    ''' </summary>
    Private Sub Frm_repsale_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.SendWait("{Tab}")
        ElseIf e.KeyCode = Keys.Down Then
            SendKeys.SendWait("{Tab}")
        ElseIf e.KeyCode = Keys.Up Then
            SendKeys.SendWait("+{Tab}")
        ElseIf e.KeyCode = System.Windows.Forms.Keys.F4 Then
            ClearText()
        ElseIf e.KeyCode = System.Windows.Forms.Keys.F5 Then
            PrintData("P")
        ElseIf e.KeyCode = System.Windows.Forms.Keys.F6 Then
            PrintData("D")
        ElseIf e.KeyCode = System.Windows.Forms.Keys.F9 Then
            Close()
        End If
    End Sub

    Private Sub Frm_repsale_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Marks the Enter character as handled so it is not processed further once KeyDown has
        ' already turned it into a Tab.
        If e.KeyChar = ChrW(Keys.Return) Then e.Handled = True
    End Sub

    Private Sub ToolStripPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripPrint.Click
        PrintData("P")
    End Sub

    Private Sub ToolStripDesign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripDesign.Click
        PrintData("D")
    End Sub

    ''' <summary>
    ''' An argument of "P" previews the report; any other value opens the designer. Each If block
    ''' below runs only for its checked radio button. Every block follows the same steps: fill,
    ''' empty check, load the .mrt file, compile, set variables, register data, then show or design.
    ''' </summary>
    Private Sub PrintData(ByVal mChkprintdata As String)

        ' Permission is checked again here because keyboard shortcuts bypass the disabled toolbar
        ' buttons.
        If mChkprintdata = "P" Then
            If mCanprint = "N" Then
                Exit Sub
            End If
        Else
            If mCandesign = "N" Then
                Exit Sub
            End If
        End If

        ' Only the connection is recreated here. Each block below builds the adapter and command
        ' of the same provider for its own query.
        Select Case myDatabasetype
            Case DatabaseType.MicrosoftAccess : myConn = New OleDbConnection
            Case DatabaseType.Mssql : myConn = New SqlConnection
            Case DatabaseType.Mysql : myConn = New MySqlConnection
        End Select

        Dim mReport As New Stimulsoft.Report.StiReport
        Dim strSql As String = ""
        Dim mFilename As String

        Try
            Cursor.Current = Cursors.WaitCursor

            With myConn
                If .State = ConnectionState.Open Then .Close()
                .ConnectionString = myStrConn
                .Open()
            End With

            If Me.RadioButton1.Checked = True Then
                strSql = "Select * From Salehead "
                ' SeekDate turns each picker's date into the literal placed in the SQL. BETWEEN
                ' makes the range inclusive at both ends, so one day selected in both pickers
                ' returns that day's rows.
                strSql = strSql & " Where Days Between " & SeekDate(TxtBeginday.DateTime) & " And " & SeekDate(TxtEndday.DateTime) & " "

                Select Case myDatabasetype
                    Case DatabaseType.MicrosoftAccess
                        myAdapter = New OleDbDataAdapter
                        myAdapter.SelectCommand = New OleDbCommand(strSql, myConn)

                    Case DatabaseType.Mssql
                        myAdapter = New SqlDataAdapter
                        myAdapter.SelectCommand = New SqlCommand(strSql, myConn)
                    Case DatabaseType.Mysql
                        myAdapter = New MySqlDataAdapter
                        myAdapter.SelectCommand = New MySqlCommand(strSql, myConn)
                End Select

                Dim mDsMaster As New DataSet
                ' Fill uses the connection opened above and leaves it open. The result table is
                ' named Salehead, which is the name the row-count check looks up.
                myAdapter.Fill(mDsMaster, "Salehead")

                ' The no-data check applies to preview only, so the designer can still open the
                ' layout with an empty data set. Exit Sub still passes through Finally, which
                ' resets the cursor.
                If mChkprintdata = "P" Then
                    If mDsMaster.Tables("Salehead").Rows.Count = 0 Then
                        Cursor.Current = Cursors.Default
                        MessageBox.Show(mNotFoundMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        myConn.Close()
                        Exit Sub
                    End If
                End If

                ' Each layout has its own .mrt file under myReportPath. This file belongs to the
                ' plain date-range layout.
                mFilename = myReportPath & "\Rep_salebyday.mrt"

                mReport.ScriptLanguage = Stimulsoft.Report.StiReportLanguageType.VB
                mReport.Load(mFilename)

                ' Report variables are assigned only after Load and Compile, through the report's
                ' indexer and Item.
                mReport.Compile()

                ' Showcondition joins the on-screen label texts with the date part of both
                ' pickers, so the printed heading follows whatever language file was applied.
                mReport("Showcondition") = Me.LbBeginday.Text & ": " & TxtBeginday.DateTime.Date & "  " & Me.LbEndday.Text & ": " & TxtEndday.DateTime.Date
                mReport.Item("Companyname") = myCompanyName : mReport.Item("Companytel") = myCompanyTel : mReport.Item("Printname") = myUserName
                mReport.RegData(mDsMaster)

                If mChkprintdata = "P" Then
                    mReport.Show()
                Else
                    mReport.Design()
                End If

            End If


            If Me.RadioButton2.Checked = True Then
                strSql = "Select * From Salehead "
                strSql = strSql & " Where Days Between " & SeekDate(TxtBeginday.DateTime) & " And " & SeekDate(TxtEndday.DateTime) & " "
                ' Only the first character of the combo text is compared with Taxtype. A
                ' hypothetical entry "V ..." would filter on Taxtype = 'V'.
                strSql = strSql & " And Taxtype ='" & Microsoft.VisualBasic.Mid(ComboTaxtype.Text, 1, 1) & "' "
                strSql = strSql & " Order by Days "

                Select Case myDatabasetype
                    Case DatabaseType.MicrosoftAccess
                        myAdapter = New OleDbDataAdapter
                        myAdapter.SelectCommand = New OleDbCommand(strSql, myConn)

                    Case DatabaseType.Mssql
                        myAdapter = New SqlDataAdapter
                        myAdapter.SelectCommand = New SqlCommand(strSql, myConn)
                    Case DatabaseType.Mysql
                        myAdapter = New MySqlDataAdapter
                        myAdapter.SelectCommand = New MySqlCommand(strSql, myConn)
                End Select

                Dim mDsMaster As New DataSet
                myAdapter.Fill(mDsMaster, "Salehead")

                If mChkprintdata = "P" Then
                    If mDsMaster.Tables("Salehead").Rows.Count = 0 Then
                        Cursor.Current = Cursors.Default
                        MessageBox.Show(mNotFoundMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        myConn.Close()
                        Exit Sub
                    End If
                End If

                mFilename = myReportPath & "\Rep_salebytaxtype.mrt"

                mReport.ScriptLanguage = Stimulsoft.Report.StiReportLanguageType.VB
                mReport.Load(mFilename)

                mReport.Compile()

                ' The heading adds the tax-type label and the full combo text after the date
                ' range, so the whole selected entry is printed, not just the one character used
                ' in the filter.
                mReport("Showcondition") = Me.LbBeginday.Text & ": " & TxtBeginday.DateTime.Date & "  " & Me.LbEndday.Text & ": " & TxtEndday.DateTime.Date _
                                            & "  " & Me.LbTaxtype.Text & ": " & ComboTaxtype.Text
                mReport.Item("Companyname") = myCompanyName : mReport.Item("Companytel") = myCompanyTel : mReport.Item("Printname") = myUserName
                mReport.RegData(mDsMaster)

                If mChkprintdata = "P" Then
                    mReport.Show()
                Else
                    mReport.Design()
                End If

            End If


            If Me.RadioButton3.Checked = True Then
                strSql = "Select * From Salehead "
                strSql = strSql & " Where Days Between " & SeekDate(TxtBeginday.DateTime) & " And " & SeekDate(TxtEndday.DateTime) & " "
                ' The same first-character rule as the tax filter, applied here to Saletype using
                ' the sale-type combo.
                strSql = strSql & " And Saletype ='" & Microsoft.VisualBasic.Mid(ComboSaletype.Text, 1, 1) & "' "
                strSql = strSql & " Order by Days "

                Select Case myDatabasetype
                    Case DatabaseType.MicrosoftAccess
                        myAdapter = New OleDbDataAdapter
                        myAdapter.SelectCommand = New OleDbCommand(strSql, myConn)

                    Case DatabaseType.Mssql
                        myAdapter = New SqlDataAdapter
                        myAdapter.SelectCommand = New SqlCommand(strSql, myConn)
                    Case DatabaseType.Mysql
                        myAdapter = New MySqlDataAdapter
                        myAdapter.SelectCommand = New MySqlCommand(strSql, myConn)
                End Select

                Dim mDsMaster As New DataSet
                myAdapter.Fill(mDsMaster, "Salehead")

                If mChkprintdata = "P" Then
                    If mDsMaster.Tables("Salehead").Rows.Count = 0 Then
                        Cursor.Current = Cursors.Default
                        MessageBox.Show(mNotFoundMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        myConn.Close()
                        Exit Sub
                    End If
                End If

                mFilename = myReportPath & "\Rep_salebysaletype.mrt"

                mReport.ScriptLanguage = Stimulsoft.Report.StiReportLanguageType.VB
                mReport.Load(mFilename)

                mReport.Compile()

                mReport("Showcondition") = Me.LbBeginday.Text & ": " & TxtBeginday.DateTime.Date & "  " & Me.LbEndday.Text & ": " & TxtEndday.DateTime.Date _
                                            & "  " & Me.LbSaletype.Text & ": " & ComboSaletype.Text
                mReport.Item("Companyname") = myCompanyName : mReport.Item("Companytel") = myCompanyTel : mReport.Item("Printname") = myUserName
                mReport.RegData(mDsMaster)

                If mChkprintdata = "P" Then
                    mReport.Show()
                Else
                    mReport.Design()
                End If

            End If

            If Me.RadioButton4.Checked = True Then
                ' This layout selects named columns instead of *, so its report file can only bind
                ' to these fourteen fields.
                strSql = "Select Days, Times, Docno, Refdoc, Artitle, Arname, Artaxid, Arbranchcode, Saletype, Totalamount, "
                strSql = strSql & " Totalreducemoney,Totaltrade, Totaltax, Totalall  From Salehead "
                strSql = strSql & " Where Days Between " & SeekDate(TxtBeginday.DateTime) & " And " & SeekDate(TxtEndday.DateTime) & " "
                strSql = strSql & " Order by Days "

                Select Case myDatabasetype
                    Case DatabaseType.MicrosoftAccess
                        myAdapter = New OleDbDataAdapter
                        myAdapter.SelectCommand = New OleDbCommand(strSql, myConn)

                    Case DatabaseType.Mssql
                        myAdapter = New SqlDataAdapter
                        myAdapter.SelectCommand = New SqlCommand(strSql, myConn)
                    Case DatabaseType.Mysql
                        myAdapter = New MySqlDataAdapter
                        myAdapter.SelectCommand = New MySqlCommand(strSql, myConn)
                End Select

                Dim mDsMaster As New DataSet
                myAdapter.Fill(mDsMaster, "Salehead")

                If mChkprintdata = "P" Then
                    If mDsMaster.Tables("Salehead").Rows.Count = 0 Then
                        Cursor.Current = Cursors.Default
                        MessageBox.Show(mNotFoundMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        myConn.Close()
                        Exit Sub
                    End If
                End If

                mFilename = myReportPath & "\Rep_salebysaletax.mrt"

                mReport.ScriptLanguage = Stimulsoft.Report.StiReportLanguageType.VB
                mReport.Load(mFilename)

                mReport.Compile()

                mReport("Showcondition") = Me.LbBeginday.Text & ": " & TxtBeginday.DateTime.Date & "  " & Me.LbEndday.Text & ": " & TxtEndday.DateTime.Date
                mReport.Item("Companyname") = myCompanyName : mReport.Item("Companytel") = myCompanyTel : mReport.Item("Printname") = myUserName
                mReport.RegData(mDsMaster)

                If mChkprintdata = "P" Then
                    mReport.Show()
                Else
                    mReport.Design()
                End If

            End If

            ' Any exception from the query, the report load or the compile lands in the Catch
            ' below, which prefixes mErrorMsg to the exception message.
            myConn.Close()
        Catch ex As Exception
            MessageBox.Show(mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            ' Finally resets the cursor and closes the connection on every path, including the
            ' early exits and exceptions. Calling Close on an already closed connection does
            ' nothing, so the earlier closes do no harm.
            Cursor.Current = Cursors.Default
            myConn.Close()
        End Try
    End Sub

    Private Sub ToolStripExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The first and fourth layouts filter on dates only, so both hide the tax-type and sale-type
    ''' label and combo.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        Me.LbBeginday.Visible = True : Me.LbEndday.Visible = True
        Me.LbTaxtype.Visible = False : Me.LbSaletype.Visible = False
        Me.TxtBeginday.Visible = True : Me.TxtEndday.Visible = True
        Me.ComboTaxtype.Visible = False : Me.ComboSaletype.Visible = False
    End Sub

    ''' <summary>
    ''' The tax-type label and combo are moved to the same coordinates that RadioButton3 uses for
    ''' the sale-type pair. Whichever extra filter is active therefore appears in one spot beside
    ''' the dates.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        Me.LbBeginday.Visible = True : Me.LbEndday.Visible = True
        Me.LbTaxtype.Visible = True : Me.LbSaletype.Visible = False
        Me.LbTaxtype.Location = New Point(474, 85)
        Me.TxtBeginday.Visible = True : Me.TxtEndday.Visible = True
        Me.ComboTaxtype.Visible = True : Me.ComboSaletype.Visible = False
        Me.ComboTaxtype.Location = New Point(579, 82)
    End Sub

    ''' <summary>
    ''' Mirrors the tax-type handler: the sale-type pair is shown at the shared position and the
    ''' tax-type pair is hidden.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        Me.LbBeginday.Visible = True : Me.LbEndday.Visible = True
        Me.LbTaxtype.Visible = False : Me.LbSaletype.Visible = True
        Me.LbSaletype.Location = New Point(474, 85)
        Me.TxtBeginday.Visible = True : Me.TxtEndday.Visible = True
        Me.ComboTaxtype.Visible = False : Me.ComboSaletype.Visible = True
        Me.ComboSaletype.Location = New Point(579, 82)
    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        Me.LbBeginday.Visible = True : Me.LbEndday.Visible = True
        Me.LbTaxtype.Visible = False : Me.LbSaletype.Visible = False
        Me.TxtBeginday.Visible = True : Me.TxtEndday.Visible = True
        Me.ComboTaxtype.Visible = False : Me.ComboSaletype.Visible = False
    End Sub
End Class
