Public Class Frm_calculator
    Private Sub Frm_calculator_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' KeyPreview is on, so F9 closes the window as it does on the other screens.
        If e.KeyCode = Keys.F9 Then
            Me.Close()
        End If
    End Sub
End Class
