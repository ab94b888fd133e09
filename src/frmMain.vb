' Runs a serial-port console for a remote unit, with "FTP" offered as an extra entry in the port
' list that connects without opening the port. Commands are built from the controls and passed to
' SendMessage with a trailing CR. Replies arrive through SerialPort1_DataReceived, or through a
' polling thread on Mono, then go to ReceivedText on the UI thread, which appends them to
' rtbReceived and sets GotCR when a CR arrives. Each query handler clears GotCR, sends, and calls
' one of the GetReply methods. These pump messages until GotCR is set and then cut TxtReply out of
' rtbReceived after its last '='. The reply must therefore be the last text in the window when it
' is parsed.
Imports System.IO
Imports System.IO.Ports
Imports System.Threading
Imports ZedGraph

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private WithEvents threshHoldLine As LineObj
    Dim Abort As Boolean = False

    Public Sub New()
        InitializeComponent()
        ' Mono never raises SerialPort.DataReceived. There a background thread hands on what
        ' arrives while the port is open, as the event does on Windows. Mono's ReadExisting also
        ' waits for a byte when none is buffered; the short time-out makes it give up instead.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then
            SerialPort1.ReadTimeout = 1
            ' The loop ends once the form is disposed. Any exception is swallowed, so a port
            ' closed between the IsOpen check and the read only skips one pass. The handler
            ' ignores its event arguments, so passing Nothing for them is harmless.
            Dim poll As New Thread(Sub()
                                       Do Until IsDisposed
                                           Try
                                               ' The handler reaches ReceivedText from this thread,
                                               ' so the text takes the same BeginInvoke route as
                                               ' the Windows event.
                                               If SerialPort1.IsOpen AndAlso SerialPort1.BytesToRead > 0 Then SerialPort1_DataReceived(SerialPort1, Nothing)
                                           Catch
                                           End Try
                                           ' The one-millisecond pause keeps the loop from
                                           ' spinning a core while nothing arrives.
                                           Thread.Sleep(1)
                                       Loop
                                   End Sub) With {.IsBackground = True}
            ' As a background thread it does not keep the process alive after the form closes.
            poll.Start()
            ' Mono's TreeView also selects its top node when it takes the focus with none selected;
            ' the file list counts each selection as a click on the node, so that one is refused.
            AddHandler trvFileList.BeforeSelect, Sub(s, e) e.Cancel = e.Action = TreeViewAction.Unknown AndAlso trvFileList.Focused AndAlso trvFileList.SelectedNode Is Nothing
            ' Its NumericUpDown does not always take the Value of text set from code, as the
            ' configuration files fill these boxes; here they take it.
            For Each box In {nudPressFSV, nudPressAlm, nudPressDwell, nudAnaRef, nudAlarmResend, nudAtoDsamp, nudSpanCal2}
                ' s is typed Object, so Text, Minimum and Maximum are resolved at run time and the
                ' text is compared as a number. For example, "12.5" with a range of 0 to 100 sets
                ' Value to 12.5. Out-of-range or non-numeric text is left alone, so the Value
                ' setter is never given a value it would reject.
                AddHandler box.TextChanged, Sub(s, e) If IsNumeric(s.Text) AndAlso s.Text >= s.Minimum AndAlso s.Text <= s.Maximum Then s.Value = s.Text
            Next
            ' Its RichTextBox breaks lines only at LF and keeps a CR as a character, where Windows
            ' shows each CR, and each CR LF, as one line end and reports it as LF. Here text set
            ' anew, which leaves the caret at 0, is shown so at once; what is added, from "from" to
            ' the caret, when the form next handles its messages, so that many small additions
            ' (FTPDown's bytes) are looked at together.
            Dim from As Integer, due As Boolean
            ' "from" marks where text not yet converted begins. For example, with from 10, caret
            ' 15 and added text "ab" CR LF "c", the selection becomes "ab" LF "c" (4 characters),
            ' and from becomes 14, where the caret now stands.
            Dim showAdded = Sub()
                                due = False
                                Dim caret = rtbReceived.SelectionStart
                                ' Find returns -1 when no CR lies at or after from, so text
                                ' without a CR is not rewritten.
                                If caret > from AndAlso rtbReceived.Find({ControlChars.Cr}, from) >= 0 Then
                                    rtbReceived.Select(from, caret - from)
                                    Dim shown = rtbReceived.SelectedText.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf)
                                    from += shown.Length
                                    ' from is advanced before this assignment. The TextChanged it
                                    ' raises then sees the caret equal to from, so that handler
                                    ' neither rescans nor queues another pass.
                                    rtbReceived.SelectedText = shown
                                Else
                                    ' The added text already has no CR, so it is only marked as
                                    ' seen.
                                    from = caret
                                End If
                            End Sub
            AddHandler rtbReceived.TextChanged,
                Sub()
                    Dim caret = rtbReceived.SelectionStart
                    ' The caret is at 0 after Text is set anew, and below from after the text
                    ' shrinks; either way the whole text is rescanned from 0.
                    If caret = 0 OrElse caret < from Then
                        Dim whole = rtbReceived.Text
                        from = 0
                        ' The reassignment raises TextChanged again with the caret at 0. The text
                        ' then holds no CR, so the handler does not repeat.
                        If whole.Contains(vbCr) Then rtbReceived.Text = whole.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf)
                    ElseIf caret > from AndAlso Not due Then
                        ' due allows only one queued showAdded per batch; showAdded clears it when
                        ' it runs.
                        due = True
                        BeginInvoke(showAdded)
                    End If
                End Sub
        End If
    End Sub

    Private Sub InitializeMyContextMenu()

    End Sub

    ''' <summary>
    ''' Keeps the four FTP boxes in My.Settings; Load puts them back into the same boxes.
    ''' </summary>
    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        My.Settings.FTPserver = mtbFTPserver.Text
        My.Settings.FTPfolder = mtbFTPdir.Text
        My.Settings.FTPname = mtbUser.Text
        My.Settings.FTPpassword = mtbPass.Text
   End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' GetPortNames can return an empty array. UBound is then -1, so the loop below adds
        ' nothing.
        myPort = System.IO.Ports.SerialPort.GetPortNames() 'array with all available COM ports

        ' Item 0, 115200, becomes the default selection further down.
        cmbBaud.Items.Add(115200)
        cmbBaud.Items.Add(57600)
        cmbBaud.Items.Add(19200)
        cmbBaud.Items.Add(38400)
        cmbBaud.Items.Add(9600)

        'Add ports found to cmbPort drop down find all ports on the system (using System.IO.Ports.getPortNames())
        For i = 0 To UBound(myPort, 1)
            cmbPort.Items.Add(myPort(i))
        Next

        ' A port is preselected only when one was found; otherwise cmbPort starts blank.
        If UBound(myPort, 1) >= 0 Then
            cmbPort.Text = cmbPort.Items.Item(0)
        End If
        ' "FTP" always comes after the real ports. btnConnect treats it as a connection that needs
        ' no open port and no reply.
        cmbPort.Items.Add("FTP")

        'select the first port and baud from the collection
        cmbBaud.Text = cmbBaud.Items.Item(0)
        btnDisconnect.Enabled = False
        'set datetime control
        nudHr.Value = Format(TimeOfDay, "HH")
        nudMin.Value = Format(TimeOfDay, "mm")
        nudSec.Value = Format(TimeOfDay, "ss")

        InitializeMyContextMenu()
        ' TabSat and TabRTU are added back by btnConnect according to the serial number.
        TabControl1.TabPages.Remove(TabFactory)
        TabControl1.TabPages.Remove(TabFirmware)
        TabControl1.TabPages.Remove(TabInstOff)
        TabControl1.TabPages.Remove(TabSat)
        TabControl1.TabPages.Remove(TabRTU)

        If My.Settings.WindGraph = False Then
            TabControl1.TabPages.Remove(TabGraph)
        End If
        If My.Settings.WindProx = False Then
            TabControl1.TabPages.Remove(TabProx)
        End If
        TabControl1.TabPages.Remove(TabBatt)

        If My.Settings.WindCP = True Then
            gbCommand.Visible = True
        End If


        mtbFTPserver.Text = My.Settings.FTPserver
        mtbFTPdir.Text = My.Settings.FTPfolder
        mtbUser.Text = My.Settings.FTPname
        mtbPass.Text = My.Settings.FTPpassword

        ButtonState(False)
        SetGraphTitles()

        If My.Settings.DownLoad = True Then
            btnDownloadRaw.Visible = True
            btnConvert.Visible = True
            btnConvert.Enabled = True
            btnPaste.Visible = True
            btnCut.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' On Windows this runs on a serial worker thread, so it must not touch controls directly. The
    ''' event arguments are not used.
    ''' </summary>
    Private Sub SerialPort1_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived

        'update the TextBox with the text received
        ReceivedText(SerialPort1.ReadExisting())

    End Sub

    ''' <summary>
    ''' Every received chunk goes through here. BeginInvoke hands it to the UI thread without
    ''' waiting, so the serial thread is never blocked while the port is being closed.
    ''' </summary>
    Private Sub ReceivedText(ByVal [text] As String)
        'check to see if we need to display data
        If rtbReceived.InvokeRequired Then

            Dim x As New SetTextCallback(AddressOf Me.ReceivedText)
            Me.BeginInvoke(x, New Object() {text})
        Else
            ' GotCR is set on the UI thread. The GetReply loops call DoEvents, which lets this
            ' queued call run while they wait.
            If InStr(text, vbCr) <> 0 Then GotCR = True
            rtbReceived.AppendText(text)
        End If


    End Sub

    Private Sub cmbBaud_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'set the value of baud rate when dropdown box has selected an option
        If SerialPort1.IsOpen = False Then
            ' Changing the rate is refused while the port is open.
            SerialPort1.BaudRate = CInt(cmbBaud.Text)
        Else
            MsgBox("Valid only if port is Closed", MsgBoxStyle.Critical)
        End If
    End Sub


    Private Sub btnConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnect.Click
        'open the serial port if parameters are valid etc.

        On Error GoTo errhandler

        SerialPort1.PortName = cmbPort.Text
        ' Non-numeric baud text fails the conversion and goes to errhandler, as does a port that
        ' will not open.
        SerialPort1.BaudRate = cmbBaud.Text
        tsslProgress.Visible = False
        tspStatus.Visible = False
        SerialPort1.Parity = Parity.None
        SerialPort1.StopBits = StopBits.One
        SerialPort1.DataBits = 8

        If cmbPort.Text <> "FTP" Then
            SerialPort1.Open()
        End If

        ' The window and GotCR are cleared before "s" is sent, so GetReplyTXT parses only the
        ' reply to "s". On Mono the cleared window also resets the line-end tracking.
        rtbReceived.Text = ""
        GotCR = False
        TxtReply = ""

        If cmbPort.Text <> "FTP" Then
            SerialPort1.Write("s" & vbCr)
        End If

        GetReplyTXT()

        ' For "FTP", txtSN keeps its text and the configuration buttons stay as they were.
        If TxtReply <> "" Or cmbPort.Text = "FTP" Then
            If cmbPort.Text <> "FTP" Then
                txtSN.Text = TxtReply
                btnGetConfig.Enabled = True
                btnSaveConfig.Enabled = True
            End If
            btnConnect.Enabled = False
            btnDisconnect.Enabled = True
            StatusConnect.Text = "Connected  Port: " & cmbPort.Text & "   Serial Number: " & txtSN.Text
            ' An "S" anywhere in the serial number adds TabSat. A first character of "R" or "T"
            ' adds TabRTU. "R12S", for example, gets both tabs. This method adds TabSat but never
            ' removes it.
            If InStr(txtSN.Text, "S") <> 0 Then
                If Not TabControl1.TabPages.Contains(TabSat) Then
                    TabControl1.TabPages.Add(TabSat)
                End If
            End If
            If Mid(txtSN.Text, 1, 1) = "R" Or Mid(txtSN.Text, 1, 1) = "T" Then
                If Not TabControl1.TabPages.Contains(TabRTU) Then
                    TabControl1.TabPages.Add(TabRTU)
                End If
                lblIPC.Text = "Analogue C"
            Else
                If TabControl1.TabPages.Contains(TabRTU) Then
                    TabControl1.TabPages.Remove(TabRTU)
                End If
                lblIPC.Text = "Analogue"
            End If

            ' Clears the connect exchange from the window.
            btnClr.PerformClick()
            ButtonState(True)

        Else
            MsgBox("No unit detected")
            ' With no reply, the port just opened is closed again.
            SerialPort1.Close()
            btnConnect.Enabled = True
            btnDisconnect.Enabled = False
            btnGetConfig.Enabled = False
            btnSaveConfig.Enabled = False
             ButtonState(False)

        End If
        Exit Sub

' Any failure above lands here and returns every button to its disconnected state.
errhandler:
        MsgBox(Err.Description)
        SerialPort1.Close()
        btnConnect.Enabled = True
        btnDisconnect.Enabled = False
        btnGetConfig.Enabled = False
        btnSaveConfig.Enabled = False
        StatusConnect.Text = "Not Connected"
        ButtonState(False)
    End Sub

    Private Sub btnDisconnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisconnect.Click
        'close the serial port
        On Error Resume Next
        SerialPort1.Close()
        btnConnect.Enabled = True
        btnDisconnect.Enabled = False
        btnGetConfig.Enabled = False
        btnSaveConfig.Enabled = False
        StatusConnect.Text = "Not Connected"
        ButtonState(False)
        btnLive.Text = "Live FTP Mode"
        tmr1.Enabled = False

    End Sub

    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        'send the message in TextToSend to SerialPort
        SendMessage(txtTransmit.Text & vbCr)
    End Sub

    Private Sub btnData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnData.Click
        SendMessage("d" & vbCr)
    End Sub

    ''' <summary>
    ''' The command is "t" followed by the date as ddMMyy and the time as HHmmss with no separators.
    ''' For example, 9:05:00 adds "090500".
    ''' </summary>
    Private Sub btnClock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClock.Click
        ' send clock DDMMYY hh:mm:ss
        SendMessage("t" & Format(dtpDate.Value, "ddMMyy") & Format(nudHr.Value, "00") & Format(nudMin.Value, "00") & Format(nudSec.Value, "00") & vbCr)
    End Sub

    ''' <summary>
    ''' The query pattern: clear GotCR, send the bare command, wait, then copy TxtReply. If no reply
    ''' arrives, TxtReply is empty and the box is cleared.
    ''' </summary>
    Private Sub btnSMS1Q_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSMS1Q.Click
        GotCR = False
        SendMessage("p1" & vbCr)
        GetReplyTXT()
        mtbSMS1.Text = TxtReply
    End Sub
    Private Sub btnSMS1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSMS1.Click
        ' Setters send the same letter with the new text and read no reply.
        SendMessage("p1" & mtbSMS1.Text & vbCr)
    End Sub

    Private Sub btnClr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClr.Click
        'clear window
        rtbReceived.Text = ""
    End Sub

    Private Sub btnSMS2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSMS2.Click
        SendMessage("p2" & mtbSMS2.Text & vbCr)
    End Sub

    Private Sub btnSMS3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSMS3.Click
        SendMessage("p3" & mtbSMS3.Text & vbCr)
    End Sub

    Private Sub btnSMS2Q_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSMS2Q.Click
        GotCR = False
        SendMessage("p2" & vbCr)
        GetReplyTXT()
        mtbSMS2.Text = TxtReply
    End Sub

    Private Sub btnSMS3Q_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSMS3Q.Click
        GotCR = False
        SendMessage("p3" & vbCr)
        GetReplyTXT()
        mtbSMS3.Text = TxtReply
    End Sub

    Private Sub btnNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNow.Click
        nudHr.Value = Format(TimeOfDay, "HH")
        nudMin.Value = Format(TimeOfDay, "mm")
        nudSec.Value = Format(TimeOfDay, "ss")
        dtpDate.Value = Date.Today
    End Sub

    Private Sub cmbPort_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPort.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Clear also removes "FTP", so it is added back. Unlike Load, this selects the last port
    ''' found.
    ''' </summary>
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        cmbPort.Items.Clear()
        myPort = System.IO.Ports.SerialPort.GetPortNames() 'array with all available COM ports

        'Add ports found to cmbPort drop down find all ports on the system (using System.IO.Ports.getPortNames())
        For i = 0 To UBound(myPort, 1)
            cmbPort.Items.Add(myPort(i))
        Next
        If UBound(myPort, 1) >= 0 Then
            cmbPort.Text = cmbPort.Items(UBound(myPort, 1))
        End If
        cmbPort.Items.Add("FTP")
    End Sub

    Private Sub btnDescription_Click(sender As Object, e As EventArgs) Handles btnDescription.Click
        SendMessage("n" & mtbDescription.Text & vbCr)
    End Sub

    Private Sub btnDescriptionQ_Click(sender As Object, e As EventArgs) Handles btnDescriptionQ.Click
        GotCR = False
        SendMessage("n" & vbCr)
        GetReplyTXT()
        mtbDescription.Text = TxtReply
    End Sub

    Private Sub btnBatt_Click(sender As Object, e As EventArgs) Handles btnBatt.Click
        ' "q1" is sent only after the user confirms.
        If MsgBox("Do you want to reset the Battery to 100%." & vbCr & "The Battery must be changed", MsgBoxStyle.YesNo, "Battery Reset") = MsgBoxResult.Yes Then
            SendMessage("q1" & vbCr)
        End If
    End Sub

    Private Sub btnBattQ_Click(sender As Object, e As EventArgs) Handles btnBattQ.Click
        SendMessage("q" & vbCr)
    End Sub

    Private Sub btnProxRty_Click(sender As Object, e As EventArgs) Handles btnProxRty.Click
        ' "0000" pads to four digits, so 25 becomes "0025". Values above 9999 keep all their
        ' digits.
        Dim MyNud As String = Format(nudProxRty.Value, "0000")
        SendMessage("r" & MyNud & vbCr)
    End Sub

    Private Sub btnProxRtyQ_Click(sender As Object, e As EventArgs) Handles btnProxRtyQ.Click
        On Error Resume Next
        GotCR = False
        SendMessage("r" & vbCr)
        ' GetReply takes exactly four characters after the last '='. For example, "Rty=0025"
        ' followed by CR gives "0025".
        GetReply()
        ' The 4-character reply is converted from text to the control's value. A non-numeric reply
        ' is ignored here.
        nudProxRty.Value = TxtReply
    End Sub


    Private Sub btnCal_Click(sender As Object, e As EventArgs) Handles btnCal.Click
        GotCR = False
        ' "c" and "cq" both show their reply in lblCal.
        SendMessage("c" & vbCr)
        GetReplyTXT()
        lblCal.Text = TxtReply
    End Sub

    Private Sub btnCalQ_Click(sender As Object, e As EventArgs) Handles btnCalQ.Click
        GotCR = False
        SendMessage("cq" & vbCr)
        GetReplyTXT()
        lblCal.Text = TxtReply
    End Sub

    Private Sub btnGPSaqu_Click(sender As Object, e As EventArgs) Handles btnGPSaqu.Click
        SendMessage("u" & Format(nudGPSaqu.Value, "0000") & vbCr)
    End Sub

    Private Sub btnGPSaquQ_Click(sender As Object, e As EventArgs) Handles btnGPSaquQ.Click
        ' An empty or out-of-range reply fails in CInt or in the Value setter; the error is
        ' skipped and the box keeps its value.
        On Error Resume Next
        GotCR = False
        SendMessage("u" & vbCr)
        GetReply()
        nudGPSaqu.Value = CInt(TxtReply)
    End Sub

    Private Sub btnFTPserver_Click(sender As Object, e As EventArgs) Handles btnFTPserver.Click
        SendMessage("fs" & mtbFTPserver.Text & vbCr)
    End Sub

    Private Sub btnFTPuser_Click(sender As Object, e As EventArgs) Handles btnFTPuser.Click
        SendMessage("fn" & mtbUser.Text & vbCr)
    End Sub

    Private Sub btnFTPpass_Click(sender As Object, e As EventArgs) Handles btnFTPpass.Click
        SendMessage("fp" & mtbPass.Text & vbCr)
    End Sub

    Private Sub btnFTPdir_Click(sender As Object, e As EventArgs) Handles btnFTPdir.Click
        SendMessage("ff" & mtbFTPdir.Text & vbCr)
    End Sub

    Private Sub btnFTPQ_Click(sender As Object, e As EventArgs) Handles btnFTPQ.Click
        Dim pos As Integer
        ' A reply that lacks a label, or none at all, makes Mid fail; the boxes from there on then
        ' keep their text.
        On Error GoTo NotFound
        GotCR = False
        SendMessage("f" & vbCr)
        ' GetReplyTXT2 leaves everything after the last "Server =". The server is the text before
        ' "FTP Name". The user is the text between "Name =" and "FTP Pass". The password is the
        ' text between "word =" and "FTP Folder". The folder is everything after "lder =". For
        ' example, in "a FTP Name =b...", "FTP Name" is at 3, so the server is "a ".
        GetReplyTXT2()
        pos = InStr(1, TxtReply, "FTP Name")
        mtbFTPserver.Text = Mid(TxtReply, 1, pos - 1)
        pos = InStr(1, TxtReply, "FTP Pass")
        mtbUser.Text = Mid(TxtReply, InStr(TxtReply, "Name =") + 6, pos - (InStr(TxtReply, "Name =") + 6))
        pos = InStr(1, TxtReply, "FTP Folder")
        mtbPass.Text = Mid(TxtReply, InStr(TxtReply, "word =") + 6, pos - (InStr(TxtReply, "word =") + 6))
        mtbFTPdir.Text = Mid(TxtReply, InStr(TxtReply, "lder =") + 6)
NotFound:
    End Sub

    Private Sub btnAPN_Click(sender As Object, e As EventArgs) Handles btnAPN.Click
        SendMessage("a" & cmbAPN.Text & vbCr)
    End Sub

    Private Sub btnAPNQ_Click(sender As Object, e As EventArgs) Handles btnAPNQ.Click
        GotCR = False
        SendMessage("a" & vbCr)
        GetReplyTXT()
        cmbAPN.Text = TxtReply
    End Sub

    Private Sub btnTouch_Click(sender As Object, e As EventArgs) Handles btnTouch.Click
        SendMessage("ct" & Format(nudTouch.Value, "0000") & vbCr)
    End Sub

    Private Sub BtnRelease_Click(sender As Object, e As EventArgs) Handles BtnRelease.Click
        SendMessage("cr" & Format(nudRelease.Value, "0000") & vbCr)
    End Sub

    Private Sub btnTouchQ_Click(sender As Object, e As EventArgs) Handles btnTouchQ.Click
        On Error Resume Next
        GotCR = False
        ' The queries use "cT" and "cR", where the setters use lowercase "ct" and "cr".
        SendMessage("cT" & vbCr)
        GetReply()
        nudTouch.Value = CInt(TxtReply)
    End Sub

    Private Sub btnReleaseQ_Click(sender As Object, e As EventArgs) Handles btnReleaseQ.Click
        On Error Resume Next
        GotCR = False
        SendMessage("cR" & vbCr)
        GetReply()
        nudRelease.Value = CInt(TxtReply)
    End Sub

    Private Sub btnFTPint_Click(sender As Object, e As EventArgs) Handles btnFTPint.Click
        Dim MyNud As String = Format(nudFTPint.Value, "0000")
        SendMessage("i" & MyNud & vbCr)
    End Sub

    Private Sub btnFTPintQ_Click(sender As Object, e As EventArgs) Handles btnFTPintQ.Click
        On Error Resume Next
        GotCR = False
        SendMessage("i" & vbCr)
        GetReply()
        ' The reply text converts implicitly to the control's Value; a failed conversion is
        ' skipped.
        nudFTPint.Value = TxtReply
    End Sub

    Private Sub btnSMSmess_Click(sender As Object, e As EventArgs) Handles btnSMSmess.Click
        SendMessage("m" & mtbSMSmess.Text & vbCr)
    End Sub

    Private Sub btnSMSmessQ_Click(sender As Object, e As EventArgs) Handles btnSMSmessQ.Click
        GotCR = False
        SendMessage("m" & vbCr)
        GetReplyTXT()
        mtbSMSmess.Text = TxtReply
    End Sub

   Private Sub btnPin_Click(sender As Object, e As EventArgs) Handles btnPin.Click
      ' Any entry that is not exactly four characters sends four NUL characters instead, so the
      ' command always carries four characters after "x".
      If mtbPin.Text = "" Or Len(mtbPin.Text) <> 4 Then
         SendMessage("x" & Chr(0) & Chr(0) & Chr(0) & Chr(0) & vbCr)
      Else
         SendMessage("x" & mtbPin.Text & vbCr)
      End If
   End Sub

    Private Sub btnPinQ_Click(sender As Object, e As EventArgs) Handles btnPinQ.Click
        GotCR = False
        SendMessage("x" & vbCr)
        GetReplyTXT()
        mtbPin.Text = TxtReply
    End Sub

    Private Sub btnRev_Click(sender As Object, e As EventArgs) Handles btnRev.Click
        GotCR = False
        SendMessage("v" & vbCr)
        GetReplyTXT()
        lblRev.Text = TxtReply
    End Sub

    ''' <summary>
    ''' The loop waits up to 100 passes of 10 ms, about one second plus the time spent in DoEvents.
    ''' DoEvents is what lets queued ReceivedText calls run and set GotCR.
    ''' </summary>
    Private Sub GetReply()
        Dim count As Integer = 0
        'wait for the reply response
        TxtReply = ""

        Do While GotCR = False And count < 100
            Application.DoEvents()
            count = count + 1
            Threading.Thread.Sleep(10) ' give time for the remote system to respond
        Loop
        ' count reaches 100 only when the wait ran out. Whatever is still buffered is then read
        ' here on the UI thread, where ReceivedText appends it directly and may set GotCR.
        If count = 100 Then
            ReceivedText(SerialPort1.ReadExisting())
        End If
        ' With no CR still, the unit did not answer: TxtReply stays empty, not an older reply's.
        If GotCR = False Then Exit Sub
        GotCR = False
        'find where the message has finished 
        TxtReply = Mid(rtbReceived.Text, InStrRev(rtbReceived.Text, "=") + 1, 4)
    End Sub

    ''' <summary>
    ''' Same as GetReply, but takes five characters after the last '='.
    ''' </summary>
    Private Sub GetReply5()
        Dim count As Integer = 0
        'wait for the reply response
        TxtReply = ""

        Do While GotCR = False And count < 100
            Application.DoEvents()
            count = count + 1
            Threading.Thread.Sleep(10) ' give time for the remote system to respond
        Loop
        If count = 100 Then
            ReceivedText(SerialPort1.ReadExisting())
        End If
        If GotCR = False Then Exit Sub
        GotCR = False
        'find where the message has finished 
        TxtReply = Mid(rtbReceived.Text, InStrRev(rtbReceived.Text, "=") + 1, 5)
    End Sub

    ''' <summary>
    ''' Takes everything after the last '=' except the final character, which is the line end. For
    ''' example, "SN=AB12" followed by CR has length 8 and its last '=' at 3, so the result is
    ''' Mid(text, 4, 4) = "AB12".
    ''' </summary>
    Private Sub GetReplyTXT()
        On Error GoTo errhandler
        Dim count As Integer = 0
        'wait for the reply response
        TxtReply = ""

        Do While GotCR = False And count < 100
            Application.DoEvents()
            count = count + 1
            Threading.Thread.Sleep(10) ' give time for the remote system to respond
        Loop
        If count = 100 Then
            ReceivedText(SerialPort1.ReadExisting())
        End If
        If GotCR = False Then Exit Sub
        GotCR = False
        'find where the message has finished 
        TxtReply = Mid(rtbReceived.Text, InStrRev(rtbReceived.Text, "=") + 1, Len(rtbReceived.Text) - InStrRev(rtbReceived.Text, "=") - 1)
        Exit Sub
errhandler:
        TxtReply = ""
    End Sub

    ''' <summary>
    ''' Waits with 20 ms pauses, up to about two seconds, because the reply spans several labelled
    ''' parts.
    ''' </summary>
    Private Sub GetReplyTXT2()
        Dim count As Integer = 0
        'wait for the reply response
        TxtReply = ""

        Do While GotCR = False And count < 100
            Application.DoEvents()
            count = count + 1
            Threading.Thread.Sleep(20) ' give time for the remote system to respond
        Loop
        If count = 100 Then
            ReceivedText(SerialPort1.ReadExisting())
        End If
        If GotCR = False Then Exit Sub
        GotCR = False
        ' Lets chunks already queued behind the first CR reach the window before it is parsed. The
        ' length passed below is larger than the text left after "Server =", so Mid returns
        ' everything to the end.
        Application.DoEvents()
        'find where the message has finished 
        TxtReply = Mid(rtbReceived.Text, InStrRev(rtbReceived.Text, "Server =") + 8, Len(rtbReceived.Text) - InStrRev(rtbReceived.Text, "Server =") + 8)
    End Sub

    Private Sub btnSav_Click(sender As Object, e As EventArgs) Handles btnSav.Click
        Dim SaveFileDialog1 As New SaveFileDialog()
        Dim str As String

        SaveFileDialog1.Filter = "cfg files (*.cfg)|*.cfg|txt files (*.txt)|*.txt|All files (*.*)|*.*"
        ' The default name is the serial number, a dash and today as yyMMdd.
        SaveFileDialog1.FileName = txtSN.Text & "-" & Format(Today, "yyMMdd")
        SaveFileDialog1.FilterIndex = 1
        SaveFileDialog1.RestoreDirectory = True

        If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            ' OpenFile returns the stream chosen in the dialog, and Using disposes the writer even
            ' if a WriteLine fails.
            Using objStreamWriter As New StreamWriter(SaveFileDialog1.OpenFile())

                If (Not objStreamWriter Is Nothing) Then
                    objStreamWriter.WriteLine("SN=" & txtSN.Text)
                    objStreamWriter.WriteLine("Desc=" & mtbDescription.Text)
                    objStreamWriter.WriteLine("Pin=" & mtbPin.Text)
                    objStreamWriter.WriteLine("SMS1=" & mtbSMS1.Text)
                    objStreamWriter.WriteLine("SMS2=" & mtbSMS2.Text)
                    objStreamWriter.WriteLine("SMS3=" & mtbSMS3.Text)
                    objStreamWriter.WriteLine("SMSmess=" & mtbSMSmess.Text)
                    objStreamWriter.WriteLine("Rev=" & lblRev.Text)
                    objStreamWriter.WriteLine("GPSAqu=" & nudGPSaqu.Value)
                    objStreamWriter.WriteLine("ProxRty=" & nudProxRty.Value)
                    objStreamWriter.WriteLine("Cal=" & lblCal.Text)
                    objStreamWriter.WriteLine("Touch=" & nudTouch.Value)
                    objStreamWriter.WriteLine("Release=" & nudRelease.Value)
                    objStreamWriter.WriteLine("APN=" & cmbAPN.Text)
                    objStreamWriter.WriteLine("Server=" & mtbFTPserver.Text)
                    objStreamWriter.WriteLine("Folder=" & mtbFTPdir.Text)
                    objStreamWriter.WriteLine("User=" & mtbUser.Text)
                    objStreamWriter.WriteLine("Pass=" & mtbPass.Text)
                    objStreamWriter.WriteLine("FTPint=" & nudFTPint.Value)
                    objStreamWriter.WriteLine("FTPoff=" & nudFTPoff.Value)
                    objStreamWriter.WriteLine("TimeZone=" & nudTimeZone.Value)
                    objStreamWriter.WriteLine("LogInt=" & nudLogInt.Value)
                    objStreamWriter.WriteLine("Pressure Sample=" & nudPressTime.Value)
                    ' These boxes write Text, the value as shown. On Mono, text set in them from
                    ' code is also copied to Value by the constructor's handlers.
                    objStreamWriter.WriteLine("Pressure FSV=" & nudPressFSV.Text)
                    objStreamWriter.WriteLine("Pressure Alm=" & nudPressAlm.Text)
                    objStreamWriter.WriteLine("Pressure Dwell=" & nudPressDwell.Text)
                    objStreamWriter.WriteLine("Pressure zCal=" & lblPressZcal.Text)
                    objStreamWriter.WriteLine("Pressure Span=" & lblPressSpan.Text)
                    objStreamWriter.WriteLine("Analogue Ref=" & nudAnaRef.Text)
                    objStreamWriter.WriteLine("Analogue Units=" & mtbAnaUnits.Text)
                    objStreamWriter.WriteLine("Alarm Resend=" & nudAlarmResend.Text)
                    ' Some keys have a space before '=', such as "SMTP =", "Samples Interval ="
                    ' and "Option States =". A reader must match them exactly.
                    objStreamWriter.WriteLine("SMTP =" & cmbSMTP.Text)
                    objStreamWriter.WriteLine("SMTP User=" & mtbEmailUser.Text)
                    objStreamWriter.WriteLine("SMTP Pass=" & mtbEmailPass.Text)
                    objStreamWriter.WriteLine("Email Sender=" & mtbSender.Text)
                    objStreamWriter.WriteLine("Email Recipient 1=" & mtbRec1.Text)
                    objStreamWriter.WriteLine("Email Recipient 2=" & mtbRec2.Text)
                    objStreamWriter.WriteLine("Email Recipient 3=" & mtbRec3.Text)
                    objStreamWriter.WriteLine("Samples Interval =" & nudAtoDsamp.Text)
                    ' The same serial-number rules as btnConnect decide which extra sections are
                    ' written.
                    If InStr(txtSN.Text, "S") <> 0 Then
                        objStreamWriter.WriteLine("Sat Survey 1=" & dtpSat1.Value)
                        objStreamWriter.WriteLine("Sat Survey 2=" & dtpSat2.Value)
                        objStreamWriter.WriteLine("Sat Survey Rate=" & nudSatSurRate.Value)
                        objStreamWriter.WriteLine("Sat Survey Duration=" & nudSatSurDur.Value)
                    End If
                    If Mid(txtSN.Text, 1, 1) = "R" Or Mid(txtSN.Text, 1, 1) = "T" Then
                        objStreamWriter.WriteLine("Sample Time=" & nudSampTime2.Value)
                        objStreamWriter.WriteLine("RTU FSV=" & nudSpanCal2.Text)
                        objStreamWriter.WriteLine("RTU zCal=" & lblZCal2.Text)
                        objStreamWriter.WriteLine("RTU Span=" & lblSCal2.Text)
                        ' Packs the four selections into 4-bit nibbles, with channel 1 lowest. Indexes
                        ' 1, 2, 3, 4 give 1 + 32 + 768 + 16384 = 17185 = &H4321. Each index must be 0
                        ' to 15 to stay inside its own nibble; no selection (-1) is saved as 0, "None".
                        str = Hex(CUInt(Math.Max(cmbLog1.SelectedIndex, 0) + Math.Max(cmbLog2.SelectedIndex, 0) * 16 + Math.Max(cmbLog3.SelectedIndex, 0) * 256 + Math.Max(cmbLog4.SelectedIndex, 0) * 4096))
                        ' Pads to eight hex digits, so "4321" becomes "00004321"; the same text is
                        ' shown in lblRTUch.
                        str = Strings.Right("00000000" & str, 8)
                        lblRTUch.Text = str
                        objStreamWriter.WriteLine("RTU channel=" & lblRTUch.Text)
                    End If
                    objStreamWriter.WriteLine("Option States =" & GetStates())
                    objStreamWriter.Close()
                End If
            End Using
        End If
    End Sub

End Class
