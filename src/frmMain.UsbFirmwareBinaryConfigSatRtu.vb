' Handles a unit reached over a serial port or FTP: uploading firmware, loading saved
' configuration and diagnostic files into the form, converting hex log dumps into CSV text, and
' sending short command strings through SendMessage from many buttons and checkboxes. For a
' firmware update, btnGetUSBbinFile_Click reads and checksums a 128 KiB image and puts the CRC in
' txtUSBCRC. USBFirm reads that CRC back from the text box, announces it to the unit, then streams
' the image in 8-byte frames, watching rtbReceived for "OK" after each frame. The Abort flag is
' shared by btnAbort_Click and the upload loop, and the DoEvents calls are what let the abort
' click run. Query handlers clear GotCR before sending, then read TxtReply after GetReply or
' GetReplyTXT.
Imports System.IO
Imports System.IO.File
Imports System.Threading
Imports ZedGraph

Partial Public Class frmMain
    Inherits Form

    Private Sub btnGetUSBbinFile_Click(sender As Object, e As EventArgs) Handles btnGetUSBbinFile.Click
        Dim USBFilePath As New OpenFileDialog
        Dim USBFilename As String
        Dim FirmCRC As Long
        ' The upper bound is inclusive, so the buffer holds 131072 bytes. The loop reads exactly
        ' that many, so a shorter file makes ReadByte throw, which the Catch reports as "Failed";
        ' bytes past 131072 are ignored here.
        Dim filedata(131071) As Byte
        Dim Y As Integer

        ' Any answer but Yes leaves before any control state changes, so nothing needs restoring.
        If (MsgBox("Do you want to Update the firmware ?" & vbCr & "You must have the Zaldazo supplied firmware file.", MsgBoxStyle.YesNo, "Firmware Update") <> vbYes) Then Exit Sub

        ' The button and cursor changes made here are undone after the Try block, which runs
        ' whether the upload succeeds or the Catch handles an error.
        btnGetUSBbinFile.Enabled = False
        btnAbort.Enabled = True
        Dim OldCursor As Cursor = Cursor
        Cursor = Cursors.WaitCursor

        Try

            ' DoEvents below repaints "Wait" and the cleared label before the modal dialog opens.
            txtUSBCRC.Text = "Wait"
            lblHex.Text = ""
            btnFTPFirm.Enabled = False
            Application.DoEvents()

            USBFilePath.Filter = "bin files (*.bin)|*.bin|txt files (*.txt)|*.txt|All files (*.*)|*.*"
            USBFilePath.FilterIndex = 1
            USBFilePath.RestoreDirectory = True


            If USBFilePath.ShowDialog() = DialogResult.OK Then
                USBFilename = USBFilePath.FileName

                Using fs As FileStream = New FileStream(USBFilename, FileMode.Open, FileAccess.Read)
                    Using br As BinaryReader = New BinaryReader(fs)
                        'Read binary data
                        For Y = 0 To 131071
                            filedata(Y) = br.ReadByte
                        Next
                    End Using
                End Using

                ' The CRC always covers the fixed 128 KiB image, not the file's own length.
                FirmCRC = CRC16b(filedata)

                ' The decimal text in txtUSBCRC is the hand-off to USBFirm, which parses it back
                ' with CUShort.
                txtUSBCRC.Text = FirmCRC
                lblHex.Text = Hex(FirmCRC)

                ' Runs synchronously on the UI thread and returns only when every frame has been
                ' sent or the upload is aborted.
                USBFirm(USBFilename)

            End If

        Catch ex As Exception
            txtUSBCRC.Text = "Failed"
            MessageBox.Show("The file could not be read:" & ex.Message)
        End Try
        Cursor = OldCursor
        btnGetUSBbinFile.Enabled = True
        ' Clears the flag so an abort from this upload does not stop the next one at once.
        Abort = False
        btnAbort.Enabled = False
    End Sub

    ''' <summary>
    ''' rtbReceived is cleared before each send so that only an "OK" arriving after that send is
    ''' matched. No wait counts as a failure: when a poll loop runs out, the upload moves on.
    ''' </summary>
    Private Sub USBFirm(BinFile As String)
        'Downloading by USB by storing code in place

        Dim CRC As UInt16
        Dim myArrBytes As Byte()
        Dim J As UInt16
        Dim fp As Stream
        Dim X As UInteger

        tsslProgress.Visible = True
        tspStatus.Visible = True

        Application.DoEvents()

        ' Parses the CRC the caller wrote into txtUSBCRC. Format "00000" pads it to five digits,
        ' so a CRC of 4660 is sent as "#04660".
        CRC = CUShort(txtUSBCRC.Text)

        rtbReceived.Text = ""

        'Send CRC value and Command to unit
        Try
            SerialPort1.Write("#" & Format(CRC, "00000") & vbCr)

            ' At most 21 polls about 10 ms apart; an "OK" ends the wait early.
            For J = 0 To 20
                Thread.Sleep(10)
                Application.DoEvents()
                If InStr(rtbReceived.Text, "OK") <> 0 Then Exit For
            Next

            ' This two-second pause happens whether or not "OK" arrived.
            Thread.Sleep(2000)

            rtbReceived.Text = ""

            ' The whole file is read again. The caller already required at least 131072 bytes, so
            ' every 8-byte slice sent below exists.
            myArrBytes = IO.File.ReadAllBytes(BinFile)
            fp = SerialPort1.BaseStream
            ' X runs 0, 8, 16 … 131064, giving 16384 frames; the last carries bytes 131064 to
            ' 131071. Each frame is ":" then 8 raw bytes then CR.
            For X = 0 To 131064 Step 8
                rtbReceived.Text = ""
                Application.DoEvents()
                SerialPort1.Write(":")
                ' Raw bytes go through BaseStream because SerialPort.Write with a string encodes
                ' text, which would change byte values outside its character set.
                fp.Write(myArrBytes, X, 8)
                SerialPort1.Write(vbCr)

                ' Up to 201 polls about 1 ms apart wait for this frame's "OK". If none comes, the
                ' next frame is still sent.
                For J = 0 To 200
                    Application.DoEvents()
                    ' X / 131071 is a Double, and assigning it to the integer Value rounds it. X =
                    ' 65536 gives 50, and the last frame, 131064, gives 99.99…, which rounds to
                    ' 100.
                    tspStatus.Value = 100 * (X / 131071)
                    If InStr(rtbReceived.Text, "OK") <> 0 Then Exit For
                    Thread.Sleep(1)
                Next
                Thread.Sleep(2)
                ' Abort is checked once per frame, after the wait, so a click takes effect at the
                ' next frame boundary.
                If Abort = True Then
                    rtbReceived.Text = "Download Aborted"
                    Exit For
                End If
            Next
            Application.DoEvents()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub btnAbort_Click(sender As Object, e As EventArgs) Handles btnAbort.Click
        Abort = True
    End Sub

    ''' <summary>
    ''' Checked sends "$S" and unchecked sends "$s". The Focused test means a change made in code
    ''' while the box lacks focus sends nothing.
    ''' </summary>
    Private Sub chkSleep_CheckedChanged(sender As Object, e As EventArgs) Handles chkSleep.CheckedChanged
        Dim X As String

        If chkSleep.Focused Then
            If chkSleep.Checked Then X = "S" Else X = "s"
            SendMessage("$" & X & vbCr)
        End If
    End Sub

    Private Sub btnComTest_Click(sender As Object, e As EventArgs) Handles btnComTest.Click
        Try
            ' Sends "DIAGNOST" through SendFTPMessage with False as its second argument; any
            ' exception is only shown.
            SendFTPMessage("DIAGNOST", False)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnClrLog_Click(sender As Object, e As EventArgs) Handles btnClrLog.Click
        Try
            SendFTPMessage("CLEARLOG", False)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnGetConf_Click(sender As Object, e As EventArgs) Handles btnGetConf.Click
        Try
            SendFTPMessage("GETCONFG", False)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Checked sends "XE" and unchecked sends "Xe", and only while the box has focus.
    ''' </summary>
    Private Sub chkTotal_CheckedChanged(sender As Object, e As EventArgs) Handles chkTotal.CheckedChanged
        Dim X As String

        If chkTotal.Focused Then
            If chkTotal.Checked Then X = "E" Else X = "e"
            SendMessage("X" & X & vbCr)
        End If
    End Sub

    ''' <summary>
    ''' Reads four bytes at StartPos as one big-endian value. Hex drops leading zeros, so each byte
    ''' is padded to two digits. For example, 00 00 01 2C becomes "0000012C", which is 300. A first
    ''' byte of &amp;H80 or more gives a negative Integer, because base-16 parsing to Int32 is two's
    ''' complement. StartPos + 3 must be inside arr.
    ''' </summary>
    Private Function GetValue(ByRef arr() As Byte, StartPos As Int16) As Integer
        Dim B As String
        B = Hex(arr(StartPos)).PadLeft(2, "0") & Hex(arr(StartPos + 1)).PadLeft(2, "0") & Hex(arr(StartPos + 2)).PadLeft(2, "0") & Hex(arr(StartPos + 3)).PadLeft(2, "0")
        Return Convert.ToInt32(B, 16)
    End Function

    Private Sub btnReadConf_Click(sender As Object, e As EventArgs) Handles btnReadConf.Click
        Dim CFGFilePath As New OpenFileDialog
        Dim CFGFilename As String
        ' 2049 elements, of which 2048 are read. configline gets one character per byte, so the
        ' 1-based Mid position p is byte p − 1. For example, Mid(configline, 17, 8) is bytes 16 to
        ' 23.
        Dim filedata(2048) As Byte
        Dim Y As Integer
        Dim configline As String = ""
        Dim URL As String
        Dim myFTPServer As String
        Dim myValue As UInteger


        ' Any failing field shows a message and resumes at the next statement, so the remaining
        ' fields still load. A file that cannot be opened or is shorter than 2048 bytes ends the
        ' load at ReadErr.
        On Error GoTo TheErr

        If mtbFTPserver.Text = "Default" Then
            myFTPServer = "ftp.welleria.example"
        Else
            myFTPServer = mtbFTPserver.Text
        End If

        ' The FTP URL, with user and password embedded, is only used as the dialog's starting
        ' folder.
        URL = "ftp://" & mtbUser.Text & ":" & mtbPass.Text & "@" & myFTPServer & "/" & mtbFTPdir.Text & "/"

        CFGFilePath.InitialDirectory = URL
        CFGFilePath.Filter = "Config files (*.cfg)|*.cfg"
        CFGFilePath.FilterIndex = 1
        CFGFilePath.RestoreDirectory = True

        If CFGFilePath.ShowDialog() = DialogResult.OK Then
            CFGFilename = CFGFilePath.FileName
            ' From the open until the last byte is read, errors jump to ReadErr and end the load.
            On Error GoTo ReadErr
            Using fs As FileStream = New FileStream(CFGFilename, FileMode.Open, FileAccess.Read)
                Using br As BinaryReader = New BinaryReader(fs)
                    'Read binary data
                    For Y = 0 To 2047
                        filedata(Y) = br.ReadByte
                    Next
                End Using
            End Using
            On Error GoTo TheErr
            For Y = 0 To 2047
                configline = configline & Chr(filedata(Y))
            Next
            txtSN.Text = Mid(configline, 17, 8)
            mtbDescription.Text = Mid(configline, 33, 8)
            mtbPin.Text = Mid(configline, 201, 8)
            mtbSMS1.Text = Mid(configline, 145, 12)
            mtbSMS2.Text = Mid(configline, 161, 12)
            mtbSMS3.Text = Mid(configline, 177, 12)
            mtbSMSmess.Text = Mid(configline, 513, 16)

            lblRev.Text = "---"

            ' Numeric fields are big-endian 4-byte values at the byte offset given, for example
            ' bytes 140 to 143. A value outside the control's range throws, which TheErr reports
            ' before going on.
            nudGPSaqu.Value = GetValue(filedata, 140)
            nudProxRty.Value = GetValue(filedata, 132)
            lblCal.Text = GetValue(filedata, 128)
            nudTouch.Value = GetValue(filedata, 192)
            nudRelease.Value = GetValue(filedata, 196)
            cmbAPN.Text = Mid(configline, 113, 16)
            mtbFTPserver.Text = Mid(configline, 257, 32)
            mtbFTPdir.Text = Mid(configline, 417, 16)
            mtbUser.Text = Mid(configline, 321, 16)
            mtbPass.Text = Mid(configline, 385, 16)
            nudFTPint.Value = GetValue(filedata, 448)
            nudFTPoff.Value = GetValue(filedata, 464)
            ' Stored in tenths: a stored 55 becomes 5.5, since / gives a Double.
            nudTimeZone.Value = GetValue(filedata, 460) / 10
            nudLogInt.Value = GetValue(filedata, 452)
            nudPressTime.Value = GetValue(filedata, 480)
            nudPressFSV.Text = GetValue(filedata, 492)
            nudPressAlm.Text = GetValue(filedata, 496)
            nudPressDwell.Text = GetValue(filedata, 500)
            lblPressZcal.Text = GetValue(filedata, 484)
            lblPressSpan.Text = GetValue(filedata, 488)
            nudAnaRef.Text = GetValue(filedata, 508)
            mtbAnaUnits.Text = Mid(configline, 205, 4)
            nudAlarmResend.Text = GetValue(filedata, 504)
            cmbSMTP.Text = Mid(configline, 769, 32)
            mtbEmailUser.Text = Mid(configline, 801, 16)
            mtbEmailPass.Text = Mid(configline, 833, 16)
            mtbSender.Text = Mid(configline, 865, 48)
            mtbRec1.Text = Mid(configline, 1281, 48)
            mtbRec2.Text = Mid(configline, 1329, 48)
            mtbRec3.Text = Mid(configline, 1377, 48)

            nudAtoDsamp.Text = GetValue(filedata, 468)

            ' The first four bytes are the state word. If the first byte is &H80 or more, the
            ' negative result cannot convert to UInteger. TheErr then resumes with myValue still
            ' 0, so SetStates receives "0".
            myValue = GetValue(filedata, 0)

            ' Hex gives no padding, so &H3021 is passed as "3021".
            SetStates(Hex(myValue))

            MsgBox("Configuration Loaded", MsgBoxStyle.OkOnly, "Load Configuration")
        Else
            MsgBox("Configuration Aborted", MsgBoxStyle.OkOnly, "Load Configuration")
        End If

        ' Keeps the success path from falling through into the error labels.
        Exit Sub

ReadErr:
        MessageBox.Show("The file could not be read:" & Err.Description, "Error!")
        Exit Sub

TheErr:
        MessageBox.Show("An error occurred during the read:" & Err.Description & vbCr & "Check the configuration", "Error!")
        Resume Next

    End Sub

    Private Sub btnReadDiag_Click(sender As Object, e As EventArgs) Handles btnReadDiag.Click
        Dim DiagFilePath As New OpenFileDialog
        Dim DiagFilename As String
        ' Holds indices 0 to 2051. The read loop fills at most indices 0 to 2048 and stops after
        ' the first CR, which is stored, or at end of file.
        Dim filedata(2051) As Byte
        Dim Y As Integer
        Dim URL As String
        Dim myFTPServer As String

        Try
            If mtbFTPserver.Text = "Default" Then
                myFTPServer = "ftp.welleria.example"
            Else
                myFTPServer = mtbFTPserver.Text
            End If

            URL = "ftp://" & mtbUser.Text & ":" & mtbPass.Text & "@" & myFTPServer & "/" & mtbFTPdir.Text & "/"

            DiagFilePath.InitialDirectory = URL

            DiagFilePath.Filter = "Diagnostic files (*.dia)|*.dia|Alarm files (*.alm)|*.alm|Command files (*.cmd)|*.cmd|Data files (*.csv)|*.csv"
            DiagFilePath.FilterIndex = 1
            DiagFilePath.RestoreDirectory = True

            If DiagFilePath.ShowDialog() = DialogResult.OK Then

                DiagFilename = DiagFilePath.FileName

                Using fs As FileStream = New FileStream(DiagFilename, FileMode.Open, FileAccess.Read)
                    Using br As BinaryReader = New BinaryReader(fs)
                        'Read binary data
                        For Y = 0 To 2048
                            If br.PeekChar = -1 Then Exit For
                            filedata(Y) = br.ReadByte
                            If filedata(Y) = &HD Then Exit For
                        Next
                    End Using
                End Using

                ' Appends to whatever rtbReceived already holds, always 2051 characters. Positions
                ' that were never read are still 0, so they add Chr(0) characters after the data.
                For Y = 0 To 2050
                    rtbReceived.Text = rtbReceived.Text & Chr(filedata(Y))
                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Checked sends "!S" and unchecked sends "!s", only while the box has focus.
    ''' </summary>
    Private Sub chkDiagLED_CheckedChanged(sender As Object, e As EventArgs) Handles chkDiagLED.CheckedChanged
        Dim X As String

        If chkDiagLED.Focused Then
            If chkDiagLED.Checked Then X = "S" Else X = "s"
            SendMessage("!" & X & vbCr)
        End If
    End Sub

    ''' <summary>
    ''' Checked sends "!F" and unchecked sends "!f", only while the box has focus.
    ''' </summary>
    Private Sub chkFlood_CheckedChanged(sender As Object, e As EventArgs) Handles chkFlood.CheckedChanged
        Dim X As String

        If chkFlood.Focused Then
            If chkFlood.Checked Then X = "F" Else X = "f"
            SendMessage("!" & X & vbCr)
        End If
    End Sub

    Private Sub Label37_Click(sender As Object, e As EventArgs) Handles Label37.Click

    End Sub

    Private Sub btnCalTemp_Click(sender As Object, e As EventArgs) Handles btnCalTemp.Click
        Dim X As String
        ' Sends ten times the value as four digits: 2.5 becomes 25, sent as "Tc0025".
        X = Format(nudTempCal.Value * 10, "0000")
        SendMessage("Tc" & X & vbCr)
    End Sub

    Private Sub btnTempCalQ_Click(sender As Object, e As EventArgs) Handles btnTempCalQ.Click
        ' Clears GotCR before sending "TC". This handler does not wait for or read the reply.
        GotCR = False
        SendMessage("TC" & vbCr)
    End Sub

    Private Sub btnTemperature_Click(sender As Object, e As EventArgs) Handles btnTemperature.Click
        SendMessage("T" & vbCr)
    End Sub

    Private Sub chkProxDiag_CheckedChanged(sender As Object, e As EventArgs) Handles chkProxDiag.CheckedChanged
        Dim X As String

        If chkProxDiag.Focused Then
            If chkProxDiag.Checked Then X = "D" Else X = "d"
            ' Checked sends "TD" and unchecked sends "Td", only while the box has focus.
            SendMessage("T" & X & vbCr)
        End If
    End Sub

    Private Sub chkSingEnd_CheckedChanged(sender As Object, e As EventArgs) Handles chkSingEnd.CheckedChanged
        Dim X As String

        If chkSingEnd.Focused Then
            If chkSingEnd.Checked Then X = "E" Else X = "e"
            ' Checked sends "DE" and unchecked sends "De", only while the box has focus.
            SendMessage("D" & X & vbCr)
        End If
    End Sub

    Private Sub btnConvert_Click(sender As Object, e As EventArgs) Handles btnConvert.Click
        Dim tempval As String
        Dim index As Integer
        Dim myconv As String = ""
        Dim myval As Integer
        Dim conv As New DateTime(1970, 1, 1, 0, 0, 0, 0)
        Dim myDate As DateTime

        Dim OldCursor As Cursor = Cursor
        Cursor = Cursors.WaitCursor

        Try
            ' The length of the second line picks the layout. Fewer than two lines makes Lines(1)
            ' throw, and the Catch shows the message and restores the cursor.
            index = rtbReceived.Lines(1).Length
            If rtbReceived.Lines(1).Length = 32 Then
                'Continuous logging 32 byte format
                For index = 0 To &H3FFF
                    ' Each record takes 33 characters: 32 hex digits plus one line-break
                    ' character. Only the first 25 are used: 8 digits of seconds after 1970, then
                    ' four 4-digit fields.
                    tempval = Mid(rtbReceived.Text, (index * 33) + 1, 25)
                    'Check this value
                    myval = Val("&H" + Mid(tempval, 1, 8))

                    ' A record is used only if it does not start with lowercase "ff" and its
                    ' seconds value is at least 946684800.
                    If (Mid(tempval, 1, 2) <> "ff") And (myval >= 946684800) Then
                        'OK
                        myval = Val("&H" & Mid(tempval, 1, 8))
                        myDate = conv.AddSeconds(myval)
                        ' Each 4-digit hex field becomes a five-digit decimal: "000A" becomes
                        ' "00010". Output lines are separated by CR.
                        myconv += myDate.ToString("dd/MM/yyyy HH:mm:ss") + "," + (Val("&H" & Mid(tempval, 9, 4))).ToString("00000") + "," + (Val("&H" & Mid(tempval, 13, 4))).ToString("00000") + "," + (Val("&H" & Mid(tempval, 17, 4))).ToString("00000") + "," + (Val("&H" & Mid(tempval, 21, 4))).ToString("00000") + vbCr
                    Else
                        'Check the next
                        tempval = Mid(rtbReceived.Text, ((index + 1) * 33) + 1, 25)
                        'Check this value
                        myval = Val("&H" + Mid(tempval, 1, 8))
                        'Check two next
                        If (Mid(tempval, 1, 2) = "ff") Or (myval < 946684800) Then
                            'Finished
                            index = &H4000
                        End If
                    End If
                Next
                rtbReceived.Text = myconv
            Else
                'Old 17 byte format
                If rtbReceived.Lines.Count = 16384 Then
                    For index = 0 To &H3FFF
                        ' Each record is 16 hex digits plus a line break: 8 digits of seconds,
                        ' then two 4-digit fields. The same skip and end rules apply as in the
                        ' 32-digit layout.
                        tempval = Mid(rtbReceived.Text, (index * 17) + 1, 17)
                        'Check this value
                        myval = Val("&H" + Mid(tempval, 1, 8))

                        If (Mid(tempval, 1, 2) <> "ff") And (myval >= 946684800) Then
                            'OK
                            myval = Val("&H" & Mid(tempval, 1, 8))
                            myDate = conv.AddSeconds(myval)
                            myconv += myDate.ToString("dd/MM/yyyy HH:mm:ss") + "," + (Val("&H" & Mid(tempval, 9, 4))).ToString("00000") + "," + (Val("&H" & Mid(tempval, 13, 4))).ToString("00000") + vbCr
                        Else
                            'Check the next
                            tempval = Mid(rtbReceived.Text, ((index + 1) * 17) + 1, 17)
                            'Check this value
                            myval = Val("&H" + Mid(tempval, 1, 8))
                            'Check two next
                            If (Mid(tempval, 1, 2) = "ff") Or (myval < 946684800) Then
                                'Finished
                                index = &H4000
                            End If
                        End If
                    Next
                    rtbReceived.Text = myconv
                Else
                    'Not enough lines to convert
                    MessageBox.Show("Incorrect number of lines")
                End If
            End If
            Cursor = OldCursor
        Catch ex As Exception
            Cursor = OldCursor
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnPaste_Click(sender As Object, e As EventArgs) Handles btnPaste.Click
        rtbReceived.Paste()
    End Sub

    Private Sub btnCut_Click(sender As Object, e As EventArgs) Handles btnCut.Click
        rtbReceived.Cut()
    End Sub

    Private Sub btnLive_Click(sender As Object, e As EventArgs) Handles btnLive.Click
        ' The button caption holds the live state. Turning live mode on sends "REMOTEMD" and
        ' starts tmr1, and turning it off only stops the timer.
        If cmbPort.Text = "FTP" Then
            If btnLive.Text = "Live FTP Mode" Then
                btnLive.Text = "Stop FTP Mode"
                SendFTPMessage("REMOTEMD" & vbCr, False)
                tmr1.Enabled = True
            Else
                btnLive.Text = "Live FTP Mode"
                tmr1.Enabled = False
            End If
        Else
            MsgBox("FTP must be connected")
        End If
    End Sub

    ''' <summary>
    ''' Each tick, while the port box shows "FTP", clears rtbReceived and fetches the file named by
    ''' the serial number plus ".cmd" through FTPDown.
    ''' </summary>
    Private Sub tmr1_Tick(sender As Object, e As EventArgs) Handles tmr1.Tick
        If cmbPort.Text = "FTP" Then
            rtbReceived.Text = ""
            txtFTPfilename.Text = txtSN.Text & ".cmd"
            FTPDown()
        End If

    End Sub

    Private Sub chkStateHigh_CheckedChanged(sender As Object, e As EventArgs) Handles chkStateHigh.CheckedChanged
        Dim X As String

        If chkStateHigh.Focused Then
            ' The letter case is the reverse of most toggles here: checked sends "Sh" and
            ' unchecked sends "SH".
            If chkStateHigh.Checked Then X = "h" Else X = "H"
            SendMessage("S" & X & vbCr)
        End If

    End Sub

    Private Sub chkStateLow_CheckedChanged(sender As Object, e As EventArgs) Handles chkStateLow.CheckedChanged
        Dim X As String

        If chkStateLow.Focused Then
            ' Checked sends "Sl" and unchecked sends "SL", the same reversed case as the
            ' high-state box.
            If chkStateLow.Checked Then X = "l" Else X = "L"
            SendMessage("S" & X & vbCr)
        End If
    End Sub

    Private Sub chkAlarmMins_CheckedChanged(sender As Object, e As EventArgs) Handles chkAlarmMins.CheckedChanged
        Dim X As String
        If chkAlarmMins.Focused Then
            ' Besides sending "AM" or "Am", the unit label and step size follow the mode: minutes
            ' step by 15 and hours by 1. A change made in code while the box lacks focus updates
            ' neither.
            If chkAlarmMins.Checked Then X = "M" Else X = "m"
            SendMessage("A" & X & vbCr)
            If X = "M" Then lblAlarmUnit.Text = "Mins" Else lblAlarmUnit.Text = "Hrs"
            If X = "M" Then nudAlarmResend.Increment = 15 Else nudAlarmResend.Increment = 1

        End If

    End Sub

    Private Sub chkSatellite_CheckedChanged(sender As Object, e As EventArgs) Handles chkSatellite.CheckedChanged
        Dim X As String

        If chkSatellite.Focused Then
            ' Checked sends "IE" and unchecked sends "Ie", only while the box has focus.
            If chkSatellite.Checked Then X = "E" Else X = "e"
            SendMessage("I" & X & vbCr)
        End If
    End Sub

    Private Sub chk4G_CheckedChanged(sender As Object, e As EventArgs) Handles chk4G.CheckedChanged
        Dim X As String

        If chk4G.Focused Then
            ' Checked sends "JE" and unchecked sends "Je", only while the box has focus.
            If chk4G.Checked Then X = "E" Else X = "e"
            SendMessage("J" & X & vbCr)
        End If
    End Sub

    Private Sub btnInstOffSend_Click(sender As Object, e As EventArgs) Handles btnInstOffSend.Click
        Dim myDate As DateTime
        Dim myDur As Integer
        Dim myRate As Integer

        ' Start times more than one hour in the past are rejected before anything is sent.
        If dtpOff.Value < DateAdd("h", -1, Now) Then
            MsgBox("Start Time Before Current Date", MsgBoxStyle.OkOnly, "Error")
            Exit Sub
        End If

        myDate = dtpOff.Value
        myDur = Convert.ToInt32(nudInstDur.Value)
        myRate = cmbRate.Text

        Dim Command As String = ""

        If chkInMin.Checked = True Then Command = "N" Else Command = "O"
        ' Builds N or O, then "ddMMyyHHmmss", then ":", the duration in four digits, ":", and the
        ' rate in two digits. A duration of 30 and a rate of 5 end the command with ":0030:05".
        Command = Command & Format(myDate, "ddMMyyHHmmss") & ":" & Format(myDur, "0000") & ":" & Format(myRate, "00")
        SendMessage(Command & vbCr)
    End Sub

    Private Sub btnInstOffQ_Click(sender As Object, e As EventArgs) Handles btnInstOffQ.Click
        SendMessage("O?" & vbCr)
    End Sub

    Private Sub btnInstOffCancel_Click(sender As Object, e As EventArgs) Handles btnInstOffCancel.Click
        SendMessage("Oc" & vbCr)
    End Sub

    Private Sub chkFTPS_CheckedChanged(sender As Object, e As EventArgs) Handles chkFTPS.CheckedChanged
        Dim X As String

        If chkFTPS.Focused Then
            If chkFTPS.Checked Then X = "E" Else X = "e"
            ' Checked sends "KE" and unchecked sends "Ke", only while the box has focus.
            SendMessage("K" & X & vbCr)
        End If
    End Sub


    Private Sub chkAC_CheckedChanged(sender As Object, e As EventArgs) Handles chkAC.CheckedChanged
        Dim X As String


        If chkAC.Focused Then
            ' Checked sends "RE" and unchecked sends "Re", only while the box has focus.
            If chkAC.Checked Then X = "E" Else X = "e"
            SendMessage("R" & X & vbCr)
        End If
    End Sub

    Private Sub btnSatDate1Q_Click(sender As Object, e As EventArgs) Handles btnSatDate1Q.Click
        ' If the reply in TxtReply is not a date, CDate fails, the error is skipped, and the
        ' picker keeps its value.
        On Error Resume Next
        GotCR = False
        SendMessage("IA" & vbCr)
        GetReplyTXT()
        dtpSat1.Value = CDate(TxtReply)
    End Sub

    Private Sub btnSatDate2Q_Click(sender As Object, e As EventArgs) Handles btnSatDate2Q.Click
        ' Same as the first satellite date query but with "IB", filling dtpSat2; a reply that is
        ' not a date leaves it unchanged.
        On Error Resume Next
        GotCR = False
        SendMessage("IB" & vbCr)
        GetReplyTXT()
        dtpSat2.Value = CDate(TxtReply)
    End Sub

    Private Sub btnSatDate1_Click(sender As Object, e As EventArgs) Handles btnSatDate1.Click
        ' "0000" is not a date specifier, so it is copied as is, and minutes and seconds are sent
        ' as zeros. The CR sits inside the format pattern and is also copied literally.
        SendMessage("IA" & Format(dtpSat1.Value, "ddMMyyHH0000" & vbCr))
    End Sub

    Private Sub btnSatDate2_Click(sender As Object, e As EventArgs) Handles btnSatDate2.Click
        ' Same layout as the first satellite date, with "IB" and dtpSat2.
        SendMessage("IB" & Format(dtpSat2.Value, "ddMMyyHH0000" & vbCr))
    End Sub

    Private Sub btnSatrateQ_Click(sender As Object, e As EventArgs) Handles btnSatrateQ.Click
        On Error Resume Next
        GotCR = False
        SendMessage("IR" & vbCr)
        GetReply()
        ' A non-numeric reply makes CInt throw; it is ignored and the old value stays.
        nudSatSurRate.Value = CInt(TxtReply)
    End Sub

    Private Sub btnSatRate_Click(sender As Object, e As EventArgs) Handles btnSatRate.Click
        ' Sends "IR" with the rate as four digits: 15 is sent as "IR0015".
        SendMessage("IR" & Format(nudSatSurRate.Value, "0000") & vbCr)
    End Sub

    ''' <summary>
    ''' A click on the first channel sends "Ic" and a click on the second sends "IC".
    ''' </summary>
    Private Sub rbCh1_Click(sender As Object, e As EventArgs) Handles rbCh1.Click
        SendMessage("Ic" & vbCr)
    End Sub

    Private Sub rbCh2_Click(sender As Object, e As EventArgs) Handles rbCh2.Click
        SendMessage("IC" & vbCr)
    End Sub

    Private Sub btnSatSurDur_Click(sender As Object, e As EventArgs) Handles btnSatSurDur.Click
        ' Sends "ID" with the duration as four digits.
        SendMessage("ID" & Format(nudSatSurDur.Value, "0000") & vbCr)
    End Sub

    Private Sub btnSatSurDurQ_Click(sender As Object, e As EventArgs) Handles btnSatSurDurQ.Click
        ' As in the rate query, a reply CInt cannot convert is skipped and the duration keeps its
        ' value.
        On Error Resume Next
        GotCR = False
        SendMessage("ID" & vbCr)
        GetReply()
        nudSatSurDur.Value = CInt(TxtReply)
    End Sub

    Private Sub btnSetRTU_Click(sender As Object, e As EventArgs) Handles btnSetRTU.Click
        Dim myVal As UInt32
        Dim myString As String


        ' Packs the four selections into nibbles, Log1 lowest. Indices 1, 2, 0 and 3 give &H3021,
        ' sent as "00003021". Each index must be 0 to 15; no selection (-1), which cannot go into
        ' the UInt32, is sent as 0, "None", as the config file saves it.
        myVal = Math.Max(cmbLog1.SelectedIndex, 0)
        myVal = myVal + (Math.Max(cmbLog2.SelectedIndex, 0) * &H10)
        myVal = myVal + (Math.Max(cmbLog3.SelectedIndex, 0) * &H100)
        myVal = myVal + (Math.Max(cmbLog4.SelectedIndex, 0) * &H1000)

        myString = Hex(myVal)
        myString = Strings.Right("00000000" + myString, 8)

        lblRTUch.Text = myString
        SendMessage("Qs" & myString & vbCr)

    End Sub

    Private Sub btnGetRTU_Click(sender As Object, e As EventArgs) Handles btnGetRTU.Click
        On Error GoTo NotDigits
        Dim myVal As Byte

        GotCR = False
        SendMessage("Qg" & vbCr)
        GetReplyTXT()
        ' The raw reply is shown before parsing, so it stays visible even when the digits below
        ' cannot be read.
        lblRTUch.Text = TxtReply

        ' Reads the nibbles back from the right, character 8 being Log1. Each character must be a
        ' decimal digit for CByte; the first that is not leaves this and the later selections as
        ' they are.
        myVal = CByte(Mid(TxtReply, 8, 1))
        cmbLog1.SelectedIndex = myVal

        ' The string converts to Byte implicitly here, which fails on a non-digit just as CByte
        ' does and jumps to NotDigits.
        myVal = Mid(TxtReply, 7, 1)
        cmbLog2.SelectedIndex = myVal

        myVal = Mid(TxtReply, 6, 1)
        cmbLog3.SelectedIndex = myVal

        myVal = Mid(TxtReply, 5, 1)
        cmbLog4.SelectedIndex = myVal

' Reached both after the last selection is set and from the error jump, so the handler ends
' quietly in either case.
NotDigits:
    End Sub

    Private Sub btnSampTime2_Click(sender As Object, e As EventArgs) Handles btnSampTime2.Click
        Dim X As String
        X = Format(nudSampTime2.Value, "0000")
        ' Sends "Ms" with the value as four digits.
        SendMessage("Ms" & X & vbCr)
    End Sub

    Private Sub btnSpanCal2_Click(sender As Object, e As EventArgs) Handles btnSpanCal2.Click
        Dim X As String
        X = Format(nudSpanCal2.Value, "0000")
        ' Sends "Mo" with the value as four digits.
        SendMessage("Mo" & X & vbCr)
    End Sub

    Private Sub btnZCal2_Click(sender As Object, e As EventArgs) Handles btnZCal2.Click
        ' Clears GotCR, sends "Mz", and shows the reply text as it arrives; the reply is not
        ' checked.
        GotCR = False
        SendMessage("Mz" & vbCr)
        GetReplyTXT()
        lblZCal2.Text = TxtReply
    End Sub

End Class
