Imports System.IO

''' <summary>
''' The class fixture gives these tests one shared FTP server, started once for the class and
''' disposed after its last test.
''' </summary>
Public Class FtpTests
    Implements IClassFixture(Of FtpServer)

    Private ReadOnly ftp As FtpServer

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts with the logger's folder
    ''' emptied.
    ''' </summary>
    Public Sub New(server As FtpServer)
        ftp = server
        ftp.Holds()
    End Sub

    <Fact>
    Public Sub FtpModeUploadsSettingsAsCommandFiles()
        Dim f = ftp.Connected("AB123456")
        ' The serial number is set only after connecting, so the status line shows none.
        Assert.Equal("Connected  Port: FTP   Serial Number: ", f.StatusConnect.Text)
        Assert.False(f.SerialPort1.IsOpen)
        f.TabControl1.SelectedTab = f.TabConfig
        Assert.False(f.btnDescriptionQ.Enabled)
        Assert.True(f.btnDescription.Enabled)
        f.mtbDescription.Text = "Pump3"
        ' The confirmation names the serial number with no space before it. Yes uploads
        ' AB123456.cmd holding SETCONFG, then the n command with its text, then CR.
        Assert.Equal({"Are you sure you want to send an FTP command toAB123456"}, Answer(Sub() f.btnDescription.PerformClick(), "Yes"))
        Assert.Equal("SETCONFGnPump3" & vbCr, ftp.Read("AB123456.cmd"))

        f.TabControl1.SelectedTab = f.TabFTP
        f.nudFTPint.Value = 120
        Answer(Sub() f.btnFTPint.PerformClick(), "No")
        ' Answering No leaves the earlier command file as it was.
        Assert.Equal("SETCONFGnPump3" & vbCr, ftp.Read("AB123456.cmd"))
        f.Close()
    End Sub

    <Fact>
    Public Sub EmptySerialNumberUploadsNothing()
        Dim f = ftp.Connected("")
        f.TabControl1.SelectedTab = f.TabConfig
        Assert.Equal({"NO SERIAL NUMBER SELECTED"}, Answer(Sub() f.btnDescription.PerformClick()))
        ' Nothing is written to the folder when no serial number is set.
        Assert.Empty(Directory.GetFiles(ftp.Folder))
        f.Close()
    End Sub

    <Fact>
    Public Sub CommandButtonsWriteTheirCommandFiles()
        Dim f = ftp.Connected("AB123456", "CP")
        f.TabControl1.SelectedTab = f.TabFTP
        f.nudCP10sec.Value = 12
        f.nudCP1sec.Value = 3
        ' Each button overwrites the same command file; the CP buttons add their hour count and
        ' Hrs, and none of these commands ends in CR, unlike SETCONFG.
        For Each b In {(f.btnGetModem, "GETMODEM"), (f.btnComTest, "DIAGNOST"), (f.btnClrLog, "CLEARLOG"),
                       (f.btnGetConf, "GETCONFG"), (f.btnCP10sec, "CP10SEC 12Hrs"), (f.btnCP1sec, "CP1SECD 3Hrs")}
            Answer(Sub() b.Item1.PerformClick(), "Yes")
            Assert.Equal(b.Item2, ftp.Read("AB123456.cmd"))
        Next
        f.Close()
    End Sub

    <Fact>
    Public Sub LiveModeShowsTheCommandFileUntilStopped()
        Dim f = ftp.Connected("AB123456", "FaCtOrY")
        f.TabControl1.SelectedTab = f.TabFactory
        Answer(Sub() f.btnLive.PerformClick(), "Yes")
        Assert.Equal("REMOTEMD" & vbCr, ftp.Read("AB123456.cmd"))
        ' Overwriting the command file stands in for the logger's reply; after about 2.6 s the
        ' form's timer has read it into the box.
        File.WriteAllText(Path.Combine(ftp.Folder, "AB123456.cmd"), "LIVE 42")
        Wait(2600)
        Assert.Equal("LIVE 42", f.rtbReceived.Text)
        ' Clicking again stops live mode and its timer; the next start asks again, and
        ' disconnecting also stops the timer.
        f.btnLive.PerformClick()
        Assert.Equal("Live FTP Mode", f.btnLive.Text)
        Assert.False(f.tmr1.Enabled)
        Answer(Sub() f.btnLive.PerformClick(), "Yes")
        Assert.True(f.tmr1.Enabled)
        f.TabControl1.SelectedTab = f.TabConnect
        f.btnDisconnect.PerformClick()
        Assert.Equal("Live FTP Mode", f.btnLive.Text)
        Assert.False(f.tmr1.Enabled)
        f.Close()

        Dim g = NewForm()
        Unlock(g, "FaCtOrY")
        g.TabControl1.SelectedTab = g.TabFactory
        ' Without an FTP connection, live mode refuses to start.
        Assert.Equal({"FTP must be connected"}, Answer(Sub() g.btnLive.PerformClick()))
        g.Close()
    End Sub

    Private Shared Function Csv(start As DateTime, ParamArray values As Integer()) As String
        ' Writes one line per value, a minute apart, with Ch2 twice Ch1 and each line ending in
        ' CRLF; values 10, 20, 30 from midnight give 00:00, 00:01, 00:02 with Ch2 at 20, 40, 60.
        Return String.Concat(values.Select(Function(v, i) start.AddMinutes(i).ToString("dd/MM/yyyy HH:mm:ss") & "," & v.ToString("00000") & "," & (v * 2).ToString("00000") & vbCrLf))
    End Function

    <Fact>
    Public Sub GraphTabListsGraphsAndDownloadsSelectedFiles()
        ftp.Holds(("AB123456_20270101.csv", "Date and time of reading,Ch1,Ch2" & vbCrLf & Csv(New DateTime(2027, 1, 1), 10, 20, 30)),
                  ("AB123456_20270102.csv", Csv(New DateTime(2027, 1, 2), 40, 50)),
                  ("CD765432_20270101.csv", Csv(New DateTime(2027, 1, 1), 1)),
                  ("AB123456_20270103_pump_station_two.csv", Csv(New DateTime(2027, 1, 3), 5)),
                  ("AB123456.cmd", "GETMODEM"))
        Dim f = ftp.Connected("AB123456", "graph")
        f.TabControl1.SelectedTab = f.TabGraph
        Assert.Empty(Answer(Sub() f.btnFileTree.PerformClick()))
        ' Three files count: the two dated AB123456 files and the CD765432 one. The file with the
        ' longer name and the .cmd file are left out, and files are grouped under their serial
        ' number.
        Assert.Equal("Get Filelist ( 3 files)", f.btnFileTree.Text)
        Dim groups = f.trvFileList.Nodes.Cast(Of TreeNode)().ToList()
        Assert.Equal({"AB123456", "CD765432"}, groups.Select(Function(n) n.Text).OrderBy(Function(t) t))
        Dim ab = f.trvFileList.Nodes("AB123456")
        Assert.Equal(2, ab.Nodes.Count)

        f.trvFileList.Focus()
        Wait(50)
        ' Focusing the tree alone marks nothing; selecting the group marks its files light blue,
        ' and selecting one file turns that file white while its group turns light blue.
        Assert.NotEqual(Color.LightBlue, ab.BackColor)
        f.btnFileTree.Focus()
        f.trvFileList.SelectedNode = ab
        Assert.Equal(Color.LightBlue, ab.Nodes(1).BackColor)
        f.trvFileList.SelectedNode = ab.Nodes(1)
        Assert.Equal(Color.White, ab.Nodes(1).BackColor)
        Assert.Equal(Color.LightBlue, ab.BackColor)

        f.chkCh1.Checked = True
        f.chkCh2.Checked = True
        Assert.Empty(Answer(Sub() f.btnGraphSelected.PerformClick()))
        Dim curves = f.zg1.GraphPane.CurveList
        Assert.Equal({"Ch1", "Ch2"}, curves.Select(Function(c) c.Label.Text))
        Dim xs = Enumerable.Range(0, curves(0).Points.Count).Select(Function(i) curves(0).Points(i)).ToList()
        ' The first file's header line is not plotted; the third point sits at 00:02, and Ch2's
        ' third point is 60, twice Ch1's 30.
        Assert.Equal({10.0, 20.0, 30.0}, xs.Select(Function(p) p.Y))
        Assert.Equal(New ZedGraph.XDate(2027, 1, 1, 0, 2, 0).XLDate, xs(2).X)
        Assert.Equal(60.0, curves(1).Points(2).Y)

        ' OnDoubleClick and OnKeyDown are protected members of Control, so they are invoked on the
        ' graph by reflection.
        Dim raise = Sub(name As String, e As EventArgs) GetType(Control).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.zg1, {e})
        Answer(Sub() raise("OnDoubleClick", EventArgs.Empty), "Tank 3", "Litres")
        Assert.Equal({"Tank 3", "Litres"}, {f.zg1.GraphPane.Title.Text, f.zg1.GraphPane.YAxis.Title.Text})
        ' Z switches the graph between 488 pixels wide and the form's width less 20; L asks for a
        ' value and draws one line at that height.
        raise("OnKeyDown", New KeyEventArgs(Keys.Z))
        Assert.Equal(488, f.zg1.Width)
        raise("OnKeyDown", New KeyEventArgs(Keys.Z))
        Assert.Equal(f.Width - 20, f.zg1.Width)
        Answer(Sub() raise("OnKeyDown", New KeyEventArgs(Keys.L)), "25")
        Dim limit = Assert.IsType(Of ZedGraph.LineObj)(Assert.Single(f.zg1.GraphPane.GraphObjList))
        Assert.Equal(25.0, limit.Location.Y)

        f.btnClearGraph.PerformClick()
        Assert.Empty(f.zg1.GraphPane.GraphObjList)
        Assert.Empty(f.zg1.GraphPane.CurveList)
        f.btnClr.PerformClick()
        f.btnDownSelect.PerformClick()
        Wait(50)
        ' The downloaded text reaches the box with LF line ends, header first.
        Assert.StartsWith("Date and time of reading,Ch1,Ch2" & vbLf & "01/01/2027 00:00:00,00010,00020" & vbLf, f.rtbReceived.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub MoreThanTenSelectedFilesAskFirst()
        ftp.Holds(Enumerable.Range(1, 11).Select(Function(i) ($"AB123456_{i:00}.csv", Csv(New DateTime(2027, 1, i), i))).ToArray())
        Dim f = ftp.Connected("AB123456", "graph")
        f.TabControl1.SelectedTab = f.TabGraph
        f.btnFileTree.PerformClick()
        f.trvFileList.SelectedNode = f.trvFileList.Nodes(0)
        ' Selecting the group selects all 11 of its files, which is over ten, so a question comes
        ' first, and answering No leaves the graph empty.
        Assert.Equal({"11 files selected, do you want to continue ?"}, Answer(Sub() f.btnGraphSelected.PerformClick(), "No"))
        Assert.Empty(f.zg1.GraphPane.CurveList)
        f.Close()
    End Sub

    <Fact>
    Public Sub FirmwareByFtpUploadsTheImageAndItsCrc()
        Dim bin = Path.Combine(Path.GetTempPath(), "ftpfirm.bin")
        Dim data(131071) As Byte
        ' A fixed seed keeps the 131072 random bytes the same on every run.
        Call New Random(3).NextBytes(data)
        File.WriteAllBytes(bin, data)
        Dim f = ftp.Connected("AB123456", "upfirm")
        f.TabControl1.SelectedTab = f.TabFirmware
        Answer(Sub() f.btnBinFile.PerformClick(), "Yes", bin)
        ' The hex label shows the same CRC as the decimal text box, and the image is uploaded
        ' unchanged as AB123456.bin.
        Assert.Equal(Hex(CInt(f.txtCRC.Text)), f.lblHex.Text)
        Assert.Equal(data, File.ReadAllBytes(Path.Combine(ftp.Folder, "AB123456.bin")))
        Answer(Sub() f.btnFTPFirm.PerformClick())
        ' The firmware command is DOWNFIRM followed by the CRC in five decimal digits.
        Assert.Equal("DOWNFIRM" & CInt(f.txtCRC.Text).ToString("00000"), ftp.Read("AB123456.cmd"))

        f.mtbPass.Text = "wrong"
        ' With a wrong password, the last message is the read error and the FTP firmware button
        ' stays disabled.
        Assert.StartsWith("The file could not be read:", Answer(Sub() f.btnBinFile.PerformClick(), "Yes", bin).Last())
        Assert.False(f.btnFTPFirm.Enabled)

        File.WriteAllBytes(bin, New Byte(99) {})
        Answer(Sub() f.btnBinFile.PerformClick(), "Yes", bin)
        ' A 100-byte image gives Failed in place of a CRC.
        Assert.Equal("Failed", f.txtCRC.Text)
        f.Close()
    End Sub
End Class
