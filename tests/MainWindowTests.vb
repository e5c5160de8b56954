Public Class MainWindowTests

    <Fact>
    Public Sub StartConnectsAndLoadsCompany()
        Ui.Run(Sub()
                   ResetDb()
                   Db("UPDATE Company SET Companyname = 'Test Co'")
                   Dim main = Connect()
                   ' When an earlier test started the window, it connects again as after Frm_datalogin.
                   main.TimerLogin.Enabled = True
                   Pump(2300)
                   Assert.StartsWith("C : Connect status : MySQL [ Server Name : 127.0.0.1 ]", main.LabelStatus.Text)
                   Assert.Equal("Test Co", myCompanyName)
               End Sub)
    End Sub

End Class
