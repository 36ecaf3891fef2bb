Public Class StartTests

    <Fact>
    Sub Start_ListsThePortsAndShowsTheConnectionPage()
        Run(Sub(main)
                Assert.Contains("/dev/ttyUSB0", main.cmbCOM.Items.Cast(Of String))
                Assert.True(main.panConnection.Visible)
                Assert.True(main.cmdConnect.Enabled)
                Assert.False(main.menuSetting.Enabled)
                Assert.False(main.menuSystem.Enabled)
            End Sub)
    End Sub

End Class
