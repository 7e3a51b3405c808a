Imports MzShutdownScheduler

Public Class MainTests

    <Fact>
    Public Sub Main_loads_with_English_texts()
        Dim main As Main = My.MyProject.Forms.Main
        main.Show()
        Assert.Equal("Create", main.KryptonButton6.Text)
        Assert.Equal({"Shutdown", "Restart", "Hibernate", "Log off"}, main.KryptonComboBox1.Items.Cast(Of String)())
        Assert.NotNull(main.NotifyIcon1.Icon)
        main.Close()
    End Sub
End Class
