' Computes a sale's totals and tax from its detail grid, loads either the next document number or
' a stored sale from the database provider chosen by myDatabasetype, and maps function keys to the
' form's actions. CalcTax reads the grid's Amount summary and the tax-type combo, then writes the
' amount, net, taxable value and tax boxes. Rundoc and ShowSale each build a new connection and
' command for the active provider, open them with myStrConn and close them when done. The form's
' mode is kept in its caption: SetMode and SwitchMode write it, and SaveData reads it through
' ChkMode to choose between adding and editing.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Partial Public Class Frm_sale
    Inherits System.Windows.Forms.Form

    Private Sub CalcTax()
        Try
            ' An empty grid leaves every total box unchanged, but Exit Sub inside Try still runs
            ' Finally, so mChkLoop ends up True.
            If GridView.RowCount = 0 Then Exit Sub
            mChkLoop = False
            ' จำนวนเงิน
            GridView.UpdateTotalSummary()
            ' UpdateTotalSummary must run first so that the Amount summary reflects the grid's
            ' current rows.
            TxtTotalamount.Value = Amount.SummaryItem.SummaryValue
            Dim TaxType As String
            ' Only the first character of the combo text is used as the tax code. Any code other
            ' than 1, 2 or 3 leaves the net, taxable value and tax boxes as they were.
            TaxType = Mid(ComboTaxtype.Text, 1, 1)
            ' Tax is included in the price. Example with amount 1070, discount 0 and rate 7: net
            ' 1070, tax 1070*7/107 = 70, taxable value 1000.
            If TaxType = "1" Then
                ' รวมในราคาสิค้า
                ' ราคาสุทธิก่อน Vat = ยอดรวมเงิน-ส่วนลดท้ายบิล
                TxtTotalall.Value = Math.Round(TxtTotalamount.Value - TxtTotalreducemoney.Value, 2, MidpointRounding.AwayFromZero)
                ' VAT = ราคาสุทธิก่อน Vat *Vat Rate / (Vat Rat +100 )
                TxtTotaltax.Value = Math.Round(TxtTotalall.Value * TxtTaxrate.Value / (TxtTaxrate.Value + 100), 2, MidpointRounding.AwayFromZero)
                ' มูลค่าเสียภาษี = ราคาสุทธิก่อน Vat - VAT
                TxtTotaltrade.Value = Math.Round(TxtTotalall.Value - TxtTotaltax.Value, 2, MidpointRounding.AwayFromZero)
            End If
            ' Tax is added on top of the price. Example with amount 1000, discount 0 and rate 7:
            ' tax 70, taxable value 1000, and TxtTotalall becomes 1070. TxtTotalall holds the
            ' pre-tax base until the last step, so moving that step earlier would compute tax on
            ' the tax-included sum.
            If TaxType = "2" Then
                ' คิดภาษีจากมูลค่า ไม่รวมในราคาสิค้า
                ' ราคาสุทธิก่อน Vat = ยอดรวมเงิน-ส่วนลดท้ายบิล
                TxtTotalall.Value = Math.Round(TxtTotalamount.Value - TxtTotalreducemoney.Value, 2, MidpointRounding.AwayFromZero)
                ' VAT = ราคาสุทธิก่อน Vat *Vat Rate / 100 
                TxtTotaltax.Value = Math.Round(TxtTotalall.Value * TxtTaxrate.Value / 100, 2, MidpointRounding.AwayFromZero)
                ' มูลค่าเสียภาษี = ราคาสุทธิก่อน Vat 
                TxtTotaltrade.Value = Math.Round(TxtTotalall.Value, 2, MidpointRounding.AwayFromZero)
                ' ราคาสุทธิ(รวม VAT ) = ราคาสุทธิก่อน Vat + VAT
                TxtTotalall.Value = Math.Round(TxtTotalall.Value + TxtTotaltax.Value, 2, MidpointRounding.AwayFromZero)
            End If
            If TaxType = "3" Then
                ' ไม่มีภาษี
                TxtTotalall.Value = Math.Round(TxtTotalamount.Value - TxtTotalreducemoney.Value, 2, MidpointRounding.AwayFromZero)
                ' With no tax, the taxable value equals the net after discount.
                TxtTotaltax.Value = 0
                TxtTotaltrade.Value = Math.Round(TxtTotalall.Value, 2, MidpointRounding.AwayFromZero)
            End If
        Catch ex As Exception
            MessageBox.Show(mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            ' Runs on every exit path, including the early exit for an empty grid and after an
            ' error.
            mChkLoop = True
        End Try
    End Sub


    ''' <summary>
    ''' With KeyPreview off, the form does not see keys before the grid does, so the grid's own
    ''' KeyDown handler deals with the shortcuts.
    ''' </summary>
    Private Sub GridView_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView.GotFocus
        KeyPreview = False
    End Sub

    ''' <summary>
    ''' Restores form-level key previewing once focus leaves the grid.
    ''' </summary>
    Private Sub GridView_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView.LostFocus
        KeyPreview = True
    End Sub

    ''' <summary>
    ''' Each key is tested separately. F2 saves, F3 deletes, F4 clears, F5 and F6 call PrintData
    ''' with "P" and "D", F9 closes the form and F12 switches the mode shown in the caption.
    ''' </summary>
    Private Sub GridView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView.KeyDown
        If e.KeyCode = Keys.F2 Then
            SaveData()
        End If
        If e.KeyCode = Keys.F3 Then
            DeleteData()
        End If
        If e.KeyCode = Keys.F4 Then
            ClearText()
        End If
        If e.KeyCode = Keys.F5 Then
            PrintData("P")
        End If
        If e.KeyCode = Keys.F6 Then
            PrintData("D")
        End If
        If e.KeyCode = Keys.F9 Then
            Me.Close()
        End If
        If e.KeyCode = Keys.F12 Then
            Text = SwitchMode(Text)
        End If
    End Sub

    Private Sub BtnRundoc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnRundoc.Click
        ' Puts the caption in Add mode before numbering, so a later SaveData goes through AddData.
        Text = SetMode(mFormtext, "Add")
        mChkrundoc = "Y"
        Rundoc()
    End Sub

    ''' <summary>
    ''' Reads the Saledocrun counter from the first Docno row and shows RunDigit of the counter plus
    ''' one; for example, a counter of 41 gives RunDigit(42). The counter itself is not updated
    ''' here.
    ''' </summary>
    Private Sub Rundoc()
        Select Case myDatabasetype
            Case DatabaseType.MicrosoftAccess
                myConn = New OleDbConnection
                myCmd = New OleDbCommand
            Case DatabaseType.Mssql
                myConn = New SqlConnection
                myCmd = New SqlCommand
            Case DatabaseType.Mysql
                myConn = New MySqlConnection()
                myCmd = New MySqlCommand
        End Select
        Dim Bsql As String
        Bsql = ""
        Try
            With myConn
                If .State = ConnectionState.Open Then .Close()
                .ConnectionString = myStrConn
                .Open()
            End With
            Bsql = "Select * From Docno"
            With myCmd
                .CommandType = CommandType.Text
                .CommandText = Bsql
                .Connection = myConn
                mySqldr = .ExecuteReader
            End With
            mySqldr.Read()
            ' HasRows reports whether the query returned any rows. If the Docno table is empty,
            ' TxtDocno keeps its old text.
            If mySqldr.HasRows = True Then
                TxtDocno.Text = RunDigit(mySqldr.Item("Saledocrun") + 1)
            End If
            mySqldr.Read()
            myConn.Close()
        Catch ex As Exception
            MessageBox.Show(mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            myConn.Close()
        End Try
    End Sub

    Private Sub BtnSeek_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSeek.Click
        Dim FrmSeek As New Frm_seeksale
        FrmSeek.Location = New Point(129, 101)
        ' The dialog is modal, so the shared myFormParameterStrA is read only after the dialog
        ' closes.
        FrmSeek.ShowDialog(Me)
        ' A value that trims to empty skips loading.
        If Trim(myFormParameterStrA).Length > 0 Then
            ShowSale(myFormParameterStrA)
        End If
    End Sub

    Private Sub TxtDocno_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDocno.Leave
        ' Leaving the box with any text tries to load that sale. An unknown number leaves the
        ' fields as they are.
        If TxtDocno.Text.Length > 0 Then
            ShowSale(TxtDocno.Text)
        End If
    End Sub

    ''' <summary>
    ''' Fills the header fields from Salehead and binds the detail lines from Saledetail. Both
    ''' queries use the same open connection.
    ''' </summary>
    Private Sub ShowSale(ByVal SeekDoc As String)
        If SeekDoc.Length = 0 Then
            Exit Sub
        End If
        mChkLoop = False
        Select Case myDatabasetype
            Case DatabaseType.MicrosoftAccess
                myConn = New OleDbConnection
                myCmd = New OleDbCommand
            Case DatabaseType.Mssql
                myConn = New SqlConnection
                myCmd = New SqlCommand
            Case DatabaseType.Mysql
                myConn = New MySqlConnection()
                myCmd = New MySqlCommand
        End Select
        Dim BDs As DataSet
        Dim Bsql As String = ""
        Try
            With myConn
                If .State = ConnectionState.Open Then .Close()
                .ConnectionString = myStrConn
                .Open()
            End With
            Bsql = "Select * From Salehead Where Docno=@Docno "
            With myCmd
                .CommandType = CommandType.Text
                .CommandText = Bsql
                .Connection = myConn
                ' OleDb binds parameters by position rather than by name. The query has a single
                ' parameter, so the name does not affect the match.
                .Parameters.AddWithValue("@Docno", SeekDoc)
                mySqldr = .ExecuteReader
            End With
            mySqldr.Read()
            If mySqldr.HasRows = True Then
                ' A matching row switches the caption to Edit mode, so SaveData will call
                ' EditData.
                Text = SetMode(mFormtext, "Edit")
                TxtDocno.Text = mySqldr.Item("Docno")
                TxtRefdoc.Text = mySqldr.Item("Refdoc")
                TxtDays.DateTime = mySqldr.Item("Days")
                TxtTimes.Text = mySqldr.Item("Times")
                TxtArcode.Text = mySqldr.Item("Arcode")
                TxtArtitle.Text = mySqldr.Item("Artitle")
                TxtArname.Text = mySqldr.Item("Arname")
                TxtAraddr1.Text = mySqldr.Item("Araddr1")
                TxtAraddr2.Text = mySqldr.Item("Araddr2")
                TxtAremail.Text = mySqldr.Item("Aremail")
                TxtArtel.Text = mySqldr.Item("Artel")
                TxtArfax.Text = mySqldr.Item("Arfax")
                TxtArtaxid.Text = mySqldr.Item("Artaxid")
                TxtArbranchcode.Text = mySqldr.Item("Arbranchcode")
                ' The stored codes start at 1 and the combo indexes at 0; for example, Saletype 1
                ' selects index 0. Taxtype is mapped the same way.
                ComboSaletype.SelectedIndex = mySqldr.Item("Saletype") - 1
                TxtDateline.DateTime = mySqldr.Item("Dateline")
                TxtSendday.DateTime = mySqldr.Item("Sendday")
                ComboTaxtype.SelectedIndex = mySqldr.Item("Taxtype") - 1
                TxtTaxrate.Value = mySqldr.Item("Taxrate")
                ' Totals are taken from the stored values as they are, not recomputed through
                ' CalcTax.
                TxtTotalamount.Value = mySqldr.Item("Totalamount")
                TxtTotalreducepercent.Value = mySqldr.Item("Totalreducepercent")
                TxtTotalreducemoney.Value = mySqldr.Item("Totalreducemoney")
                TxtTotalall.Value = mySqldr.Item("Totalall")
                TxtTotaltrade.Value = mySqldr.Item("Totaltrade")
                TxtTotaltax.Value = mySqldr.Item("Totaltax")
                TxtComments.Text = mySqldr.Item("Comments")
                ' The reader must be closed before the adapter runs a second command on this
                ' connection. SqlClient, for example, rejects a new command while a reader is open
                ' unless multiple active result sets are enabled.
                mySqldr.Close()
                ' หาข้อมูลตารางย่อย
                Bsql = "Select * From Saledetail Where Docno=@Docno Order By Item"
                ' The adapter type matches the provider and shares the already open connection.
                ' Fill leaves an open connection open.
                Select Case myDatabasetype
                    Case DatabaseType.MicrosoftAccess
                        myAdapter = New OleDbDataAdapter
                        myAdapter.SelectCommand = New OleDbCommand(Bsql, myConn)
                    Case DatabaseType.Mssql
                        myAdapter = New SqlDataAdapter
                        myAdapter.SelectCommand = New SqlCommand(Bsql, myConn)
                    Case DatabaseType.Mysql
                        myAdapter = New MySqlDataAdapter
                        myAdapter.SelectCommand = New MySqlCommand(Bsql, myConn)
                End Select
                myAdapter.SelectCommand.Parameters.AddWithValue("@Docno", SeekDoc)
                BDs = New DataSet
                myAdapter.Fill(BDs, "Saledetail")
                ' The grid is bound to the detail rows, ordered by Item.
                GridControl.DataSource = BDs.Tables("Saledetail")
            End If
            ' When no row matched, the reader is still open at this point. Closing a reader that
            ' is already closed has no effect.
            mySqldr.Close()
            myConn.Close()
            ' mChkLoop returns to True only on this path; the Catch block does not set it.
            mChkLoop = True
        Catch ex As Exception
            MessageBox.Show(mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            myConn.Close()
        End Try
    End Sub

    Private Sub ToolStripSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripSave.Click
        SaveData()
    End Sub

    Private Sub SaveData()
        ' ChkMode reads the mode from the caption. "A" adds a new sale, and any other value edits
        ' the existing one.
        If ChkMode(Text) = "A" Then
            AddData()
        Else
            EditData()
        End If
    End Sub

End Class
