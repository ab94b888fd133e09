' Downloads logger data and directory listings from an FTP server, lets the user pick CSV files in
' a tree, plots two channels per file with ZedGraph, and loads a key=value configuration file into
' the form's controls. The FTP routines share the form-level DataDownload string. FTPDownloadFile
' fills it from the file named in txtFTPfilename and CreateGraph parses it, so
' btnGraphSelected_Click sets the name, downloads and then graphs, in that order, for each chosen
' file. Tree selection is held as node background colour, with LightBlue marking a chosen file.
' Option checkboxes travel as one hex bitmask in which a set bit mostly means the option is off.
Imports ZedGraph
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports System.Net
Imports System.Math
Imports System.IO
Imports System.Diagnostics
Imports System.IO.Ports

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Parses DataDownload as lines whose first comma follows a 19-character timestamp: day, month,
    ''' four-digit year, hours, minutes and seconds, with one separator character between fields. It
    ''' then adds Ch1 and Ch2 curves to the existing pane. Curves are added, not replaced, so
    ''' repeated calls draw several files on one graph.
    ''' </summary>
    Private Sub CreateGraph(zgc As ZedGraphControl)
        Dim myPane As GraphPane = zgc.GraphPane
        Try
            myPane.XAxis.Title.Text = "Date / Time"
            myPane.XAxis.Type = AxisType.Date
            myPane.XAxis.MajorGrid.IsVisible = True
            myPane.YAxis.MajorGrid.IsVisible = True
            Dim Year, Month, Day, Hours, Minutes, Seconds As Integer
            ' list1 takes the first value of each record and list2 the second, both against the
            ' same X value.
            Dim list1 As New PointPairList()
            Dim list2 As New PointPairList()
            Dim data1, data2, HourMin As Double
            HourMin = 0.0
            ' Fewer than 32 characters cannot hold a full record (19 timestamp characters, the
            ' comma and two 5-character values with a separator). In that case nothing is plotted
            ' and the status bar is left as it is.
            If Len(DataDownload) > 31 Then
                For z As Integer = 1 To (Len(DataDownload) - 1)
                    ' Offsets are counted back from the comma: day at -19, month -16, year -13,
                    ' hours -8, minutes -5 and seconds -2; the values follow at +1 and +7. A comma
                    ' within the first 19 characters gives Mid a start below 1, which throws and
                    ' ends the parse in the handler.
                    If Mid(DataDownload, z, 1) = "," Then
                        data1 = Val(Mid(DataDownload, z + 1, 5))
                        Day = Val(Mid(DataDownload, z - 19, 2))
                        Month = Val(Mid(DataDownload, z - 16, 2))
                        Year = Val(Mid(DataDownload, z - 13, 4))
                        Hours = Val(Mid(DataDownload, z - 8, 2))
                        Minutes = Val(Mid(DataDownload, z - 5, 2))
                        Seconds = Val(Mid(DataDownload, z - 2, 2))
                        data2 = Val(Mid(DataDownload, z + 7, 5))
                        ' Rows with a year outside 2000 to 2099, or with an oversized month or
                        ' day, are skipped. The X value is an XDate day number stored as a Double.
                        If Year > 1999 And Year < 2100 And Month < 13 And Day < 32 Then
                            HourMin = New ZedGraph.XDate(Year, Month, Day, Hours, Minutes, Seconds)
                            list1.Add(HourMin, data1)
                            list2.Add(HourMin, data2)
                        End If
                        ' Advancing z to the carriage return means only the first comma of each
                        ' line starts a record; the For loop's Next then steps past the carriage
                        ' return.
                        Do Until (Mid(DataDownload, z, 1) = vbCr) Or (z > Len(DataDownload))
                            z = z + 1
                        Loop
                    End If
                Next
                ' Only the checked channels are drawn, with size-2 symbols and hidden legend
                ' labels, though both lists are always built.
                If chkCh1.Checked Then
                    Dim myCurve As LineItem = myPane.AddCurve("Ch1", list1, Color.Blue, SymbolType.Circle)
                    myCurve.Symbol.Fill = New Fill(Color.Blue)
                    myCurve.Symbol.Size = 2
                    myCurve.Label.IsVisible = False
                End If

                If chkCh2.Checked Then
                    Dim myCurve2 As LineItem = myPane.AddCurve("Ch2", list2, Color.Red, SymbolType.Circle)
                    myCurve2.Symbol.Fill = New Fill(Color.Red)
                    myCurve2.Symbol.Size = 2
                    myCurve2.Label.IsVisible = False
                End If
                myPane.Chart.Fill = New Fill(Color.White, Color.LightGoldenrodYellow, 45.0F)
                myPane.Fill = New Fill(Color.White, Color.FromArgb(220, 220, 255), 45.0F)
                myPane.Legend.FontSpec.Size = 6

                ' AxisChange rescales the axes to the new points before Refresh repaints.
                zgc.AxisChange()
                zgc.Refresh()
                tspStatus.Visible = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            tspStatus.Visible = False
        End Try
    End Sub

    ''' <summary>
    ''' Downloads the file named by mtbFTPdir and txtFTPfilename into DataDownload, turning each
    ''' byte into one character so that character positions in CreateGraph match byte offsets.
    ''' DataDownload is emptied first; after an error it holds only what was read before the
    ''' failure.
    ''' </summary>
    Private Sub FTPDownloadFile()
        Dim buffer(525000) As Byte
        Dim readCount As Integer
        Dim FullCount As Integer
        DataDownload = ""
        Try
            Dim z As Integer
            Dim FTPserver As String
            ' The literal text Default in the server box selects a built-in host name instead of
            ' the typed one.
            If mtbFTPserver.Text = "Default" Then
                FTPserver = "logger-ftp.example"
            Else
                FTPserver = mtbFTPserver.Text
            End If
            Dim request = DirectCast(FtpWebRequest.Create("ftp://" & FTPserver & "/" & mtbFTPdir.Text & "/" & txtFTPfilename.Text), FtpWebRequest)
            request.Credentials = New System.Net.NetworkCredential(mtbUser.Text, mtbPass.Text)
            request.Method = WebRequestMethods.Ftp.DownloadFile
            ' The Using block closes the response stream even when a read throws.
            Using responseStream As Stream = request.GetResponse.GetResponseStream()
                readCount = 1
                ' Read returns 0 only at the end of the stream, which ends the loop; readCount
                ' starts at 1 just to enter it. Each chunk is up to 525000 bytes, and the running
                ' total is shown in txtDLD.
                While readCount >= 1
                    readCount = responseStream.Read(buffer, 0, 525000)
                    If readCount > 0 Then
                        For z = 0 To (readCount - 1)
                            DataDownload = DataDownload & Chr(buffer(z))
                        Next
                        FullCount = FullCount + readCount
                        txtDLD.Text = FullCount.ToString & " Bytes Downloaded"
                    End If
                End While
                responseStream.Close()
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnFileTree_Click(sender As Object, e As EventArgs) Handles btnFileTree.Click
        PopulateTreeView()
    End Sub

    ''' <summary>
    ''' Lists the FTP folder and builds a two-level tree: each name containing .csv goes under a
    ''' parent node keyed by its first 8 characters, and Count totals the listed files. Names arrive
    ''' separated by CR LF; LF bytes are dropped and CR ends a name.
    ''' </summary>
    Private Sub PopulateTreeView()
        Dim buffer(525000) As Byte
        Dim readCount As Integer
        Dim FullCount As Integer
        Dim CharArry(32) As Char
        Dim CharCount As Integer
        Dim XChr As Char
        Dim FileLine As String
        Dim Mname As String
        Dim Count As Integer

        Dim myCursor As Cursor
        myCursor = Me.Cursor
        Me.Cursor = Cursors.WaitCursor

        Try
            Dim z As Integer
            Dim FTPserver As String
            If mtbFTPserver.Text = "Default" Then
                FTPserver = "logger-ftp.example"
            Else
                FTPserver = mtbFTPserver.Text
            End If
            Dim request = DirectCast(FtpWebRequest.Create("ftp://" & FTPserver & "/" & mtbFTPdir.Text & "/"), FtpWebRequest)
            request.Credentials = New System.Net.NetworkCredential(mtbUser.Text, mtbPass.Text)
            request.Method = WebRequestMethods.Ftp.ListDirectory
            Using responseStream As Stream = request.GetResponse.GetResponseStream()
                trvFileList.Nodes.Clear()
                trvFileList.BeginUpdate()
                readCount = 1
                While readCount >= 1
                    readCount = responseStream.Read(buffer, 0, 525000)
                    If readCount > 0 Then
                        For z = 0 To (readCount - 1)
                            If (buffer(z) <> 13) And (buffer(z) <> 10) Then
                                XChr = Chr(buffer(z))
                                ' CharArry holds 33 characters. Later characters are counted but
                                ' not stored, so CharCount shows whether the name fitted.
                                If CharCount < 33 Then CharArry(CharCount) = XChr
                                CharCount = CharCount + 1
                            End If
                            If buffer(z) = 13 And CharCount < 33 Then
                                ' The whole 33-slot array becomes the string, so a shorter name
                                ' carries the cleared slots after it. Clearing the array resets
                                ' those slots for the next name.
                                FileLine = New String(CharArry)
                                Mname = Mid(FileLine, 1, 8)
                                Array.Clear(CharArry, 0, 33)
                                CharCount = 0
                                ' IndexOf must be above 0, so a name that begins with .csv is not
                                ' listed. ContainsKey keeps one parent per 8-character prefix; for
                                ' example, ABCDEFGH_1.csv and ABCDEFGH_2.csv both land under
                                ' ABCDEFGH.
                                If FileLine.IndexOf(".csv") > 0 Then
                                    If Not trvFileList.Nodes.ContainsKey(Mname) Then
                                        trvFileList.Nodes.Add(Mname, Mname)
                                    End If
                                    trvFileList.Nodes(Mname).Nodes.Add(FileLine)
                                    Count = Count + 1
                                End If
                            ElseIf buffer(z) = 13 Then
                                ' A name of 33 or more characters is not listed; the next starts afresh.
                                Array.Clear(CharArry, 0, 33)
                                CharCount = 0
                            End If
                        Next
                        FullCount = FullCount + readCount
                        txtDLD.Text = FullCount.ToString & " Bytes Downloaded"
                        btnFileTree.Text = "Get Filelist ( " & Count & " files)"
                        ' DoEvents lets the button text and byte count repaint between chunks
                        ' while the tree is held in BeginUpdate.
                        Application.DoEvents()
                    End If
                End While
                btnFileTree.Text = "Get Filelist ( " & Count & " files)"
                trvFileList.EndUpdate()
                Me.Cursor = myCursor
                responseStream.Close()
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' Restoring the cursor and ending the update here keeps the form usable after a failed
            ' listing.
            Me.Cursor = myCursor
            trvFileList.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' Uses BackColor as the selection state: LightBlue marks a chosen file, and
    ''' btnGraphSelected_Click reads exactly that colour. Clicking a top-level node toggles it and
    ''' all its files; clicking a file toggles that file and shades its parent LightGray.
    ''' </summary>
    Private Sub trvFileList_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles trvFileList.AfterSelect

        Dim z As Integer
        Dim CountZ As Integer = 0
        Try
            If trvFileList.SelectedNode.Level = 0 Then
                If (trvFileList.SelectedNode.BackColor <> Color.LightBlue) Then
                    trvFileList.SelectedNode.BackColor = Color.LightBlue
                    ' At level 0 the selected node's Index is its position in trvFileList.Nodes,
                    ' so this loop walks the node's own children.
                    For z = 0 To trvFileList.Nodes.Item(trvFileList.SelectedNode.Index).Nodes.Count - 1
                        trvFileList.Nodes.Item(trvFileList.SelectedNode.Index).Nodes.Item(z).BackColor = Color.LightBlue
                    Next
                Else
                    trvFileList.SelectedNode.BackColor = Color.White
                    For z = 0 To trvFileList.Nodes.Item(trvFileList.SelectedNode.Index).Nodes.Count - 1
                        trvFileList.Nodes.Item(trvFileList.SelectedNode.Index).Nodes.Item(z).BackColor = Color.White
                    Next
                End If
                ' Clearing the selection lets a second click on the same node raise AfterSelect
                ' again, which makes each click a toggle.
                trvFileList.SelectedNode = Nothing
                trvFileList.Update()
                Exit Sub
            End If
            Dim pNode As TreeNode = trvFileList.SelectedNode
            If pNode.BackColor <> Color.LightBlue Then
                trvFileList.SelectedNode.Parent.BackColor = Color.LightGray
                pNode.BackColor = Color.LightBlue

            Else
                pNode.BackColor = Color.White
                ' After a file is cleared, the parent returns to White only when none of its files
                ' is still LightBlue; otherwise the parent keeps its current colour.
                For z = 0 To trvFileList.SelectedNode.Parent.Nodes.Count - 1
                    If trvFileList.SelectedNode.Parent.Nodes(z).BackColor = Color.LightBlue Then
                        CountZ = CountZ + 1
                    End If
                Next
                If CountZ = 0 Then
                    trvFileList.SelectedNode.Parent.BackColor = Color.White
                End If
            End If
            trvFileList.SelectedNode = Nothing
            trvFileList.Update()
            pNode = Nothing
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Graphs every file node coloured LightBlue onto zg1, one after another. Only second-level
    ''' nodes are counted, so a blue parent with no blue children adds nothing.
    ''' </summary>
    Private Sub btnGraphSelected_Click(sender As Object, e As EventArgs) Handles btnGraphSelected.Click
        tspStatus.Visible = True
        tsslProgress.Visible = True
        Dim ix, cnt, y, z As Integer
        Dim wC As Cursor
        wC = Me.Cursor
        Me.Cursor = Cursors.WaitCursor
        Try
            For y = 0 To trvFileList.Nodes.Count - 1
                For z = 0 To trvFileList.Nodes.Item(y).Nodes.Count - 1
                    If trvFileList.Nodes.Item(y).Nodes.Item(z).BackColor = Color.LightBlue Then cnt = cnt + 1
                Next
            Next
            ' More than 10 files asks for confirmation. Answering No restores the cursor and hides
            ' the progress items before leaving.
            If cnt > 10 Then
                If MsgBox(CStr(cnt) & " files selected, do you want to continue ?", MsgBoxStyle.YesNo, "High File Count") = vbNo Then
                    Me.Cursor = wC
                    tspStatus.Visible = False
                    tsslProgress.Visible = False
                    Exit Sub
                End If
            End If
            For y = 0 To trvFileList.Nodes.Count - 1
                For z = 0 To trvFileList.Nodes.Item(y).Nodes.Count - 1
                    If trvFileList.Nodes.Item(y).Nodes.Item(z).BackColor = Color.LightBlue Then
                        ' FTPDownloadFile reads this text box, so the name must be set before the
                        ' download. CreateGraph must follow the download so that it reads the
                        ' freshly filled DataDownload.
                        txtFTPfilename.Text = trvFileList.Nodes.Item(y).Nodes.Item(z).Text
                        ' Progress is taken before ix is incremented: with 4 files it shows 0, 25,
                        ' 50 and 75, then 100 after the loop. cnt is at least 1 whenever this line
                        ' runs.
                        tspStatus.Value = 100 * (ix / cnt)
                        ' CreateGraph hides tspStatus, so the bar is shown again for each file.
                        tspStatus.Visible = True
                        Application.DoEvents()
                        FTPDownloadFile()
                        CreateGraph(zg1)
                        btnClr.PerformClick()
                        ix = ix + 1
                    End If
                Next
            Next
            Me.tspStatus.Value = 100
            tspStatus.Visible = False
            tsslProgress.Visible = False
            Me.Cursor = wC
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Me.Cursor = wC
            tspStatus.Visible = False
            tsslProgress.Visible = False
        End Try
    End Sub

    ''' <summary>
    ''' Busy-waits on the calling thread until the stopwatch reaches the given number of
    ''' milliseconds, without pumping messages. Zero or a negative value returns after one check.
    ''' </summary>
    Private Sub Delay(ByVal Milliseconds As Integer)
        Dim sw = New Stopwatch
        sw.Start()
        Do
        Loop While sw.ElapsedMilliseconds < Milliseconds
    End Sub

    ''' <summary>
    ''' Reads a chosen file into DataGroup as lines joined by vbCr, then copies each key's value
    ''' into its control. The assignments run in order, so a value a control rejects (a number out
    ''' of range, a non-date, a non-digit) raises an exception that skips every later field and
    ''' SetStates.
    ''' </summary>
    Private Sub btnLoadConfig_Click(sender As Object, e As EventArgs) Handles btnLoadConfig.Click
        Dim y As Byte
        Dim fileReader As String
        Dim loadFile As New OpenFileDialog()
        Dim DataGroup As String = ""
        Try
            loadFile.Filter = "cfg files (*.cfg)|*.cfg|txt files (*.txt)|*.txt|All files (*.*)|*.*"
            loadFile.FilterIndex = 1
            loadFile.RestoreDirectory = True
            If loadFile.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Using sr As New StreamReader(loadFile.OpenFile())
                    Do

                        fileReader = sr.ReadLine()
                        ' Every line, including the final Nothing, is followed by vbCr, so
                        ' FindValue always finds a line end after any key.
                        DataGroup = DataGroup & fileReader & vbCr
                        If fileReader IsNot Nothing Then
                            ' Lines containing Pass= are kept in DataGroup but are not echoed to
                            ' the console.
                            If InStr(fileReader, "Pass=") = 0 Then
                                Console.WriteLine(fileReader)
                            End If
                        End If
                    Loop Until fileReader Is Nothing
                End Using
            Else
                Exit Sub
            End If
            txtSN.Text = FindValue(DataGroup, "SN=")
            mtbDescription.Text = FindValue(DataGroup, "Desc=")
            mtbPin.Text = FindValue(DataGroup, "Pin=")
            mtbSMS1.Text = FindValue(DataGroup, "SMS1=")
            mtbSMS2.Text = FindValue(DataGroup, "SMS2=")
            mtbSMS3.Text = FindValue(DataGroup, "SMS3=")
            mtbSMSmess.Text = FindValue(DataGroup, "SMSmess=")
            lblRev.Text = FindValue(DataGroup, "Rev=")
            ' Numeric controls receive the string from FindValue through implicit conversion; a
            ' missing key gives 0.
            nudGPSaqu.Value = FindValue(DataGroup, "GPSAqu=")
            nudProxRty.Value = FindValue(DataGroup, "ProxRty=")
            lblCal.Text = FindValue(DataGroup, "Cal=")
            nudTouch.Value = FindValue(DataGroup, "Touch=")
            nudRelease.Value = FindValue(DataGroup, "Release=")
            cmbAPN.Text = FindValue(DataGroup, "APN=")
            mtbFTPserver.Text = FindValue(DataGroup, "Server=")
            mtbFTPdir.Text = FindValue(DataGroup, "Folder=")
            mtbUser.Text = FindValue(DataGroup, "User=")
            mtbPass.Text = FindValue(DataGroup, "Pass=")
            nudFTPint.Value = FindValue(DataGroup, "FTPint=")
            nudFTPoff.Value = FindValue(DataGroup, "FTPoff=")
            nudTimeZone.Value = FindValue(DataGroup, "TimeZone=")
            nudLogInt.Value = FindValue(DataGroup, "LogInt=")
            nudPressTime.Value = FindValue(DataGroup, "Pressure Sample=")
            nudPressFSV.Text = FindValue(DataGroup, "Pressure FSV=")
            nudPressAlm.Text = FindValue(DataGroup, "Pressure Alm=")
            nudPressDwell.Text = FindValue(DataGroup, "Pressure Dwell=")
            lblPressZcal.Text = FindValue(DataGroup, "Pressure zCal=")
            lblPressSpan.Text = FindValue(DataGroup, "Pressure Span=")
            lblPressZcal.Text = FindValue(DataGroup, "Pressure zCal=")
            lblPressSpan.Text = FindValue(DataGroup, "Pressure Span=")
            nudAnaRef.Text = FindValue(DataGroup, "Analogue Ref=")
            mtbAnaUnits.Text = FindValue(DataGroup, "Analogue Units=")
            nudAlarmResend.Text = FindValue(DataGroup, "Alarm Resend=")
            cmbSMTP.Text = FindValue(DataGroup, "SMTP =")
            mtbEmailUser.Text = FindValue(DataGroup, "SMTP User=")
            mtbEmailPass.Text = FindValue(DataGroup, "SMTP Pass=")
            mtbSender.Text = FindValue(DataGroup, "Email Sender=")
            mtbRec1.Text = FindValue(DataGroup, "Email Recipient 1=")
            mtbRec2.Text = FindValue(DataGroup, "Email Recipient 2=")
            mtbRec3.Text = FindValue(DataGroup, "Email Recipient 3=")
            mtbRec3.Text = FindValue(DataGroup, "Email Recipient 3=")
            nudAtoDsamp.Text = FindValue(DataGroup, "Samples Interval =")
            ' An S anywhere in the serial, not only as the first character, loads the satellite
            ' survey fields.
            If InStr(txtSN.Text, "S") <> 0 Then ' this is a satellite device
                dtpSat1.Value = FindValue(DataGroup, "Sat Survey 1=")
                dtpSat2.Value = FindValue(DataGroup, "Sat Survey 2=")
                nudSatSurRate.Value = FindValue(DataGroup, "Sat Survey Rate=")
                nudSatSurDur.Value = FindValue(DataGroup, "Sat Survey Duration=")
            End If
            ' A serial starting with R or T adds the RTU tab once and loads its fields.
            If Mid(txtSN.Text, 1, 1) = "R" Or Mid(txtSN.Text, 1, 1) = "T" Then
                If TabControl1.TabPages.Contains(TabRTU) = False Then
                    TabControl1.TabPages.Add(TabRTU)
                End If
                nudSampTime2.Value = FindValue(DataGroup, "Sample Time=")
                nudSpanCal2.Text = FindValue(DataGroup, "RTU FSV=")
                lblZCal2.Text = FindValue(DataGroup, "RTU zCal=")
                lblSCal2.Text = FindValue(DataGroup, "RTU Span=")
                lblRTUch.Text = FindValue(DataGroup, "RTU channel=")

                ' Characters 8, 7, 6 and 5 of the channel text, read right to left, become the
                ' indices of cmbLog1 to cmbLog4. For 00000312, cmbLog1 gets 2, cmbLog2 gets 1,
                ' cmbLog3 gets 3 and cmbLog4 gets 0.
                y = Mid(lblRTUch.Text, 8, 1)
                cmbLog1.SelectedIndex = y
                y = Mid(lblRTUch.Text, 7, 1)
                cmbLog2.SelectedIndex = y
                y = Mid(lblRTUch.Text, 6, 1)
                cmbLog3.SelectedIndex = y
                y = Mid(lblRTUch.Text, 5, 1)
                cmbLog4.SelectedIndex = y

            End If

            ' Runs last, so the option checkboxes change only when every earlier field has loaded.
            SetStates(FindValue(DataGroup, "Option States ="))
        Catch Ex As Exception
            MessageBox.Show("The file could not be read:" & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the text between the first = after the first occurrence of SearchString and the next
    ''' vbCr. For SN=X12 followed by vbCr, the substring starts at SN=, EndOfLine is 7 and = is at
    ''' 3, so Mid(SubString, 4, 3) gives X12. The key is matched as a plain substring anywhere in
    ''' the text, so the first occurrence wins.
    ''' </summary>
    Private Function FindValue(FullString As String, SearchString As String) As String
        Dim SubString As String
        Dim EndOfLine As Integer
        Try
            SubString = Mid(FullString, InStr(FullString, SearchString))
            EndOfLine = InStr(SubString, vbCr, CompareMethod.Text)
            SubString = Mid(SubString, InStr(SubString, "=", CompareMethod.Text) + 1, EndOfLine - InStr(SubString, "=", CompareMethod.Text) - 1)
            FindValue = SubString
        Catch ex As Exception
            ' A missing key makes InStr return 0, Mid then throws on a start of 0, and the
            ' function returns 0, which becomes the string "0".
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Builds the options word active-low: starting from all 32 bits set, each checked option
    ''' clears its bit. chkStateHigh and chkStateLow clear their bits when unchecked, and rbCh2
    ''' clears 0x800000. Bit 0x4 and the bits from 0x4000000 upward are never cleared, so the result
    ''' is always 8 hex digits. With only chkProxEnable, chkState, chkStateHigh and chkStateLow
    ''' checked and rbCh1 chosen, the result is FFFFFFFC.
    ''' </summary>
    Private Function GetStates() As String
        Dim States As UInt32 = UInt32.MaxValue
        If chkProxEnable.Checked Then States -= &H1UI
        If chkState.Checked Then States -= &H2UI
        If chkPressAlarmSMS.Checked Then States -= &H8UI
        If chkLowAlarm.Checked Then States -= &H10UI
        If chkHighAlarm.Checked Then States -= &H20UI
        If chkAlarmEmail.Checked Then States -= &H40UI
        If chkSNTP.Checked Then States -= &H80UI
        If chkVolume.Checked Then States -= &H100UI
        If chkEmailLog.Checked Then States -= &H200UI
        If chkTotal.Checked Then States -= &H400UI
        If chkSleep.Checked Then States -= &H800UI
        If chkDiagLED.Checked Then States -= &H1000UI
        If chkFlood.Checked Then States -= &H2000UI
        If chkProxDiag.Checked Then States -= &H4000UI
        If chkSingEnd.Checked Then States -= &H8000UI
        If chkAlarmMins.Checked Then States -= &H10000UI
        If Not chkStateHigh.Checked Then States -= &H20000UI
        If Not chkStateLow.Checked Then States -= &H40000UI
        If chkSatellite.Checked Then States -= &H80000UI
        If chk4G.Checked Then States -= &H100000UI
        If chkFTPS.Checked Then States -= &H200000UI
        If chkAC.Checked Then States -= &H400000UI
        If rbCh2.Checked Then States -= &H800000UI
        If chkRTUAC.Checked Then States -= &H1000000UI
        If chk3Genable.Checked Then States -= &H2000000UI
        ' Hex gives uppercase digits without leading zeros, the form SetStates parses.
        GetStates = Hex(States)
    End Function

    ''' <summary>
    ''' Reverses GetStates: a clear bit checks its box. The exceptions are 0x20000 and 0x40000,
    ''' where a set bit checks chkStateHigh and chkStateLow, and 0x800000, where a set bit selects
    ''' rbCh1 and a clear bit selects rbCh2. The "0" that FindValue gives for a missing key checks
    ''' every active-low option and clears both state boxes.
    ''' </summary>
    Private Sub SetStates(HexValue As String)
        Try
            ' An empty string, non-hex text or more than 8 significant hex digits throws here,
            ' before any control changes, so only the message is shown.
            Dim States As UInt32 = Convert.ToUInt32(HexValue, 16)
            If (1 And States) = 1 Then
                chkProxEnable.Checked = False
            Else
                chkProxEnable.Checked = True
            End If
            If (2 And States) = 2 Then
                chkState.Checked = False
            Else
                ' Only this branch writes lblCh1; a set bit leaves its text as it was.
                chkState.Checked = True
                lblCh1.Text = "Channel 1   State"
            End If
            If (8 And States) = 8 Then
                chkPressAlarmSMS.Checked = False
            Else
                chkPressAlarmSMS.Checked = True
            End If
            If (16 And States) = 16 Then
                chkLowAlarm.Checked = False
            Else
                chkLowAlarm.Checked = True
            End If
            If (32 And States) = 32 Then
                chkHighAlarm.Checked = False
            Else
                chkHighAlarm.Checked = True
            End If
            If (64 And States) = 64 Then
                chkAlarmEmail.Checked = False
            Else
                chkAlarmEmail.Checked = True
            End If
            If (128 And States) = 128 Then
                chkSNTP.Checked = False
            Else
                chkSNTP.Checked = True
            End If
            If (256 And States) = 256 Then
                chkVolume.Checked = False
            Else
                chkVolume.Checked = True
            End If
            If (512 And States) = 512 Then
                chkEmailLog.Checked = False
            Else
                chkEmailLog.Checked = True
            End If
            If (1024 And States) = 1024 Then
                chkTotal.Checked = False
            Else
                chkTotal.Checked = True
            End If
            If (2048 And States) = 2048 Then
                chkSleep.Checked = False
            Else
                chkSleep.Checked = True
            End If
            If (4096 And States) = 4096 Then
                chkDiagLED.Checked = False
            Else
                chkDiagLED.Checked = True
            End If
            If (8192 And States) = 8192 Then
                chkFlood.Checked = False
            Else
                chkFlood.Checked = True
            End If
            If (16384 And States) = 16384 Then
                chkProxDiag.Checked = False
            Else
                chkProxDiag.Checked = True
            End If
            If (32768 And States) = 32768 Then
                chkSingEnd.Checked = False
            Else
                chkSingEnd.Checked = True
            End If
            If (65536 And States) = 65536 Then
                chkAlarmMins.Checked = False
            Else
                chkAlarmMins.Checked = True
            End If
            If (131072 And States) = 131072 Then
                chkStateHigh.Checked = True
            Else
                chkStateHigh.Checked = False
            End If
            If (262144 And States) = 262144 Then
                chkStateLow.Checked = True
            Else
                chkStateLow.Checked = False
            End If
            If (524288 And States) = 524288 Then
                chkSatellite.Checked = False
            Else
                chkSatellite.Checked = True
            End If
            If (1048576 And States) = 1048576 Then
                chk4G.Checked = False
            Else
                chk4G.Checked = True
            End If
            If (2097152 And States) = 2097152 Then
                chkFTPS.Checked = False
            Else
                chkFTPS.Checked = True
            End If
            If (4194304 And States) = 4194304 Then
                chkAC.Checked = False
            Else
                chkAC.Checked = True
            End If
            If (8388608 And States) = 8388608 Then
                rbCh1.Checked = True
            Else
                rbCh2.Checked = True
            End If
            If (16777216 And States) = 16777216 Then
                chkRTUAC.Checked = False
            Else
                chkRTUAC.Checked = True
            End If
            If (33554432 And States) = 33554432 Then
                chk3Genable.Checked = False
            Else
                chk3Genable.Checked = True
            End If
        Catch ex As Exception
            MsgBox("Options not updated!")
        End Try
    End Sub

End Class
