' Drives a connected logger unit from the main form by sending short text commands through
' SendMessage and, for queries, reading the answer that the GetReply methods leave in TxtReply.
' Most settings come as a pair of handlers. A set button formats a control's value, often as four
' digits, behind a short command code. A query button clears GotCR, sends the code alone and loads
' the reply back into the control. btnGetConfig_Click chains the query buttons tab by tab, so one
' click refreshes the whole form. Other handlers save or copy received text, estimate battery
' life, unlock hidden tabs from a typed keyword and download the files picked in a tree.
Imports System.IO.Ports
Imports System.ComponentModel
Imports System.Net.Sockets


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Refreshes every setting on the form by clicking each query button in turn. Each tab is shown
    ''' before its group of queries runs. The serial-number query (btnSNread) must run before the
    ''' two model checks further down, because those checks read txtSN, which that query fills.
    ''' </summary>
    Private Sub btnGetConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetConfig.Click
        ' A failing step does not stop the sequence; the remaining queries still run, and the Err
        ' check at the end decides whether to show a single error message.
        On Error Resume Next
        TabConfig.Show()
        Me.btnDescriptionQ.PerformClick()
        Me.btnPinQ.PerformClick()
        Me.btnSMS1Q.PerformClick()
        Me.btnSMS2Q.PerformClick()
        Me.btnSMS3Q.PerformClick()
        Me.btnRev.PerformClick()
        Me.btnSNread.PerformClick()
        Me.btnGPSaquQ.PerformClick()
        Me.btnSMSmessQ.PerformClick()
        TabProx.Show()
        btnProxRtyQ.PerformClick()
        btnCalQ.PerformClick()
        btnReleaseQ.PerformClick()
        btnTouchQ.PerformClick()
        TabFTP.Show()
        btnAPNQ.PerformClick()
        btnFTPQ.PerformClick()
        btnFTPintQ.PerformClick()
        btnFTPoffQ.PerformClick()
        btnTimeZoneQ.PerformClick()
        TabLog.Show()
        btnLogIntQ.PerformClick()
        TabInput.Show()
        btnPressFSVQ.PerformClick()
        btnPressSpanQ.PerformClick()
        btnPressAlmQ.PerformClick()
        btnPressDwellQ.PerformClick()
        btnPressTimeQ.PerformClick()
        btnPressZcalQ.PerformClick()
        btnAnaRefQ.PerformClick()
        btnAnaUnitsQ.PerformClick()
        btnAlarmResendQ.PerformClick()
        TabEmail.Show()
        btnSMTPQ.PerformClick()
        btnEmailUserQ.PerformClick()
        btnEmailPassQ.PerformClick()
        btnSenderQ.PerformClick()
        btnRec1Q.PerformClick()
        btnRec2Q.PerformClick()
        btnRec3Q.PerformClick()
        TabFactory.Show()
        ' Lets pending window messages be processed before the factory-tab query is sent.
        Application.DoEvents()
        btnAtoDsampQ.PerformClick()
        ' A serial number containing an S anywhere, for example "S1234", also gets the satellite
        ' settings queried.
        If InStr(txtSN.Text, "S") <> 0 Then
            TabSat.Show()
            btnSatDate1Q.PerformClick()
            btnSatDate2Q.PerformClick()
            btnSatrateQ.PerformClick()
            btnSatSurDurQ.PerformClick()
        End If
        ' Only a serial number starting with R or T gets the RTU queries; a serial number such as
        ' "TS12" matches both this test and the one above.
        If Mid(txtSN.Text, 1, 1) = "R" Or Mid(txtSN.Text, 1, 1) = "T" Then
            TabRTU.Show()
            btnSampTime2Q.PerformClick()
            btnSpanCal2Q.PerformClick()
            btnZCal2Q.PerformClick()
            btnSCal2Q.PerformClick()
            btnGetRTU.PerformClick()
        End If

        ' The configuration tab is brought back to the front before the state flags are read, so
        ' the user ends on the tab where the sequence started.
        TabConfig.Show()
        GetConfig()

        If Err.Number <> 0 Then
            MsgBox("Can't read configuation", MsgBoxStyle.OkOnly, "Error")
        End If
    End Sub


    Private Sub nudLogInt_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudLogInt.ValueChanged
        ' Zero means logging is off, so the units label switches to Off instead of a time unit.
        If nudLogInt.Value = 0 Then
            lblLogInt.Text = "Off"

        Else
            lblLogInt.Text = "Secs"

        End If
    End Sub


    Private Sub btnLogInt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogInt.Click
        Dim TXTOut As String
        ' The "0000" format pads to four digits, so a value of 60 is sent as "z0060" followed by a
        ' carriage return.
        TXTOut = Format(nudLogInt.Value, "0000")
        SendMessage("z" & TXTOut & vbCr)
    End Sub


    Private Sub btnLogIntQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogIntQ.Click
        On Error Resume Next
        ' GotCR is cleared before each query and then the reply is read. The same clear, send and
        ' read order is used by every query handler in this file.
        GotCR = False
        SendMessage("z" & vbCr)
        GetReply()
        ' The reply text is converted to a decimal; non-numeric text or a value outside the
        ' control's Minimum and Maximum is ignored and the old value stays.
        nudLogInt.Value = TxtReply
    End Sub


    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Saves the whole received-text box to a file the user picks, defaulting to the serial
        ' number, a dash and the current date as two-digit year, month and day.
        Dim saveFD As New Windows.Forms.SaveFileDialog()
        'Set the filter so only txt files appear
        'Syntax: "[FilterText]|[Filter]|[FilterText2]|[Filter2]..."
        saveFD.Filter = "txt files (*.txt)|*.txt|csv files (*.csv)|*.csv|All files (*.*)|*.*"
        'Make up a file name
        saveFD.FileName = txtSN.Text & "-" & Format(Today, "yyMMdd")
        'Make the filterindex = 1 (ie show ony the Txt files)
        saveFD.FilterIndex = 1
        ' RestoreDirectory puts the process's current directory back after the dialog closes, so
        ' picking a folder here does not change where other relative paths point.
        saveFD.RestoreDirectory = True
        'If the user has clicked the OK button
        If saveFD.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'Create a StreamWriter using the filename specified
            Dim Writer As New System.IO.StreamWriter(saveFD.OpenFile())
            ' The text is written with WriteLine, so the saved file ends with an extra line break
            ' after the box contents.
            If Not Writer Is Nothing Then
                Writer.WriteLine(rtbReceived.Text)
                'Close the file
                Writer.Close()
            End If
        End If
    End Sub


    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        ' Copy puts only the currently selected text of the box on the clipboard, not the whole
        ' log.
        rtbReceived.Copy()
    End Sub


    Private Sub btnDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownload.Click
        SendMessage("l" & vbCr)


    End Sub

    Private Sub btnEraseLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEraseLog.Click
        ' Erasing cannot be undone from here, so the command is only sent after a Yes answer.
        If MsgBox("Do you want to erase the log memory ?", MsgBoxStyle.YesNo, "Erase Log") = vbYes Then
            SendMessage("e" & vbCr)
        End If
    End Sub


    Private Sub chkProxEnable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProxEnable.CheckedChanged
        ' The command is sent only when the user changed the box. If Checked is set from code
        ' while the box lacks focus, no command goes out, which keeps a configuration read from
        ' echoing back to the unit.
        If Me.chkProxEnable.Focused Then
            If chkProxEnable.Checked Then
                ' Upper-case second letter switches the feature on, lower-case switches it off;
                ' the other check boxes in this file follow the same pattern.
                SendMessage("FP" & vbCr)
            Else
                SendMessage("Fp" & vbCr)
            End If
        End If
    End Sub

    Private Sub nudFTPint_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudFTPint.ValueChanged
        ' A zero interval is shown as Off; any other value is in minutes.
        If nudFTPint.Value = 0 Then
            lblFTPint.Text = "Off"

        Else
            lblFTPint.Text = "Mins"

        End If
    End Sub


    Private Sub nudGPSaqu_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudGPSaqu.ValueChanged
        ' A zero acquisition time is shown as Off; any other value is in seconds.
        If nudGPSaqu.Value = 0 Then
            lblGPSaqu.Text = "Off"

        Else
            lblGPSaqu.Text = "Secs"

        End If
    End Sub

    Private Sub GetConfig()
        ' Asks for the state flags and passes at most the first eight characters of the reply to
        ' SetStates. A shorter reply is passed whole, because Mid stops at the end of the string.
        SendMessage("F" & vbCr)
        GetReplyTXT()
        SetStates(Mid(TxtReply, 1, 8))
    End Sub


    ''' <summary>
    ''' Estimates battery life from fixed per-activity costs plus the logging, FTP and SMS settings
    ''' on the form. Worked case with all of these settings: log interval 60, press time 100, FTP
    ''' interval 60 and SMS 365. The terms come to about 0.00008 base, 0.0015556 FTP, 0.0001944 SMS,
    ''' 0.0000333 log and 0.00001 idle, a total of about 0.0018733. For 19000 in the amp-hour box
    ''' this gives Int(19 / (0.0018733 * 24)) = 422 days and "1.2" years.
    ''' </summary>
    Private Sub btnCalcBatt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalcBatt.Click
        Dim BaseCurrent As Double
        Dim FTPCurrent As Double
        Dim SMStimes As Double
        Dim PressOnC As Integer
        Dim FTPsize As Integer
        Dim FTPcosts As Double
        Dim AppsSec As Integer
        Dim AppsCosts As Double
        Dim LogDayHours As Double
        Dim SMSnumber As Integer
        Dim LogCost As Double
        Dim PressOffpc As Double


        FTPsize = 40
        FTPcosts = 0.14
        SMSnumber = 120
        AppsSec = 60
        AppsCosts = 0.04
        LogDayHours = 0.02

        'Default Storage and Measurement

        PressOnC = 10
        ' Fixed idle term added to every total. Together with the always-positive base term it
        ' keeps the divisor in the day count above zero, so blank or zero settings cannot cause a
        ' division by zero.
        PressOffpc = 0.00001

        ' The zero test avoids dividing by a zero log interval; logging off adds nothing to the
        ' total.
        If nudLogInt.Value = 0 Then
            LogCost = 0
        Else
            ' Evaluated left to right as (60 / interval) * 60 * press seconds, so nudPressTime is
            ' treated as milliseconds. An interval of 60 and 100 ms give 6 here, then 6 / 3600 *
            ' 0.02.
            LogCost = ((60 / nudLogInt.Value * 60 * (nudPressTime.Value / 1000)) / 3600) * LogDayHours

        End If

        ' The base term does not depend on any form control: (60 / 10) * 60 = 360, times 0.04 /
        ' 3600, times 0.02, is 0.00008.
        BaseCurrent = ((60 / PressOnC) * 60) * ((AppsCosts / 3600)) * LogDayHours
        'FTP
        If nudFTPint.Value = 0 Then
            FTPCurrent = 0
        Else

            ' The term shrinks as the FTP interval grows: 1440 / interval is the number of uploads
            ' per day, so 60 minutes gives 24, and (40 / 86400) * 24 * 0.14 is about 0.00156.
            FTPCurrent = ((FTPsize / 86400) * (1440 / nudFTPint.Value) * FTPcosts)
        End If
        'SMS calculation
        ' Val reads an empty box as 0.
        If Val(mtbSMStimes.Text) = 0 Then
            SMStimes = 0
        Else
            ' The SMS count is spread over a year: 365 messages give a factor of 1, so the term is
            ' (120 / 86400) * 0.14, about 0.000194.
            SMStimes = ((SMSnumber / 86400) * ((Val(mtbSMStimes.Text) / 365)) * FTPcosts)
        End If


        BaseCurrent = BaseCurrent + FTPCurrent + SMStimes + LogCost + PressOffpc
        'Convert to Amp Hours
        lblNumDays.Text = Int(Val(mtbAmpHours.Text) / 1000 / (BaseCurrent * 24))
        ' Years are worked out from the already-truncated day count, and "##.#" rounds to one
        ' decimal. Under 37 days the format gives ".1" or less, with no leading zero.
        lblNumYears.Text = Format(Int(Val(mtbAmpHours.Text) / 1000 / (BaseCurrent * 24)) / 365, "##.#")

    End Sub

    Private Sub btnPressTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPressTime.Click
        Dim TXTOut As String
        ' The press time is sent as four digits, so 100 is sent as "Ps0100".
        TXTOut = Format(nudPressTime.Value, "0000")
        SendMessage("Ps" & TXTOut & vbCr)
    End Sub


    Private Sub btnPressTimeQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPressTimeQ.Click
        On Error Resume Next
        GotCR = False
        SendMessage("PS" & vbCr)
        GetReply()
        ' Same conversion as the log interval query; a bad reply leaves the control unchanged.
        nudPressTime.Value = TxtReply
    End Sub

    Private Sub nudPressTime_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudPressTime.ValueChanged
        ' Zero is shown as Off; any other value is in milliseconds.
        If nudPressTime.Value = 0 Then
            lblPressTime.Text = "Off"

        Else
            lblPressTime.Text = "mS"

        End If
    End Sub


    Private Sub btnPressFSV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPressFSV.Click
        Dim TXTOut As String
        TXTOut = Format(nudPressFSV.Value, "0000")
        ' Set codes use a lower-case second letter and the matching query an upper-case one, here
        ' "Po" and "PO".
        SendMessage("Po" & TXTOut & vbCr)
    End Sub
    Private Sub btnPressFSVQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPressFSVQ.Click
        On Error Resume Next
        GotCR = False
        SendMessage("PO" & vbCr)
        ' This query reads its reply with GetReply5, not GetReply. The same reader is used for the
        ' dwell, alarm, reference and resend values.
        GetReply5()
        nudPressFSV.Value = TxtReply

    End Sub

    Private Sub btnPressZcal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPressZcal.Click
        ' The zero calibration is a command rather than a typed value. The unit's text reply is
        ' shown in the label, so the result is visible right away.
        GotCR = False
        SendMessage("Pz" & vbCr)
        GetReplyTXT()
        lblPressZcal.Text = TxtReply
    End Sub

    Private Sub btnPressZcalQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPressZcalQ.Click
        GotCR = False
        SendMessage("PZ" & vbCr)
        GetReplyTXT()
        lblPressZcal.Text = TxtReply
    End Sub

    Private Sub btnPressSpan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPressSpan.Click
        ' Runs the span calibration and shows the unit's text reply in the same label the span
        ' query fills.
        GotCR = False
        SendMessage("Pc" & vbCr)
        GetReplyTXT()
        lblPressSpan.Text = TxtReply


    End Sub
    Private Sub btnPressSpanQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPressSpanQ.Click
        GotCR = False
        SendMessage("PC" & vbCr)
        GetReplyTXT()
        lblPressSpan.Text = TxtReply
    End Sub


    ''' <summary>
    ''' Shows a wait cursor while CreateGraph fills zg1, then puts back the cursor that was in use
    ''' before.
    ''' </summary>
    Private Sub btnGraph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGraph.Click
        Dim CurrentCursor As Object

        CurrentCursor = Me.Cursor
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        CreateGraph(Me.zg1)
        Me.Cursor = CurrentCursor
    End Sub


    Private Sub chkState_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkState.CheckedChanged
        ' Changes made from code while the box lacks focus send nothing; only a user change
        ' switches channel 1 between state and pulse modes.
        If Me.chkState.Focused Then
            If Me.chkState.Checked Then
                SendMessage("SP" & vbCr)
                lblCh1.Text = "Channel 1   State"
            Else
                SendMessage("Sp" & vbCr)
                lblCh1.Text = "Channel 1   Pulse"

            End If
        End If
    End Sub

    Private Sub btnPressAlm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPressAlm.Click
        Dim TXTOut As String
        ' The alarm level is sent as four padded digits behind "Pa".
        TXTOut = Format(nudPressAlm.Value, "0000")
        SendMessage("Pa" & TXTOut & vbCr)
    End Sub

    Private Sub btnPressAlmQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPressAlmQ.Click
        On Error Resume Next
        GotCR = False
        SendMessage("PA" & vbCr)
        GetReply5()
        nudPressAlm.Value = TxtReply
    End Sub

    Private Sub chkPressAlarmSMS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPressAlarmSMS.CheckedChanged
        ' Sends the SMS-on-alarm switch only for user changes, as the other check boxes do.
        If Me.chkPressAlarmSMS.Focused Then
            If chkPressAlarmSMS.Checked Then
                SendMessage("AS" & vbCr)
            Else
                SendMessage("As" & vbCr)
            End If
        End If
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub chkLowAlarm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLowAlarm.CheckedChanged
        ' Sends the low-alarm switch only when the user ticks or clears the box.
        If Me.chkLowAlarm.Focused Then
            If Me.chkLowAlarm.Checked Then
                SendMessage("AL" & vbCr)
            Else
                SendMessage("Al" & vbCr)
            End If
        End If
    End Sub

    Private Sub chkHighAlarm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHighAlarm.CheckedChanged
        ' Sends the high-alarm switch only when the user ticks or clears the box.
        If Me.chkHighAlarm.Focused Then
            If Me.chkHighAlarm.Checked Then
                SendMessage("AH" & vbCr)
            Else
                SendMessage("Ah" & vbCr)
            End If
        End If
    End Sub

    Private Sub btnPressDwell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPressDwell.Click
        Dim TXTOut As String
        TXTOut = Format(nudPressDwell.Value, "0000")
        ' The dwell value goes out as four padded digits behind "Pd".
        SendMessage("Pd" & TXTOut & vbCr)
    End Sub

    Private Sub btnPressDwellQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPressDwellQ.Click
        On Error Resume Next
        GotCR = False
        SendMessage("PD" & vbCr)
        GetReply5()
        nudPressDwell.Value = TxtReply

    End Sub

    Private Sub btnSMTP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSMTP.Click
        ' Text settings are sent as typed, with no padding, between the command code and the
        ' carriage return.
        SendMessage("Es" & cmbSMTP.Text & vbCr)
    End Sub
    Private Sub btnEmailUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmailUser.Click
        ' The user name is sent as typed behind "En".
        SendMessage("En" & mtbEmailUser.Text & vbCr)
    End Sub
    Private Sub btnEmailPass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmailPass.Click
        SendMessage("Ep" & mtbEmailPass.Text & vbCr)
    End Sub

    Private Sub btnSender_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSender.Click
        SendMessage("Ed" & mtbSender.Text & vbCr)

    End Sub
    Private Sub btnRec1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRec1.Click
        SendMessage("Ex" & mtbRec1.Text & vbCr)
    End Sub
    Private Sub btnRec2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRec2.Click
        SendMessage("Ey" & mtbRec2.Text & vbCr)
    End Sub
    Private Sub btnRec3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRec3.Click
        SendMessage("Ez" & mtbRec3.Text & vbCr)
    End Sub

    Private Sub btnSMTPQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSMTPQ.Click
        ' Reads the mail server setting back as plain text into the combo box.
        GotCR = False
        SendMessage("ES" & vbCr)
        GetReplyTXT()
        cmbSMTP.Text = TxtReply
    End Sub
    Private Sub btnEmailUserQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmailUserQ.Click
        GotCR = False
        SendMessage("EN" & vbCr)
        ' Text queries use GetReplyTXT, and the reply replaces the box contents whole.
        GetReplyTXT()
        mtbEmailUser.Text = TxtReply

    End Sub
    Private Sub btnEmailPassQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmailPassQ.Click
        GotCR = False
        SendMessage("EP" & vbCr)
        GetReplyTXT()
        mtbEmailPass.Text = TxtReply

    End Sub
    Private Sub btnSenderQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSenderQ.Click
        GotCR = False
        SendMessage("ED" & vbCr)
        GetReplyTXT()
        mtbSender.Text = TxtReply

    End Sub

    ''' <summary>
    ''' The three recipient queries differ only in the code letter X, Y or Z and the box they fill.
    ''' </summary>
    Private Sub btnRec1Q_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRec1Q.Click
        GotCR = False
        SendMessage("EX" & vbCr)
        GetReplyTXT()
        mtbRec1.Text = TxtReply

    End Sub
    Private Sub btnRec2Q_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRec2Q.Click
        GotCR = False
        SendMessage("EY" & vbCr)
        GetReplyTXT()
        mtbRec2.Text = TxtReply

    End Sub
    Private Sub btnRec3Q_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRec3Q.Click
        GotCR = False
        SendMessage("EZ" & vbCr)
        GetReplyTXT()
        mtbRec3.Text = TxtReply
    End Sub

    Private Sub chkAlarmEmail_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAlarmEmail.CheckedChanged
        ' Alarm e-mail is switched only on a user change; upper-case E enables and lower-case e
        ' disables.
        If Me.chkAlarmEmail.Focused Then
            If chkAlarmEmail.Checked Then
                SendMessage("AE" & vbCr)
            Else
                SendMessage("Ae" & vbCr)
            End If
        End If
    End Sub

    Private Sub btnAlarmResend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlarmResend.Click
        Dim TXTOut As String
        TXTOut = Format(nudAlarmResend.Value, "0000")
        ' The resend interval is sent as four padded digits behind "Pr".
        SendMessage("Pr" & TXTOut & vbCr)

    End Sub


    Private Sub btnAlarmResendQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlarmResendQ.Click
        On Error Resume Next
        GotCR = False
        SendMessage("PR" & vbCr)
        GetReply5()
        nudAlarmResend.Value = TxtReply

        ' The unit label follows chkAlarmMins; nothing from the reply sets it.
        If chkAlarmMins.Checked Then
            lblAlarmUnit.Text = "Mins"
        Else
            lblAlarmUnit.Text = "Hrs"
        End If

    End Sub


    Private Sub btnAnaRef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnaRef.Click

        Dim TXTOut As String

        ' The reference value is sent as four padded digits behind "Pf".
        TXTOut = Format(nudAnaRef.Value, "0000")
        SendMessage("Pf" & TXTOut & vbCr)

    End Sub

    Private Sub btnAnaRefQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnaRefQ.Click
        On Error Resume Next

        GotCR = False
        SendMessage("PF" & vbCr)
        GetReply5()
        nudAnaRef.Value = TxtReply
    End Sub

    Private Sub btnAnaUnits_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnaUnits.Click
        ' The units text is sent as typed behind "Pu".
        SendMessage("Pu" & mtbAnaUnits.Text & vbCr)
    End Sub

    Private Sub btnAnaUnitsQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnaUnitsQ.Click
        GotCR = False
        SendMessage("PU" & vbCr)
        GetReplyTXT()
        mtbAnaUnits.Text = TxtReply
    End Sub


    Private Sub btnSN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSN.Click
        ' Writes the new serial number, then queries it straight back so both serial boxes show
        ' what the unit now reports.
        SendMessage("s" & mtbSN.Text & vbCr)
        btnSNQ.PerformClick()

    End Sub

    Private Sub btnSNQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSNQ.Click
        GotCR = False
        SendMessage("s" & vbCr)
        GetReplyTXT()
        ' Right keeps the last eight characters for the masked box, while txtSN holds the full
        ' reply. A reply shorter than eight characters is used whole in both boxes.
        mtbSN.Text = Microsoft.VisualBasic.Right(TxtReply, 8)
        txtSN.Text = TxtReply


    End Sub

    ''' <summary>
    ''' Same query as btnSNQ_Click, and it fills the same two boxes. btnGetConfig_Click clicks this
    ''' one before its model checks.
    ''' </summary>
    Private Sub btnSNread_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSNread.Click
        GotCR = False
        SendMessage("s" & vbCr)
        GetReplyTXT()
        mtbSN.Text = Microsoft.VisualBasic.Right(TxtReply, 8)
        txtSN.Text = TxtReply

    End Sub

    Private Sub TabQ_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabQ.Enter
        ApplicationTitle.Text = My.Application.Info.Title
        ' Version.Text is used as a format string for the four version parts. Once the
        ' placeholders are filled they are gone, so entering the tab again leaves the text as it
        ' is.
        Version.Text = String.Format(Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Build, My.Application.Info.Version.Revision)
        Copyright.Text = My.Application.Info.Copyright
    End Sub


    Private Sub btnBoot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBoot.Click
        ' Programming mode is only requested after the user answers Yes.
        If MsgBox("Do you wat to put the unit" & vbCrLf & "into Programming mode ?", MsgBoxStyle.YesNo, "ArmLogger") = vbYes Then
            SendMessage("b" & vbCr)
        End If
    End Sub

    Private Sub btnPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPassword.Click

        ' Each keyword is tested in its own If, so one entry triggers only the block whose text
        ' matches exactly, with case counting. The full-access block adds the graph and proximity
        ' tabs only while their settings flags are False. It adds the satellite and RTU tabs only
        ' when they are not already shown.
        If mtbPassword.Text = "fullaccess" Then
            TabControl1.TabPages.Add(TabFactory)
            If My.Settings.WindGraph = False Then
                TabControl1.TabPages.Add(TabGraph)
            End If
            If My.Settings.WindProx = False Then
                TabControl1.TabPages.Add(TabProx)
            End If
            TabControl1.TabPages.Add(TabBatt)

            btnDownloadRaw.Visible = True
            btnConvert.Visible = True
            btnConvert.Enabled = True
            btnPaste.Visible = True
            btnCut.Visible = True
            btnPressSpan.Enabled = True
            btnPressZcal.Enabled = True
            btnPressFSV.Enabled = True
            btnSpanCal2.Enabled = True
            btnSCal2.Enabled = True
            btnZCal2.Enabled = True
            gbTxData.Visible = True
            cmbBaud.Visible = True
            lblBaudRate.Visible = True
            chkEmailLog.Enabled = True
            btnTouch.Enabled = True
            BtnRelease.Enabled = True
            nudFTPint.ReadOnly = False
            TabControl1.TabPages.Add(TabFirmware)

            If Not TabControl1.TabPages.Contains(TabSat) Then
                TabControl1.TabPages.Add(TabSat)
            End If
            If Not TabControl1.TabPages.Contains(TabRTU) Then
                TabControl1.TabPages.Add(TabRTU)
            End If
        End If

        ' Settings flags make this, the CP and graph entries work only once. The reset entry below
        ' sets those flags back to False so they can be used again.
        If mtbPassword.Text = "proximity" And My.Settings.WindProx = False Then
            TabControl1.TabPages.Add(TabProx)
            My.Settings.WindProx = True

        End If

        If mtbPassword.Text = "FaCtOrY" Then
            TabControl1.TabPages.Add(TabFactory)
        End If
        If mtbPassword.Text = "CP" And My.Settings.WindCP = False Then
            gbCommand.Visible = True
            My.Settings.WindCP = True
        End If
        If mtbPassword.Text = "graph" And My.Settings.WindGraph = False Then
            TabControl1.TabPages.Add(TabGraph)
            My.Settings.WindGraph = True

        End If
        ' Only the flags are cleared here; tabs and controls already shown stay on screen.
        If mtbPassword.Text = "reset" Then
            My.Settings.WindGraph = False
            My.Settings.WindCP = False
            My.Settings.WindProx = False
            My.Settings.DownLoad = False
        End If
        If mtbPassword.Text = "cal" Then
            btnPressZcal.Enabled = True
            btnPressSpan.Enabled = True
            btnPressFSV.Enabled = True
            btnSpanCal2.Enabled = True
            btnSCal2.Enabled = True
            btnZCal2.Enabled = True
            btnZup.Enabled = True
            btnZdown.Enabled = True
            btnZ2up.Enabled = True
            btnZ2down.Enabled = True
        End If
        ' The two firmware entries share the tab but differ in whether the FTP group and CRC
        ' fields are shown.
        If mtbPassword.Text = "upfirm" Then
            If Not TabControl1.TabPages.Contains(TabFirmware) Then
                TabControl1.TabPages.Add(TabFirmware)
            End If
            GBFTP.Visible = True
            txtUSBCRC.Visible = True
            lblUSBCRC.Visible = True

        End If
        If mtbPassword.Text = "usbfirm" Then
            If Not TabControl1.TabPages.Contains(TabFirmware) Then
                TabControl1.TabPages.Add(TabFirmware)
            End If
            txtUSBCRC.Visible = False
            lblUSBCRC.Visible = False
            GBFTP.Visible = False

        End If

        ' The same download controls the full-access entry reveals. The flag stops this entry from
        ' running again until a reset.
        If mtbPassword.Text = "DownLoad" And My.Settings.DownLoad = False Then
            btnDownloadRaw.Visible = True
            btnConvert.Visible = True
            btnConvert.Enabled = True
            btnPaste.Visible = True
            btnCut.Visible = True
            My.Settings.DownLoad = True
        End If

        If mtbPassword.Text = "instoff" Then
            TabControl1.TabPages.Add(TabInstOff)
        End If
        If mtbPassword.Text = "sat" Then
            If Not TabControl1.TabPages.Contains(TabSat) Then
                TabControl1.TabPages.Add(TabSat)
            End If
        End If
        If mtbPassword.Text = "RTU" Then
            If Not TabControl1.TabPages.Contains(TabRTU) Then
                TabControl1.TabPages.Add(TabRTU)
            End If
        End If

        ' This entry enables only the FTP server button and nothing else.
        If mtbPassword.Text = "SeRvErIPx" Then
            btnFTPserver.Enabled = True
        End If


    End Sub


    Private Sub btnCP10sec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCP10sec.Click
        Try
            ' Sent with SendFTPMessage rather than SendMessage, as text built from the spin box's
            ' displayed value. Any exception is shown to the user instead of escaping the handler.
            SendFTPMessage("CP10SEC " & nudCP10sec.Text & "Hrs", False)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub btnCP1sec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCP1sec.Click
        Try
            SendFTPMessage("CP1SECD " & nudCP1sec.Text & "Hrs", False)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub


    Private Sub btnGPS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGPS.Click
        SendMessage("g" & vbCr)
    End Sub


    Private Sub btnTimeZone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTimeZone.Click
        Dim Toffset As Decimal
        Dim TXTOut As String
        ' The offset is sent in tenths, so 5.5 becomes 55 and is sent as "h0055".
        Toffset = nudTimeZone.Value * 10
        TXTOut = Format(Toffset, "0000")
        SendMessage("h" & TXTOut & vbCr)
    End Sub

    Private Sub btnTimeZoneQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTimeZoneQ.Click
        On Error Resume Next
        GotCR = False
        SendMessage("h" & vbCr)
        GetReply()
        ' Reverses the scaling: a reply of "0055" divided by 10 gives 5.5. A non-numeric reply
        ' raises an error that the Resume Next above skips.
        nudTimeZone.Value = TxtReply / 10
    End Sub

    Private Sub chkSNTP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSNTP.CheckedChanged
        ' Network time is switched only on a user change, with upper-case E enabling it.
        If Me.chkSNTP.Focused Then
            If chkSNTP.Checked Then
                SendMessage("HE" & vbCr)
            Else
                SendMessage("He" & vbCr)
            End If
        End If
    End Sub

    Private Sub btnTimeSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTimeSave.Click
        SendMessage("j" & vbCr)
    End Sub
    Private Sub chkVolume_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVolume.CheckedChanged
        ' Volume is switched only on a user change, with upper-case E enabling it.
        If Me.chkVolume.Focused Then
            If chkVolume.Checked Then
                SendMessage("VE" & vbCr)
            Else
                SendMessage("Ve" & vbCr)
            End If
        End If
    End Sub
    Private Sub chkEmailLog_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEmailLog.CheckedChanged
        If Me.chkEmailLog.Focused Then
            If chkEmailLog.Checked Then
                SendMessage("LE" & vbCr)
                ' The label states the opposite FTP log state: e-mailing the log is shown as FTP
                ' logging disabled.
                lblNoFTP.Text = "FTP LOG Disabled"
            Else
                SendMessage("Le" & vbCr)
                lblNoFTP.Text = "FTP LOG Enabled"
            End If
        End If
    End Sub

    Private Sub btnDownloadRaw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownloadRaw.Click
        SendMessage("y" & vbCr)
    End Sub


    Private Sub btnClearGraph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearGraph.Click
        ' Removes both curves and added graph objects, then Refresh repaints the empty pane.
        zg1.GraphPane.CurveList.Clear()
        zg1.GraphPane.GraphObjList.Clear()
        zg1.Refresh()
    End Sub

    ''' <summary>
    ''' Downloads every tree file the user marked. Only the second tree level is searched, and a
    ''' node counts as marked when its BackColor is LightBlue. The first pass counts the marks so a
    ''' count above 10 can be confirmed before anything is fetched. The second pass does the
    ''' downloads.
    ''' </summary>
    Private Sub btnDownSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownSelect.Click
        Dim CurrentCursor As Object
        Dim FTPcount As Integer
        Dim FileNumber As Integer
        Dim ParentNumber As Integer
        Dim ChildNumber As Integer


        CurrentCursor = Me.Cursor
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        tspStatus.Visible = True
        tsslProgress.Visible = True
        Try

            For ParentNumber = 0 To trvFileList.Nodes.Count - 1
                For ChildNumber = 0 To trvFileList.Nodes(ParentNumber).Nodes.Count - 1
                    If trvFileList.Nodes(ParentNumber).Nodes(ChildNumber).BackColor = Color.LightBlue Then
                        FTPcount = FTPcount + 1
                    End If
                Next
            Next
            If FTPcount > 10 Then
                If MsgBox(FTPcount & " files selected, do you want to continue ?", MsgBoxStyle.YesNo, "High File Count") = vbNo Then
                    ' Declining restores the cursor and hides the progress items before returning,
                    ' as the normal path does.
                    Me.Cursor = CurrentCursor
                    tspStatus.Visible = False
                    tsslProgress.Visible = False
                    Return
                End If
            End If
            FileNumber = 0
            For ParentNumber = 0 To trvFileList.Nodes.Count - 1
                For ChildNumber = 0 To trvFileList.Nodes(ParentNumber).Nodes.Count - 1
                    If trvFileList.Nodes(ParentNumber).Nodes(ChildNumber).BackColor = Color.LightBlue Then
                        ' FTPDown is called with no arguments right after the node's text is
                        ' placed in txtFTPfilename.
                        txtFTPfilename.Text = trvFileList.Nodes(ParentNumber).Nodes(ChildNumber).Text
                        ' Progress is taken before each file, so with 4 files the bar shows 0, 25,
                        ' 50 and 75, then 100 after the loop. FTPcount cannot be zero here,
                        ' because this line runs only for a marked node.
                        tspStatus.Value = 100 * (FileNumber / FTPcount)
                        ' Lets the progress bar and file name repaint before the blocking download
                        ' starts.
                        Application.DoEvents()
                        FTPDown()

                        FileNumber = FileNumber + 1

                    End If


                Next
            Next
            tspStatus.Value = 100

            Me.Cursor = CurrentCursor
            tspStatus.Visible = False
            tsslProgress.Visible = False

        Catch ex As Exception
            ' On any error the message is shown and the cursor and progress items are restored.
            ' Files already fetched stay fetched, and the remaining ones are skipped.
            MessageBox.Show(ex.Message)
            Me.Cursor = CurrentCursor
            tspStatus.Visible = False
            tsslProgress.Visible = False


        End Try



    End Sub

End Class
