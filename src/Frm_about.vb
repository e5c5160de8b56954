''' <summary>
''' Fills the title and version labels from the application's product name and version when the form
''' loads, and closes the form when the exit button is clicked.
''' </summary>
Public Class Frm_about
    Private Sub Frm_about_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LbTitle.Text = Application.ProductName
        LbVersion.Text = "Version " & Application.ProductVersion
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
End Class
