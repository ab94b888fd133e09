Imports System.IO

Public Class SerialTests

    <Fact>
    Public Sub ConnectSetQueryAndDisconnect()
        Using unit As New LoggerUnit("AB123456")
            Dim f = unit.Connected()
            Assert.Equal("Connected  Port: /dev/ttyUSB0   Serial Number: AB123456", f.StatusConnect.Text)
            ' AB123456 does not start with AS, so the Sat tab stays out; the theory below checks
            ' the serials that do add it.
            Assert.False(f.TabControl1.TabPages.Contains(f.TabSat))
            f.TabControl1.SelectedTab = f.TabConfig
            f.mtbDescription.Text = "Pump3"
            f.btnDescription.PerformClick()
            f.mtbDescription.Text = ""
            f.btnDescriptionQ.PerformClick()
            Assert.Equal("Pump3", f.mtbDescription.Text)
            ' Every command log starts with s, the one command the Connect step sends. Setting the
            ' description sends n followed by the text, and the query sends a bare n, whose reply
            ' refills the box emptied above.
            Assert.Equal({"s", "nPump3", "n"}, unit.Commands())
            f.TabControl1.SelectedTab = f.TabConnect
            f.btnDisconnect.PerformClick()
            Assert.Equal("Not Connected", f.StatusConnect.Text)
            ' Disconnect must close the port as well as reset the status text.
            Assert.False(f.SerialPort1.IsOpen)
            f.btnRefresh.PerformClick()
            ' After a refresh the list still ends with the FTP entry and still offers the pty
            ' link.
            Assert.Equal("FTP", f.cmbPort.Items(f.cmbPort.Items.Count - 1))
            Assert.Contains(LoggerUnit.Port, f.cmbPort.Items.Cast(Of String)())
            f.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Each row pairs a serial with the tabs it must show. AS123456 adds Sat only, while R1234567
    ''' and T1234567 add RTU only and turn the analogue label into "Analogue C".
    ''' </summary>
    <Theory>
    <InlineData("AS123456", True, False)>
    <InlineData("R1234567", False, True)>
    <InlineData("T1234567", False, True)>
    Public Sub SerialNumberChoosesSatAndRtuTabs(serial As String, sat As Boolean, rtu As Boolean)
        Using unit As New LoggerUnit(serial)
            Dim f = unit.Connected()
            Assert.Equal(sat, f.TabControl1.TabPages.Contains(f.TabSat))
            Assert.Equal(rtu, f.TabControl1.TabPages.Contains(f.TabRTU))
            Assert.Equal(If(rtu, "Analogue C", "Analogue"), f.lblIPC.Text)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub NothingAnsweringSaysNoUnitDetected()
        ' With answering false, the far end of the pty pair is held by a sleep process that never
        ' reads or writes, so the port exists but nothing replies.
        Using unit As New LoggerUnit("", answering:=False)
            Dim f = NewForm()
            f.btnRefresh.PerformClick()
            f.cmbPort.Text = LoggerUnit.Port
            ' Connect gives up with exactly one message box, leaves Connect enabled for another
            ' try and leaves the port closed.
            Assert.Equal({"No unit detected"}, Answer(Sub() f.btnConnect.PerformClick()))
            Assert.True(f.btnConnect.Enabled)
            Assert.False(f.SerialPort1.IsOpen)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub OptionCheckboxesClickedByTheUserReachTheUnit()
        Using unit As New LoggerUnit("AB123456")
            Dim f = unit.Connected()
            ' Toggle focuses each box first so the change is handled as a user click. Sleep then
            ' sends $S and State High sends Sh, both after the s that connecting sent.
            Toggle(f, f.chkSleep)
            Toggle(f, f.chkStateHigh)
            Assert.Equal({"s", "$S", "Sh"}, unit.Commands())
            f.Close()

            ' A second form on the same unit adds another s to the log, so the commands are
            ' checked before it. Get Config must then read both options back as set and SNTP as
            ' still off.
            Dim g = unit.Connected()
            g.TabControl1.SelectedTab = g.TabConnect
            Answer(Sub() g.btnGetConfig.PerformClick())
            Assert.True(g.chkSleep.Checked)
            Assert.True(g.chkStateHigh.Checked)
            Assert.False(g.chkSNTP.Checked)
            g.Close()
        End Using
    End Sub

    <Fact>
    Public Sub RepliesThatDoNotFitOrNeverComeLeaveTheBoxes()
        Using unit As New LoggerUnit("R1234567")
            Dim f = unit.Connected("fullaccess")
            f.TabControl1.SelectedTab = f.TabConnect
            For Each cmd In {"Ms5000", "Moxyz", "Yx1", "r12ab"}
                f.txtTransmit.Text = cmd
                f.btnSend.PerformClick()
            Next
            ' Each box gets its own value first, so an overwrite by any of the four queries shows
            ' up as a changed number.
            f.nudSampTime2.Value = 5 : f.nudSpanCal2.Value = 6 : f.nudAtoDsamp.Value = 7 : f.nudProxRty.Value = 8
            f.TabControl1.SelectedTab = f.TabRTU
            f.btnSampTime2Q.PerformClick()
            f.btnSpanCal2Q.PerformClick()
            f.TabControl1.SelectedTab = f.TabFactory
            f.btnAtoDsampQ.PerformClick()
            f.TabControl1.SelectedTab = f.TabConfig
            f.btnProxRtyQ.PerformClick()
            Assert.Equal({5D, 6D, 7D, 8D}, {f.nudSampTime2.Value, f.nudSpanCal2.Value, f.nudAtoDsamp.Value, f.nudProxRty.Value})

            unit.Silence()
            f.TabControl1.SelectedTab = f.TabFTP
            f.mtbFTPserver.Text = "ftp.example"
            Assert.Empty(Answer(Sub() f.btnFTPQ.PerformClick()))
            Assert.Equal("ftp.example", f.mtbFTPserver.Text)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ClockNowSendsTodaysDateAndTime()
        Using unit As New LoggerUnit("AB123456")
            Dim f = unit.Connected()
            f.TabControl1.SelectedTab = f.TabConfig
            ' A fixed past date is set first, so only Now can bring the picker to today.
            f.dtpDate.Value = New DateTime(2020, 1, 1)
            f.btnNow.PerformClick()
            f.btnClock.PerformClick()
            Wait(200)
            Dim sent = unit.Commands().Last()
            ' The sent line is t, then today's date as ddMMyy, then six more characters, 13 in
            ' all.
            Assert.StartsWith("t" & Date.Today.ToString("ddMMyy"), sent)
            Assert.Equal(13, sent.Length)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub CalibrationButtonsAfterCalKeyword()
        Using unit As New LoggerUnit("AB123456")
            Dim f = unit.Connected()
            f.TabControl1.SelectedTab = f.TabInput
            ' Zero calibration stays disabled until the cal keyword is given.
            Assert.False(f.btnPressZcal.Enabled)
            Unlock(f, "cal")
            f.TabControl1.SelectedTab = f.TabInput
            f.btnPressZcal.PerformClick()
            ' Zero calibration sets the label to 0000 and sends Pz. Two ups (Px each) and one down
            ' (Py) leave it at 0001, and the query PZ must not move it.
            Assert.Equal("0000", f.lblPressZcal.Text)
            f.btnZup.PerformClick()
            f.btnZup.PerformClick()
            f.btnZdown.PerformClick()
            Assert.Equal("0001", f.lblPressZcal.Text)
            f.btnPressZcalQ.PerformClick()
            Assert.Equal("0001", f.lblPressZcal.Text)
            Assert.Equal({"s", "Pz", "Px", "Px", "Py", "PZ"}, unit.Commands())
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub BatteryResetEraseAndProgrammingModeOnlyAfterYes()
        Using unit As New LoggerUnit("AB123456")
            ' Each of the three buttons is answered No first, which must send nothing, and then
            ' Yes. The log then holds only q1, e and b after the connect's s.
            Dim f = unit.Connected("fullaccess")
            f.TabControl1.SelectedTab = f.TabConfig
            Answer(Sub() f.btnBatt.PerformClick(), "No")
            Answer(Sub() f.btnBatt.PerformClick(), "Yes")
            f.TabControl1.SelectedTab = f.TabLog
            Answer(Sub() f.btnEraseLog.PerformClick(), "No")
            Answer(Sub() f.btnEraseLog.PerformClick(), "Yes")
            f.TabControl1.SelectedTab = f.TabFactory
            Answer(Sub() f.btnBoot.PerformClick(), "No")
            Answer(Sub() f.btnBoot.PerformClick(), "Yes")
            Wait(200)
            Assert.Equal({"s", "q1", "e", "b"}, unit.Commands())
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub SendBoxShowsTheAnswerInReceivedData()
        Using unit As New LoggerUnit("AB123456")
            Dim f = unit.Connected("fullaccess")
            f.TabControl1.SelectedTab = f.TabConnect
            f.txtTransmit.Text = "q"
            f.btnSend.PerformClick()
            Wait(300)
            ' The reply to the raw q command must appear in the received box.
            Assert.Contains("Battery=100%", f.rtbReceived.Text)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub DownloadLogAndRawDownloadConverted()
        Using unit As New LoggerUnit("AB123456")
            Dim f = unit.Connected("DownLoad")
            f.TabControl1.SelectedTab = f.TabConfig
            ' Two presses give two Data lines, and the third entry is the empty line after the
            ' last newline.
            f.btnData.PerformClick()
            f.btnData.PerformClick()
            Wait(300)
            Assert.Equal(3, f.rtbReceived.Lines.Length)
            Assert.All(f.rtbReceived.Lines.Take(2), Sub(l) Assert.Matches("^Data [\d/: ]+ Ch1=\d{5} Ch2=\d{5} Ch3=\d{5} Ch4=\d{5}$", l))
            f.btnClr.PerformClick()
            f.TabControl1.SelectedTab = f.TabLog
            f.btnDownload.PerformClick()
            Wait(300)
            ' The download is compared without its blank lines: two lines, the second a
            ' timestamped record whose next field is 00002.
            Dim lines = f.rtbReceived.Lines.Where(Function(l) l <> "").ToArray()
            Assert.Equal(2, lines.Length)
            Assert.Matches("^\d\d/\d\d/20\d\d \d\d:\d\d:\d\d,00002,", lines(1))
            f.btnClr.PerformClick()
            f.btnDownloadRaw.PerformClick()
            Wait(300)
            ' The raw download shows 32 lowercase hex digits on its second line. Convert must turn
            ' them into the same nonblank lines as the normal download.
            Assert.Matches("^[0-9a-f]{32}$", f.rtbReceived.Lines(1))
            f.btnConvert.PerformClick()
            Assert.Equal(lines, f.rtbReceived.Lines.Where(Function(l) l <> "").ToArray())
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub UsbFirmwareReachesTheUnitWithItsCrc()
        ' 131072 bytes from a fixed seed give the same image on every run.
        Dim bin = Path.Combine(Path.GetTempPath(), "usbfirm.bin")
        Dim data(131071) As Byte
        Call New Random(7).NextBytes(data)
        File.WriteAllBytes(bin, data)
        Using unit As New LoggerUnit("AB123456")
            Dim f = unit.Connected("usbfirm")
            f.TabControl1.SelectedTab = f.TabFirmware
            ' Yes confirms the load, and the path is typed into the file dialog that follows.
            Answer(Sub() f.btnGetUSBbinFile.PerformClick(), "Yes", bin)
            Wait(3500)
            ' The second logged command, after s, is # followed by the CRC shown in the box padded
            ' to five digits; for example, 1234 is sent as #01234.
            Assert.Equal("#" & CInt(f.txtUSBCRC.Text).ToString("00000"), unit.Commands()(1))
            Assert.Equal(data, File.ReadAllBytes(unit.ImageFile))
            ' Once the load has ended Abort cannot be pressed, so it stops no later load.
            Assert.False(f.btnAbort.Enabled)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub AbortStopsAUsbFirmwareLoad()
        Dim bin = Path.Combine(Path.GetTempPath(), "usbfirm.bin")
        File.WriteAllBytes(bin, New Byte(131071) {})
        Using unit As New LoggerUnit("AB123456")
            Dim f = unit.Connected("usbfirm")
            f.TabControl1.SelectedTab = f.TabFirmware
            ' The tick can only land while the click is still running inside Answer, so the load
            ' must keep handling messages for Abort to be clicked four seconds in.
            Dim abort As New Timer With {.Interval = 4000}
            AddHandler abort.Tick, Sub()
                                       abort.Stop()
                                       f.btnAbort.PerformClick()
                                   End Sub
            abort.Start()
            Answer(Sub() f.btnGetUSBbinFile.PerformClick(), "Yes", bin)
            Assert.Equal("Download Aborted", f.rtbReceived.Text)
            Wait(3500)
            ' The image must be only partly written: at least 8 bytes, and at least 8 short of the
            ' full 131072.
            Assert.InRange(New FileInfo(unit.ImageFile).Length, 8, 131064)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PinTimeZoneAndInstOffFormats()
        Using unit As New LoggerUnit("AB123456")
            Dim f = unit.Connected("instoff")
            f.TabControl1.SelectedTab = f.TabConfig
            ' A two-digit pin is sent as x followed by four NUL characters, while 4321 goes out as
            ' x4321. Time zone -3.5 is sent below as h-0035.
            f.mtbPin.Text = "12"
            f.btnPin.PerformClick()
            f.mtbPin.Text = "4321"
            f.btnPin.PerformClick()
            f.TabControl1.SelectedTab = f.TabFTP
            f.nudTimeZone.Value = -3.5D
            f.btnTimeZone.PerformClick()
            f.TabControl1.SelectedTab = f.TabInstOff
            f.cmbRate.Text = "5"
            f.nudInstDur.Value = 30
            ' A start two hours in the past is refused with a message and sends nothing.
            f.dtpOff.Value = Now.AddHours(-2)
            Assert.Equal({"Start Time Before Current Date"}, Answer(Sub() f.btnInstOffSend.PerformClick()))
            ' With rate 5 and duration 30, 2 January 2030 03:04:05 becomes O020130030405:0030:05.
            ' That is the date and time as ddMMyyHHmmss, then the duration in four digits and the
            ' rate in two.
            f.dtpOff.Value = New DateTime(2030, 1, 2, 3, 4, 5)
            f.btnInstOffSend.PerformClick()
            f.btnInstOffQ.PerformClick()
            Wait(300)
            Dim sent = unit.Commands()
            Assert.Equal({"s", "x" & New String(ChrW(0), 4), "x4321", "h-0035", "O020130030405:0030:05", "O?"}, sent)
            ' The reply to the O? query must reach the received box with the setting just sent.
            Assert.Contains("InstOff=O020130030405:0030:05", f.rtbReceived.Text)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ForceConnectAndFactoryDisconnect()
        Using unit As New LoggerUnit("AB123456")
            Dim f = NewForm()
            ' The factory keyword is accepted in mixed case. Force Connect opens the port without
            ' sending s, so the status shows no serial and the log stays empty.
            Unlock(f, "FaCtOrY")
            f.btnRefresh.PerformClick()
            f.cmbPort.Text = LoggerUnit.Port
            f.TabControl1.SelectedTab = f.TabFactory
            Assert.Empty(Answer(Sub() f.btnFrcCon.PerformClick()))
            Assert.Equal("Connected  Port: /dev/ttyUSB0", f.StatusConnect.Text)
            Assert.True(f.SerialPort1.IsOpen)
            ' Once force connected, the factory pressure button is enabled.
            Assert.True(f.btnPressFSV.Enabled)
            f.btnFactDis.PerformClick()
            Assert.Equal("Not Connected", f.StatusConnect.Text)
            Assert.False(f.SerialPort1.IsOpen)
            Assert.Empty(unit.Commands())
            f.Close()
        End Using
    End Sub
End Class
