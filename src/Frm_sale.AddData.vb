' Saves a new sale document from the form into the database chosen by myDatabasetype, as one
' Salehead row plus one Saledetail row per described grid line. AddData checks the form and grid
' and asks the user to confirm. It then opens a fresh connection and a ReadCommitted transaction,
' rejects a document number already in Salehead, optionally takes the next number from the Docno
' counter, and inserts the header and details. Text values go through SqlParam, which binds them
' to the shared myCmd and returns the matching placeholder, so the parameter list is cleared
' before each statement is built. The transaction is committed after the last detail insert, and
' rolled back when an exception reaches the handler.
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class Frm_sale
    Inherits System.Windows.Forms.Form

    Private Function SqlParam(ByVal value As Object) As String
        Dim p As IDbDataParameter = myCmd.CreateParameter()
        Dim name As String = "@p" & myCmd.Parameters.Count
        p.ParameterName = name
        p.Value = If(value Is Nothing, CObj(DBNull.Value), value)
        myCmd.Parameters.Add(p)
        If myDatabasetype = DatabaseType.MicrosoftAccess Then Return "?"
        Return name
    End Function

    Private Sub AddData()
        Dim i, j, u As Integer
        Dim sSql As String

        'Check data

        If Trim(TxtDocno.Text).Length = 0 Then
            ' A blank or all-space document number stops the save before any database work.
            MessageBox.Show(mWarningMsg1, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        j = 0
        GridView.MoveFirst()

        ' The loop stops at the first row with a description. j ends above zero only when the grid
        ' has rows and every one is blank; an empty grid is checked by its row count.
        For i = 0 To GridView.RowCount - 1
            If GridView.GetFocusedRowCellValue("Stdes") = "" Then
                j = j + 1
            Else
                j = 0
                Exit For
            End If
            GridView.MoveNext()
        Next

        GridView.MoveFirst()


        If j > 0 Or GridView.RowCount = 0 Then
            MessageBox.Show(mWarningMsg2, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        'Add data

        If Mid(ComboSaletype.Text, 1, 1) = "2" Then
            ' Mid takes the first character of the sale type text. Text starting with "2" requires
            ' a customer name, and any other first character skips this check.
            If Trim(TxtArname.Text).Length = 0 Then
                MessageBox.Show(mWarningMsg3, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If
        End If

        ' Answering No returns before any connection is made.
        If MessageBox.Show(mAddMsg, "Message", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Return

        'เพิ่ม Connection และ Command ของฐานข้อมูลที่่เลือก

        Select Case myDatabasetype
            ' A new connection and command are made for each save, so SqlParam creates parameters
            ' of the matching provider type.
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


        sSql = ""

        Try

            'Check Duplicate

            With myConn
                If .State = ConnectionState.Open Then .Close()
                .ConnectionString = myStrConn
                .Open()
            End With

            ' Every read and write below runs in this transaction, so the counter update and the
            ' inserts commit or roll back together.
            myTr = myConn.BeginTransaction(IsolationLevel.ReadCommitted)

            'Check Duplicatekey

            myCmd.Parameters.Clear()

            sSql = "Select * From  Salehead Where Docno=" & SqlParam(TxtDocno.Text & "")

            With myCmd
                .CommandType = CommandType.Text
                .CommandText = sSql
                .Connection = myConn
                .Transaction = myTr
                mySqldr = .ExecuteReader
            End With

            mySqldr.Read()

            ' HasRows is true when any Salehead row already has this number. The return still runs
            ' Finally, which closes the connection with the transaction uncommitted.
            If mySqldr.HasRows = True Then
                MessageBox.Show(mDupMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                mySqldr.Close()
                myConn.Close()
                Return
            End If

            mySqldr.Close()

            ''''' ข้อมูลที่รันเอกสารอัตโนมัติ (เพิ่มครั้งแรกเท่านั้น)

            If mChkrundoc = "Y" Then

                ' When mChkrundoc is "Y", the typed number is replaced by the next Saledocrun
                ' value formatted by RunDigit, and the counter is written back in the same
                ' transaction. For example, a stored 41 gives document number RunDigit(42) and
                ' updates Saledocrun to 42.
                myCmd.Parameters.Clear()

                sSql = "Select Saledocrun From Docno"

                With myCmd
                    .CommandType = CommandType.Text
                    .CommandText = sSql
                    .Connection = myConn
                    .Transaction = myTr
                    mySqldr = .ExecuteReader
                End With

                mySqldr.Read()

                If mySqldr.HasRows = True Then

                    TxtDocno.Text = RunDigit(mySqldr.Item("Saledocrun") + 1)

                    u = mySqldr.Item("Saledocrun")

                    u = u + 1

                    ' The reader is closed before the same connection runs the update.
                    mySqldr.Close()

                    ' u is an Integer, so it is concatenated directly rather than bound through
                    ' SqlParam.
                    sSql = "Update Docno Set Saledocrun=" & u & ""

                    With myCmd
                        .CommandType = CommandType.Text
                        .CommandText = sSql
                        .Connection = myConn
                        .Transaction = myTr
                        .ExecuteNonQuery()
                    End With

                End If

                ' Needed when no counter row exists. If the row was found, the reader is already
                ' closed, and closing it again has no effect.
                mySqldr.Close()

            End If


            '''''  เพิ่มหัวเอกสาร


            myCmd.Parameters.Clear()

            ' The value list must follow these 26 columns in order. Dates go in as quoted
            ' CheckDate text and totals as their Value text, neither through SqlParam, so
            ' parameter numbers count only text fields: Docno is @p0, Refdoc @p1, Times @p2 and so
            ' on.
            sSql = "Insert Into Salehead (Docno,Refdoc,Days,Times,Arcode,Artitle,Arname,Araddr1,Araddr2,Aremail,Artel," & _
                   " Arfax,Artaxid,Arbranchcode,Saletype,Dateline,Sendday,Taxtype,Taxrate,Totalamount," & _
                   " Totalreducepercent,Totalreducemoney,Totalall,Totaltrade,Totaltax," & _
                   " Comments) "

            sSql = sSql & "Values (" & SqlParam(TxtDocno.Text & "") & ","

            sSql = sSql & "" & SqlParam(TxtRefdoc.Text & "") & ","

            sSql = sSql & "'" & CheckDate(TxtDays.DateTime) & "',"

            sSql = sSql & "" & SqlParam(TxtTimes.Text & "") & ","

            sSql = sSql & "" & SqlParam(TxtArcode.Text & "") & ","

            sSql = sSql & "" & SqlParam(TxtArtitle.Text & "") & ","

            sSql = sSql & "" & SqlParam(TxtArname.Text & "") & ","

            sSql = sSql & "" & SqlParam(TxtAraddr1.Text & "") & ","

            sSql = sSql & "" & SqlParam(TxtAraddr2.Text & "") & ","

            sSql = sSql & "" & SqlParam(TxtAremail.Text & "") & ","

            sSql = sSql & "" & SqlParam(TxtArtel.Text & "") & ","

            sSql = sSql & "" & SqlParam(TxtArfax.Text & "") & ","

            sSql = sSql & "" & SqlParam(TxtArtaxid.Text & "") & ","

            sSql = sSql & "" & SqlParam(Trim(TxtArbranchcode.Text) & "") & ","

            sSql = sSql & "" & SqlParam(Mid(ComboSaletype.Text, 1, 1)) & ","      'แยกเอาเฉพาะ รหัส

            sSql = sSql & "'" & CheckDate(TxtDateline.DateTime) & "',"

            sSql = sSql & "'" & CheckDate(TxtSendday.DateTime) & "',"

            sSql = sSql & "" & SqlParam(Mid(ComboTaxtype.Text, 1, 1)) & ","      'แยกเอาเฉพาะ รหัส

            sSql = sSql & "" & TxtTaxrate.Value & ","

            sSql = sSql & "" & TxtTotalamount.Value & ","

            sSql = sSql & "" & TxtTotalreducepercent.Value & ","

            sSql = sSql & "" & TxtTotalreducemoney.Value & ","

            sSql = sSql & "" & TxtTotalall.Value & ","

            sSql = sSql & "" & TxtTotaltrade.Value & ","

            sSql = sSql & "" & TxtTotaltax.Value & ","

            sSql = sSql & "" & SqlParam(TxtComments.Text & "") & ")"

            With myCmd
                .CommandType = CommandType.Text
                .CommandText = sSql
                .Connection = myConn
                .Transaction = myTr
                .ExecuteNonQuery()
            End With

            'Add Data Detail

            GridView.MoveFirst()

            ' j is reused as the row index, and Item is j+1 from the grid position. Skipped blank
            ' rows therefore leave gaps: if rows 0 and 2 are described and row 1 is blank, the
            ' items are 1 and 3.
            For j = 0 To GridView.RowCount - 1

                ' Trim of an empty cell gives a zero-length string, so rows without a description
                ' are not inserted.
                If Trim(GridView.GetFocusedRowCellValue("Stdes")).Length > 0 Then

                    myCmd.Parameters.Clear()

                    sSql = "Insert Into Saledetail(Docno,Item,Stcode,Stdes,Usecount," & _
                           " Quan,Price,Sumprice," & _
                           " Reduceitempercent,Reduceitemmoney,Amount)"

                    sSql = sSql & " Values (" & SqlParam(TxtDocno.Text & "") & ","
                    sSql = sSql & "" & j + 1 & ","
                    ' Text columns go through CStr(value & ""), so an empty cell stores an empty
                    ' string. The numeric cells below are passed as-is, so an empty one stores
                    ' NULL through SqlParam.
                    sSql = sSql & "" & SqlParam(CStr(GridView.GetFocusedRowCellValue("Stcode") & "")) & ","
                    sSql = sSql & "" & SqlParam(CStr(GridView.GetFocusedRowCellValue("Stdes") & "")) & ","
                    sSql = sSql & "" & SqlParam(CStr(GridView.GetFocusedRowCellValue("Usecount") & "")) & ","

                    sSql = sSql & "" & SqlParam(GridView.GetFocusedRowCellValue("Quan")) & ","
                    sSql = sSql & "" & SqlParam(GridView.GetFocusedRowCellValue("Price")) & ","
                    sSql = sSql & "" & SqlParam(GridView.GetFocusedRowCellValue("Sumprice")) & ","
                    sSql = sSql & "" & SqlParam(GridView.GetFocusedRowCellValue("Reduceitempercent")) & ","
                    sSql = sSql & "" & SqlParam(GridView.GetFocusedRowCellValue("Reduceitemmoney")) & ","
                    sSql = sSql & "" & SqlParam(GridView.GetFocusedRowCellValue("Amount")) & ")"

                    With myCmd
                        .CommandType = CommandType.Text
                        .CommandText = sSql
                        .Connection = myConn
                        .Transaction = myTr
                        .ExecuteNonQuery()
                    End With

                End If

                ' MoveNext runs for every row, described or not, which keeps the focused row in
                ' step with j.
                GridView.MoveNext()

            Next

            mySqldr.Close()

            myTr.Commit()
            ' Reset only after the commit, so later saves from this form keep the typed number
            ' instead of drawing another.
            mChkrundoc = "N"
            myConn.Close()

            GridView.MoveFirst()

            ' When myClearText is not "Y", the saved values stay on screen.
            If myClearText = "Y" Then
                ClearText()
            End If

        Catch ex As Exception
            MessageBox.Show(mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' The empty Catch keeps a failing rollback from throwing a second exception out of the
            ' handler after the first error has been shown.
            Try
                myTr.Rollback()
            Catch
            End Try

        Finally
            ' This runs on every exit, including the duplicate return and errors. A run number
            ' stays pending until a save commits, so a retry takes the counter again.
            myConn.Close()

        End Try


    End Sub

End Class
