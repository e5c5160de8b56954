''' <summary>
''' The sales reports (Frm_repsale), opened from the main window's tile: the four reports over a
''' date range, the language file and the permission row.
''' </summary>
Public Class ReportTests

    ''' <summary>
    ''' The Thai message the screen shows when a report finds no rows, which the timer answers and
    ''' keeps in Messages.
    ''' </summary>
    Private Const NotFound As String = "ไม่พบข้อมูล โปรดตรวจสอบ !"
    Private ReadOnly March1 As Date = #3/1/2024#, March31 As Date = #3/31/2024#, May1 As Date = #5/1/2024#

    ''' <summary>
    ''' Three bills: A on 1 March (tax type 1, cash), B on 2 March (tax type 2, credit) and C on
    ''' 1 April (tax type 2, credit), and more SQL if given; then the report screen as its tile opens it.
    ''' </summary>
    Private Function OpenReports(Optional more As String = Nothing) As Frm_repsale
        ' The tables are emptied first, so the row counts asserted below come only from the three
        ' bills inserted here.
        ResetDb()
        ' Only A and B fall in March, so a March range gets two bills and a range to 30 April gets
        ' all three.
        Db("INSERT INTO Salehead (Docno, Days, Taxtype, Saletype, Totalall) VALUES " &
           "('A', '2024-03-01', '1', '1', 107), ('B', '2024-03-02', '2', '2', 214), ('C', '2024-04-01', '2', '2', 321)")
        If more IsNot Nothing Then Db(more)
        ' The screen is opened through its tile, so permission and language handling run as they
        ' do for the user.
        Return OpenTile(Of Frm_repsale)("TileItemReport")
    End Function

    ''' <summary>Sets the range, presses Print and returns the preview's text, or Nothing when none opened.</summary>
    Private Function Preview(f As Frm_repsale, first As Date, last As Date) As String
        f.TxtBeginday.DateTime = first : f.TxtEndday.DateTime = last
        ' ReportWindow pumps messages and closes the window it finds, so each Preview starts with
        ' no preview open.
        f.ToolStripPrint.PerformClick()
        Return ReportWindow("Preview: ")
    End Function

    <Fact>
    Public Sub R1_SalesByDayPreviewsTheRangeAndDesignOpensEvenWhenEmpty()
        Ui.Run(Sub()
                   Dim f = OpenReports()
                   Dim text = Preview(f, March1, March31)
                   Assert.StartsWith("Preview: Rep_salebyday", text)
                   Assert.Contains("[Salehead] 2 rows", text)
                   ' No bill is dated 1 May, so no preview opens and the only message is the
                   ' not-found one.
                   Assert.Null(Preview(f, May1, May1))
                   Assert.Equal({NotFound}, Messages)
                   f.ToolStripDesign.PerformClick()
                   ' Design opens even for an empty range, showing zero rows.
                   Assert.Contains("[Salehead] 0 rows", ReportWindow("Design: Rep_salebyday"))
               End Sub)
    End Sub

    <Fact>
    Public Sub R2_SalesByTaxTypeKeepsTheChosenTaxType()
        Ui.Run(Sub()
                   Dim f = OpenReports()
                   f.RadioButton2.PerformClick()
                   ' Index 1 picks tax type 2, and only B is type 2 in March; index 2 matches no
                   ' bill in the range.
                   f.ComboTaxtype.SelectedIndex = 1
                   Dim text = Preview(f, March1, March31)
                   Assert.StartsWith("Preview: Rep_salebytaxtype", text)
                   Assert.Contains("[Salehead] 1 rows", text)
                   Assert.Contains(vbLf & "B" & vbTab, text)
                   f.ComboTaxtype.SelectedIndex = 2
                   Assert.Null(Preview(f, March1, March31))
                   Assert.Equal({NotFound}, Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub R3_SalesBySaleTypeKeepsTheChosenSaleType()
        Ui.Run(Sub()
                   Dim f = OpenReports()
                   f.RadioButton3.PerformClick()
                   ' Index 0 picks sale type 1, the cash bill A, and index 2 matches none of the
                   ' bills.
                   f.ComboSaletype.SelectedIndex = 0
                   Dim text = Preview(f, March1, March31)
                   Assert.StartsWith("Preview: Rep_salebysaletype", text)
                   Assert.Contains("[Salehead] 1 rows", text)
                   Assert.Contains(vbLf & "A" & vbTab, text)
                   f.ComboSaletype.SelectedIndex = 2
                   Assert.Null(Preview(f, March1, March31))
                   Assert.Equal({NotFound}, Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub R4_TaxRegisterListsItsColumnsForTheRange()
        Ui.Run(Sub()
                   Dim f = OpenReports()
                   f.RadioButton4.PerformClick()
                   Dim text = Preview(f, March1, #4/30/2024#)
                   Assert.StartsWith("Preview: Rep_salebysaletax", text)
                   ' The register lists all three bills, and its columns start Days, Times, Docno,
                   ' Refdoc in that order.
                   Assert.Contains("[Salehead] 3 rows" & Environment.NewLine & "Days" & vbTab & "Times" & vbTab & "Docno" & vbTab & "Refdoc", text)
                   Assert.Null(Preview(f, May1, May1))
                   Assert.Equal({NotFound}, Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub R5_LanguageFileReplacesTextsCombosAndMessages()
        Ui.Run(Sub()
                   Dim folder = IO.Path.Combine(Application.StartupPath, "Language")
                   IO.Directory.CreateDirectory(folder)
                   ' Each line reads kind, control name and text; the CMB lines replace a combo's
                   ' items entirely rather than renaming them.
                   IO.File.WriteAllLines(IO.Path.Combine(folder, "Frm_repsale.ns"),
                       {"FRM,Frm_repsale,Sales reports", "LAB,LbBeginday,From", "CMB,ComboTaxtype,2 = VAT apart",
                        "CMB,ComboSaletype,1 = Cash", "CMB,ComboSaletype,2 = Credit", "MSG,NFD,Nothing found"})
                   Dim f As Frm_repsale
                   Try
                       f = OpenReports()
                   Finally
                       ' The folder is removed straight after opening, even if opening throws, so
                       ' the second open below and later tests get the built-in texts.
                       IO.Directory.Delete(folder, True)
                   End Try
                   Assert.Equal("Sales reports", f.Text)
                   Assert.Equal("From", f.LbBeginday.Text)
                   Assert.Equal({"2 = VAT apart"}, f.ComboTaxtype.Items.Cast(Of String)())
                   Assert.Equal({"1 = Cash", "2 = Credit"}, f.ComboSaletype.Items.Cast(Of String)())
                   Assert.Null(Preview(f, May1, May1))
                   ' The MSG line with key NFD replaces the not-found text too.
                   Assert.Equal({"Nothing found"}, Messages)

                   f.Close()
                   f = OpenReports()
                   Assert.Equal("รายงานการขายสินค้า", f.Text)
                   ' Without the language file, the tax-type combo has its three built-in items
                   ' again.
                   Assert.Equal(3, f.ComboTaxtype.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub R6_PermissionRowWithCanopenNClosesAndCanprintNStopsPrintOnly()
        Ui.Run(Sub()
                   ' The SQL string using myUserCode is built before OpenReports runs, so the main
                   ' window is started and connected first.
                   Connect()
                   OpenReports("INSERT INTO Permission (Usercode, Formname, Canopen) VALUES ('" & myUserCode & "', 'Frm_repsale', 'N')")
                   ' Pumping lets the Canopen 'N' row close the screen before it is looked for.
                   Pump(100)
                   Assert.Null(OpenForm(Of Frm_repsale)())
                   ' OpenReports resets the database, so only this Canprint row applies and the
                   ' screen stays open.
                   Dim f = OpenReports("INSERT INTO Permission (Usercode, Formname, Canprint) VALUES ('" & myUserCode & "', 'Frm_repsale', 'N')")
                   Assert.False(f.ToolStripPrint.Enabled)
                   f.TxtBeginday.DateTime = March1 : f.TxtEndday.DateTime = March31
                   ' F5 goes through the form's key handler but still opens no preview, while F6
                   ' opens the design over the March range with two rows.
                   Key(f, Keys.F5)
                   Assert.Null(ReportWindow("Preview: "))
                   Key(f, Keys.F6)
                   Assert.Contains("[Salehead] 2 rows", ReportWindow("Design: Rep_salebyday"))
               End Sub)
    End Sub

End Class
