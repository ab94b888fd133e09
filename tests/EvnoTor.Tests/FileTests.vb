Imports System.IO

Public Class FileTests

    ''' <summary>
    ''' Every file in these tests goes into one temp folder, created when the class is first used
    ''' and never emptied here, so each test names its own files.
    ''' </summary>
    Private Shared ReadOnly Dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "evnotor-files")).FullName

    Private Shared Function Saved(name As String, text As String) As String
        Dim p = Path.Combine(Dir, name)
        File.WriteAllText(p, text)
        Return p
    End Function

    ''' <summary>
    ''' The old file is deleted first, so a save that writes nothing cannot pass on a leftover file;
    ''' the path is given as the answer to the dialog the click opens.
    ''' </summary>
    Private Shared Function SaveConfigToFile(f As EvnoTor.frmMain, name As String) As String
        Dim p = Path.Combine(Dir, name)
        File.Delete(p)
        f.TabControl1.SelectedTab = f.TabConnect
        Answer(Sub() f.btnSav.PerformClick(), p)
        Return p
    End Function

    <Fact>
    Public Sub ConfigFileRoundTrip()
        Dim f = NewForm()
        f.txtSN.Text = "RS123456"
        ConfigTests.Fill(f)
        Dim expected = ConfigTests.Shown(f)
        ' The first line must be the serial number and the last the option word FD7BFF7F, the same
        ' word the serial save sends as CFD7BFF7F.
        Dim cfg = File.ReadAllLines(SaveConfigToFile(f, "unit.cfg"))
        Assert.Equal("SN=RS123456", cfg(0))
        Assert.Contains("Sat Survey Rate=7", cfg)
        ' This line holds one digit per log channel read from the right: indices 1, 2, 0, 3 give
        ' 3021, and an unset channel 2 gives 3001, while the option line stays the same.
        Assert.Contains("RTU channel=00003021", cfg)
        Assert.Equal("Option States =FD7BFF7F", cfg.Last())
        f.cmbLog2.SelectedIndex = -1
        cfg = File.ReadAllLines(SaveConfigToFile(f, "unset.cfg"))
        Assert.Contains("RTU channel=00003001", cfg)
        Assert.Equal("Option States =FD7BFF7F", cfg.Last())
        f.Close()

        Dim g = NewForm()
        ' Loading the saved file must show no message and must restore the serial number, every
        ' field Shown reads, and the RTU tab.
        Assert.Empty(Answer(Sub() g.btnLoadConfig.PerformClick(), Path.Combine(Dir, "unit.cfg")))
        Assert.Equal("RS123456", g.txtSN.Text)
        Assert.Equal(expected, ConfigTests.Shown(g))
        Assert.True(g.TabControl1.TabPages.Contains(g.TabRTU))
        g.Close()
    End Sub

    <Fact>
    Public Sub ConfigFileKeysMissingBadOrInsideAnotherKey()
        Dim f = NewForm()
        ' Because SMTP Pass contains Pass, the FTP password field ends up with mailpw from that
        ' line, not ftppw; keys absent from the file leave the APN as 0 and the log interval as 0.
        Answer(Sub() f.btnLoadConfig.PerformClick(), Saved("keys.cfg", "SN=AB1" & vbLf & "SMTP Pass=mailpw" & vbLf & "Pass=ftppw" & vbLf & "Desc=Tank2"))
        Assert.Equal("mailpw", f.mtbPass.Text)
        Assert.Equal("Tank2", f.mtbDescription.Text)
        Assert.Equal("0", f.cmbAPN.Text)
        Assert.Equal(0D, f.nudLogInt.Value)

        ' A non-numeric GPSAqu value brings exactly one read-error message, while the description
        ' read before it keeps its new value, Tank4.
        Dim shown = Answer(Sub() f.btnLoadConfig.PerformClick(), Saved("bad.cfg", "SN=AB1" & vbLf & "Desc=Tank4" & vbLf & "GPSAqu=lots"))
        Assert.StartsWith("The file could not be read:", Assert.Single(shown))
        Assert.Equal("Tank4", f.mtbDescription.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub LoadConfigIntoTheLogger()
        Dim f = NewForm()
        f.txtSN.Text = "AB123456"
        f.mtbDescription.Text = "Tank7"
        f.chkSNTP.Checked = True
        f.nudPressFSV.Value = 150
        Dim cfg = SaveConfigToFile(f, "load.cfg")
        f.Close()
        Using unit As New LoggerUnit("AB123456")
            Dim g = unit.Connected("FaCtOrY")
            Unlock(g, "cal")
            g.TabControl1.SelectedTab = g.TabFactory
            ' The answers are given in order: the file path, then Yes to two confirmations.
            Answer(Sub() g.btnFactLoad.PerformClick(), cfg, "Yes", "Yes")
            Dim sent = unit.Commands()
            Assert.Contains("nTank7", sent)
            Assert.Contains("Po0150", sent)
            ' Subtracting set bits from all ones clears them: FFFFFFFF less 80, 20000 and 40000 is
            ' FFF9FF7F, so the last command must be CFFF9FF7F.
            Assert.Equal("C" & Hex(UInteger.MaxValue - &H80UI - &H20000UI - &H40000UI), sent.Last())
            g.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Builds a 2048-byte binary configuration with text at fixed offsets (serial at 16,
    ''' description at 32, APN at 112, PIN at 200) and writes only its first length bytes. Bytes 448
    ''' to 451 hold 300 big-endian (1 × 256 + 44), which the test expects back as the FTP interval.
    ''' </summary>
    Private Shared Function BinaryConfig(length As Integer) As String
        Dim b(2047) As Byte
        Dim put = Sub(offset As Integer, text As String) System.Text.Encoding.ASCII.GetBytes(text).CopyTo(b, offset)
        put(16, "BC123456") : put(32, "Tank9xyz") : put(200, "9876") : put(112, "telstra.internet")
        Call (New Byte() {&H7F, &HFF, &HFF, &H7F}).CopyTo(b, 0)
        Call (New Byte() {0, 0, 1, &H2C}).CopyTo(b, 448)
        b(463) = 55 : b(503) = 1
        Dim p = Path.Combine(Dir, "binary.cfg")
        File.WriteAllBytes(p, b.Take(length).ToArray())
        Return p
    End Function

    Private Shared Function FtpModeForm() As EvnoTor.frmMain
        Dim f = NewForm()
        f.cmbPort.Text = "FTP"
        Answer(Sub() f.btnConnect.PerformClick())
        f.TabControl1.SelectedTab = f.TabFTP
        Return f
    End Function

    <Fact>
    Public Sub BinaryConfigFileFillsTheFields()
        Dim f = FtpModeForm()
        ' The full 2048-byte image loads with a single message and fills the text fields exactly
        ' as they were placed.
        Assert.Equal({"Configuration Loaded"}, Answer(Sub() f.btnReadConf.PerformClick(), BinaryConfig(2048)))
        Assert.Equal({"BC123456", "Tank9xyz", "9876", "telstra.internet"}, {f.txtSN.Text, f.mtbDescription.Text, f.mtbPin.Text, f.cmbAPN.Text})
        Assert.Equal(300D, f.nudFTPint.Value)
        Assert.Equal(5.5D, f.nudTimeZone.Value)
        Assert.True(f.chkSNTP.Checked)
        Assert.False(f.chkSleep.Checked)

        Assert.Equal({"Configuration Aborted"}, Answer(Sub() f.btnReadConf.PerformClick(), "Cancel"))

        f.nudFTPint.Value = 0
        ' When the image is eight bytes short, the read fails with the stream's end-of-data
        ' message, and the FTP interval set to 0 just before stays 0.
        Dim shown = Answer(Sub() f.btnReadConf.PerformClick(), BinaryConfig(2040))
        Assert.StartsWith("The file could not be read:Unable to read beyond the end", Assert.Single(shown))
        Assert.Equal(0D, f.nudFTPint.Value)
        f.Close()
    End Sub

    <Fact>
    Public Sub DiagnosticFileFirstLineIsAppended()
        Dim f = NewForm()
        Unlock(f, "FaCtOrY")
        f.TabControl1.SelectedTab = f.TabFactory
        f.rtbReceived.Text = "before "
        ' The file's first line ends at CR; only that line is appended after the existing text,
        ' followed by LF.
        Answer(Sub() f.btnReadDiag.PerformClick(), Saved("unit.dia", "DIAG modem 23dB" & vbCr & "second line"))
        Assert.StartsWith("before DIAG modem 23dB" & vbLf, f.rtbReceived.Text)
        Assert.DoesNotContain("second", f.rtbReceived.Text)
        f.Close()
    End Sub

    Private Shared Function Record(time As DateTime, ParamArray values As Integer()) As String
        Return CInt((time - New DateTime(1970, 1, 1)).TotalSeconds).ToString("x8") & String.Concat(values.Select(Function(v) v.ToString("x4")))
    End Function

    <Fact>
    Public Sub ConvertReadsBothRecordFormatsUpToTheEndOfData()
        Dim f = NewForm()
        Unlock(f, "DownLoad")
        f.TabControl1.SelectedTab = f.TabLog
        Dim t = New DateTime(2027, 5, 6, 7, 8, 9)
        Dim ff = New String("f"c, 32)
        ' The single all-f line between the first two readings is passed over, while the third
        ' reading, which follows two all-f lines, does not appear in the output.
        Dim records = {Record(t, 1, 2, 3, 500) & "00000000", ff, Record(t.AddMinutes(1), 4, 5, 6, 7) & "00000000", ff, ff, Record(t.AddMinutes(2), 8, 8, 8, 8) & "00000000"}
        Clipboard.SetText(String.Join(vbLf, records) & vbLf)
        f.btnPaste.PerformClick()
        f.btnConvert.PerformClick()
        Assert.Equal("06/05/2027 07:08:09,00001,00002,00003,00500" & vbLf & "06/05/2027 07:09:09,00004,00005,00006,00007" & vbLf, f.rtbReceived.Text)

        ' The older format has two values per record, 16 characters long; 2 readings plus 16382
        ' all-f lines make 16384 lines, which convert, while 3 lines are refused.
        Dim old = {Record(t, 10, 20), Record(t.AddHours(1), 30, 40)}.Concat(Enumerable.Repeat(New String("f"c, 16), 16382))
        f.rtbReceived.Text = String.Join(vbLf, old)
        f.btnConvert.PerformClick()
        Assert.Equal("06/05/2027 07:08:09,00010,00020" & vbLf & "06/05/2027 08:08:09,00030,00040" & vbLf, f.rtbReceived.Text)

        f.rtbReceived.Text = String.Join(vbLf, old.Take(3))
        Assert.Equal({"Incorrect number of lines"}, Answer(Sub() f.btnConvert.PerformClick()))

        ' Cut empties the box and leaves its text on the clipboard.
        f.rtbReceived.SelectAll()
        f.btnCut.PerformClick()
        Assert.Equal("", f.rtbReceived.Text)
        Assert.StartsWith(Record(t, 10, 20), Clipboard.GetText())
        f.Close()
    End Sub

    <Fact>
    Public Sub ReceivedDataClearCopyAndSave()
        Dim f = NewForm()
        f.rtbReceived.Text = "Battery=87%"
        f.rtbReceived.SelectAll()
        f.btnCopy.PerformClick()
        Assert.Equal("Battery=87%", Clipboard.GetText())
        Dim p = Path.Combine(Dir, "received.txt")
        File.Delete(p)
        Answer(Sub() f.btnSave.PerformClick(), p)
        ' Save writes the box's text with a newline at the end.
        Assert.Equal("Battery=87%" & Environment.NewLine, File.ReadAllText(p))
        f.btnClr.PerformClick()
        Assert.Equal("", f.rtbReceived.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub BatteryCalculator()
        Dim f = NewForm()
        Unlock(f, "fullaccess")
        f.TabControl1.SelectedTab = f.TabBatt
        f.mtbAmpHours.Text = "13000"
        f.btnCalcBatt.PerformClick()
        ' A value of 13000 in the amp-hours field, at the form's defaults, gives 6018 days, about
        ' 16.5 years. A 60 log interval, an FTP interval of 60 and 10 SMS cut this to 298 days,
        ' shown as .8 with no leading zero.
        Assert.Equal({"6018", "16.5"}, {f.lblNumDays.Text, f.lblNumYears.Text})
        f.nudLogInt.Value = 60 : f.nudPressTime.Value = 500 : f.nudFTPint.Value = 60 : f.mtbSMStimes.Text = "10"
        f.btnCalcBatt.PerformClick()
        Assert.Equal({"298", ".8"}, {f.lblNumDays.Text, f.lblNumYears.Text})
        f.mtbSMStimes.Text = ""
        f.btnCalcBatt.PerformClick()
        ' A blank SMS count raises no error, and the days stay at 298.
        Assert.Equal("298", f.lblNumDays.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub CrcOfAKnownInput()
        Dim f = NewForm()
        ' 47933 is 0xBB3D, the check value of CRC-16/ARC for the nine digits, returned as a
        ' decimal string.
        Assert.Equal("47933", f.CRC16b(System.Text.Encoding.ASCII.GetBytes("123456789")))
        f.Close()
    End Sub
End Class
