''' <summary>
''' Settings, connection objects and helpers shared by every form.
''' </summary>
Module myModule

    ''' <summary>
    ''' The forms put OleDb, SqlClient or MySql objects in these and call their members late-bound.
    ''' </summary>
    Public myConn As Object
    Public myCmd As Object
    Public mySqldr As Object
    Public myAdapter As Object
    Public myTr As Object
    Public myDbType As System.Data.OleDb.OleDbType
    Public myStrConn As String

    ''' <summary>
    ''' 0 = Access through OleDb, 1 = SQL Server, 2 = MySQL, as read from DatabaseOption.txt.
    ''' </summary>
    Public myDatabasetype As Integer
    Public Enum DatabaseType
        MicrosoftAccess = 0
        Mssql = 1
        Mysql = 2
    End Enum

    ''' <summary>
    ''' Results handed back by the search and calculator dialogs.
    ''' </summary>
    Public myFormParameterStrA As String
    Public myFormParameterStrB As String
    Public myFormParameterStrC As String

    Public myReportPath As String
    Public myClearText As String
    Public mySeekauto As String
    Public myRunDoc As String
    Public myRunDigit As String
    Public myDatebegin As Date
    Public myFormcolor As String
    Public myLogclear As Integer
    Public myUserCode As String
    Public myUserName As String
    Public myMaincurrency As String
    Public mySubcurrency As String
    ''' <summary>
    ''' "TH" fills the amount in Thai words on printed bills.
    ''' </summary>
    Public myLanguage As String = "TH"

    Public myCompanyName As String
    Public myCompanySName As String
    Public myCompanyAddr1 As String
    Public myCompanyAddr2 As String
    Public myCompanyTel As String
    Public myCompanyFax As String
    Public myCompanyMail As String
    Public myCompanyWeb As String
    Public myCompanyTax As String
    Public myCompanyReg As String
    ''' <summary>
    ''' Tax type counted from 1 (1 included, 2 separate, 3 none). Read by Frm_sale.ClearText even
    ''' when the Company table gave no row.
    ''' </summary>
    Public mySetTax As String = "1"
    Public myTaxrate As Decimal

    ''' <summary>
    ''' The window title with its mode: SetMode("Sale", "Add") gives "Sale [Add]".
    ''' </summary>
    Public Function SetMode(ByVal Title As String, ByVal Mode As String) As String
        Return Title & " [" & Mode & "]"
    End Function

    ''' <summary>
    ''' "A" when the title is in Add mode, otherwise "E".
    ''' </summary>
    Public Function ChkMode(ByVal Title As String) As String
        If Title.EndsWith(" [Add]") Then Return "A"
        Return "E"
    End Function

    ''' <summary>
    ''' The same title in the other mode.
    ''' </summary>
    Public Function SwitchMode(ByVal Title As String) As String
        If Title.EndsWith(" [Add]") Then Return SetMode(Title.Remove(Title.Length - 6), "Edit")
        If Title.EndsWith(" [Edit]") Then Return SetMode(Title.Remove(Title.Length - 7), "Add")
        Return Title
    End Function

    Public Function Timenow() As String
        Return Now.ToString("HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' The bill number padded with zeros to myRunDigit digits: with "5", 42 gives "00042".
    ''' </summary>
    Public Function RunDigit(ByVal Number As Long) As String
        Return Number.ToString().PadLeft(CInt(myRunDigit), "0"c)
    End Function

    ''' <summary>
    ''' yyyy-MM-dd in the Gregorian calendar, whatever the culture (a Thai culture counts Buddhist
    ''' years), for the quoted dates of INSERT and UPDATE.
    ''' </summary>
    Public Function CheckDate(ByVal Days As Date) As String
        Return Days.ToString("yyyy-MM-dd", System.Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' A whole date literal for Between: #MM/dd/yyyy# for Access, 'yyyy-MM-dd' for the others.
    ''' </summary>
    Public Function SeekDate(ByVal Days As Date) As String
        If myDatabasetype = DatabaseType.MicrosoftAccess Then
            Return "#" & Days.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "#"
        End If
        Return "'" & CheckDate(Days) & "'"
    End Function

    ''' <summary>
    ''' The amount in Thai words: 21 gives ยี่สิบเอ็ดบาทถ้วน, 1.50 gives หนึ่งบาทห้าสิบสตางค์.
    ''' </summary>
    Public Function ThaiBaht(ByVal Amount As Decimal) As String
        Amount = Math.Round(Amount, 2, MidpointRounding.AwayFromZero)
        Dim baht As Long = CLng(Decimal.Truncate(Amount))
        Dim satang As Long = CLng((Amount - baht) * 100)

        If baht = 0 And satang = 0 Then Return "ศูนย์บาทถ้วน"
        If satang = 0 Then Return ThaiNumber(baht) & "บาทถ้วน"
        If baht = 0 Then Return ThaiNumber(satang) & "สตางค์"
        Return ThaiNumber(baht) & "บาท" & ThaiNumber(satang) & "สตางค์"
    End Function

    ''' <summary>
    ''' A whole number in Thai words, read in groups of six digits joined by ล้าน.
    ''' </summary>
    Private Function ThaiNumber(ByVal Number As Long) As String
        Dim digits() As String = {"", "หนึ่ง", "สอง", "สาม", "สี่", "ห้า", "หก", "เจ็ด", "แปด", "เก้า"}
        Dim places() As String = {"", "สิบ", "ร้อย", "พัน", "หมื่น", "แสน"}
        Dim s As String = ""
        Dim d As Integer

        If Number >= 1000000 Then
            s = ThaiNumber(Number \ 1000000) & "ล้าน"
            Number = Number Mod 1000000
        End If

        For i As Integer = 5 To 0 Step -1
            d = CInt((Number \ CLng(10 ^ i)) Mod 10)
            If d = 0 Then Continue For
            If i = 1 And d = 1 Then
                s = s & "สิบ"
            ElseIf i = 1 And d = 2 Then
                s = s & "ยี่สิบ"
            ElseIf i = 0 And d = 1 And s.Length > 0 Then
                s = s & "เอ็ด"
            Else
                s = s & digits(d) & places(i)
            End If
        Next

        Return s
    End Function

    ''' <summary>
    ''' True when a form with this Name is open; that form is brought to the front.
    ''' </summary>
    Public Function CheckForm(ByVal FormName As String) As Boolean
        For Each f As Form In Application.OpenForms
            If f.Name = FormName Then
                If f.WindowState = FormWindowState.Minimized Then f.WindowState = FormWindowState.Normal
                f.BringToFront()
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' The control named in field 1, on the form, in its tab pages or in group boxes.
    ''' </summary>
    Private Function FindLangControl(ByVal frm As Form, ByVal sDetail() As String) As Control
        Dim found() As Control = frm.Controls.Find(Trim(sDetail(1)), True)
        If found.Length = 0 Then Return Nothing
        Return found(0)
    End Function

    ''' <summary>
    ''' LAB, BTN, CKB, GRB and TAB lines set the control's text; TOT lines set its tooltip.
    ''' </summary>
    Public Sub ShowLangText(ByVal frm As Form, ByVal tabControl As TabControl, ByVal toolTip As ToolTip, ByVal sDetail() As String)
        Dim ctl As Control = FindLangControl(frm, sDetail)
        If ctl Is Nothing Then Exit Sub
        If Trim(sDetail(0)) = "TOT" Then
            toolTip.SetToolTip(ctl, sDetail(2))
        Else
            ctl.Text = sDetail(2)
        End If
    End Sub

    Public Sub ShowLangRadio(ByVal frm As Form, ByVal tabControl As TabControl, ByVal sDetail() As String)
        Dim ctl As Control = FindLangControl(frm, sDetail)
        If ctl IsNot Nothing Then ctl.Text = sDetail(2)
    End Sub

    ''' <summary>
    ''' Adds one item to the combo. The caller empties the combos before reading the file, so the
    ''' CMB lines of a combo give its items in file order.
    ''' </summary>
    Public Sub ShowLangCombo(ByVal frm As Form, ByVal tabControl As TabControl, ByVal sDetail() As String)
        Dim ctl As Control = FindLangControl(frm, sDetail)
        If TypeOf ctl Is ComboBox Then CType(ctl, ComboBox).Items.Add(sDetail(2))
    End Sub

    Public Sub ShowLangForm(ByVal frm As Form, ByVal sDetail() As String)
        frm.Text = sDetail(2)
    End Sub

    ''' <summary>
    ''' TST lines set a ToolStrip item's text, TSP lines its tooltip.
    ''' </summary>
    Public Sub ShowLangToolStrip(ByVal frm As Form, ByVal sDetail() As String)
        For Each ctl As Control In frm.Controls
            If TypeOf ctl Is ToolStrip Then
                For Each item As ToolStripItem In CType(ctl, ToolStrip).Items.Find(Trim(sDetail(1)), True)
                    If Trim(sDetail(0)) = "TSP" Then
                        item.ToolTipText = sDetail(2)
                    Else
                        item.Text = sDetail(2)
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' The message text of an MSG line whose code is field 1.
    ''' </summary>
    Public Function ShowLangMSG(ByVal Code As String, ByVal sDetail() As String) As String
        Return sDetail(2)
    End Function

End Module
