''' <summary>
''' The system defaults screen (Frm_company), opened from the main window's tile: it shows the
''' Company and Docno rows and saves them together.
''' </summary>
Public Class CompanyTests

    <Fact>
    Public Sub C1_ShowsCompanyAndDocno()
        Ui.Run(Sub()
                   ResetDb()
                   ' Settax is stored as text, and the screen is expected to show the stored '2'
                   ' as combo index 1, one below the stored digit.
                   Db("UPDATE Company SET Companyname = 'Test Co', Companyshortname = 'TC', Companyaddr1 = 'A1', Companyaddr2 = 'A2', " &
                      "Companytel = 'T', Companyfax = 'F', Companymail = 'M', Companyweb = 'W', Companytax = 'X', Companyreg = 'R', " &
                      "Settax = '2', Taxrate = 10; UPDATE Docno SET Saledocrun = 12")
                   Dim f = OpenTile(Of Frm_company)("TileItemCompany")
                   Assert.Equal({"Test Co", "TC", "A1", "A2", "T", "F", "M", "W", "X", "R"},
                                {f.TxtCompanyname.Text, f.TxtCompanyshortname.Text, f.TxtCompanyaddr1.Text, f.TxtCompanyaddr2.Text,
                                 f.TxtCompanytel.Text, f.TxtCompanyfax.Text, f.TxtCompanymail.Text, f.TxtCompanyweb.Text,
                                 f.TxtCompanytax.Text, f.TxtCompanyreg.Text})
                   Assert.Equal(1, f.ComboSettax.SelectedIndex)
                   Assert.Equal(10D, f.TxtTaxrate.Value)
                   Assert.Equal(12D, f.TxtSaledocrun.Value)
               End Sub)
    End Sub

    <Fact>
    Public Sub C2_SaveWritesBothAndANewBillFollows()
        Ui.Run(Sub()
                   ResetDb()
                   Dim f = OpenTile(Of Frm_company)("TileItemCompany")
                   f.TxtCompanyname.Text = "New Co"
                   ' Index 2 is expected to be saved as Settax '3', the same offset by one that C1
                   ' checks in the other direction.
                   f.ComboSettax.SelectedIndex = 2
                   f.TxtTaxrate.Value = 10
                   f.TxtSaledocrun.Value = 20
                   ' Queued before the click because the save asks for confirmation, and Yes lets
                   ' the write go ahead.
                   AnswerMessages(DialogResult.Yes)
                   f.ToolStripSave.PerformClick()
                   ' The comma join of Company and Docno yields a single line only while each
                   ' table holds one row. Taxrate comes back with two decimals, so 10 reads as
                   ' 10.00.
                   Assert.Equal("New Co|3|10.00|20", Db("SELECT CONCAT_WS('|', Companyname, Settax, Taxrate, Saledocrun) FROM Company, Docno"))
                   Assert.Equal({"New Co", "3"}, {myCompanyName, mySetTax})
                   ' A successful save is expected to close the screen.
                   Assert.Null(OpenForm(Of Frm_company)())
                   Assert.Equal(10D, myTaxrate)
                   ' A bill opened after the save takes its tax type index and rate from the saved
                   ' settings, so 2 and 10 carry over to the new bill.
                   Dim bill = OpenTile(Of Frm_sale)("TileItemBill")
                   Assert.Equal(2, bill.ComboTaxtype.SelectedIndex)
                   Assert.Equal(10D, bill.TxtTaxrate.Value)
               End Sub)
    End Sub

    ''' <summary>
    ''' A Docno value the column refuses rolls the Company update back and leaves the settings; the
    ''' screen stays open with the edits.
    ''' </summary>
    <Fact>
    Public Sub C2_FailedSaveChangesNeither()
        Ui.Run(Sub()
                   ResetDb()
                   Dim f = OpenTile(Of Frm_company)("TileItemCompany")
                   ' Read before any edit, so the test can show that the failed save leaves the
                   ' in-memory company name untouched.
                   Dim name = myCompanyName
                   f.TxtCompanyname.Text = "New Co"
                   ' An eleven-digit number the Saledocrun column is expected to refuse. The save
                   ' fails, and the Company change made in the same save is expected to be rolled
                   ' back.
                   f.TxtSaledocrun.Value = 99999999999D
                   AnswerMessages(DialogResult.Yes)
                   f.ToolStripSave.PerformClick()
                   Assert.StartsWith("ไม่สามารถจัดการข้อมูล เนื่องจาก ", Messages.Last())
                   ' The expected row is the one present before the save: the company name is
                   ' unchanged and Saledocrun is still 0.
                   Assert.Equal("บริษัท ตัวอย่าง จำกัด|0", Db("SELECT CONCAT_WS('|', Companyname, Saledocrun) FROM Company, Docno"))
                   Assert.Equal(name, myCompanyName)
                   Assert.Equal("New Co", OpenForm(Of Frm_company)().TxtCompanyname.Text)
               End Sub)
    End Sub

End Class
