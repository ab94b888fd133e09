Public Class SerialTests

    <Fact>
    Public Sub ConnectShowsPortAndSerialNumber()
        Using unit As New LoggerUnit("AB123456")
            Dim f = unit.Connected()
            Assert.Equal("Connected  Port: /dev/ttyUSB0   Serial Number: AB123456", f.StatusConnect.Text)
            Assert.False(f.TabControl1.TabPages.Contains(f.TabSat))
            f.TabControl1.SelectedTab = f.TabConfig
            f.mtbDescription.Text = "Pump 3"
            f.btnDescription.PerformClick()
            f.mtbDescription.Text = ""
            f.btnDescriptionQ.PerformClick()
            Assert.Equal("Pump 3", f.mtbDescription.Text)
            Assert.Equal({"s", "nPump 3", "n"}, unit.Commands())
            f.Close()
        End Using
    End Sub
End Class
