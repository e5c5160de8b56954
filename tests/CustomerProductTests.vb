''' <summary>
''' The customer (Frm_arcode, Frm_seekarcode) and product (Frm_stcode, Frm_seekstcode) screens,
''' opened from the main window's tiles: add, look up and edit, delete, search, print and design.
''' </summary>
Public Class CustomerProductTests

    ''' <summary>
    ''' The not-found message for the customer screen. It is compared whole, so its exact spelling
    ''' matters.
    ''' </summary>
    Private Const NotFoundAr As String = "ไม่พบข้อมูล โปรดตรวจสอบ !"
    ''' <summary>
    ''' The product screen's not-found text differs in spelling from the customer one, so each
    ''' screen needs its own constant.
    ''' </summary>
    Private Const NotFoundSt As String = "ไม่พบข้ออมูล โปรดตรวจสอบ !"

    ''' <summary>
    ''' Each call opens the customer screen through its tile on the main window, rather than by
    ''' creating the form directly.
    ''' </summary>
    Private Function Customer() As Frm_arcode
        Return OpenTile(Of Frm_arcode)("TileItemArcode")
    End Function

    Private Function Product() As Frm_stcode
        Return OpenTile(Of Frm_stcode)("TileItemStcode")
    End Function

    <Fact>
    Public Sub A1_AddCustomerChecksCodeAndDuplicate()
        Ui.Run(Sub()
                   ResetDb()
                   Dim frm = Customer()
                   AnswerMessages(DialogResult.Yes)
                   frm.TxtArname.Text = "สมชาย ใจดี"
                   ' The name is filled but the code is empty. Only the missing-code message is
                   ' expected, with no confirmation before it, so the code check stops the save
                   ' before anything is asked.
                   Key(frm, Keys.F2)
                   Assert.Equal({"ไม่มีการป้อนข้อมูลรหัสลูกค้าโปรดตรวจสอบ !"}, Messages)
                   frm.TxtArcode.Text = "C001"
                   ' The toolbar button is used here and F2 elsewhere, so both routes to saving
                   ' are covered.
                   frm.ToolStripSave.PerformClick()
                   Assert.Equal("สมชาย ใจดี", Db("SELECT Arname FROM Arcode WHERE Arcode = 'C001'"))
                   Messages.Clear()
                   ' Saving the same code a second time: the confirmation comes first and the
                   ' duplicate message after it, so the duplicate check runs only once the user
                   ' has agreed.
                   Key(frm, Keys.F2)
                   Assert.Equal({"ต้องการบันทึกข้อมูลนี้หรือไม่ ? ", "ข้ออมูลซ้ำ โปรดตรวจสอบ !"}, Messages)
                   ' The refused duplicate must leave the single row from the first save.
                   Assert.Equal(1, CInt(Db("SELECT COUNT(*) FROM Arcode")))
               End Sub)
    End Sub

    <Fact>
    Public Sub A2_LookUpCustomerEditsAndSaves()
        Ui.Run(Sub()
                   ResetDb()
                   Db("INSERT INTO Arcode (Arcode, Arname, Artel) VALUES ('C001', 'สมชาย', '02-1')")
                   Dim frm = Customer()
                   AnswerMessages(DialogResult.Yes)
                   ' Leaving the code box with an existing code loads that record and switches the
                   ' title to [Edit].
                   LeaveWith(frm.TxtArcode, "C001")
                   Assert.EndsWith("[Edit]", frm.Text)
                   Assert.Equal("02-1", frm.TxtArtel.Text)
                   ' After the lookup the shared connection is expected to be closed again.
                   Assert.Equal(ConnectionState.Closed, myConn.State)
                   ' Leaving with a code that is not stored turns the screen back to [Add].
                   LeaveWith(frm.TxtArcode, "C002")
                   Assert.EndsWith("[Add]", frm.Text)
                   LeaveWith(frm.TxtArcode, "C001")
                   frm.TxtArname.Text = "สมหญิง"
                   Key(frm, Keys.F2)
                   Assert.Equal("สมหญิง", Db("SELECT Arname FROM Arcode WHERE Arcode = 'C001'"))
                   ' After an edit is saved, the screen is expected to return to [Add] mode.
                   Assert.EndsWith("[Add]", frm.Text)
                   Messages.Clear()
                   ' The code is typed but the box is not left, so no lookup runs. F12 then leads
                   ' F2 to a different confirmation from the save prompt in A1, followed by the
                   ' not-found message, and nothing is written.
                   frm.TxtArcode.Text = "C999"
                   Key(frm, Keys.F12)
                   Key(frm, Keys.F2)
                   Assert.Equal({"ต้องการแก้ไขข้อมูลนี้หรือไม่ ? ", NotFoundAr}, Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub A3_DeleteCustomer()
        Ui.Run(Sub()
                   ResetDb()
                   Db("INSERT INTO Arcode (Arcode, Arname) VALUES ('C001', 'สมชาย')")
                   Dim frm = Customer()
                   AnswerMessages(DialogResult.Yes)
                   LeaveWith(frm.TxtArcode, "C001")
                   ' F3 deletes the record that was looked up, then clears the fields, as the
                   ' empty name shows.
                   Key(frm, Keys.F3)
                   Assert.Equal(0, CInt(Db("SELECT COUNT(*) FROM Arcode")))
                   Assert.Equal("", frm.TxtArname.Text)
                   frm.TxtArcode.Text = "C999"
                   ' Last() is used so that a confirmation shown before the not-found message does
                   ' not fail the check.
                   frm.ToolStripDel.PerformClick()
                   Assert.Equal(NotFoundAr, Messages.Last())
               End Sub)
    End Sub

    <Fact>
    Public Sub A4_SearchCustomerByPartOfName()
        Ui.Run(Sub()
                   ResetDb()
                   Db("INSERT INTO Arcode (Arcode, Arname) VALUES ('C001', 'สมชาย'), ('C002', 'วิชัย ดีมาก')")
                   Dim frm = Customer()
                   ' Queued before the click because the search dialog opens from BtnSeek. The
                   ' text matches the middle of 'วิชัย ดีมาก' but not 'สมชาย', so only C002 can be
                   ' picked.
                   PickInSearch(Of Frm_seekarcode)("ดีม")
                   frm.BtnSeek.PerformClick()
                   ' The picked code comes back through myFormParameterStrA, and the screen then
                   ' loads that record in [Edit] mode.
                   Assert.Equal("C002", myFormParameterStrA)
                   Assert.Equal("วิชัย ดีมาก", frm.TxtArname.Text)
                   Assert.EndsWith("[Edit]", frm.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub A5_PrintAndDesignCustomer()
        Ui.Run(Sub()
                   ResetDb()
                   Db("INSERT INTO Arcode (Arcode, Arname) VALUES ('C001', 'สมชาย')")
                   Dim frm = Customer()
                   LeaveWith(frm.TxtArcode, "C001")
                   ' F5 previews and F6 designs the customer report. Both windows are expected to
                   ' show the looked-up name.
                   Key(frm, Keys.F5)
                   Assert.Contains("สมชาย", ReportWindow("Preview: Rep_arcode"))
                   Key(frm, Keys.F6)
                   Assert.Contains("สมชาย", ReportWindow("Design: Rep_arcode"))
                   Dim file = IO.Path.Combine(Application.StartupPath, "Reports", "Rep_arcode.mrt")
                   ' Renaming the report layout makes the next print fail. The Finally block puts
                   ' the file back even if the key press throws, so later tests still find it.
                   IO.File.Move(file, file & ".off")
                   Try
                       Key(frm, Keys.F5)
                   Finally
                       IO.File.Move(file & ".off", file)
                   End Try
                   ' Single() requires the error message to be the only one shown. No answers were
                   ' queued in this test.
                   Assert.StartsWith("ไม่สามารถจัดการข้อมูล เนื่องจาก ", Messages.Single())
               End Sub)
    End Sub

    <Fact>
    Public Sub P1_AddProductChecksCodeUnitAndDuplicate()
        Ui.Run(Sub()
                   ResetDb()
                   Dim frm = Product()
                   AnswerMessages(DialogResult.Yes)
                   frm.TxtStdes.Text = "ปากกา"
                   frm.TxtStstdcost.Text = "12.50"
                   ' Two F2 presses. The first has no code and the second has a code but no unit,
                   ' and each gives just its own message, so each check stops the save before the
                   ' confirmation.
                   Key(frm, Keys.F2)
                   frm.TxtStcode.Text = "P001"
                   Key(frm, Keys.F2)
                   Assert.Equal({"ไม่มีการป้อนข้อมูลรหัสสินค้าโปรดตรวจสอบ !", "ไม่มีการป้อนข้อมูลหน่วยนับโปรดตรวจสอบ !"}, Messages)
                   frm.TxtStcount.Text = "ด้าม"
                   frm.ToolStripSave.PerformClick()
                   ' The cost typed as "12.50" is stored in the Price column and reads back as
                   ' 12.5.
                   Assert.Equal(12.5D, CDec(Db("SELECT Price FROM Stcode WHERE Stcode = 'P001' AND Stdes = 'ปากกา' AND Usecount = 'ด้าม'")))
                   Messages.Clear()
                   Key(frm, Keys.F2)
                   ' As for customers, the duplicate is reported only after the confirmation has
                   ' been answered.
                   Assert.Equal({"ต้องการบันทึกข้อมูลนี้หรือไม่ ? ", "ข้อมูลซ้ำ โปรดตรวจสอบ !"}, Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub P2_LookUpProductEditsAndSaves()
        Ui.Run(Sub()
                   ResetDb()
                   ' A positional insert: the four values follow the table's column order. P1's
                   ' query names these columns as code, Stdes, Price and Usecount.
                   Db("INSERT INTO Stcode VALUES ('P001', 'ปากกา', 12.5, 'ด้าม')")
                   Dim frm = Product()
                   AnswerMessages(DialogResult.Yes)
                   LeaveWith(frm.TxtStcode, "P001")
                   Assert.EndsWith("[Edit]", frm.Text)
                   ' The stored Price shows up in the cost box once the code box is left.
                   Assert.Equal(12.5D, frm.TxtStstdcost.Value)
                   Assert.Equal(ConnectionState.Closed, myConn.State)
                   LeaveWith(frm.TxtStcode, "P002")
                   Assert.EndsWith("[Add]", frm.Text)
                   LeaveWith(frm.TxtStcode, "P001")
                   ' Only the cost is changed. The query checks that the unit survives the edit.
                   frm.TxtStstdcost.Text = "15"
                   Key(frm, Keys.F2)
                   Assert.Equal(15D, CDec(Db("SELECT Price FROM Stcode WHERE Stcode = 'P001' AND Usecount = 'ด้าม'")))
                   Messages.Clear()
                   frm.TxtStcode.Text = "P999"
                   ' As in A2, F12 with an unlooked-up code leads F2 to the other confirmation and
                   ' then the not-found message.
                   Key(frm, Keys.F12)
                   Key(frm, Keys.F2)
                   Assert.Equal({"ต้องการแก้ไขข้อมูลนี้หรือไม่ ? ", NotFoundSt}, Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub P3_DeleteProduct()
        Ui.Run(Sub()
                   ResetDb()
                   Db("INSERT INTO Stcode VALUES ('P001', 'ปากกา', 12.5, 'ด้าม')")
                   Dim frm = Product()
                   AnswerMessages(DialogResult.Yes)
                   LeaveWith(frm.TxtStcode, "P001")
                   ' F3 removes the only product and clears the description box.
                   Key(frm, Keys.F3)
                   Assert.Equal(0, CInt(Db("SELECT COUNT(*) FROM Stcode")))
                   Assert.Equal("", frm.TxtStdes.Text)
                   frm.TxtStcode.Text = "P999"
                   frm.ToolStripDel.PerformClick()
                   Assert.Equal(NotFoundSt, Messages.Last())
               End Sub)
    End Sub

    <Fact>
    Public Sub P4_SearchProductByPartOfName()
        Ui.Run(Sub()
                   ResetDb()
                   Db("INSERT INTO Stcode VALUES ('P001', 'ปากกาน้ำเงิน', 12.5, 'ด้าม'), ('P002', 'ดินสอ', 5, 'แท่ง')")
                   Dim frm = Product()
                   ' Only 'ปากกาน้ำเงิน' contains the search text, so P001 is the row picked.
                   PickInSearch(Of Frm_seekstcode)("น้ำเงิน")
                   frm.BtnSeek.PerformClick()
                   Assert.Equal("P001", myFormParameterStrA)
                   Assert.Equal("ปากกาน้ำเงิน", frm.TxtStdes.Text)
                   Assert.EndsWith("[Edit]", frm.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub P5_PrintAndDesignProducts()
        Ui.Run(Sub()
                   ResetDb()
                   Db("INSERT INTO Stcode VALUES ('P001', 'ปากกา', 12.5, 'ด้าม')")
                   Dim frm = Product()
                   ' Printing from the toolbar needs no lookup first. The preview is expected to
                   ' contain the stored product.
                   frm.ToolStripPrint.PerformClick()
                   Assert.Contains("ปากกา", ReportWindow("Preview: Rep_stcode"))
                   frm.ToolStripDesign.PerformClick()
                   Assert.Contains("ปากกา", ReportWindow("Design: Rep_stcode"))
                   Dim file = IO.Path.Combine(Application.StartupPath, "Reports", "Rep_stcode.mrt")
                   ' The same rename-and-restore as A5, this time for the product report layout.
                   IO.File.Move(file, file & ".off")
                   Try
                       frm.ToolStripPrint.PerformClick()
                   Finally
                       IO.File.Move(file & ".off", file)
                   End Try
                   Assert.StartsWith("ไม่สามารถจัดการข้อมูล เนื่องจาก ", Messages.Single())
               End Sub)
    End Sub

    <Fact>
    Public Sub CustomerRefusedSaveUnknownCodeAndPrintWithoutMatchChangeNothing()
        Ui.Run(Sub()
                   ResetDb()
                   Dim frm = Customer()
                   ' Every question is answered No in this test, so the save prompt is declined.
                   AnswerMessages(DialogResult.No)
                   LeaveWith(frm.TxtArcode, "C009")
                   Assert.EndsWith("[Add]", frm.Text)
                   ' F2 with a code that is not stored only asks to save; the No answer leaves the
                   ' table empty.
                   Key(frm, Keys.F2)
                   ' Printing a code with no match gives the not-found message and opens no
                   ' preview window.
                   Key(frm, Keys.F5)
                   Assert.Equal({"ต้องการบันทึกข้อมูลนี้หรือไม่ ? ", NotFoundAr}, Messages)
                   Assert.Equal(0, CInt(Db("SELECT COUNT(*) FROM Arcode")))
                   Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(f) f.Text.StartsWith("Preview"))
               End Sub)
    End Sub

    <Fact>
    Public Sub ProductSearchByCodeAndExitWithoutPickLoadsNothing()
        Ui.Run(Sub()
                   ResetDb()
                   Db("INSERT INTO Stcode VALUES ('P001', 'ปากกา', 12.5, 'ด้าม'), ('P002', 'ดินสอ', 5, 'แท่ง')")
                   Dim frm = Product()
                   Dim found As Object = Nothing
                   ' The handler acts only on the product search dialog and returns False for any
                   ' other form.
                   OnOpen(Function(f)
                              Dim d = TryCast(f, Frm_seekstcode)
                              If d Is Nothing Then Return False
                              ' With the second radio button checked, "002" finds P002 by its
                              ' code, as the captured cell shows.
                              d.RadioButton2.Checked = True
                              d.TxtSeek.Text = "002"
                              Key(d, Keys.F7)
                              found = d.GridView.GetFocusedRowCellValue("Stcode")
                              ' Exiting without picking sends no code back, so the screen stays
                              ' empty in [Add] mode.
                              d.ToolStripExit.PerformClick()
                              Return True
                          End Function)
                   frm.BtnSeek.PerformClick()
                   Assert.Equal("P002", found)
                   Assert.Equal("", myFormParameterStrA)
                   Assert.Equal("", frm.TxtStcode.Text)
                   Assert.EndsWith("[Add]", frm.Text)
               End Sub)
    End Sub

End Class
