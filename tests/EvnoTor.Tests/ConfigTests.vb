Public Class ConfigTests

    Friend Shared Sub Fill(f As EvnoTor.frmMain)
        f.mtbDescription.Text = "Pump3" : f.mtbPin.Text = "1234" : f.mtbSMS1.Text = "+61400111222"
        f.mtbSMS2.Text = "+61400111333" : f.mtbSMS3.Text = "+61400111444" : f.nudGPSaqu.Value = 30
        f.mtbSMSmess.Text = "Tank alarm" : f.nudProxRty.Value = 15 : f.nudRelease.Value = 20 : f.nudTouch.Value = 24
        f.cmbAPN.Text = "internet" : f.mtbFTPserver.Text = "ftp.example" : f.mtbFTPdir.Text = "logs"
        f.mtbUser.Text = "tech" : f.mtbPass.Text = "pw" : f.nudFTPint.Value = 60 : f.nudFTPoff.Value = 5
        f.nudTimeZone.Value = 9.5D : f.nudLogInt.Value = 300 : f.nudPressFSV.Value = 150 : f.nudPressAlm.Value = -20
        f.nudPressDwell.Value = 3 : f.nudPressTime.Value = 500 : f.nudAnaRef.Value = 250 : f.mtbAnaUnits.Text = "kPa"
        f.nudAlarmResend.Value = 2 : f.cmbSMTP.Text = "smtp.example" : f.mtbEmailUser.Text = "mailer"
        f.mtbEmailPass.Text = "secret" : f.mtbSender.Text = "unit@example" : f.mtbRec1.Text = "a@example"
        f.mtbRec2.Text = "b@example" : f.mtbRec3.Text = "c@example" : f.nudAtoDsamp.Value = 120
        f.dtpSat1.Value = New DateTime(2027, 3, 4, 5, 0, 0) : f.dtpSat2.Value = New DateTime(2027, 6, 7, 8, 0, 0)
        f.nudSatSurRate.Value = 7 : f.nudSatSurDur.Value = 3 : f.nudSampTime2.Value = 200
        f.cmbLog1.SelectedIndex = 1 : f.cmbLog2.SelectedIndex = 2 : f.cmbLog3.SelectedIndex = 0 : f.cmbLog4.SelectedIndex = 3
        f.chkSNTP.Checked = True : f.chkStateHigh.Checked = True : f.rbCh2.Checked = True : f.chk3Genable.Checked = True
    End Sub

    ''' <summary>
    ''' chkSleep is read here although Fill leaves it alone, so its default must also come back
    ''' unchanged from the unit.
    ''' </summary>
    Friend Shared Function Shown(f As EvnoTor.frmMain) As String()
        Return {f.mtbDescription.Text, f.mtbPin.Text, f.mtbSMS1.Text, f.mtbSMS2.Text, f.mtbSMS3.Text, f.nudGPSaqu.Value,
            f.mtbSMSmess.Text, f.nudProxRty.Value, f.nudRelease.Value, f.nudTouch.Value, f.cmbAPN.Text, f.mtbFTPserver.Text,
            f.mtbFTPdir.Text, f.mtbUser.Text, f.mtbPass.Text, f.nudFTPint.Value, f.nudFTPoff.Value, f.nudTimeZone.Value,
            f.nudLogInt.Value, f.nudPressFSV.Value, f.nudPressAlm.Value, f.nudPressDwell.Value, f.nudPressTime.Value,
            f.nudAnaRef.Value, f.mtbAnaUnits.Text, f.nudAlarmResend.Value, f.cmbSMTP.Text, f.mtbEmailUser.Text,
            f.mtbEmailPass.Text, f.mtbSender.Text, f.mtbRec1.Text, f.mtbRec2.Text, f.mtbRec3.Text, f.nudAtoDsamp.Value,
            f.dtpSat1.Value, f.dtpSat2.Value, f.nudSatSurRate.Value, f.nudSatSurDur.Value, f.nudSampTime2.Value,
            f.cmbLog1.SelectedIndex, f.cmbLog2.SelectedIndex, f.cmbLog3.SelectedIndex, f.cmbLog4.SelectedIndex, f.chkSNTP.Checked, f.chkStateHigh.Checked, f.rbCh2.Checked, f.chk3Genable.Checked, f.chkSleep.Checked}.
            Select(Function(o) CStr(o)).ToArray()
    End Function

    <Fact>
    Public Sub SaveConfigToUnitThenGetConfigShowsTheSameValues()
        Using unit As New LoggerUnit("RS123456")
            Dim f = unit.Connected("fullaccess")
            Unlock(f, "cal")
            Fill(f)
            Dim expected = Shown(f)
            f.TabControl1.SelectedTab = f.TabConnect
            Answer(Sub() f.btnSaveConfig.PerformClick(), "Yes")
            Dim sent = unit.Commands()
            Assert.Contains("h0095", sent)
            ' Fill's values appear in the commands: pressure full scale 150 goes out as Po0150,
            ' and the alarm level -20 goes out as Pa-0020, with the sign ahead of four digits.
            Assert.Contains("Po0150", sent)
            Assert.Contains("Pa-0020", sent)
            Assert.Equal("CFD7BFF7F", sent.Last())
            f.Close()

            Dim g = unit.Connected("fullaccess")
            g.TabControl1.SelectedTab = g.TabConnect
            ' Get Config must finish without showing any message.
            Assert.Empty(Answer(Sub() g.btnGetConfig.PerformClick()))
            Assert.Equal(expected, Shown(g))
            g.cmbLog2.SelectedIndex = -1
            g.TabControl1.SelectedTab = g.TabRTU
            g.btnSetRTU.PerformClick()
            ' The word holds one digit per log channel, with channel 1 at the right end: indices
            ' 1, 2, 0, 3 for channels 1 to 4 end in 3021, and clearing channel 2 to -1 turns its
            ' digit to 0, giving 3001.
            Assert.Equal("Qs00003001", unit.Commands().Last())
            g.Close()
        End Using
    End Sub
End Class
