Imports System.IO.Ports

Public Class StartTests

    <Fact>
    Public Sub MainFormLoadsPortsThenFtpAndHidesServiceTabs()
        Dim f = NewForm()
        ' The port list is the system's serial port names in their order, followed by FTP.
        Dim expected = SerialPort.GetPortNames().Concat({"FTP"}).ToList()
        Assert.Equal(expected, f.cmbPort.Items.Cast(Of Object)().Select(Function(o) CStr(o)).ToList())
        ' A new user sees none of the service tabs, while Connect is present.
        For Each page In {f.TabFactory, f.TabFirmware, f.TabInstOff, f.TabSat, f.TabRTU, f.TabBatt}
            Assert.False(f.TabControl1.TabPages.Contains(page), page.Text)
        Next
        Assert.True(f.TabControl1.TabPages.Contains(f.TabConnect))
        f.Close()
    End Sub

    <Fact>
    Public Sub AboutTabShowsTitleVersionAndCopyright()
        Dim f = NewForm()
        f.TabControl1.SelectedTab = f.TabQ
        ' The about texts are checked only after the tab is focused and the form has handled its
        ' messages.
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
        ' CloseAndExit runs the shutdown path, and the next form reloads the settings instead of
        ' resetting them, so the unlocked Graph tab and the four FTP boxes must come back.
        CloseAndExit(f)

        f = NewForm(keepSettings:=True)
        Assert.True(f.TabControl1.TabPages.Contains(f.TabGraph))
        Assert.Equal({"127.0.0.1:2121", "logs", "tech", "pw"}, {f.mtbFTPserver.Text, f.mtbFTPdir.Text, f.mtbUser.Text, f.mtbPass.Text})
        ' The reset keyword clears the remembered unlocks, so on the following start the Graph tab
        ' is gone.
        Unlock(f, "reset")
        CloseAndExit(f)

        f = NewForm(keepSettings:=True)
        Assert.False(f.TabControl1.TabPages.Contains(f.TabGraph))
        f.Close()
    End Sub

    <Fact>
    Public Sub EachKeywordShowsItsBlock()
        Dim f = NewForm()
        Dim pages = Function() f.TabControl1.TabPages.Cast(Of TabPage)().ToList()
        Dim before = pages()
        ' An unknown keyword leaves the tab list exactly as it was.
        Unlock(f, "nothing")
        Assert.Equal(before, pages())
        ' Keywords are given as each is accepted here: FaCtOrY in mixed case and RTU in capitals.
        For Each k In {("FaCtOrY", f.TabFactory), ("instoff", f.TabInstOff), ("sat", f.TabSat), ("RTU", f.TabRTU), ("usbfirm", f.TabFirmware)}
            Unlock(f, k.Item1)
            Assert.Contains(k.Item2, pages())
        Next
        f.TabControl1.SelectedTab = f.TabFirmware
        Assert.False(f.GBFTP.Visible)
        ' upfirm shows the FTP group on the firmware tab, and SeRvErIPx enables the FTP server
        ' button.
        Unlock(f, "upfirm")
        f.TabControl1.SelectedTab = f.TabFirmware
        Assert.True(f.GBFTP.Visible)
        Unlock(f, "SeRvErIPx")
        Assert.True(f.btnFTPserver.Enabled)
        f.Close()

        ' A fresh form resets the settings, so fullaccess alone must show all seven tabs and the
        ' transmit group.
        f = NewForm()
        Unlock(f, "fullaccess")
        For Each page In {f.TabFactory, f.TabGraph, f.TabProx, f.TabBatt, f.TabFirmware, f.TabSat, f.TabRTU}
            Assert.Contains(page, pages())
        Next
        f.TabControl1.SelectedTab = f.TabConnect
        Assert.True(f.gbTxData.Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub ProximityCpAndDownLoadAreRememberedUntilReset()
        Dim f = NewForm()
        ' These three unlocks survive a restart: the Prox tab, the command group on the FTP tab
        ' and Convert on the Log tab. Reset removes Prox and Convert on the next start.
        For Each k In {"proximity", "CP", "DownLoad"}
            Unlock(f, k)
        Next
        CloseAndExit(f)
        f = NewForm(keepSettings:=True)
        Assert.True(f.TabControl1.TabPages.Contains(f.TabProx))
        f.TabControl1.SelectedTab = f.TabFTP
        Assert.True(f.gbCommand.Visible)
        f.TabControl1.SelectedTab = f.TabLog
        Assert.True(f.btnConvert.Visible)
        Unlock(f, "reset")
        CloseAndExit(f)
        f = NewForm(keepSettings:=True)
        Assert.False(f.TabControl1.TabPages.Contains(f.TabProx))
        f.TabControl1.SelectedTab = f.TabLog
        Assert.False(f.btnConvert.Visible)
        f.Close()
    End Sub
End Class
