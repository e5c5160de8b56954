''' <summary>
''' These tests cover the main window (Frm_freebill): its connection status, the screens its tiles
''' open, the calculator, the database settings screen, About and Help, music, and Exit. Several
''' tests rewrite DatabaseOption.txt beside the program, which the main window reads when it
''' connects. Those tests read the file's lines first and write them back in a Finally block, then
''' rerun the connection test through Reconnect. This keeps the shared connection in place for the
''' tests that follow. Screens and OptionFile are the helpers that read the open forms and locate
''' that file.
''' </summary>
Public Class MainWindowTests

    ''' <summary>
    ''' The text ends with a space and is compared whole.
    ''' </summary>
    Private Const ConnectMsg As String = "ไม่สามารถติดต่อกับฐานข้อมูล โปรดตรวจสอบ ! "
    ''' <summary>
    ''' The five tiles that need a database. In the wrong-password test they add five connect
    ''' messages to the one from the failed login, six in all.
    ''' </summary>
    Private ReadOnly DatabaseTiles As String() = {"TileItemBill", "TileItemArcode", "TileItemStcode", "TileItemReport", "TileItemCompany"}

    <Fact>
    Public Sub StartConnectsAndLoadsCompany()
        Ui.Run(Sub()
                   ResetDb()
                   Db("UPDATE Company SET Companyname = 'Test Co'")
                   Dim main = Connect()
                   ' Reruns the connection test so the status reflects the row just updated.
                   Reconnect(main)
                   Assert.StartsWith("C : Connect status : MySQL [ Server Name : 127.0.0.1 ]", main.LabelStatus.Text)
                   Assert.Equal("Test Co", myCompanyName)
               End Sub)
    End Sub

    ''' <summary>
    ''' M1's error cases: a start without DatabaseOption.txt stays "N" with no message, a wrong
    ''' password gives "N" and the connect message; while "N" (M2) the database tiles open nothing.
    ''' </summary>
    <Fact>
    Public Sub WithoutSettingsOrWithWrongPasswordStatusStaysN()
        Ui.Run(Sub()
                   Dim main = Connect()
                   ' Kept so every change to the settings file can be undone in the Finally block.
                   Dim saved = IO.File.ReadAllLines(OptionFile())
                   Dim fresh As New Frm_freebill
                   Try
                       IO.File.Delete(OptionFile())
                       fresh.Show()
                       ' Gives the new window's login timer time to fire before its status is
                       ' read.
                       Pump(2300)
                       Assert.Equal("N : No connect database", fresh.LabelStatus.Text)
                       Assert.Empty(Messages)

                       Dim wrong = saved.ToArray()
                       ' Index 5 holds the password, next to the database name at 3 and the user
                       ' at 4 that the datalogin test uses.
                       wrong(5) = "wrong"
                       IO.File.WriteAllLines(OptionFile(), wrong)
                       fresh.TimerLogin.Enabled = True
                       Pump(2300)
                       Assert.Equal("N : No connect database", fresh.LabelStatus.Text)
                       Assert.Equal({ConnectMsg}, Messages)

                       For Each t In DatabaseTiles
                           Tile(fresh, t)
                       Next
                       Assert.Equal(Enumerable.Repeat(ConnectMsg, 6), Messages)
                       ' The test's main window and the new window are the only screens open, so
                       ' none of the tiles opened a form.
                       Assert.Equal({"Frm_freebill", "Frm_freebill"}, Screens())
                   Finally
                       fresh.Close()
                       IO.File.WriteAllLines(OptionFile(), saved)
                       ' Restores the real settings and reconnects the main window for the tests
                       ' that follow.
                       Reconnect(main)
                   End Try
               End Sub)
    End Sub

    ''' <summary>M2: once connected each tile opens its screen, and a second click no second copy.</summary>
    <Fact>
    Public Sub TilesOpenTheirScreensOnce()
        Ui.Run(Sub()
                   ResetDb()
                   Dim main = Connect()
                   ' Each tile is clicked twice. The expected list below names each screen once,
                   ' so the second click must not open another copy.
                   For Each t In DatabaseTiles.Concat({"TileItemCalc", "TileItemConnectDB"})
                       Tile(main, t)
                       Tile(main, t)
                   Next
                   Assert.Equal({"Frm_arcode", "Frm_calculator", "Frm_company", "Frm_datalogin", "Frm_freebill", "Frm_repsale", "Frm_sale", "Frm_stcode"}, Screens())
                   Assert.Empty(Messages)
               End Sub)
    End Sub

    ''' <summary>M3: the calculator computes.</summary>
    <Fact>
    Public Sub CalculatorComputes()
        Ui.Run(Sub()
                   Tile(Connect(), "TileItemCalc")
                   Dim calc = OpenForm(Of Frm_calculator)().Calc
                   ' The calculator's buttons sit one level down, inside its child controls.
                   Dim keys = calc.Controls.Cast(Of Control)().SelectMany(Function(c) c.Controls.Cast(Of Control)()).OfType(Of Button)()
                   For Each k In {"1", "2", "x", "3", "="}
                       ' 12 x 3 = 36.
                       keys.First(Function(b) b.Text = k).PerformClick()
                   Next
                   Assert.Equal("36", calc.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' M4: a database name saved in Frm_datalogin is what the main window connects with: a wrong
    ''' one turns the status to "N" with the connect message, the right one back to "C".
    ''' </summary>
    <Fact>
    Public Sub DataloginSavesSettingsAndMainWindowReconnects()
        Ui.Run(Sub()
                   Dim main = Connect()
                   Dim saved = IO.File.ReadAllLines(OptionFile())
                   AnswerMessages(DialogResult.Yes)
                   ' Opens the settings screen from its tile, checks that it shows the saved user,
                   ' saves the given database name, then waits for the main window to reconnect
                   ' with it.
                   Dim save = Sub(name As String)
                                  Tile(main, "TileItemConnectDB")
                                  Dim login = OpenForm(Of Frm_datalogin)()
                                  Assert.Equal(saved(4), login.TxtUser.Text)
                                  login.TxtDatabase.Text = name
                                  login.ToolStripSave.PerformClick()
                                  Pump(2300)
                              End Sub
                   Try
                       ' A database name that is not expected to exist on the server.
                       save("zendavio_none")
                       Assert.Equal("N : No connect database", main.LabelStatus.Text)
                       Assert.Contains(ConnectMsg, Messages)
                       save(saved(3))
                       Assert.StartsWith("C : Connect status : MySQL [ Server Name : 127.0.0.1 ]", main.LabelStatus.Text)
                       ' After saving the real name back, the file holds exactly the lines it
                       ' started with.
                       Assert.Equal(saved, IO.File.ReadAllLines(OptionFile()))
                       Assert.Null(OpenForm(Of Frm_datalogin)())
                   Finally
                       IO.File.WriteAllLines(OptionFile(), saved)
                       ' Reconnects only if the status was left at N, which avoids a second wait
                       ' when the last save already worked.
                       If Not main.LabelStatus.Text.StartsWith("C") Then Reconnect(main)
                   End Try
               End Sub)
    End Sub

    ''' <summary>M5: About opens modal; M6: the help file ships and the Help tile shows its message.</summary>
    <Fact>
    Public Sub AboutIsModalAndHelpFileShips()
        Ui.Run(Sub()
                   Dim main = Connect()
                   Dim modal As Boolean = False
                   ' The About form blocks while it is shown, so its modal flag is read inside the
                   ' handler and its exit button pressed there to let the tile click return.
                   OnOpen(Function(f)
                              If Not TypeOf f Is Frm_about Then Return False
                              modal = f.Modal
                              CType(f, Frm_about).BtnExit.PerformClick()
                              Return True
                          End Function)
                   Tile(main, "TileItemAbout")
                   Assert.True(modal)
                   Assert.True(IO.File.Exists(IO.Path.Combine(Application.StartupPath, "Helpprogram.pdf")))
                   Tile(main, "TileItemHelp")
                   ' The Help tile is expected to show exactly one message, starting with the same
                   ' prefix the other screens use for failures.
                   Assert.StartsWith("ไม่สามารถจัดการข้อมูล เนื่องจาก ", Messages.Single())
               End Sub)
    End Sub

    ''' <summary>M8: the Music tile plays music.mp3 beside the program; a second click stops it.</summary>
    <Fact>
    Public Sub MusicTilePlaysAndStops()
        Ui.Run(Sub()
                   Dim main = Connect()
                   Tile(main, "TileItemMusic")
                   ' The player's first child control shows the playing state as text.
                   Assert.Equal("Playing: music.mp3", main.WindowsMediaPlayer.Controls(0).Text)
                   Tile(main, "TileItemMusic")
                   Assert.Equal("Stopped", main.WindowsMediaPlayer.Controls(0).Text)
               End Sub)
    End Sub

    ''' <summary>M9: the Exit tile closes the main window.</summary>
    <Fact>
    Public Sub ExitTileClosesTheProgram()
        Ui.Run(Sub()
                   Dim main = Connect()
                   Dim fresh As New Frm_freebill
                   Try
                       fresh.Show()
                       Tile(fresh, "TileItemExit")
                       Assert.True(fresh.IsDisposed)
                   Finally
                       ' Disposing an already closed form does no harm, so this cleanup holds
                       ' whether or not Exit worked.
                       fresh.Dispose()
                       Reconnect(main)
                   End Try
               End Sub)
    End Sub

    ''' <summary>The names of the open forms other than message boxes, sorted.</summary>
    Private Function Screens() As String()
        ' Message boxes are left out, and the names are sorted so the comparison does not depend
        ' on the order the forms opened.
        Return Application.OpenForms.Cast(Of Form)().Where(Function(f) Not IsMessageBox(f)).Select(Function(f) f.Name).OrderBy(Function(n) n).ToArray()
    End Function

    Private Function OptionFile() As String
        ' The settings file lives in the program's startup folder.
        Return IO.Path.Combine(Application.StartupPath, "DatabaseOption.txt")
    End Function

    ''' <summary>Runs the main window's connection test again, as Frm_datalogin does.</summary>
    Private Sub Reconnect(main As Frm_freebill)
        ' Turning the timer back on reruns the login check. The 2300 ms pump gives it time to fire
        ' and update the status.
        main.TimerLogin.Enabled = True
        Pump(2300)
    End Sub

End Class
