''' <summary>
''' The bill screen (Frm_sale) opened from the main window's tile: a new bill, its run number,
''' customer and product lookups, line amounts, discounts, totals in the three tax types, and
''' adding and removing lines.
''' </summary>
Public Class BillLineTests

    ''' <summary>Types value into the focused line's cell of column, as the user's edit does.</summary>
    Private Sub Cell(b As Frm_sale, column As String, value As Object)
        ' Writes only to the focused line, so callers move focus first (MoveNext, MoveFirst) to
        ' reach another line; the column is looked up by its field name on each call.
        b.GridView.SetFocusedRowCellValue(b.GridView.Columns(column), value)
    End Sub

    ''' <summary>Clicks the button at the right of the focused line's cell of column.</summary>
    Private Sub CellButton(b As Frm_sale, column As String)
        ' The cast throws unless the grid control's first child is the DataGridView that shows the
        ' lines.
        Dim grid = DirectCast(b.GridControl.Controls(0), DataGridView)
        Dim c = grid.Columns(column)
        ' Clicks 5 pixels inside the cell's right edge, where its button sits; the focused row
        ' handle is also used as the DataGridView row index, so the two must number rows alike.
        Raise(grid, "OnCellMouseClick", New DataGridViewCellMouseEventArgs(c.Index, b.GridView.FocusedRowHandle, c.Width - 5, 5,
              New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
    End Sub

    ''' <summary>A line of quantity quan at price.</summary>
    Private Sub Line(b As Frm_sale, quan As Decimal, price As Decimal)
        ' With no discount the amount is quan × price, e.g. 1 × 1500 = 1500 in S6, which the
        ' discounts there start from.
        Cell(b, "Quan", quan)
        Cell(b, "Price", price)
    End Sub

    ''' <summary>
    ''' Only the last opened calculator's values are kept, so each assertion in S6 sees the opening
    ''' just before it.
    ''' </summary>
    Private mCalcShown As String

    ''' <summary>
    ''' Answers the next discount calculator: calc typed in, then the button named button.
    ''' mCalcShown keeps what it opened with: the calculator's number and the line amount.
    ''' </summary>
    Private Sub Calculator(calc As String, button As String)
        ' done limits the handler to a single Frm_calcreduce; every form after it, like forms of
        ' other types, gets False.
        Dim done = False
        OnOpen(Function(f)
                   If done OrElse Not TypeOf f Is Frm_calcreduce Then Return False
                   done = True
                   Dim c = DirectCast(f, Frm_calcreduce)
                   ' Read before calc is typed, so it keeps what the form opened with: in S6,
                   ' "10|1500" is the earlier percent and the undiscounted 1 × 1500, and "30|1500"
                   ' follows a money discount of 30.
                   mCalcShown = c.Calc.Text & "|" & c.TxtAmount.Value
                   ' The stub calculator's Text setter marks the value as an entered operand, so
                   ' the button that follows uses it as the number typed.
                   c.Calc.Text = calc
                   ' F2 is sent to the calculator form as a key; any other name is searched
                   ' through all nested controls, and indexing the first match throws if none has
                   ' that name.
                   If button = "F2" Then Key(c, Keys.F2) Else DirectCast(c.Controls.Find(button, True)(0), Button).PerformClick()
                   Return True
               End Function)
    End Sub

    <Fact>
    Public Sub S1_NewBillDefaultsAnd55Lines()
        Ui.Run(Sub()
                   ResetDb()
                   ' Settax '2' comes back as combo index 1, so the index is one less than the
                   ' stored tax type; the rate 10 is copied to TxtTaxrate.
                   Db("UPDATE Company SET Settax = '2', Taxrate = 10")
                   Dim main = Connect()
                   ' Only this test lets the main window's login timer run before the bill tile
                   ' opens.
                   main.TimerLogin.Enabled = True
                   Pump(2300)
                   Dim b = OpenTile(Of Frm_sale)("TileItemBill")
                   Assert.Equal(Now.Date, b.TxtDays.DateTime)
                   ' The shown time, put on today's date, must fall 0 to 60 seconds before now.
                   Assert.InRange((Now - Date.Parse(Now.ToString("yyyy-MM-dd ") & b.TxtTimes.Text)).TotalSeconds, 0, 60)
                   Assert.Equal(1, b.ComboTaxtype.SelectedIndex)
                   Assert.Equal(10D, b.TxtTaxrate.Value)
                   ' A new bill starts with 55 blank lines whose Item runs 1 to 55 in the bound
                   ' DataTable.
                   Dim items = DirectCast(b.GridControl.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CInt(r("Item")))
                   Assert.Equal(Enumerable.Range(1, 55), items)
               End Sub)
    End Sub

    <Fact>
    Public Sub S2_RunNumberIsCounterPlusOne()
        Ui.Run(Sub()
                   ResetDb()
                   Db("UPDATE Docno SET Saledocrun = 41")
                   Dim b = OpenTile(Of Frm_sale)("TileItemBill")
                   b.BtnRundoc.PerformClick()
                   ' 41 + 1 shows as 00042, five digits with leading zeros; taking a run number
                   ' leaves the stored counter at 41.
                   Assert.Equal("00042", b.TxtDocno.Text)
                   Assert.Equal(41, CInt(Db("SELECT Saledocrun FROM Docno")))
               End Sub)
    End Sub

    <Fact>
    Public Sub S3_CustomerByCodeAndBySearch()
        Ui.Run(Sub()
                   ResetDb()
                   Db("INSERT INTO Arcode VALUES ('C001', 'คุณ', 'สมชาย', 'A1', 'A2', 'T1', 'F1', 'm@x', 'TX1', '00000'), " &
                      "('C002', 'นาย', 'วิชัย ดีมาก', '', '', 'T2', '', '', '', '')")
                   Dim b = OpenTile(Of Frm_sale)("TileItemBill")
                   b.TxtArcode.Text = "C001"
                   ' OnLeave stands for focus leaving the code box, which is when the nine
                   ' customer fields are filled.
                   Raise(b.TxtArcode, "OnLeave", EventArgs.Empty)
                   Assert.Equal({"คุณ", "สมชาย", "A1", "A2", "T1", "F1", "m@x", "TX1", "00000"},
                                {b.TxtArtitle.Text, b.TxtArname.Text, b.TxtAraddr1.Text, b.TxtAraddr2.Text, b.TxtArtel.Text,
                                 b.TxtArfax.Text, b.TxtAremail.Text, b.TxtArtaxid.Text, b.TxtArbranchcode.Text})
                   ' Set up before the click, which opens the search; the text occurs in C002's
                   ' name and not in C001's.
                   PickInSearch(Of Frm_seekarcode)("ดีม")
                   b.BtnSeekArcode.PerformClick()
                   Assert.Equal({"C002", "วิชัย ดีมาก", "T2"}, {b.TxtArcode.Text, b.TxtArname.Text, b.TxtArtel.Text})
                   Assert.Empty(Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub S4_ProductByCodeAndByCellButton()
        Ui.Run(Sub()
                   ResetDb()
                   Db("INSERT INTO Stcode VALUES ('P001', 'ปากกา', 12.50, 'ด้าม'), ('P002', 'สมุด', 30, 'เล่ม')")
                   Dim b = OpenTile(Of Frm_sale)("TileItemBill")
                   Cell(b, "Stcode", "P001")
                   ' A known code fills description and unit, and puts quantity 1 at the list
                   ' price.
                   Assert.Equal({"ปากกา", "ด้าม"}, {b.GridView.GetFocusedRowCellValue("Stdes"), b.GridView.GetFocusedRowCellValue("Usecount")})
                   Assert.Equal({1D, 12.5D, 12.5D}, {"Quan", "Price", "Amount"}.Select(Function(c) CDec(b.GridView.GetFocusedRowCellValue(c))))
                   Assert.Equal(12.5D, b.TxtTotalamount.Value)
                   ' The picked product fills the second line; the total sums both, 12.5 + 30 =
                   ' 42.5.
                   b.GridView.MoveNext()
                   PickInSearch(Of Frm_seekstcode)("สมุด")
                   CellButton(b, "Stcode")
                   Assert.Equal("P002", b.GridView.GetFocusedRowCellValue("Stcode"))
                   Assert.Equal(42.5D, b.TxtTotalamount.Value)
                   Assert.Empty(Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub S5_LineAmountAndTotals()
        Ui.Run(Sub()
                   ResetDb()
                   Dim b = OpenTile(Of Frm_sale)("TileItemBill")
                   ' Index 0 is VAT inside, under which the grand total equals the sum of the
                   ' amounts.
                   b.ComboTaxtype.SelectedIndex = 0
                   Line(b, 3, 12.5D)
                   Cell(b, "Reduceitemmoney", 5)
                   ' 3 × 12.5 = 37.5 less the money discount of 5 gives 32.5.
                   Assert.Equal(32.5D, CDec(b.GridView.GetFocusedRowCellValue("Amount")))
                   Assert.Equal({32.5D, 32.5D}, {b.TxtTotalamount.Value, b.TxtTotalall.Value})
               End Sub)
    End Sub

    <Fact>
    Public Sub S6_LineDiscountByPercentByMoneyAndExit()
        Ui.Run(Sub()
                   ResetDb()
                   Dim b = OpenTile(Of Frm_sale)("TileItemBill")
                   Line(b, 1, 1500)
                   ' 10 by the percent button takes 10% of 1500 = 150, leaving 1350.
                   Calculator("10", "BtnReducepercent")
                   CellButton(b, "Reduceitemmoney")
                   Assert.Equal({150D, 10D, 1350D}, {"Reduceitemmoney", "Reduceitempercent", "Amount"}.Select(Function(c) CDec(b.GridView.GetFocusedRowCellValue(c))))
                   ' A money discount replaces the percent one: percent back to 0, amount 1500 −
                   ' 25 = 1475.
                   Calculator("25", "BtnReducemoney")
                   CellButton(b, "Reduceitemmoney")
                   Assert.Equal("10|1500", mCalcShown)
                   Assert.Equal({25D, 0D, 1475D}, {"Reduceitemmoney", "Reduceitempercent", "Amount"}.Select(Function(c) CDec(b.GridView.GetFocusedRowCellValue(c))))
                   ' F2 in the calculator applies the number as money: 1500 − 30 = 1470.
                   Calculator("30", "F2")
                   CellButton(b, "Reduceitemmoney")
                   Assert.Equal({30D, 0D, 1470D}, {"Reduceitemmoney", "Reduceitempercent", "Amount"}.Select(Function(c) CDec(b.GridView.GetFocusedRowCellValue(c))))
                   ' Exit leaves the 99 unapplied, so the amount and the total stay 1470.
                   Calculator("99", "BtnExit")
                   CellButton(b, "Reduceitemmoney")
                   Assert.Equal("30|1500", mCalcShown)
                   Assert.Equal(1470D, CDec(b.GridView.GetFocusedRowCellValue("Amount")))
                   Assert.Equal(1470D, b.TxtTotalamount.Value)
                   Assert.Empty(Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub S7_BillDiscountByPercentAndByMoney()
        Ui.Run(Sub()
                   ResetDb()
                   Dim b = OpenTile(Of Frm_sale)("TileItemBill")
                   ' Index 2 is no VAT; below, 10% of 2500 is 250, leaving 2250.
                   b.ComboTaxtype.SelectedIndex = 2
                   Line(b, 1, 2500)
                   b.TxtTotalreducepercent.Value = 10
                   Raise(b.TxtTotalreducepercent, "OnLeave", EventArgs.Empty)
                   Assert.Equal({250D, 2250D}, {b.TxtTotalreducemoney.Value, b.TxtTotalall.Value})
                   b.TxtTotalreducemoney.Value = 100
                   Raise(b.TxtTotalreducemoney, "OnLeave", EventArgs.Empty)
                   ' The money box, left last, now decides the total: 2500 − 100 = 2400.
                   Assert.Equal(2400D, b.TxtTotalall.Value)
               End Sub)
    End Sub

    <Fact>
    Public Sub S8_AddAndRemoveLine()
        Ui.Run(Sub()
                   ResetDb()
                   Dim b = OpenTile(Of Frm_sale)("TileItemBill")
                   Line(b, 2, 100)
                   b.GridView.MoveNext()
                   Line(b, 1, 50)
                   ' One line added after the 55 makes 56, and the new last line is numbered 56.
                   b.BtnAddItem.PerformClick()
                   Assert.Equal(56, b.GridView.RowCount)
                   b.GridView.MoveLast()
                   Assert.Equal(56, CInt(b.GridView.GetFocusedRowCellValue("Item")))
                   b.GridView.MoveFirst()
                   b.BtnRemoveItem.PerformClick()
                   Assert.Equal(55, b.GridView.RowCount)
                   ' Removing the first line (2 × 100 = 200) leaves only the 50 of the second.
                   Assert.Equal(50D, b.TxtTotalamount.Value)
                   ' 55 more removals empty the grid; the count and both totals end at 0, with no
                   ' message.
                   For i = 1 To 55
                       b.BtnRemoveItem.PerformClick()
                   Next
                   Assert.Equal({0D, 0D, 0D}, {b.GridView.RowCount, b.TxtTotalamount.Value, b.TxtTotalall.Value})
                   Assert.Empty(Messages)
               End Sub)
    End Sub

    ''' <summary>An unknown customer or product code, or the product code "-", leaves what the bill shows.</summary>
    <Fact>
    Public Sub Lookups_UnknownCodesChangeNothing()
        Ui.Run(Sub()
                   ResetDb()
                   ' The code "-" does exist as a product, yet the bill line must stay blank.
                   Db("INSERT INTO Arcode (Arcode, Arname) VALUES ('C001', 'สมชาย'); INSERT INTO Stcode VALUES ('-', 'ขีด', 1, '')")
                   Dim b = OpenTile(Of Frm_sale)("TileItemBill")
                   b.TxtArcode.Text = "C001"
                   Raise(b.TxtArcode, "OnLeave", EventArgs.Empty)
                   b.TxtArcode.Text = "C999"
                   Raise(b.TxtArcode, "OnLeave", EventArgs.Empty)
                   ' The unknown C999 keeps the name filled from C001.
                   Assert.Equal("สมชาย", b.TxtArname.Text)
                   Cell(b, "Stcode", "P999")
                   Cell(b, "Stcode", "-")
                   ' Neither P999 nor "-" fills the line: the description stays empty and the
                   ' quantity 0.
                   Assert.Equal({"", "0"}, {b.GridView.GetFocusedRowCellValue("Stdes"), CStr(b.GridView.GetFocusedRowCellValue("Quan"))})
                   Assert.Empty(Messages)
               End Sub)
    End Sub

    ''' <summary>VAT inside (1), VAT added (2) and no VAT (3) at 7 percent, with the rounding of each.</summary>
    <Fact>
    Public Sub CalcTax_ThreeTaxTypes()
        Ui.Run(Sub()
                   ResetDb()
                   Dim b = OpenTile(Of Frm_sale)("TileItemBill")
                   Dim totals = Function() {b.TxtTotalall.Value, b.TxtTotaltax.Value, b.TxtTotaltrade.Value}
                   b.TxtTaxrate.Value = 7
                   b.ComboTaxtype.SelectedIndex = 0
                   Line(b, 1, 107)
                   ' VAT inside at 7%: tax is 107 × 7 / 107 = 7, and the part before tax is 100.
                   Assert.Equal({107D, 7D, 100D}, totals())
                   Cell(b, "Price", 100)
                   ' 100 × 7 / 107 = 6.542... is kept as 6.54, and the part before tax is 100 −
                   ' 6.54 = 93.46.
                   Assert.Equal({100D, 6.54D, 93.46D}, totals())
                   b.ComboTaxtype.SelectedIndex = 1
                   ' VAT added puts 7% on top of the 100: total 107, tax 7, before tax 100.
                   Assert.Equal({107D, 7D, 100D}, totals())
                   b.ComboTaxtype.SelectedIndex = 2
                   Assert.Equal({100D, 0D, 100D}, totals())
               End Sub)
    End Sub

End Class
