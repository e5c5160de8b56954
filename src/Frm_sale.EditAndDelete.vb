' Saves edits to and deletes a sale document, which has one Salehead row and its Saledetail rows
' keyed by Docno. Each action builds a fresh connection and command for the configured database
' type and runs its statements in one ReadCommitted transaction. Values go through SqlParam, which
' attaches them to the shared myCmd, so each statement clears its parameters before it is built.
' Edit rewrites the header, deletes every detail row and re-inserts the grid's non-blank rows.
' Print and design toolbar buttons both call PrintData, passing a different mode letter.
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient

Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns

Partial Public Class Frm_sale
    Inherits System.Windows.Forms.Form

    Private Function SqlParam(ByVal Value As String) As String
        Dim Param As Object = myCmd.CreateParameter()
        Param.Value = Value
        If myDatabasetype = DatabaseType.MicrosoftAccess Then
            myCmd.Parameters.Add(Param)
            Return "?"
        End If
        Param.ParameterName = "@p" & myCmd.Parameters.Count
        myCmd.Parameters.Add(Param)
        Return Param.ParameterName
    End Function

    ''' <summary>
    ''' Validates the form, asks for confirmation, then replaces the stored document in a single
    ''' transaction.
    ''' </summary>
    Private Sub EditData()
        If Trim(TxtDocno.Text).Length = 0 Then
            MessageBox.Show(mWarningMsg1, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim i As Integer
        Dim SqlCmd As String
        Dim j As Integer = 0

        ' GetFocusedRowCellValue only reads the focused row, so the scan moves focus row by row. j
        ' counts blank Stdes rows until the first non-blank one, then resets to 0. For blank,
        ' blank, "A", j ends at 0, so j stays above zero only when every row is blank.
        GridView.MoveFirst()
        For i = 0 To GridView.RowCount - 1
            If GridView.GetFocusedRowCellValue("Stdes") = "" Then
                j = j + 1
            Else
                j = 0
                Exit For
            End If
            GridView.MoveNext()
        Next

        ' Returns focus to the top row after the scan.
        GridView.MoveFirst()
        ' A sale type starting with "2" requires a customer name before saving.
        If Mid(ComboSaletype.Text, 1, 1) = "2" Then
            If Trim(TxtArname.Text).Length = 0 Then
                MessageBox.Show(mWarningMsg3, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If

        ' Refuses to save when the grid is empty or has no described item.
        If j > 0 Or GridView.RowCount = 0 Then
            MessageBox.Show(mWarningMsg2, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        Else
            If MessageBox.Show(mEditMsg, "Message", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If

        ' A new connection and command are created on every save, matched to the configured
        ' provider, so SqlParam builds placeholders for the right one.
        Select Case myDatabasetype
            Case DatabaseType.MicrosoftAccess
                myConn = New OleDb.OleDbConnection
                myCmd = New OleDbCommand
            Case DatabaseType.Mssql
                myConn = New SqlClient.SqlConnection
                myCmd = New SqlClient.SqlCommand
            Case DatabaseType.Mysql
                myConn = New MySqlConnection
                myCmd = New MySqlCommand
        End Select

        SqlCmd = ""

        Try
            With myConn
                If .State = ConnectionState.Open Then .Close()
                .ConnectionString = myStrConn
                .Open()
            End With

            ' The header update, detail delete and detail inserts all share this transaction and
            ' are committed together.
            myTr = myConn.BeginTransaction(IsolationLevel.ReadCommitted)
            GridView.UpdateTotalSummary()

            ' Clearing restarts parameter naming at @p0 for this statement. Days is spliced
            ' inline, so Refdoc is @p0 and Times is @p1.
            myCmd.Parameters.Clear()
            SqlCmd = "Update Salehead Set "
            SqlCmd = SqlCmd & "Refdoc=" & SqlParam(TxtRefdoc.Text) & ","
            SqlCmd = SqlCmd & "Days='" & CheckDate(TxtDays.DateTime) & "',"
            SqlCmd = SqlCmd & "Times=" & SqlParam(TxtTimes.Text) & ","
            SqlCmd = SqlCmd & "Arcode=" & SqlParam(TxtArcode.Text) & ","
            SqlCmd = SqlCmd & "Artitle=" & SqlParam(TxtArtitle.Text) & ","
            SqlCmd = SqlCmd & "Arname=" & SqlParam(TxtArname.Text) & ","
            SqlCmd = SqlCmd & "Araddr1=" & SqlParam(TxtAraddr1.Text) & ","
            SqlCmd = SqlCmd & "Araddr2=" & SqlParam(TxtAraddr2.Text) & ","
            SqlCmd = SqlCmd & "Aremail=" & SqlParam(TxtAremail.Text) & ","
            SqlCmd = SqlCmd & "Artel=" & SqlParam(TxtArtel.Text) & ","
            SqlCmd = SqlCmd & "Arfax=" & SqlParam(TxtArfax.Text) & ","
            SqlCmd = SqlCmd & "Artaxid=" & SqlParam(TxtArtaxid.Text) & ","
            SqlCmd = SqlCmd & "Arbranchcode=" & SqlParam(Trim(TxtArbranchcode.Text)) & ","
            SqlCmd = SqlCmd & "Saletype=" & SqlParam(Mid(ComboSaletype.Text, 1, 1)) & ","
            SqlCmd = SqlCmd & "Dateline='" & CheckDate(TxtDateline.DateTime) & "',"
            SqlCmd = SqlCmd & "Sendday='" & CheckDate(TxtSendday.DateTime) & "',"
            SqlCmd = SqlCmd & "Taxtype=" & SqlParam(Mid(ComboTaxtype.Text, 1, 1)) & ","
            SqlCmd = SqlCmd & "Taxrate=" & TxtTaxrate.Value & ","
            SqlCmd = SqlCmd & "Totalamount=" & TxtTotalamount.Value & ","
            SqlCmd = SqlCmd & "Totalreducepercent=" & TxtTotalreducepercent.Value & ","
            SqlCmd = SqlCmd & "Totalreducemoney=" & TxtTotalreducemoney.Value & ","
            SqlCmd = SqlCmd & "Totalall=" & TxtTotalall.Value & ","
            SqlCmd = SqlCmd & "Totaltrade=" & TxtTotaltrade.Value & ","
            SqlCmd = SqlCmd & "Totaltax=" & TxtTotaltax.Value & ","
            SqlCmd = SqlCmd & "Comments=" & SqlParam(TxtComments.Text) & " "
            SqlCmd = SqlCmd & " Where Docno =" & SqlParam(TxtDocno.Text) & " "

            With myCmd
                .CommandType = CommandType.Text
                .CommandText = SqlCmd
                .Connection = myConn
                .Transaction = myTr
                .ExecuteNonQuery()
            End With

            ' Removes every detail row for the document, so the grid becomes the complete new set
            ' once the inserts run.
            myCmd.Parameters.Clear()
            SqlCmd = "Delete From Saledetail "
            SqlCmd = SqlCmd & "Where Docno=" & SqlParam(TxtDocno.Text)

            With myCmd
                .CommandType = CommandType.Text
                .CommandText = SqlCmd
                .Connection = myConn
                .Transaction = myTr
                .ExecuteNonQuery()
            End With

            GridView.MoveFirst()
            ' Rows with blank Stdes are skipped, but Item uses the grid position i+1. If the
            ' second of three rows is blank, items 1 and 3 are stored.
            For i = 0 To GridView.RowCount - 1
                If Trim(GridView.GetFocusedRowCellValue("Stdes")).Length > 0 Then
                    ' Each insert starts from an empty parameter list, so values from the previous
                    ' row are never sent.
                    myCmd.Parameters.Clear()
                    SqlCmd = "Insert Into Saledetail(Docno,Item,Stcode,Stdes,Usecount,"
                    SqlCmd = SqlCmd & " Quan,Price,Sumprice,"
                    SqlCmd = SqlCmd & " Reduceitempercent,Reduceitemmoney,Amount)"
                    SqlCmd = SqlCmd & " Values (" & SqlParam(TxtDocno.Text) & ","
                    SqlCmd = SqlCmd & "" & i + 1 & ","
                    SqlCmd = SqlCmd & SqlParam(Convert.ToString(GridView.GetFocusedRowCellValue("Stcode"))) & ","
                    SqlCmd = SqlCmd & SqlParam(Convert.ToString(GridView.GetFocusedRowCellValue("Stdes"))) & ","
                    SqlCmd = SqlCmd & SqlParam(Convert.ToString(GridView.GetFocusedRowCellValue("Usecount"))) & ","
                    SqlCmd = SqlCmd & "" & SqlParam(GridView.GetFocusedRowCellValue("Quan")) & ","
                    SqlCmd = SqlCmd & "" & SqlParam(GridView.GetFocusedRowCellValue("Price")) & ","
                    SqlCmd = SqlCmd & "" & SqlParam(GridView.GetFocusedRowCellValue("Sumprice")) & ","
                    SqlCmd = SqlCmd & "" & SqlParam(GridView.GetFocusedRowCellValue("Reduceitempercent")) & ","
                    SqlCmd = SqlCmd & "" & SqlParam(GridView.GetFocusedRowCellValue("Reduceitemmoney")) & ","
                    SqlCmd = SqlCmd & "" & SqlParam(GridView.GetFocusedRowCellValue("Amount")) & ")"

                    With myCmd
                        .CommandType = CommandType.Text
                        .CommandText = SqlCmd
                        .Connection = myConn
                        .Transaction = myTr
                        .ExecuteNonQuery()
                    End With
                End If
                GridView.MoveNext()
            Next

            myTr.Commit()
            myConn.Close()

            GridView.MoveFirst()
            ' The form is cleared after a successful save only when myClearText is "Y".
            If myClearText = "Y" Then
                ClearText()
            End If

            ' Puts the title back into add mode once the document is saved.
            Me.Text = SetMode(mFormtext, "Add")

        Catch ex As Exception
            MessageBox.Show(mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' The rollback is guarded because the failure may have happened before
            ' BeginTransaction or after Commit, where Rollback itself would throw.
            Try : myTr.Rollback() : Catch : End Try
        Finally
            ' Runs on success, failure and validation-free exits from the Try alike, resetting
            ' mChkrundoc and closing the connection.
            mChkrundoc = "N"
            myConn.Close()
        End Try

    End Sub

    Private Sub ToolStripDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripDel.Click
        DeleteData()
    End Sub

    ''' <summary>
    ''' Confirms the document exists, then removes its header and details together.
    ''' </summary>
    Private Sub DeleteData()
        If Trim(TxtDocno.Text).Length = 0 Then
            MessageBox.Show(mWarningMsg1, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If MessageBox.Show(mDeleteMsg, "Message", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Dim SqlCmd As String

        Select Case myDatabasetype
            Case DatabaseType.MicrosoftAccess
                myConn = New OleDb.OleDbConnection
                myCmd = New OleDbCommand
            Case DatabaseType.Mssql
                myConn = New SqlClient.SqlConnection
                myCmd = New SqlClient.SqlCommand
            Case DatabaseType.Mysql
                myConn = New MySqlConnection
                myCmd = New MySqlCommand
        End Select

        SqlCmd = ""
        Try
            With myConn
                If .State = ConnectionState.Open Then .Close()
                .ConnectionString = myStrConn
                .Open()
            End With

            myCmd.Parameters.Clear()
            ' The existence check runs before the transaction starts, so it is not part of the
            ' delete's atomic work.
            SqlCmd = "Select * From  Salehead Where Docno=" & SqlParam(TxtDocno.Text) & " "

            With myCmd
                .CommandType = CommandType.Text
                .CommandText = SqlCmd
                .Connection = myConn
                mySqldr = .ExecuteReader
            End With

            ' Read advances to the first row. HasRows is false only when no header matches Docno,
            ' and then the method stops without deleting.
            mySqldr.Read()
            If mySqldr.HasRows = False Then
                MessageBox.Show(mNotFoundMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                mySqldr.Close()
                myConn.Close()
                Exit Sub
            End If
            ' The reader must be closed before the same connection can start a transaction and run
            ' the deletes.
            mySqldr.Close()

            myTr = myConn.BeginTransaction(IsolationLevel.ReadCommitted)

            myCmd.Parameters.Clear()
            ' Header and detail deletes share myTr, so a failure in either leaves both tables
            ' unchanged.
            SqlCmd = "Delete From Salehead "
            SqlCmd = SqlCmd & "Where Docno = " & SqlParam(TxtDocno.Text) & " "

            With myCmd
                .CommandType = CommandType.Text
                .CommandText = SqlCmd
                .Connection = myConn
                .Transaction = myTr
                .ExecuteNonQuery()
            End With

            myCmd.Parameters.Clear()
            SqlCmd = "Delete From Saledetail "
            SqlCmd = SqlCmd & "Where Docno = " & SqlParam(TxtDocno.Text) & " "

            With myCmd
                .CommandType = CommandType.Text
                .CommandText = SqlCmd
                .Connection = myConn
                .Transaction = myTr
                .ExecuteNonQuery()
            End With

            ' Resets the credit amount held by the form, since the document no longer exists.
            mCreditmoney = 0

            myTr.Commit()
            myConn.Close()

            ' The form is cleared only after the commit succeeds.
            ClearText()

        Catch ex As Exception
            MessageBox.Show(mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' The guard covers failures before BeginTransaction, such as a failed open or lookup,
            ' when there is nothing to roll back.
            Try : myTr.Rollback() : Catch : End Try
        Finally
            mChkrundoc = "N"
            myConn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Print and design share PrintData, and "P" here and "D" below are the only difference between
    ''' them.
    ''' </summary>
    Private Sub ToolStripPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripPrint.Click
        PrintData("P")
    End Sub

    Private Sub ToolStripDesign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripDesign.Click
        PrintData("D")
    End Sub

End Class
