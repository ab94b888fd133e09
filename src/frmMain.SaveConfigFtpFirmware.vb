' Handles the logger maintenance actions of the main form: pushing the whole configuration,
' uploading firmware over FTP, sending commands over the serial port or FTP, enabling controls for
' the link in use, and editing the data graph. Device commands in the handlers go through
' SendMessage. SendMessage writes to SerialPort1 directly or, when the port box reads FTP, passes
' the text to SendFTPMessage, which uploads it as a .cmd file named after the serial number.
' Firmware takes two steps in order: btnBinFile_Click checksums the chosen file, uploads it
' through FTPFirm and only then enables btnFTPFirm. The btnFTPFirm handler uploads a command
' carrying that checksum, read back from txtCRC. ButtonState sets which controls are usable for
' the current link and is called on force-connect and disconnect.
Imports System.Net.Sockets
Imports System.Text
Imports System.Net
Imports System.IO
Imports System.IO.Ports
Imports ZedGraph

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Writes the form's settings to the logger by clicking each setter button in turn, tab by tab,
    ''' so each handler builds and sends its own command. Button.PerformClick raises Click only when
    ''' the button can be selected, so each tab is shown before its buttons are clicked, and buttons
    ''' left disabled by ButtonState are silently skipped. Application.DoEvents after each click
    ''' lets pending events and screen updates run before the next command.
    ''' </summary>
    Private Sub btnSaveConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveConfig.Click

        If MsgBox("Do you want change the Welleria configuration", MsgBoxStyle.YesNo, "Save Configuration") = vbYes Then

            TabConfig.Show()
            btnDescription.PerformClick()
            Application.DoEvents()
            btnPin.PerformClick()
            Application.DoEvents()
            btnSMS1.PerformClick()
            Application.DoEvents()
            btnSMS2.PerformClick()
            Application.DoEvents()
            btnSMS3.PerformClick()
            Application.DoEvents()
            btnGPSaqu.PerformClick()
            Application.DoEvents()
            btnSMSmess.PerformClick()
            Application.DoEvents()
            TabProx.Show()
            Application.DoEvents()
            btnProxRty.PerformClick()
            Application.DoEvents()
            BtnRelease.PerformClick()
            Application.DoEvents()
            btnTouch.PerformClick()
            Application.DoEvents()
            TabFTP.Show()
            Application.DoEvents()
            btnAPN.PerformClick()
            Application.DoEvents()
            btnFTPserver.PerformClick()
            Application.DoEvents()
            btnFTPdir.PerformClick()
            Application.DoEvents()
            btnFTPuser.PerformClick()
            Application.DoEvents()
            btnFTPpass.PerformClick()
            Application.DoEvents()
            btnFTPint.PerformClick()
            Application.DoEvents()
            btnFTPoff.PerformClick()
            Application.DoEvents()
            btnTimeZone.PerformClick()
            Application.DoEvents()
            TabLog.Show()
            Application.DoEvents()
            btnLogInt.PerformClick()
            Application.DoEvents()
            TabInput.Show()
            Application.DoEvents()
            btnPressFSV.PerformClick()
            Application.DoEvents()
            btnPressAlm.PerformClick()
            Application.DoEvents()
            btnPressDwell.PerformClick()
            Application.DoEvents()
            btnPressTime.PerformClick()
            Application.DoEvents()
            btnAnaRef.PerformClick()
            Application.DoEvents()
            btnAnaUnits.PerformClick()
            Application.DoEvents()
            btnAlarmResend.PerformClick()
            Application.DoEvents()
            TabEmail.Show()
            Application.DoEvents()
            btnSMTP.PerformClick()
            Application.DoEvents()
            btnEmailUser.PerformClick()
            Application.DoEvents()
            btnEmailPass.PerformClick()
            Application.DoEvents()
            btnSender.PerformClick()
            Application.DoEvents()
            btnRec1.PerformClick()
            Application.DoEvents()
            btnRec2.PerformClick()
            Application.DoEvents()
            btnRec3.PerformClick()
            Application.DoEvents()
            TabFactory.Show()
            Application.DoEvents()
            btnAtoDsamp.PerformClick()
            Application.DoEvents()
            ' InStr returns the position of "S" anywhere in the serial number, and any nonzero
            ' position counts as True, so "WS12" as well as "S12" gets the satellite settings.
            If InStr(txtSN.Text, "S") Then

                TabSat.Show()
                Application.DoEvents()
                btnSatDate1.PerformClick()
                Application.DoEvents()

                btnSatDate2.PerformClick()

                Application.DoEvents()

                btnSatRate.PerformClick()

                Application.DoEvents()

                btnSatSurDur.PerformClick()

                Application.DoEvents()

            End If

            ' Only serial numbers starting with R or T get the RTU settings; an empty serial
            ' number gives an empty Mid result and skips this block.
            If Mid(txtSN.Text, 1, 1) = "R" Or Mid(txtSN.Text, 1, 1) = "T" Then
                TabRTU.Show()
                btnSampTime2.PerformClick()
                System.Windows.Forms.Application.DoEvents()
                btnSetRTU.PerformClick()
                System.Windows.Forms.Application.DoEvents()
                btnGetRTU.PerformClick()
            End If

            TabConfig.Show()
            Application.DoEvents()
            ' Ends with a "C" command carrying the text returned by GetStates, sent after all
            ' setters; on an FTP port SendMessage asks for confirmation on each command, this one
            ' included.
            SendMessage("C" + GetStates() + vbCr)


        End If

    End Sub

    ''' <summary>
    ''' Downloads the file named in txtFTPfilename from the server directory and appends it to
    ''' rtbReceived, one character per byte via Chr. The loop keeps reading until Read returns 0 at
    ''' the end of the stream; each pass takes up to 525000 bytes, which fits Buf because its upper
    ''' bound of 525000 gives 525001 elements. txtDLD shows the running total, so a 600000-byte file
    ''' whose first read fills the buffer shows 525000 and then 600000.
    ''' </summary>
    Private Sub FTPDown()
        Dim Buf(525000) As Byte
        Dim nRead As Integer
        Dim TotalRead As Integer
        Try

            Dim i As Integer

            Dim FTPserver As String
            If mtbFTPserver.Text = "Default" Then
                FTPserver = "ftp.vendorco.example"
            Else
                FTPserver = mtbFTPserver.Text
            End If

            Dim request As FtpWebRequest = DirectCast(WebRequest.Create("ftp://" & FTPserver & "/" & mtbFTPdir.Text & "/" & txtFTPfilename.Text), FtpWebRequest)

            request.Credentials = New NetworkCredential(mtbUser.Text, mtbPass.Text)

            request.Method = WebRequestMethods.Ftp.DownloadFile

            Using resFromServer As Stream = request.GetResponse().GetResponseStream
                nRead = 1

                While nRead >= 1

                    nRead = resFromServer.Read(Buf, 0, 525000)

                    If nRead > 0 Then
                        For i = 0 To nRead - 1

                            rtbReceived.AppendText(Chr(Buf(i)))

                        Next
                        TotalRead = TotalRead + nRead
                        txtDLD.Text = TotalRead.ToString + " Bytes Downloaded"


                    End If


                End While

                resFromServer.Close()
            End Using

        Catch ex As Exception

            MessageBox.Show(ex.Message)

        End Try


    End Sub

    ''' <summary>
    ''' Picks a firmware image, shows its checksum in txtCRC and lblHex, uploads the file and then
    ''' enables the firmware command button. The button is disabled and txtCRC set to "Wait" first,
    ''' so a cancelled dialog leaves the command unavailable until a file is loaded.
    ''' </summary>
    Private Sub btnBinFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBinFile.Click
        Dim OpenFileDialog1 As New OpenFileDialog()
        Dim BinFile As String
        Dim data(131071) As Byte


        If MsgBox("Do you want to Update the firmware ?" & vbCr & "You must have the Vendorco supplied firmware file.", vbYesNo, "Firmware Update") = vbYes Then

            Try
                Dim i As Integer
                txtCRC.Text = "Wait"
                lblHex.Text = ""
                btnFTPFirm.Enabled = False
                Application.DoEvents()



                OpenFileDialog1.Filter = "bin files (*.bin)|*.bin|txt files (*.txt)|*.txt|All files (*.*)|*.*"
                OpenFileDialog1.FilterIndex = 1
                OpenFileDialog1.RestoreDirectory = True



                If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                    BinFile = OpenFileDialog1.FileName

                    ' Exactly 131072 bytes (indices 0 to 131071) are read; a shorter file makes
                    ' ReadByte throw at its end, which lands in the Catch and marks txtCRC
                    ' "Failed". Bytes past 131072 are not part of the checksum, although FTPFirm
                    ' uploads the whole file.
                    Using fs As New System.IO.FileStream(BinFile, FileMode.Open, FileAccess.Read), reader As New BinaryReader(fs)
                        For i = 0 To 131071
                            data(i) = reader.ReadByte()
                        Next
                    End Using
                    ' CRC16b returns a decimal string, converted here to Long; txtCRC shows it in
                    ' decimal and lblHex in hexadecimal, so a checksum of 4660 shows as 4660 and
                    ' 1234.
                    Dim CRC As Long = CRC16b(data)
                    txtCRC.Text = CRC
                    lblHex.Text = Hex(CRC)

                    ' An upload error from FTPFirm ends in the Catch below, so the button stays
                    ' off.
                    FTPFirm(BinFile)
                    btnFTPFirm.Enabled = True
                End If

            Catch ex As Exception
                txtCRC.Text = "Failed"
                MessageBox.Show("The file could not be read:" + ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Computes a 16-bit checksum bit by bit over the whole array, holding the register as the
    ''' value crc_low * 256 + crc_high, starting at 0. Each data byte is XORed into crc_high, then
    ''' the register is shifted right one bit eight times; whenever the bit shifted out is 1, the
    ''' register is XORed with Carry_low * 256 + Carry_high, that is 160 * 256 + 1.
    ''' </summary>
    Function CRC16b(ByVal data As Byte()) As String
        Dim crc_high As Byte = 0
        Dim crc_low As Byte = 0
        Dim Carry_high As Byte = 1
        Dim Carry_low As Byte = 160
        Dim C_Buff As Byte

        For i = 0 To UBound(data)
            crc_high = crc_high Xor (data(i))
            For y = 0 To 7
                ' Integer division by 2 shifts each byte right, and the low bit of crc_low that
                ' falls off is carried into bit 7 of crc_high, so the pair shifts as one 16-bit
                ' value; H_Buff keeps the bit leaving the register. Example: register 0 and data
                ' byte 1 give crc_high 1; the first shift leaves 0 with a 1 shifted out, so the
                ' XOR makes crc_low 160 and crc_high 1.
                C_Buff = crc_low
                Dim H_Buff As Byte = crc_high
                crc_low = crc_low \ 2
                crc_high = crc_high \ 2
                If (C_Buff And 1) = 1 Then
                    crc_high = crc_high Or 128
                End If
                If (H_Buff And 1) = 1 Then
                    crc_low = crc_low Xor Carry_low
                    crc_high = crc_high Xor Carry_high
                End If
            Next
        Next
        ' crc_low becomes the high byte of the result: crc_low 18 and crc_high 52 give 18 * 256 +
        ' 52 = 4660, returned as the string "4660".
        Return crc_low * 256 + crc_high
    End Function


    ''' <summary>
    ''' Uploads the firmware command as the serial number plus ".cmd", containing DOWNFIRM and the
    ''' checksum held in txtCRC, so it relies on btnBinFile_Click having written that number there.
    ''' </summary>
    Private Sub btnFTPFirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFTPFirm.Click


        Try
            Dim CRC As UInt16
            Dim FTPserver As String
            If mtbFTPserver.Text = "Default" Then
                FTPserver = "ftp.vendorco.example"
            Else
                FTPserver = mtbFTPserver.Text
            End If
            Dim request As FtpWebRequest = DirectCast(WebRequest.Create("ftp://" & FTPserver & "/" & mtbFTPdir.Text & "/" & txtSN.Text & ".cmd"), FtpWebRequest)


            request.Credentials = New NetworkCredential(mtbUser.Text, mtbPass.Text)

            request.Method = WebRequestMethods.Ftp.UploadFile

            Dim reqStream As Stream = request.GetRequestStream

            ' The checksum text is converted only after the upload stream is open; text such as
            ' "Wait" or "Failed" fails the UInt16 conversion and is shown in the message box.
            CRC = txtCRC.Text

            ' Five digits hold any UInt16 up to 65535, and shorter values are zero-padded, so 4660
            ' is sent as DOWNFIRM04660.
            Dim fileContents As Byte() = System.Text.Encoding.ASCII.GetBytes("DOWNFIRM" & Format(CRC, "00000"))
            reqStream.Write(fileContents, 0, fileContents.Length)

            reqStream.Close()
            reqStream.Dispose()
        Catch ex As Exception


            MessageBox.Show(ex.Message)

        End Try


    End Sub
    ''' <summary>
    ''' Uploads the whole firmware file under the serial number plus ".bin" in the configured FTP
    ''' directory.
    ''' </summary>
    Private Sub FTPFirm(ByVal BinFile As String)


        Try


            Dim FTPserver As String
            If mtbFTPserver.Text = "Default" Then
                FTPserver = "ftp.vendorco.example"
            Else
                FTPserver = mtbFTPserver.Text
            End If
            Dim request As FtpWebRequest = DirectCast(WebRequest.Create("ftp://" & FTPserver & "/" & mtbFTPdir.Text & "/" & txtSN.Text & ".bin"), FtpWebRequest)


            request.Credentials = New NetworkCredential(mtbUser.Text, mtbPass.Text)

            request.Method = WebRequestMethods.Ftp.UploadFile

            ' The file is read fully into memory before the request stream is opened, so a missing
            ' or unreadable file fails before any upload starts.
            Dim fileContents As Byte() = File.ReadAllBytes(BinFile)

            Dim reqStream As Stream = request.GetRequestStream

            reqStream.Write(fileContents, 0, fileContents.Length)

            reqStream.Close()
            reqStream.Dispose()
        Catch ex As Exception

            ' Handed on, so the caller shows it and leaves the firmware command off.
            Throw

        End Try


    End Sub
    Private Sub GroupBox5_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnDiag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiag.Click
        SendMessage("k" & vbCr)
    End Sub

    Private Sub btnSelfTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelfTest.Click
        SendMessage("o" & vbCr)

    End Sub

    ''' <summary>
    ''' Sends Message as the content of the serial-number-named .cmd file after the user confirms.
    ''' With SETCONFGheader set, "SETCONFG" is put in front, so "w0030" plus CR becomes
    ''' "SETCONFGw0030" plus CR; SendMessage always passes True. Nothing is sent when no serial
    ''' number is selected or the user answers No, and upload errors are shown in a message box
    ''' rather than passed on.
    ''' </summary>
    Private Sub SendFTPMessage(ByVal Message As String, ByVal SETCONFGheader As Boolean)


        Try
            If txtSN.Text = "" Then

                MsgBox("NO SERIAL NUMBER SELECTED", MsgBoxStyle.OkOnly, "ERROR")

            Else
                Dim Answer As Integer = MsgBox("Are you sure you want to send an FTP command to" & txtSN.Text, MsgBoxStyle.YesNo, "Congifuration Change")
                If Answer = MsgBoxResult.Yes Then


                    Dim FTPserver As String
                    If mtbFTPserver.Text = "Default" Then
                        FTPserver = "ftp.vendorco.example"
                    Else
                        FTPserver = mtbFTPserver.Text
                    End If
                    Dim request As FtpWebRequest = DirectCast(WebRequest.Create("ftp://" & FTPserver & "/" & mtbFTPdir.Text & "/" & txtSN.Text & ".cmd"), FtpWebRequest)

                    request.Credentials = New NetworkCredential(mtbUser.Text, mtbPass.Text)
                    request.Method = WebRequestMethods.Ftp.UploadFile

                    Dim reqStream As Stream = request.GetRequestStream
                    Dim fileContents As Byte()

                    If SETCONFGheader Then
                        fileContents = System.Text.Encoding.ASCII.GetBytes("SETCONFG" & Message)
                    Else
                        fileContents = System.Text.Encoding.ASCII.GetBytes(Message)
                    End If

                    reqStream.Write(fileContents, 0, fileContents.Length)
                    reqStream.Close()
                    reqStream.Dispose()
                End If

            End If
        Catch ex As Exception

            MessageBox.Show(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Enables or disables the buttons and check boxes on the settings tabs, telling an FTP link
    ''' from a serial one by whether StatusConnect contains "FTP". On an FTP link, buttons captioned
    ''' "?" on these tabs stay disabled even when State is True. InStr returns a position and the
    ''' comparison gives -1 or 0, so the And is nonzero exactly when both hold.
    ''' </summary>
    Private Sub ButtonState(ByVal State As Boolean)
        Dim ctr As Control

        For Each ctr In TabConfig.Controls
            If TypeOf ctr Is Button Then
                ctr.Enabled = State
                If InStr(StatusConnect.Text, "FTP") And ctr.Text = "?" Then
                    ctr.Enabled = False
                End If
            End If
            If TypeOf ctr Is CheckBox Then ctr.Enabled = State

        Next
        For Each ctr In TabInput.Controls
            If TypeOf ctr Is Button Then
                ctr.Enabled = State
                If InStr(StatusConnect.Text, "FTP") And ctr.Text = "?" Then
                    ctr.Enabled = False
                End If
            End If
            If TypeOf ctr Is CheckBox Then ctr.Enabled = State
            ' These calibration and zero-adjust buttons are switched off on each pass whatever
            ' State is, so they end disabled whenever TabInput holds any control; btnFrcCon_Click
            ' turns btnPressFSV back on afterwards.
            btnPressZcal.Enabled = False
            btnPressSpan.Enabled = False
            btnPressFSV.Enabled = False
            btnSpanCal2.Enabled = False
            btnSCal2.Enabled = False
            btnZCal2.Enabled = False
            btnZup.Enabled = False
            btnZdown.Enabled = False
            btnZ2up.Enabled = False
            btnZ2down.Enabled = False

        Next
        ' On a serial link each TabFTP button and check box follows State, except that
        ' btnFTPserver stays off unless the Factory page is in TabControl1. On an FTP link only
        ' the listed timing controls and the two command group boxes follow State.
        If InStr(StatusConnect.Text, "FTP") = 0 Then
            For Each ctr In TabFTP.Controls
                If TypeOf ctr Is Button Then
                    ctr.Enabled = State
                    If InStr(StatusConnect.Text, "FTP") And ctr.Text = "?" Then
                        ctr.Enabled = False
                    End If
                    If TabControl1.TabPages.Contains(TabFactory) Then

                    Else
                        btnFTPserver.Enabled = False
                    End If
                End If
                If TypeOf ctr Is CheckBox Then ctr.Enabled = State

            Next
        Else
            btnFTPint.Enabled = State
            btnTimeZone.Enabled = State
            btnFTPoff.Enabled = State
            chkSNTP.Enabled = State
            gbFTPCommands.Enabled = State
            gbCommand.Enabled = State
        End If
        ' Disabling closes both command group boxes, whichever branch ran above.
        If State = False Then
            gbFTPCommands.Enabled = State
            gbCommand.Enabled = State
        End If
        For Each ctr In TabEmail.Controls
            If TypeOf ctr Is Button Then
                ctr.Enabled = State
                If InStr(StatusConnect.Text, "FTP") And ctr.Text = "?" Then
                    ctr.Enabled = False
                End If
            End If
            If TypeOf ctr Is CheckBox Then ctr.Enabled = State
        Next
        For Each ctr In TabEmail.Controls
            If TypeOf ctr Is Button Then
                ctr.Enabled = State
                If InStr(StatusConnect.Text, "FTP") And ctr.Text = "?" Then
                    ctr.Enabled = False
                End If
            End If
            If TypeOf ctr Is CheckBox Then ctr.Enabled = State

        Next
        For Each ctr In TabLog.Controls
            If TypeOf ctr Is Button Then
                ctr.Enabled = State
                If InStr(StatusConnect.Text, "FTP") And ctr.Text = "?" Then
                    ctr.Enabled = False
                End If
            End If
            If TypeOf ctr Is CheckBox Then ctr.Enabled = State
        Next
        For Each ctr In TabProx.Controls
            If TypeOf ctr Is Button Then
                ctr.Enabled = State
                If InStr(StatusConnect.Text, "FTP") And ctr.Text = "?" Then
                    ctr.Enabled = False
                End If
            End If
            If TypeOf ctr Is CheckBox Then ctr.Enabled = State

        Next
        ' These buttons stay disabled on an FTP link regardless of State, so btnSaveConfig_Click's
        ' clicks on btnTouch, BtnRelease and btnPin do nothing there.
        If InStr(StatusConnect.Text, "FTP") Then
            btnData.Enabled = False
            btnSNread.Enabled = False
            btnRev.Enabled = False
            btnNow.Enabled = False
            btnCal.Enabled = False
            btnTouch.Enabled = False
            BtnRelease.Enabled = False
            btnDownload.Enabled = False
            btnDownloadRaw.Enabled = False
            btnTotal.Enabled = False
            btnPin.Enabled = False
            btnBoot.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Routes a command by the port box: "FTP" sends it through SendFTPMessage with the SETCONFG
    ''' header, and any other port writes it to SerialPort1 unchanged. Write errors, such as on a
    ''' closed port, are shown in a message box and not passed to the caller.
    ''' </summary>
    Private Sub SendMessage(ByVal Message As String)

        Try

            If cmbPort.Text = "FTP" Then
                SendFTPMessage(Message, True)
            Else

                SerialPort1.Write(Message)

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens SerialPort1 on the selected port with 8 data bits, no parity and one stop bit, then
    ''' marks the form connected and enables settings through ButtonState(True). Val gives 0 for
    ''' non-numeric baud text, which the port rejects, so that error also jumps to BadPORT. There
    ''' the message is shown, Connect stays off and Disconnect is enabled.
    ''' </summary>
    Private Sub btnFrcCon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFrcCon.Click
        On Error GoTo BadPORT
        SerialPort1.PortName = cmbPort.Text
        SerialPort1.BaudRate = Val(cmbBaud.Text)
        SerialPort1.Parity = IO.Ports.Parity.None
        SerialPort1.StopBits = IO.Ports.StopBits.One
        SerialPort1.DataBits = 8
        SerialPort1.Open()
        btnConnect.Enabled = False
        btnDisconnect.Enabled = True
        StatusConnect.Text = "Connected  Port: " & cmbPort.Text
        btnGetConfig.Enabled = True
        btnSaveConfig.Enabled = True
        ButtonState(True)
        ' Set after ButtonState, which turns btnPressFSV off in its TabInput loop.
        btnPressFSV.Enabled = True
        Exit Sub
BadPORT: MsgBox(Err.Description)
        btnConnect.Enabled = False
        btnDisconnect.Enabled = True
    End Sub

    ''' <summary>
    ''' Loads a configuration and optionally writes it to the logger; btnSaveConfig is clicked only
    ''' after btnLoadConfig, so it sends the values just put on the form, and the Factory tab is
    ''' reselected at the end.
    ''' </summary>
    Private Sub btnFactLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFactLoad.Click
        TabControl1.SelectedTab = TabConnect
        btnLoadConfig.PerformClick()
        If MsgBox("Do you want to load this Configuration into the logger?", MsgBoxStyle.YesNo, "Load Config") = vbYes Then
            btnSaveConfig.PerformClick()
        End If

        TabControl1.SelectedTab = TabFactory

    End Sub

    ''' <summary>
    ''' Closes the port and returns the form to the not-connected state; On Error Resume Next lets
    ''' the control reset run even if closing fails.
    ''' </summary>
    Private Sub btnFactDis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFactDis.Click
        On Error Resume Next
        SerialPort1.Close()
        btnConnect.Enabled = True
        btnDisconnect.Enabled = False
        btnGetConfig.Enabled = False
        btnSaveConfig.Enabled = False
        StatusConnect.Text = "Not Connected"
        ButtonState(False)
        btnPressFSV.Enabled = False
    End Sub

    Private Sub btnFTPoff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFTPoff.Click
        Dim MSSG As String

        ' The value is padded to four digits, so 30 is sent as "w0030" plus CR; values above 9999
        ' keep all their digits.
        MSSG = Format(nudFTPoff.Value, "0000")

        SendMessage("w" & MSSG & vbCr)


    End Sub

    ''' <summary>
    ''' Queries the stored value: GotCR is cleared before the bare "w" is sent and GetReply is
    ''' called, then TxtReply is put into nudFTPoff. Under On Error Resume Next, a reply that cannot
    ''' be converted or lies outside the control's range leaves the value unchanged.
    ''' </summary>
    Private Sub btnFTPoffQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFTPoffQ.Click
        On Error Resume Next
        GotCR = False
        SendMessage("w" & vbCr)

        GetReply()

        nudFTPoff.Value = TxtReply

    End Sub


    Private Sub btnTotal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTotal.Click

        SendMessage("X" & vbCr)

    End Sub

    Private Sub btnAtoDsamp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAtoDsamp.Click
        Dim MSSG As String

        ' Same four-digit padding as the FTP offset, so 8 becomes "Y0008".
        MSSG = Format(nudAtoDsamp.Value, "0000")

        SendMessage("Y" & MSSG & vbCr)

    End Sub

    ''' <summary>
    ''' Works like btnFTPoffQ_Click for the "Y" value, with the same silent handling of bad replies.
    ''' </summary>
    Private Sub btnAtoDsampQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAtoDsampQ.Click
        On Error Resume Next
        GotCR = False
        SendMessage("Y" & vbCr)

        GetReply()

        nudAtoDsamp.Value = TxtReply
    End Sub

    Private Sub btnOrientation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrientation.Click
        SendMessage("Z" & vbCr)

    End Sub


    ''' <summary>
    ''' Lets the user retitle the graph and its Y axis through two prompts placed near the form's
    ''' top-left corner; an empty answer, which InputBox also returns on Cancel, keeps the current
    ''' title.
    ''' </summary>
    Private Sub zg1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles zg1.DoubleClick
        Dim myPane As GraphPane = zg1.GraphPane
        Dim st As String
        Try

            'Change Title
            st = InputBox("Enter new title", "Graph Title", myPane.Title.Text, Me.Left + 30, Me.Top + 80)
            If Not st = "" Then
                myPane.Title.Text = st
            End If
            'Change yAxis Title
            st = InputBox("Enter new Y axis title", "Y axis Title", myPane.YAxis.Title.Text, Me.Left + 30, Me.Top + 80)
            If Not st = "" Then
                myPane.YAxis.Title.Text = st
            End If
            zg1.Refresh()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Z toggles the graph between 488 pixels and the form width less 20; any other width counts as
    ''' not 488, so the first Z after a resize returns to 488. L asks for a limit value, default
    ''' -850, and draws it as a horizontal line.
    ''' </summary>
    Private Sub zg1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles zg1.KeyDown
        Dim myPane As GraphPane = zg1.GraphPane
        Try

            If e.KeyCode = Keys.Z Then
                If zg1.Width = 488 Then
                    zg1.Width = Me.Width - 20
                Else
                    zg1.Width = 488
                End If
            End If
            If e.KeyCode = Keys.L Then
                Dim l As Double = -850
                ' Cancelling returns an empty string, which fails the conversion to Double, and
                ' the empty Catch ends the handler before the graph objects are cleared.
                l = InputBox("Add Limit Line Value", "Graph Title", l, Me.Left + 30, Me.Top + 80)

                ' All graph objects are cleared before the range check, so a value outside the
                ' current Y scale removes the old line and draws none. The new line spans the X
                ' scale as it is now and does not follow a later zoom.
                myPane.GraphObjList.Clear()
                If l >= myPane.YAxis.Scale.Min And l <= myPane.YAxis.Scale.Max Then
                    threshHoldLine = New LineObj(Color.Orange, myPane.XAxis.Scale.Min, l, myPane.XAxis.Scale.Max, l)
                    myPane.GraphObjList.Add(threshHoldLine)
                    zg1.Refresh()

                End If
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Resets the graph and axis titles, overwriting any edits made through zg1_DoubleClick, and
    ''' applies the gradient fills.
    ''' </summary>
    Private Sub SetGraphTitles()

        Dim myPane As GraphPane = zg1.GraphPane

        ' Set the titles
        With myPane
            .Title.Text = "Logger Data"
            .XAxis.Title.Text = "Date / Time"
            .YAxis.Title.Text = "Value"
            ' Fill the axis background with a gradient
            .Chart.Fill = New Fill(Color.White, Color.LightGoldenrodYellow, 45)

            ' Fill the pane background with a color gradient
            .Fill = New Fill(Color.White, Color.FromArgb(220, 220, 255), 45)
            ' Make the legend font a little smaller than default
            .Legend.FontSpec.Size = 6

        End With


    End Sub

End Class
