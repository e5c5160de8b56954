' Prints or designs the current sale document through a Stimulsoft report, and fills the customer
' fields and the focused grid row by looking up codes. Every database method builds a new
' connection object for myDatabasetype in the shared myConn field, opens it with myStrConn, and
' closes it before returning. Lookup dialogs and the discount calculator pass their results back
' through the shared myFormParameterStrA/B/C fields, which the caller reads after ShowDialog
' returns. Edits to the tax type, discounts or item codes end by calling CalcTax so the totals
' follow.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.Data.DataSet
Imports MySql.Data.MySqlClient
Partial Public Class Frm_sale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' mChkprintdata "P" opens a preview, and any other value opens the report designer. The
    ''' template file depends on ComboTaxtype: index 2 uses the temporary bill templates picked by
    ''' ComboPrinttemptype, and every other index uses the tax bill templates picked by
    ''' ComboPrinttaxtype.
    ''' </summary>
    Private Sub PrintData(ByVal mChkprintdata As String)
        'กำหนด Connection String
        Select Case myDatabasetype
            Case DatabaseType.MicrosoftAccess : myConn = New OleDbConnection
            Case DatabaseType.Mssql : myConn = New SqlConnection
            Case DatabaseType.Mysql : myConn = New MySqlConnection
        End Select
        Dim myDs As DataSet
        Dim Reportfile As String
        Dim strSQL As String
        Dim Rep As New Stimulsoft.Report.StiReport
        Reportfile = ""

        If Not (ComboTaxtype.SelectedIndex() = 2) Then
            If ComboPrinttaxtype.SelectedIndex = 0 Then
                Reportfile = myReportPath & "\Rep_saletaxbillreceipttax.mrt"
            ElseIf ComboPrinttaxtype.SelectedIndex = 1 Then
                Reportfile = myReportPath & "\Rep_saletaxbillreceipt.mrt"
            ElseIf ComboPrinttaxtype.SelectedIndex = 2 Then
                Reportfile = myReportPath & "\Rep_saletaxbilltax.mrt"
            ElseIf ComboPrinttaxtype.SelectedIndex = 3 Then
                Reportfile = myReportPath & "\Rep_saletaxbillsendtax.mrt"
            ElseIf ComboPrinttaxtype.SelectedIndex = 4 Then
                Reportfile = myReportPath & "\Rep_saletaxbillsend.mrt"
            End If
        Else
            If ComboPrinttemptype.SelectedIndex = 0 Then
                Reportfile = myReportPath & "\Rep_saletempbill.mrt"
            ElseIf ComboPrinttemptype.SelectedIndex = 1 Then
                Reportfile = myReportPath & "\Rep_saletempbillsend.mrt"
            End If
        End If

        strSQL = ""
        Try
            Cursor.Current = Cursors.WaitCursor

            ' ConnectionString can only be assigned while the connection is closed, so any open
            ' state is closed first.
            If myConn.State = ConnectionState.Open Then myConn.Close()
            myConn.ConnectionString = myStrConn
            myConn.Open()

            strSQL = "Select * From View_sale " _
                    & "Where Docno=@Docno Order By Item"
            Select Case myDatabasetype
                ' OleDb binds parameters by position with ? markers, so @Docno is swapped for ?
                ' for Access. SqlClient and MySql keep the named marker. The single AddWithValue
                ' below therefore serves all three providers.
                Case DatabaseType.MicrosoftAccess : myAdapter = New OleDbDataAdapter With {.SelectCommand = New OleDbCommand(strSQL.Replace("@Docno", "?"), CType(myConn, OleDbConnection))}
                Case DatabaseType.Mssql : myAdapter = New SqlDataAdapter With {.SelectCommand = New SqlCommand(strSQL, CType(myConn, SqlConnection))}
                Case DatabaseType.Mysql : myAdapter = New MySqlDataAdapter With {.SelectCommand = New MySqlCommand(strSQL, CType(myConn, MySqlConnection))}
            End Select
            ' The document number comes from TxtDocno, and the rows are ordered by Item so lines
            ' print in entry order.
            myAdapter.SelectCommand.Parameters.AddWithValue("@Docno", TxtDocno.Text)
            myDs = New DataSet
            myAdapter.Fill(myDs, "View_sale")
            ' An empty result only stops the preview. Design mode still opens with the empty
            ' DataSet so the template can be edited without a saved document.
            If mChkprintdata = "P" Then
                If myDs.Tables("View_sale").Rows.Count = 0 Then
                    Cursor.Current = Cursors.Default
                    MessageBox.Show(mNotFoundMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    myConn.Close()
                    Exit Sub
                End If
            End If

            Rep.ScriptLanguage = Stimulsoft.Report.StiReportLanguageType.VB
            Rep.Load(Reportfile)
            ' The report variables below are assigned on the compiled report, so Compile has to
            ' run after Load and before they are set.
            Rep.Compile()

            Rep("Companyname") = myCompanyName
            Rep("Companyaddr1") = myCompanyAddr1
            Rep("Companyaddr2") = myCompanyAddr2
            Rep("Companytel") = myCompanyTel
            Rep("Companysname") = myCompanySName
            Rep("Companyfax") = myCompanyFax
            Rep("Companymail") = myCompanyMail
            Rep("Companyreg") = myCompanyReg
            Rep("Companytax") = myCompanyTax
            Rep("Companyweb") = myCompanyWeb
            ' The amount-in-words variable is filled from TxtTotalall only when the language is
            ' TH. Otherwise it is set to an empty string so the template still gets a value.
            If myLanguage = "TH" Then
                Rep("Thaibaht") = ThaiBaht(TxtTotalall.Value)
            Else
                Rep("Thaibaht") = ""
            End If
            ' The DataSet is registered under its table name View_sale, which is the data source
            ' name the template uses.
            Rep.RegData(myDs)
            If mChkprintdata = "P" Then
                Rep.Show()
            Else
                Rep.Design()
            End If
            myConn.Close()
        Catch ex As Exception
            MessageBox.Show(mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            Cursor.Current = Cursors.Default
            ' Finally also runs after the early Exit Sub and after an exception, so the cursor is
            ' always restored.
            myConn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Opens Frm_calcreduce on the focused row's discount. A percent above zero takes precedence
    ''' and sets mode "%". Otherwise the money discount is shown with mode "$", and the mode is
    ''' passed through myFormParameterStrC.
    ''' </summary>
    Private Sub RpReduceitemmoney_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RpReduceitemmoney.ButtonClick
        Dim frm_input As Frm_calcreduce
        ' StrA is cleared first so a cancelled dialog leaves it empty and the row is not changed.
        myFormParameterStrA = ""
        frm_input = New Frm_calcreduce
        With frm_input
            .Location = New Point(159, 101)
        End With

        If GridView.GetFocusedRowCellValue("Reduceitempercent") > 0 Then
            frm_input.Calc.Text = CType(GridView.GetFocusedRowCellValue("Reduceitempercent"), String)
            myFormParameterStrC = "%"
        Else
            frm_input.Calc.Text = CType(GridView.GetFocusedRowCellValue("Reduceitemmoney"), String)
            myFormParameterStrC = "$"
        End If
        ' The base for the discount is the line amount. For example, Price 50 and Quan 3 give 150.
        frm_input.TxtAmount.Value = GridView.GetFocusedRowCellValue("Price") * GridView.GetFocusedRowCellValue("Quan")
        frm_input.ShowDialog(Me)
        If myFormParameterStrA.Length > 0 Then
            ' The dialog returns the money discount in StrA and the percent in StrB, and both are
            ' converted to Decimal.
            GridView.SetFocusedRowCellValue(GridView.Columns("Reduceitemmoney"), CType(myFormParameterStrA, Decimal))
            GridView.SetFocusedRowCellValue(GridView.Columns("Reduceitempercent"), CType(myFormParameterStrB, Decimal))
        End If
        Me.KeyPreview = False
    End Sub

    ''' <summary>
    ''' Shows the print combo that PrintData reads for the chosen tax type, then recalculates the
    ''' taxes.
    ''' </summary>
    Private Sub ComboTaxtype_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboTaxtype.SelectedIndexChanged
        If Not (ComboTaxtype.SelectedIndex = 2) Then
            ComboPrinttaxtype.Visible = True
            ComboPrinttemptype.Visible = False
        Else
            ComboPrinttaxtype.Visible = False
            ComboPrinttemptype.Visible = True
        End If
        CalcTax()
    End Sub

    Private Sub TxtTotalreducepercent_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTotalreducepercent.Leave
        ' Converts the percent into a money discount. For example, a total of 1000 at 5 percent
        ' gives 50, and then the tax is recalculated.
        TxtTotalreducemoney.Value = (TxtTotalamount.Value * TxtTotalreducepercent.Value) / 100
        CalcTax()
    End Sub

    Private Sub TxtTotalreducemoney_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTotalreducemoney.Leave
        ' A money discount typed directly is used as it stands, and the percent field is not
        ' updated here.
        CalcTax()
    End Sub

    Private Sub TxtArcode_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtArcode.Leave
        If TxtArcode.Text.Length > 0 Then
            ShowArcode(TxtArcode.Text)
        End If
    End Sub

    ''' <summary>
    ''' Loads one customer by code into the header text boxes. myDr is typed Object so the same
    ''' late-bound calls work for the reader of any provider.
    ''' </summary>
    Private Sub ShowArcode(ByVal SeekCode As String)
        Dim myDr As Object
        Dim strSQL As String
        If SeekCode.Length = 0 Then Exit Sub
        'กำหนด 
        Select Case myDatabasetype
            Case DatabaseType.MicrosoftAccess
                myConn = New OleDbConnection
                myCmd = New OleDbCommand
            Case DatabaseType.Mssql
                myConn = New SqlConnection
                myCmd = New SqlCommand
            Case DatabaseType.Mysql
                myConn = New MySqlConnection
                myCmd = New MySqlCommand
        End Select
        strSQL = ""
        Try
            If myConn.State = ConnectionState.Open Then myConn.Close()
            myConn.ConnectionString = myStrConn
            myConn.Open()

            strSQL = "Select * From Arcode " _
                    & "Where Arcode=?"
            With myCmd
                .CommandType = CommandType.Text
                .CommandText = strSQL
                .Connection = myConn
                .Parameters.AddWithValue("@Arcode", SeekCode)
                myDr = .ExecuteReader()
            End With

            ' Only the first row is used. If no row matches, the text boxes keep their previous
            ' values.
            myDr.Read()
            If myDr.HasRows = True Then
                TxtArcode.Text = myDr.Item("Arcode")
                ' Appending an empty string turns a DBNull column into empty text.
                TxtArtitle.Text = myDr.Item("Artitle") & ""
                TxtArname.Text = myDr.Item("Arname") & ""
                TxtAraddr1.Text = myDr.Item("Araddr1") & ""
                TxtAraddr2.Text = myDr.Item("Araddr2") & ""
                TxtArtel.Text = myDr.Item("Artel") & ""
                TxtArfax.Text = myDr.Item("Arfax") & ""
                TxtAremail.Text = myDr.Item("Armail") & ""
                TxtArtaxid.Text = myDr.Item("Artaxid") & ""
                TxtArbranchcode.Text = myDr.Item("Arbranchcode") & ""
            End If
            myDr.Close()
            myConn.Close()
        Catch ex As Exception
            MessageBox.Show(mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            myConn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Fills the focused grid row from the stock item whose code is SeekCode, then recalculates the
    ''' taxes. mChkLoop is False while the lookup runs and is set back to True on every exit path
    ''' through Finally.
    ''' </summary>
    Private Sub ShowStcode(ByVal SeekCode As String)
        Dim myDr As Object
        Dim strSQL As String
        If Trim(SeekCode).Length = 0 Then Exit Sub
        'กำหนด  
        strSQL = ""
        mChkLoop = False

        'กำหนด Connection String
        Select Case myDatabasetype
            Case DatabaseType.MicrosoftAccess
                myConn = New OleDbConnection
                myCmd = New OleDbCommand
            Case DatabaseType.Mssql
                myConn = New SqlConnection
                myCmd = New SqlCommand
            Case DatabaseType.Mysql
                myConn = New MySqlConnection
                myCmd = New MySqlCommand
        End Select
        Try
            If myConn.State = ConnectionState.Open Then myConn.Close()
            myConn.ConnectionString = myStrConn
            myConn.Open()

            strSQL = "Select * From Stcode " _
                        & "where Stcode =? "
            With myCmd
                .CommandType = CommandType.Text
                .CommandText = strSQL
                .Connection = myConn
                .Parameters.AddWithValue("@Stcode", SeekCode)
                myDr = .ExecuteReader()
            End With

            myDr.Read()
            If myDr.HasRows = True Then
                Me.GridView.SetFocusedRowCellValue(Me.GridView.Columns("Stcode"), myDr.Item("Stcode"))
                Me.GridView.SetFocusedRowCellValue(Me.GridView.Columns("Stdes"), myDr.Item("Stdes"))
                Me.GridView.SetFocusedRowCellValue(Me.GridView.Columns("Usecount"), myDr.Item("Usecount"))
                ' Quantity starts at 1, so Amount is set to Price. For example, a price of 120
                ' gives an amount of 120.
                Me.GridView.SetFocusedRowCellValue(Me.GridView.Columns("Quan"), 1)
                Me.GridView.SetFocusedRowCellValue(Me.GridView.Columns("Price"), myDr.Item("Price"))
                Me.GridView.SetFocusedRowCellValue(Me.GridView.Columns("Amount"), myDr.Item("Price"))
                CalcTax()
            End If
            myDr.Close()
            myConn.Close()
            mChkLoop = True
        Catch ex As Exception
            MessageBox.Show(mErrorMsg & ex.Message, "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            myConn.Close()
        Finally
            mChkLoop = True
        End Try
    End Sub

#Region "เรียกค้นรหัสสินค้า"
    ''' <summary>
    ''' The stock search dialog returns the chosen code in myFormParameterStrA, and only a non-blank
    ''' code triggers the lookup.
    ''' </summary>
    Private Sub RpStcode_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RpStcode.ButtonClick
        Dim frm_input As Frm_seekstcode
        frm_input = New Frm_seekstcode
        frm_input.ShowDialog(Me)
        If Trim(myFormParameterStrA).Length > 0 Then
            ShowStcode(myFormParameterStrA)
        End If
    End Sub
    ''' <summary>
    ''' The customer search dialog returns its code the same way, and that code is loaded through
    ''' ShowArcode.
    ''' </summary>
    Private Sub BtnSeekArcode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSeekArcode.Click
        Dim frm_input As Frm_seekarcode
        frm_input = New Frm_seekarcode
        frm_input.ShowDialog(Me)
        If Trim(myFormParameterStrA).Length > 0 Then
            ShowArcode(myFormParameterStrA)
        End If
    End Sub
#End Region
End Class
