Imports System.IO.Ports

Public Class StartTests

    <Fact>
    Public Sub MainFormLoadsPortsThenFtpAndHidesServiceTabs()
        Dim f = NewForm()
        Dim expected = SerialPort.GetPortNames().Concat({"FTP"}).ToList()
        Assert.Equal(expected, f.cmbPort.Items.Cast(Of Object)().Select(Function(o) CStr(o)).ToList())
        For Each page In {f.TabFactory, f.TabFirmware, f.TabIstOff, f.TabSat, f.TabRTU, f.TabBatt}
            Assert.False(f.TabControl1.TabPages.Contains(page), page.Text)
        Next
        Assert.True(f.TabControl1.TabPages.Contains(f.TabConnect))
        f.Close()
    End Sub

    <Fact>
    Public Sub AboutTabShowsTitleVersionAndCopyright()
        Dim f = NewForm()
        f.TabControl1.SelectedTab = f.TabQ
        f.TabQ.Focus()
        Wait(100)
        Assert.Equal("EvnoTor", f.ApplicationTitle.Text)
        Assert.Equal("Version 1.0.0.0", f.Version.Text)
        Assert.Contains("Copyright", f.Copyright.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub RememberedUnlocksAndFtpBoxesComeBackAfterRestart()
        Dim f = NewForm()
        Unlock(f, "graph")
        Assert.True(f.TabControl1.TabPages.Contains(f.TabGraph))
        f.mtbFTPserver.Text = "127.0.0.1:2121"
        f.mtbFTPdir.Text = "logs"
        f.mtbUser.Text = "tech"
        f.mtbPass.Text = "pw"
        CloseAndExit(f)

        f = NewForm(keepSettings:=True)
        Assert.True(f.TabControl1.TabPages.Contains(f.TabGraph))
        Assert.Equal({"127.0.0.1:2121", "logs", "tech", "pw"}, {f.mtbFTPserver.Text, f.mtbFTPdir.Text, f.mtbUser.Text, f.mtbPass.Text})
        Unlock(f, "reset")
        CloseAndExit(f)

        f = NewForm(keepSettings:=True)
        Assert.False(f.TabControl1.TabPages.Contains(f.TabGraph))
        f.Close()
    End Sub
End Class
