Imports System.Threading
Imports MySql.Data.MySqlClient

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test harness: every test body runs on one long-lived UI thread, message boxes and dialogs are
''' answered by a timer, and the database is reset between tests.
''' </summary>
Public Module Ui

    Private ReadOnly mWork As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private mThread As Thread
    Private mStuck As Boolean
    Private ReadOnly mHandlers As New List(Of Func(Of Form, Boolean))
    Private mTimer As System.Windows.Forms.Timer
    Public ReadOnly Messages As New List(Of String)

    ''' <summary>Runs body on the UI thread and rethrows what it throws.</summary>
    Public Sub Run(body As Action)
        SyncLock mWork
            If mThread Is Nothing Then
                mThread = New Thread(Sub()
                                         For Each a In mWork.GetConsumingEnumerable()
                                             a()
                                         Next
                                     End Sub)
                mThread.SetApartmentState(ApartmentState.STA)
                mThread.IsBackground = True
                mThread.Start()
            End If
        End SyncLock
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim()
            mWork.Add(Sub()
                          Try
                              Messages.Clear()
                              mHandlers.Clear()
                              If mTimer Is Nothing Then
                                  mTimer = New System.Windows.Forms.Timer With {.Interval = 50}
                                  AddHandler mTimer.Tick, AddressOf AnswerForms
                                  mTimer.Start()
                              End If
                              body()
                          Catch ex As Exception
                              failure = ex
                          Finally
                              mHandlers.Clear()
                              For Each f In Application.OpenForms.Cast(Of Form).ToList()
                                  If f.Name <> "Frm_freebill" Then f.Close() : f.Dispose()
                              Next
                              done.Set()
                          End Try
                      End Sub)
            ' A dialog nobody answers would hold the UI thread: the test fails, and so do the rest.
            If mStuck OrElse Not done.Wait(TimeSpan.FromMinutes(2)) Then
                mStuck = True
                Throw New TimeoutException("The UI thread did not finish the test.")
            End If
        End Using
        If failure IsNot Nothing Then
            System.Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
        End If
    End Sub

    ''' <summary>
    ''' Until the test ends, each form that opens and that handle accepts (returns True) is handed
    ''' to it once; message boxes not handled are answered OK and their texts kept in Messages.
    ''' </summary>
    Public Sub OnOpen(handle As Func(Of Form, Boolean))
        mHandlers.Add(handle)
    End Sub

    ''' <summary>Answers every message box with result from now on.</summary>
    Public Sub AnswerMessages(result As DialogResult)
        OnOpen(Function(f)
                   If Not IsMessageBox(f) Then Return False
                   Messages.Add(MessageText(f))
                   f.DialogResult = result
                   Return True
               End Function)
    End Sub

    Private ReadOnly mSeen As New HashSet(Of Form)

    Private Sub AnswerForms(sender As Object, e As EventArgs)
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            If mSeen.Contains(f) OrElse Not f.Visible Then Continue For
            Dim handled As Boolean = False
            For Each h In mHandlers.ToList()
                If h(f) Then handled = True : Exit For
            Next
            If Not handled AndAlso IsMessageBox(f) Then
                Messages.Add(MessageText(f))
                f.DialogResult = DialogResult.OK
                handled = True
            End If
            If handled Then mSeen.Add(f)
        Next
        mSeen.RemoveWhere(Function(f) f.IsDisposed)
    End Sub

    Public Function IsMessageBox(f As Form) As Boolean
        Return f.GetType().Name = "MessageBoxForm"
    End Function

    ''' <summary>The text of Mono's message box form.</summary>
    Public Function MessageText(f As Form) As String
        Dim field = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return If(field Is Nothing, f.Text, CStr(field.GetValue(f)))
    End Function

    ''' <summary>Lets the message loop run for ms milliseconds.</summary>
    Public Sub Pump(ms As Integer)
        Dim until = DateTime.Now.AddMilliseconds(ms)
        Do While DateTime.Now < until
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Calls control's protected On... method, as the user's action would.</summary>
    Public Sub Raise(control As Object, method As String, args As EventArgs)
        Dim m = control.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        m.Invoke(control, {args})
    End Sub

    ''' <summary>Presses key on control (the form, for its KeyPreview handlers).</summary>
    Public Sub Key(control As Object, k As Keys)
        Raise(control, "OnKeyDown", New KeyEventArgs(k))
    End Sub

    ''' <summary>
    ''' Presses key on control through the key preprocessing that the program's message loop gives
    ''' each key first (ProcessCmdKey, ProcessDialogKey: where a grid's editor hands on Tab and Enter).
    ''' </summary>
    Public Sub Press(control As Control, k As Keys)
        control.PreProcessControlMessage(Message.Create(control.Handle, &H100, New IntPtr(k), IntPtr.Zero))
        Pump(100)
    End Sub

    ''' <summary>Clicks the main window's tile of the item named name, as the user does.</summary>
    Public Sub Tile(main As Frm_freebill, name As String)
        CType(main.TileControl.Controls(name), Button).PerformClick()
    End Sub

    ''' <summary>Clicks the connected main window's tile and returns the screen it opens.</summary>
    Public Function OpenTile(Of T As Form)(name As String) As T
        Tile(Connect(), name)
        Return OpenForm(Of T)()
    End Function

    ''' <summary>Types text into box and leaves it.</summary>
    Public Sub LeaveWith(box As TextBox, text As String)
        box.Text = text
        Raise(box, "OnLeave", EventArgs.Empty)
    End Sub

    ''' <summary>In the search dialog of type T that opens next: searches for text, double-clicks the first row.</summary>
    Public Sub PickInSearch(Of T As Form)(text As String)
        OnOpen(Function(f)
                   If Not TypeOf f Is T Then Return False
                   f.Controls.Find("TxtSeek", True)(0).Text = text
                   DirectCast(f.Controls.Find("BtnSeek", True)(0), Button).PerformClick()
                   DoubleClickFirstRow(f.Controls.Find("GridControl", True)(0))
                   Return True
               End Function)
    End Sub

    ''' <summary>Double-clicks the first row of grid, as the user does.</summary>
    Public Sub DoubleClickFirstRow(grid As Control)
        Raise(grid.Controls(0), "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 0))
    End Sub

    ''' <summary>
    ''' The report stand-in's open window whose title starts with title: its title and its text, and
    ''' the window is closed; Nothing when none is open.
    ''' </summary>
    Public Function ReportWindow(title As String) As String
        Pump(100)
        Dim w = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Text.StartsWith(title))
        If w Is Nothing Then Return Nothing
        Dim text = w.Text & vbLf & w.Controls(0).Text
        w.Close()
        Return text
    End Function

    ''' <summary>The open form of type T, or Nothing.</summary>
    Public Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault()
    End Function

    ''' <summary>
    ''' Starts the program's main window as the program does and waits for its connection test, so
    ''' the module's connection settings and company settings are those of DatabaseOption.txt.
    ''' </summary>
    Public Function Connect() As Frm_freebill
        Dim main = Global.ZendaVio.My.MyProject.Forms.Frm_freebill
        If Not main.Visible Then
            main.Show()
            Pump(2300)
        End If
        Return main
    End Function

    ''' <summary>Runs sql on the database that DatabaseOption.txt beside the program names.</summary>
    Public Function Db(sql As String) As Object
        Dim o = IO.File.ReadAllLines(IO.Path.Combine(Application.StartupPath, "DatabaseOption.txt"))
        Using c As New MySqlConnection($"Server={o(2)};Database={o(3)};Uid={o(4)};Pwd={o(5)};")
            c.Open()
            Using cmd As New MySqlCommand(sql, c)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>Empties the data tables and sets the Company and Docno rows back.</summary>
    Public Sub ResetDb()
        Db("DELETE FROM Saledetail; DELETE FROM Salehead; DELETE FROM Arcode; DELETE FROM Stcode; " &
           "DELETE FROM Permission; UPDATE Docno SET Saledocrun = 0; " &
           "UPDATE Company SET Companyname = 'บริษัท ตัวอย่าง จำกัด', Settax = '1', Taxrate = 7")
    End Sub
End Module
