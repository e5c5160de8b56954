''' <summary>
''' Lets the user enter a discount in Calc and hands it back through the shared fields
''' myFormParameterStrA (the amount) and myFormParameterStrB (the percent, or 0 for a fixed amount);
''' Load clears both, so closing without choosing leaves them empty.
''' </summary>
Public Class Frm_calcreduce
    Private Sub Frm_calcreduce_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        myFormParameterStrA = ""
        myFormParameterStrB = ""
    End Sub
    Private Sub BtnReducepercent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReducepercent.Click
        Dim j As Decimal
        j = CDec(Calc.Text) 'ส่วนลด

        ' Example: TxtAmount 250 and Calc 10 give A = 25 and B = 10.
        myFormParameterStrA = (TxtAmount.Value * j) / 100 ' ผลลัพธ์ลดส่วน %
        myFormParameterStrB = j
        Me.Close()
    End Sub
    Private Sub BtnReducemoney_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReducemoney.Click
        ' Calc is used as the discount amount itself; B = 0 marks it as not a percentage.
        myFormParameterStrA = CDec(Calc.Text) 'ผลลัพธ์ลดส่วน บาท
        myFormParameterStrB = 0
        Me.Close()
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    Private Sub Frm_calcreduce_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter and Down move focus forward; Up sends Shift+Tab to move back.
        If e.KeyCode = Keys.Enter Then
            SendKeys.SendWait("{Tab}")
        ElseIf e.KeyCode = Keys.Down Then
            SendKeys.SendWait("{Tab}")
        ElseIf e.KeyCode = Keys.Up Then
            SendKeys.SendWait("+{Tab}")
        ElseIf e.KeyCode = Keys.F2 Then
            ' F2 acts like the fixed-amount button but passes Calc.Text without CDec conversion;
            ' F9 closes without setting results.
            myFormParameterStrA = Calc.Text
            myFormParameterStrB = 0
            Me.Close()
        ElseIf e.KeyCode = Keys.F9 Then
            Me.Close()
        End If
    End Sub
    Private Sub Frm_calcreduce_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Marks Return as handled, since KeyDown has already turned Enter into a Tab.
        If e.KeyChar = ChrW(Keys.Return) Then e.Handled = True
    End Sub
End Class
