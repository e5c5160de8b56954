''' <summary>
''' The bill screen (Frm_sale), opened from the main window's tile: saving a new bill, opening a
''' saved one by number or through Frm_seeksale, saving its changes, deleting, printing, and its keys.
''' </summary>
Public Class BillSaveTests

    ''' <summary>
    ''' AddMsg and NoName end in a space; assertions compare whole texts, so these must match the
    ''' form's to the character.
    ''' </summary>
    Private Const AddMsg As String = "ต้องการบันทึกข้อมูลนี้หรือไม่ ? "
    Private Const NoNumber As String = "ไม่มีการป้อนเลขที่เอกสารโปรดตรวจสอบ !"
    Private Const NoLines As String = "ไม่มีการป้อนรายการสินค้าโปรดตรวจสอบ !"
    Private Const NoName As String = "ไม่มีการป้อนชื่อลูกค้าโปรดตรวจสอบ ! "

    ''' <summary>B001 (two lines, 121 baht) and X002, an earlier bill of another customer.</summary>
    Private Const Bills As String =
        "INSERT INTO Salehead (Docno, Days, Arname, Artel, Dateline, Sendday, Taxrate, Totalamount, Totalall) VALUES " &
        "('B001', '2024-03-05', 'สมชาย', '02-111', '2024-03-05', '2024-03-05', 7, 121, 121), " &
        "('X002', '2024-02-01', 'วิชัย', '08-999', '2024-02-01', '2024-02-01', 7, 50, 50); " &
        "INSERT INTO Saledetail (Docno, Item, Stcode, Stdes, Usecount, Quan, Price, Amount) VALUES " &
        "('B001', 1, 'P001', 'ปากกา', 'ด้าม', 2, 10.5, 21), ('B001', 2, 'P002', 'สมุด', 'เล่ม', 1, 100, 100), " &
        "('X002', 1, 'P002', 'สมุด', 'เล่ม', 1, 50, 50); " &
        "INSERT INTO Stcode VALUES ('P001', 'ปากกา', 10.5, 'ด้าม'), ('P003', 'ยางลบ', 5, 'ก้อน')"

    ''' <summary>Types a product code into the Stcode cell of row, as the user does.</summary>
    Private Sub TypeCode(frm As Frm_sale, row As Integer, code As String)
        ' Row handles count from 0, so row 2 is saved as Item 3.
        frm.GridView.FocusedRowHandle = row
        frm.GridView.SetFocusedRowCellValue(frm.GridView.Columns("Stcode"), code)
    End Sub

    Private Function Lines(docno As String) As Object
        ' Returns the lines as Item:Stcode x Quan, comma-joined in Item order, e.g.
        ' "1:P001x2.00,2:P003x1.00"; docno is pasted into the SQL, so it must hold no quote.
        Return Db("SELECT GROUP_CONCAT(CONCAT(Item, ':', Stcode, 'x', Quan) ORDER BY Item) FROM Saledetail WHERE Docno = '" & docno & "'")
    End Function

    <Fact>
    Public Sub S9_SaveNewBillChecksThenWritesHeaderAndFilledLines()
        Ui.Run(Sub()
                   ResetDb()
                   Db(Bills)
                   Dim frm = OpenTile(Of Frm_sale)("TileItemBill")
                   AnswerMessages(DialogResult.Yes)
                   ' The first F2 has no number and the second no lines; the toolbar save further
                   ' on has a line but no name.
                   Key(frm, Keys.F2)
                   frm.TxtDocno.Text = "B100"
                   Key(frm, Keys.F2)
                   ' One line on the third row, and sale type index 1, under which a customer name
                   ' is required.
                   TypeCode(frm, 2, "P001")
                   frm.GridView.SetFocusedRowCellValue(frm.GridView.Columns("Quan"), 2)
                   frm.ComboSaletype.SelectedIndex = 1
                   frm.ToolStripSave.PerformClick()
                   ' No AddMsg comes among these, so each check runs before the save question is
                   ' asked.
                   Assert.Equal({NoNumber, NoLines, NoName}, Messages)
                   Assert.Equal(0L, Db("SELECT COUNT(*) FROM Salehead WHERE Docno = 'B100'"))
                   frm.TxtArname.Text = "สมชาย"
                   Key(frm, Keys.F2)
                   ' Index 1 is stored as sale type 2, and the total is 2 × 10.5 = 21.00.
                   Assert.Equal("สมชาย|2|21.00", Db("SELECT CONCAT_WS('|', Arname, Saletype, Totalamount) FROM Salehead WHERE Docno = 'B100'"))
                   ' Only the filled line is saved, under Item 3; the 54 blank lines are not.
                   Assert.Equal("3:P001x2.00", Lines("B100"))
                   Messages.Clear()
                   ' Saving the same number again is asked, then refused as a duplicate, leaving
                   ' one line.
                   Key(frm, Keys.F2)
                   Assert.Equal({AddMsg, "ข้อมูลซ้ำโปรดตรวจสอบ !"}, Messages)
                   Assert.Equal(1L, Db("SELECT COUNT(*) FROM Saledetail WHERE Docno = 'B100'"))
               End Sub)
    End Sub

    <Fact>
    Public Sub S2_RunNumberIsTheCounterPlusOneAndSavingStoresIt()
        Ui.Run(Sub()
                   ResetDb()
                   Db(Bills & "; UPDATE Docno SET Saledocrun = 41")
                   Dim frm = OpenTile(Of Frm_sale)("TileItemBill")
                   AnswerMessages(DialogResult.Yes)
                   frm.BtnRundoc.PerformClick()
                   Assert.Equal("00042", frm.TxtDocno.Text)
                   TypeCode(frm, 0, "P001")
                   Key(frm, Keys.F2)
                   ' Saving stores the counter as 42 and the line under 00042.
                   Assert.Equal(42, Db("SELECT Saledocrun FROM Docno"))
                   Assert.Equal("1:P001x1.00", Lines("00042"))
               End Sub)
    End Sub

    <Fact>
    Public Sub S10_OpenByNumberOrThroughTheSearchInEditMode()
        Ui.Run(Sub()
                   ResetDb()
                   Db(Bills)
                   Dim frm = OpenTile(Of Frm_sale)("TileItemBill")
                   ' Leaving the number box with a saved number loads that bill in edit mode, with
                   ' just its 2 lines in place of 55.
                   LeaveWith(frm.TxtDocno, "B001")
                   Assert.EndsWith("[Edit]", frm.Text)
                   Assert.Equal({"สมชาย", "02-111"}, {frm.TxtArname.Text, frm.TxtArtel.Text})
                   Assert.Equal(2, frm.GridView.RowCount)
                   ' By dates (the default), name, number and phone; X002 sorts first and matches none.
                   Dim searches As New Queue(Of String)({"", "2มช", "3001", "4111"})
                   OnOpen(Function(f)
                              Dim d = TryCast(f, Frm_seeksale)
                              If d Is Nothing Then Return False
                              Dim search = searches.Dequeue()
                              ' March 2024 holds B001's 5 March but not X002's 1 February.
                              d.TxtBeginday.DateTime = #3/1/2024#
                              d.TxtEndday.DateTime = #3/31/2024#
                              If search <> "" Then
                                  ' Single throws unless exactly one RadioButton has that name.
                                  d.Controls.Find("RadioButton" & search(0), True).OfType(Of RadioButton)().Single().Checked = True
                                  d.TxtSeek.Text = search.Substring(1)
                              End If
                              d.BtnSeek.PerformClick()
                              ' The first result row is opened, so each search must bring B001
                              ' first for the assertions below.
                              DoubleClickFirstRow(d.GridControl)
                              Return True
                          End Function)
                   ' Each pass clears the bill with F4, then opens the search, using up one queued
                   ' search; four passes in all.
                   Do While searches.Count > 0
                       Key(frm, Keys.F4)
                       frm.BtnSeek.PerformClick()
                       Assert.Equal("B001", frm.TxtDocno.Text)
                       Assert.EndsWith("[Edit]", frm.Text)
                   Loop
               End Sub)
    End Sub

    <Fact>
    Public Sub S11_SavedChangesReplaceTheLines()
        Ui.Run(Sub()
                   ResetDb()
                   Db(Bills)
                   Dim frm = OpenTile(Of Frm_sale)("TileItemBill")
                   AnswerMessages(DialogResult.Yes)
                   LeaveWith(frm.TxtDocno, "B001")
                   ' Handle 1 is B001's second line (P002 at 100); P003 at its list price of 5
                   ' replaces it, so the total becomes 21 + 5 = 26.
                   TypeCode(frm, 1, "P003")
                   ' An emptied percent cell must not stop the save.
                   frm.GridView.SetFocusedRowCellValue(frm.GridView.Columns("Reduceitempercent"), Nothing)
                   frm.TxtArname.Text = "สมหญิง"
                   Key(frm, Keys.F2)
                   ' An opened bill asks the change question, not AddMsg.
                   Assert.Equal({"ต้องการแก้ไขข้อมูลนี้หรือไม่ ? "}, Messages)
                   Assert.Equal("สมหญิง|26.00", Db("SELECT CONCAT_WS('|', Arname, Totalamount) FROM Salehead WHERE Docno = 'B001'"))
                   ' The stored lines are replaced, not added to: still two, the second now P003.
                   Assert.Equal("1:P001x2.00,2:P003x1.00", Lines("B001"))
                   ' After saving changes the form is back in add mode.
                   Assert.EndsWith("[Add]", frm.Text)
               End Sub)
    End Sub

    ''' <summary>Clicks the cell of row and field in the bill's grid and types text into it.</summary>
    Private Sub TypeInCell(frm As Frm_sale, row As Integer, field As String, text As String)
        Dim grid = DirectCast(frm.GridControl.Controls(0), DataGridView)
        ' Focus, current cell and BeginEdit(True) give the grid a live editing control; its Text
        ' is then set but not yet committed.
        grid.Focus()
        ' The column is found by its bound field, DataPropertyName; First throws if no column has
        ' it.
        grid.CurrentCell = grid(grid.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.DataPropertyName = field).Index, row)
        grid.BeginEdit(True)
        grid.EditingControl.Text = text
    End Sub

    ''' <summary>
    ''' Tab and Enter end a cell's edit in an opened bill and move on in the grid; the bill is not
    ''' loaded again under the grid meanwhile, and its changes save.
    ''' </summary>
    <Fact>
    Public Sub S11_TabAndEnterEndTheEditOfAnOpenedBillsCell()
        Ui.Run(Sub()
                   ResetDb()
                   Db(Bills)
                   Dim frm = OpenTile(Of Frm_sale)("TileItemBill")
                   AnswerMessages(DialogResult.Yes)
                   LeaveWith(frm.TxtDocno, "B001")
                   Dim grid = DirectCast(frm.GridControl.Controls(0), DataGridView)
                   TypeInCell(frm, 0, "Quan", "6")
                   ' Tab commits the 6 and moves on to the next column, Price.
                   Press(grid.EditingControl, Keys.Tab)
                   Assert.Equal("Price", grid.Columns(grid.CurrentCell.ColumnIndex).DataPropertyName)
                   TypeInCell(frm, 1, "Price", "12")
                   ' Enter commits the 12 on the second line.
                   Press(grid.EditingControl, Keys.Enter)
                   ' 6 × 10.5 = 63 plus 1 × 12 = 12 gives 75, so both edits reached the data and
                   ' the bill was not reloaded over them.
                   Assert.Equal(75D, frm.TxtTotalamount.Value)
                   Key(frm, Keys.F2)
                   Assert.Equal("6.00x10.50=63.00,1.00x12.00=12.00", Db("SELECT GROUP_CONCAT(CONCAT(Quan, 'x', Price, '=', Amount) ORDER BY Item) FROM Saledetail WHERE Docno = 'B001'"))
               End Sub)
    End Sub

    <Fact>
    Public Sub S12_DeleteRemovesHeaderAndLinesAndUnknownIsNotFound()
        Ui.Run(Sub()
                   ResetDb()
                   Db(Bills)
                   Dim frm = OpenTile(Of Frm_sale)("TileItemBill")
                   AnswerMessages(DialogResult.Yes)
                   LeaveWith(frm.TxtDocno, "B001")
                   Key(frm, Keys.F3)
                   ' Only X002 and its one line remain.
                   Assert.Equal("1|1", Db("SELECT CONCAT((SELECT COUNT(*) FROM Salehead), '|', (SELECT COUNT(*) FROM Saledetail))"))
                   ' The form is cleared after the delete.
                   Assert.Equal("", frm.TxtArname.Text)
                   frm.TxtDocno.Text = "B999"
                   frm.ToolStripDel.PerformClick()
                   ' An unknown number is reported as not found, and nothing more is deleted.
                   Assert.Equal("ไม่พบข้อมูล โปรดตรวจสอบ !", Messages.Last())
                   Assert.Equal(1L, Db("SELECT COUNT(*) FROM Salehead"))
               End Sub)
    End Sub

    <Fact>
    Public Sub S13_PreviewAndDesignInEveryLayoutWithTheTotalInThaiWords()
        Ui.Run(Sub()
                   ResetDb()
                   Db(Bills)
                   Dim frm = OpenTile(Of Frm_sale)("TileItemBill")
                   LeaveWith(frm.TxtDocno, "B001")
                   Key(frm, Keys.F5)
                   ' shown begins with the window title; after it the stub's preview lists the
                   ' variables and the rows of each table.
                   Dim shown = ReportWindow("Preview: ")
                   ' The default print tax type gives the Rep_saletaxbillreceipttax layout.
                   Assert.StartsWith("Preview: Rep_saletaxbillreceipttax", shown)
                   Assert.Contains("Companyname = " & myCompanyName, shown)
                   ' The Thaibaht variable spells out B001's total of 121.
                   Assert.Contains("Thaibaht = หนึ่งร้อยยี่สิบเอ็ดบาทถ้วน", shown)
                   ' View_sale carries one row per line of B001.
                   Assert.Contains("[View_sale] 2 rows", shown)
                   Dim layouts = {"Rep_saletaxbillreceipt", "Rep_saletaxbilltax", "Rep_saletaxbillsendtax", "Rep_saletaxbillsend"}
                   ' Print tax type indexes 1 to 4 give the other four layouts in order; the vbLf
                   ' after each name keeps Rep_saletaxbillreceipt from matching the title of
                   ' Rep_saletaxbillreceipttax.
                   For i = 1 To 4
                       frm.ComboPrinttaxtype.SelectedIndex = i
                       frm.ToolStripPrint.PerformClick()
                       Assert.StartsWith("Preview: " & layouts(i - 1) & vbLf, ReportWindow("Preview: "))
                   Next
                   ' With no VAT the temporary bill layouts are used.
                   frm.ComboTaxtype.SelectedIndex = 2
                   Key(frm, Keys.F5)
                   Assert.StartsWith("Preview: Rep_saletempbill" & vbLf, ReportWindow("Preview: "))
                   frm.ComboPrinttemptype.SelectedIndex = 1
                   ' F6 opens the designer for temporary print type 1.
                   Key(frm, Keys.F6)
                   Assert.StartsWith("Design: Rep_saletempbillsend" & vbLf, ReportWindow("Design: "))
                   Dim file = IO.Path.Combine(Application.StartupPath, "Reports", "Rep_saletempbillsend.mrt")
                   ' With the layout file renamed the stub's Load throws; Finally puts it back so
                   ' later tests still find it.
                   IO.File.Move(file, file & ".off")
                   Try
                       Key(frm, Keys.F5)
                   Finally
                       IO.File.Move(file & ".off", file)
                   End Try
                   ' The failure reaches the user as exactly one message.
                   Assert.StartsWith("ไม่สามารถจัดการข้อมูล เนื่องจาก ", Messages.Single())
               End Sub)
    End Sub

    <Fact>
    Public Sub S14_F12SwitchesModeF4ClearsF9Closes()
        Ui.Run(Sub()
                   ResetDb()
                   Db(Bills)
                   Dim frm = OpenTile(Of Frm_sale)("TileItemBill")
                   LeaveWith(frm.TxtDocno, "B001")
                   ' F12 turns an opened bill to add mode; sent to the grid it turns it back, so
                   ' the key works there too.
                   Key(frm, Keys.F12)
                   Assert.EndsWith("[Add]", frm.Text)
                   Key(frm.GridControl.Controls(0), Keys.F12)
                   Assert.EndsWith("[Edit]", frm.Text)
                   Key(frm, Keys.F4)
                   ' F4 empties the number and name, restores 55 blank lines and returns to add
                   ' mode.
                   Assert.Equal({"", ""}, {frm.TxtDocno.Text, frm.TxtArname.Text})
                   Assert.Equal(55, frm.GridView.RowCount)
                   Assert.EndsWith("[Add]", frm.Text)
                   Key(frm, Keys.F9)
                   ' F9 closes the bill, so no Frm_sale is left open.
                   Assert.Null(OpenForm(Of Frm_sale)())
               End Sub)
    End Sub

    ''' <summary>
    ''' The counter moves only for a run number, and by the value it holds when the bill is saved; F4
    ''' forgets a run, so a number typed afterwards leaves the counter alone.
    ''' </summary>
    <Fact>
    Public Sub RunNumberIsTakenAtSaveAndATypedNumberLeavesTheCounter()
        Ui.Run(Sub()
                   ResetDb()
                   Db(Bills & "; UPDATE Docno SET Saledocrun = 41")
                   Dim frm = OpenTile(Of Frm_sale)("TileItemBill")
                   AnswerMessages(DialogResult.Yes)
                   frm.BtnRundoc.PerformClick()
                   ' F4 right after a run forgets it, so the typed B200 saves and the counter
                   ' stays 41.
                   Key(frm, Keys.F4)
                   frm.TxtDocno.Text = "B200"
                   TypeCode(frm, 0, "P001")
                   Key(frm, Keys.F2)
                   Assert.Equal("1:P001x1.00", Lines("B200"))
                   Assert.Equal(41, Db("SELECT Saledocrun FROM Docno"))
                   Key(frm, Keys.F4)
                   frm.BtnRundoc.PerformClick()
                   ' The counter moves to 44 between the run and the save; the save reads it then,
                   ' shows 44 + 1 as 00045 and stores 45.
                   Db("UPDATE Docno SET Saledocrun = 44")
                   TypeCode(frm, 0, "P001")
                   Key(frm, Keys.F2)
                   Assert.Equal("00045", frm.TxtDocno.Text)
                   Assert.Equal("1:P001x1.00", Lines("00045"))
                   Assert.Equal(45, Db("SELECT Saledocrun FROM Docno"))
               End Sub)
    End Sub

    ''' <summary>
    ''' A refused save writes nothing; a line the table refuses rolls back the header and the counter,
    ''' and the save that follows takes the run number again.
    ''' </summary>
    <Fact>
    Public Sub RefusedOrFailedSaveWritesNothing()
        Ui.Run(Sub()
                   ResetDb()
                   Db(Bills & "; UPDATE Docno SET Saledocrun = 41")
                   Dim frm = OpenTile(Of Frm_sale)("TileItemBill")
                   ' The lambda reads answer each time a box opens, so changing it below changes
                   ' the reply; each text is kept in Messages.
                   Dim answer = DialogResult.No
                   OnOpen(Function(f)
                              If Not IsMessageBox(f) Then Return False
                              Messages.Add(MessageText(f))
                              f.DialogResult = answer
                              Return True
                          End Function)
                   frm.BtnRundoc.PerformClick()
                   TypeCode(frm, 0, "P001")
                   ' The first save question gets No, so nothing is written.
                   Key(frm, Keys.F2)
                   answer = DialogResult.Yes
                   ' A 201-character description, which the line table is expected to refuse.
                   frm.GridView.SetFocusedRowCellValue(frm.GridView.Columns("Stdes"), New String("ก"c, 201))
                   Key(frm, Keys.F2)
                   Assert.Equal({AddMsg, AddMsg}, Messages.Take(2))
                   Assert.StartsWith("ไม่สามารถจัดการข้อมูล เนื่องจาก ", Messages.Last())
                   ' Still the two seeded headers and counter 41: the header and the counter were
                   ' rolled back.
                   Assert.Equal("2|41", Db("SELECT CONCAT((SELECT COUNT(*) FROM Salehead), '|', Saledocrun) FROM Docno"))
                   frm.GridView.FocusedRowHandle = 0
                   frm.GridView.SetFocusedRowCellValue(frm.GridView.Columns("Stdes"), "ปากกา")
                   ' With an ordinary description the save goes through and takes 00042 again.
                   Key(frm, Keys.F2)
                   Assert.Equal("1:P001x1.00", Lines("00042"))
                   Assert.Equal(42, Db("SELECT Saledocrun FROM Docno"))
               End Sub)
    End Sub

    ''' <summary>
    ''' Saving an opened bill checks as a new one does: a credit sale needs a name; once all its lines
    ''' are removed it has no lines, whether saved as changes or, after F12, as a new bill.
    ''' </summary>
    <Fact>
    Public Sub OpenedBillChecksNameAndLinesEvenWithAllLinesRemoved()
        Ui.Run(Sub()
                   ResetDb()
                   Db(Bills)
                   Dim frm = OpenTile(Of Frm_sale)("TileItemBill")
                   AnswerMessages(DialogResult.Yes)
                   LeaveWith(frm.TxtDocno, "X002")
                   frm.ComboSaletype.SelectedIndex = 1
                   ' A credit sale whose name is a single space gives NoName, so spaces alone
                   ' count as no name.
                   frm.TxtArname.Text = " "
                   Key(frm, Keys.F2)
                   frm.TxtArname.Text = "วิชัย"
                   ' The name is now set, but X002's only line is removed, giving NoLines.
                   frm.BtnRemoveItem.PerformClick()
                   Key(frm, Keys.F2)
                   ' F12 to add mode with a new number still gives NoLines.
                   Key(frm, Keys.F12)
                   frm.TxtDocno.Text = "B300"
                   Key(frm, Keys.F2)
                   Assert.Equal({NoName, NoLines, NoLines}, Messages)
                   ' X002 keeps its line, and no header was added.
                   Assert.Equal("1:P002x1.00", Lines("X002"))
                   Assert.Equal(2L, Db("SELECT COUNT(*) FROM Salehead"))
               End Sub)
    End Sub

End Class
