Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeInputProxFtpLayout()
        '
        'TabInput
        '
        Me.TabInput.Controls.Add(Me.lblCh1)
        Me.TabInput.Controls.Add(Me.btnAlarmResend)
        Me.TabInput.Controls.Add(Me.chkAlarmEmail)
        Me.TabInput.Controls.Add(Me.Label19)
        Me.TabInput.Controls.Add(Me.lblAlarmUnit)
        Me.TabInput.Controls.Add(Me.mtbAnaUnits)
        Me.TabInput.Controls.Add(Me.chkLowAlarm)
        Me.TabInput.Controls.Add(Me.chkState)
        Me.TabInput.Controls.Add(Me.nudPressDwell)
        Me.TabInput.Controls.Add(Me.Label21)
        Me.TabInput.Controls.Add(Me.btnPressDwell)
        Me.TabInput.Controls.Add(Me.btnAnaUnits)
        Me.TabInput.Controls.Add(Me.btnPressDwellQ)
        Me.TabInput.Controls.Add(Me.nudAnaRef)
        Me.TabInput.Controls.Add(Me.Label14)
        Me.TabInput.Controls.Add(Me.Label16)
        Me.TabInput.Controls.Add(Me.btnPressTime)
        Me.TabInput.Controls.Add(Me.btnAnaRefQ)
        Me.TabInput.Controls.Add(Me.Label12)
        Me.TabInput.Controls.Add(Me.btnAnaRef)
        Me.TabInput.Controls.Add(Me.btnPressTimeQ)
        Me.TabInput.Controls.Add(Me.nudPressAlm)
        Me.TabInput.Controls.Add(Me.lblPressTime)
        Me.TabInput.Controls.Add(Me.btnPressAlmQ)
        Me.TabInput.Controls.Add(Me.btnPressZcal)
        Me.TabInput.Controls.Add(Me.btnPressAlm)
        Me.TabInput.Controls.Add(Me.btnPressSpan)
        Me.TabInput.Controls.Add(Me.Label13)
        Me.TabInput.Controls.Add(Me.btnPressZcalQ)
        Me.TabInput.Controls.Add(Me.btnPressSpanQ)
        Me.TabInput.Controls.Add(Me.btnPressFSVQ)
        Me.TabInput.Controls.Add(Me.nudPressTime)
        Me.TabInput.Controls.Add(Me.btnPressFSV)
        Me.TabInput.Controls.Add(Me.lblPressZcal)
        Me.TabInput.Controls.Add(Me.lblPressSpan)
        Me.TabInput.Controls.Add(Me.TextBox2)
        Me.TabInput.Controls.Add(Me.TextBox3)
        Me.TabInput.Controls.Add(Me.TextBox4)
        Me.TabInput.Location = New System.Drawing.Point(4, 22)
        Me.TabInput.Margin = New System.Windows.Forms.Padding(2)
        Me.TabInput.Name = "TabInput"
        Me.TabInput.Padding = New System.Windows.Forms.Padding(2)
        Me.TabInput.Size = New System.Drawing.Size(602, 274)
        Me.TabInput.TabIndex = 6
        Me.TabInput.Text = "Inputs"
        '
        'lblTest1
        '
        Me.lblTest1.AutoSize = True
        Me.lblTest1.Location = New System.Drawing.Point(108, 245)
        Me.lblTest1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTest1.Name = "lblTest1"
        Me.lblTest1.Size = New System.Drawing.Size(25, 13)
        Me.lblTest1.TabIndex = 112
        Me.lblTest1.Text = "000"
        '
        'btnTest1
        '
        Me.btnTest1.Location = New System.Drawing.Point(19, 238)
        Me.btnTest1.Margin = New System.Windows.Forms.Padding(2)
        Me.btnTest1.Name = "btnTest1"
        Me.btnTest1.Size = New System.Drawing.Size(85, 27)
        Me.btnTest1.TabIndex = 111
        Me.btnTest1.Text = "Test AD"
        Me.ToolTip1.SetToolTip(Me.btnTest1, "Query input")
        Me.btnTest1.UseVisualStyleBackColor = True
        '
        'btnZdown
        '
        Me.btnZdown.Enabled = False
        Me.btnZdown.Location = New System.Drawing.Point(161, 176)
        Me.btnZdown.Name = "btnZdown"
        Me.btnZdown.Size = New System.Drawing.Size(20, 27)
        Me.btnZdown.TabIndex = 89
        Me.btnZdown.Text = "▼"
        Me.ToolTip1.SetToolTip(Me.btnZdown, "-")
        Me.btnZdown.UseVisualStyleBackColor = True
        '
        'btnZup
        '
        Me.btnZup.Enabled = False
        Me.btnZup.Location = New System.Drawing.Point(142, 176)
        Me.btnZup.Name = "btnZup"
        Me.btnZup.Size = New System.Drawing.Size(20, 27)
        Me.btnZup.TabIndex = 88
        Me.btnZup.Text = "▲"
        Me.ToolTip1.SetToolTip(Me.btnZup, "+")
        Me.btnZup.UseVisualStyleBackColor = True
        '
        'chkAlarmMins
        '
        Me.chkAlarmMins.AutoSize = True
        Me.chkAlarmMins.Location = New System.Drawing.Point(374, 206)
        Me.chkAlarmMins.Name = "chkAlarmMins"
        Me.chkAlarmMins.Size = New System.Drawing.Size(69, 17)
        Me.chkAlarmMins.TabIndex = 87
        Me.chkAlarmMins.Text = "Mins/Hrs"
        Me.chkAlarmMins.UseVisualStyleBackColor = True
        '
        'chkStateLow
        '
        Me.chkStateLow.AutoSize = True
        Me.chkStateLow.Location = New System.Drawing.Point(423, 69)
        Me.chkStateLow.Name = "chkStateLow"
        Me.chkStateLow.Size = New System.Drawing.Size(46, 17)
        Me.chkStateLow.TabIndex = 86
        Me.chkStateLow.Text = "Low"
        Me.chkStateLow.UseVisualStyleBackColor = True
        '
        'chkStateHigh
        '
        Me.chkStateHigh.AutoSize = True
        Me.chkStateHigh.Location = New System.Drawing.Point(374, 69)
        Me.chkStateHigh.Name = "chkStateHigh"
        Me.chkStateHigh.Size = New System.Drawing.Size(48, 17)
        Me.chkStateHigh.TabIndex = 85
        Me.chkStateHigh.Text = "High"
        Me.chkStateHigh.UseVisualStyleBackColor = True
        '
        'nudPressFSV
        '
        Me.nudPressFSV.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudPressFSV.Location = New System.Drawing.Point(108, 150)
        Me.nudPressFSV.Margin = New System.Windows.Forms.Padding(2)
        Me.nudPressFSV.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudPressFSV.Minimum = New Decimal(New Integer() {9999, 0, 0, -2147483648})
        Me.nudPressFSV.Name = "nudPressFSV"
        Me.nudPressFSV.Size = New System.Drawing.Size(46, 20)
        Me.nudPressFSV.TabIndex = 58
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(275, 127)
        Me.Label23.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(38, 13)
        Me.Label23.TabIndex = 81
        Me.Label23.Text = "Alarms"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(275, 4)
        Me.Label22.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(36, 13)
        Me.Label22.TabIndex = 80
        Me.Label22.Text = "Digital"
        '
        'lblIPC
        '
        Me.lblIPC.AutoSize = True
        Me.lblIPC.Location = New System.Drawing.Point(33, 4)
        Me.lblIPC.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblIPC.Name = "lblIPC"
        Me.lblIPC.Size = New System.Drawing.Size(52, 13)
        Me.lblIPC.TabIndex = 79
        Me.lblIPC.Text = "Analogue"
        '
        'nudAlarmResend
        '
        Me.nudAlarmResend.Location = New System.Drawing.Point(364, 181)
        Me.nudAlarmResend.Margin = New System.Windows.Forms.Padding(2)
        Me.nudAlarmResend.Name = "nudAlarmResend"
        Me.nudAlarmResend.ReadOnly = True
        Me.nudAlarmResend.Size = New System.Drawing.Size(35, 20)
        Me.nudAlarmResend.TabIndex = 71
        '
        'chkPressAlarmSMS
        '
        Me.chkPressAlarmSMS.AutoSize = True
        Me.chkPressAlarmSMS.Location = New System.Drawing.Point(275, 233)
        Me.chkPressAlarmSMS.Margin = New System.Windows.Forms.Padding(2)
        Me.chkPressAlarmSMS.Name = "chkPressAlarmSMS"
        Me.chkPressAlarmSMS.Size = New System.Drawing.Size(49, 17)
        Me.chkPressAlarmSMS.TabIndex = 50
        Me.chkPressAlarmSMS.Text = "SMS"
        Me.ToolTip1.SetToolTip(Me.chkPressAlarmSMS, "Send alarms via SMS")
        Me.chkPressAlarmSMS.UseVisualStyleBackColor = True
        '
        'lblCh2
        '
        Me.lblCh2.AutoSize = True
        Me.lblCh2.Location = New System.Drawing.Point(294, 95)
        Me.lblCh2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblCh2.Name = "lblCh2"
        Me.lblCh2.Size = New System.Drawing.Size(90, 13)
        Me.lblCh2.TabIndex = 3
        Me.lblCh2.Text = "Channel 2   Pulse"
        Me.ToolTip1.SetToolTip(Me.lblCh2, "Analogue must be 0ms to use Ch2 Pulse")
        '
        'btnAlarmResendQ
        '
        Me.btnAlarmResendQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlarmResendQ.Location = New System.Drawing.Point(430, 178)
        Me.btnAlarmResendQ.Margin = New System.Windows.Forms.Padding(2)
        Me.btnAlarmResendQ.Name = "btnAlarmResendQ"
        Me.btnAlarmResendQ.Size = New System.Drawing.Size(24, 23)
        Me.btnAlarmResendQ.TabIndex = 69
        Me.btnAlarmResendQ.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnAlarmResendQ, "Get value from logger")
        Me.btnAlarmResendQ.UseVisualStyleBackColor = True
        '
        'btnAnaUnitsQ
        '
        Me.btnAnaUnitsQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnaUnitsQ.Location = New System.Drawing.Point(187, 116)
        Me.btnAnaUnitsQ.Margin = New System.Windows.Forms.Padding(2)
        Me.btnAnaUnitsQ.Name = "btnAnaUnitsQ"
        Me.btnAnaUnitsQ.Size = New System.Drawing.Size(24, 23)
        Me.btnAnaUnitsQ.TabIndex = 77
        Me.btnAnaUnitsQ.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnAnaUnitsQ, "Get value from logger")
        Me.btnAnaUnitsQ.UseVisualStyleBackColor = True
        '
        'chkHighAlarm
        '
        Me.chkHighAlarm.AutoSize = True
        Me.chkHighAlarm.Location = New System.Drawing.Point(374, 233)
        Me.chkHighAlarm.Margin = New System.Windows.Forms.Padding(2)
        Me.chkHighAlarm.Name = "chkHighAlarm"
        Me.chkHighAlarm.Size = New System.Drawing.Size(48, 17)
        Me.chkHighAlarm.TabIndex = 50
        Me.chkHighAlarm.Text = "High"
        Me.ToolTip1.SetToolTip(Me.chkHighAlarm, "Alarm on high transition")
        Me.chkHighAlarm.UseVisualStyleBackColor = True
        '
        'lblCh1
        '
        Me.lblCh1.AutoSize = True
        Me.lblCh1.Location = New System.Drawing.Point(294, 30)
        Me.lblCh1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblCh1.Name = "lblCh1"
        Me.lblCh1.Size = New System.Drawing.Size(90, 13)
        Me.lblCh1.TabIndex = 2
        Me.lblCh1.Text = "Channel 1   Pulse"
        '
        'btnAlarmResend
        '
        Me.btnAlarmResend.Location = New System.Drawing.Point(275, 176)
        Me.btnAlarmResend.Margin = New System.Windows.Forms.Padding(2)
        Me.btnAlarmResend.Name = "btnAlarmResend"
        Me.btnAlarmResend.Size = New System.Drawing.Size(85, 27)
        Me.btnAlarmResend.TabIndex = 68
        Me.btnAlarmResend.Text = "Alarm Resend"
        Me.ToolTip1.SetToolTip(Me.btnAlarmResend, "Save to logger")
        Me.btnAlarmResend.UseVisualStyleBackColor = True
        '
        'chkAlarmEmail
        '
        Me.chkAlarmEmail.AutoSize = True
        Me.chkAlarmEmail.Location = New System.Drawing.Point(324, 233)
        Me.chkAlarmEmail.Margin = New System.Windows.Forms.Padding(2)
        Me.chkAlarmEmail.Name = "chkAlarmEmail"
        Me.chkAlarmEmail.Size = New System.Drawing.Size(51, 17)
        Me.chkAlarmEmail.TabIndex = 67
        Me.chkAlarmEmail.Text = "Email"
        Me.ToolTip1.SetToolTip(Me.chkAlarmEmail, "Send alarms via email")
        Me.chkAlarmEmail.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(294, 53)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(60, 13)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "- Ch1 State"
        '
        'lblAlarmUnit
        '
        Me.lblAlarmUnit.AutoSize = True
        Me.lblAlarmUnit.Location = New System.Drawing.Point(403, 183)
        Me.lblAlarmUnit.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblAlarmUnit.Name = "lblAlarmUnit"
        Me.lblAlarmUnit.Size = New System.Drawing.Size(23, 13)
        Me.lblAlarmUnit.TabIndex = 70
        Me.lblAlarmUnit.Text = "Hrs"
        '
        'mtbAnaUnits
        '
        Me.mtbAnaUnits.Location = New System.Drawing.Point(108, 118)
        Me.mtbAnaUnits.Margin = New System.Windows.Forms.Padding(2)
        Me.mtbAnaUnits.Mask = "&&&&"
        Me.mtbAnaUnits.Name = "mtbAnaUnits"
        Me.mtbAnaUnits.Size = New System.Drawing.Size(32, 20)
        Me.mtbAnaUnits.TabIndex = 76
        Me.mtbAnaUnits.Text = "V"
        '
        'chkLowAlarm
        '
        Me.chkLowAlarm.AutoSize = True
        Me.chkLowAlarm.Location = New System.Drawing.Point(423, 233)
        Me.chkLowAlarm.Margin = New System.Windows.Forms.Padding(2)
        Me.chkLowAlarm.Name = "chkLowAlarm"
        Me.chkLowAlarm.Size = New System.Drawing.Size(46, 17)
        Me.chkLowAlarm.TabIndex = 17
        Me.chkLowAlarm.Text = "Low"
        Me.ToolTip1.SetToolTip(Me.chkLowAlarm, "Alarm on low transition")
        Me.chkLowAlarm.UseVisualStyleBackColor = True
        '
        'chkState
        '
        Me.chkState.AutoSize = True
        Me.chkState.Location = New System.Drawing.Point(374, 52)
        Me.chkState.Margin = New System.Windows.Forms.Padding(2)
        Me.chkState.Name = "chkState"
        Me.chkState.Size = New System.Drawing.Size(65, 17)
        Me.chkState.TabIndex = 0
        Me.chkState.Text = "Enabled"
        Me.ToolTip1.SetToolTip(Me.chkState, "Make channel 1 a state input")
        Me.chkState.UseVisualStyleBackColor = True
        '
        'nudPressDwell
        '
        Me.nudPressDwell.Location = New System.Drawing.Point(364, 150)
        Me.nudPressDwell.Margin = New System.Windows.Forms.Padding(2)
        Me.nudPressDwell.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudPressDwell.Name = "nudPressDwell"
        Me.nudPressDwell.ReadOnly = True
        Me.nudPressDwell.Size = New System.Drawing.Size(35, 20)
        Me.nudPressDwell.TabIndex = 66
        Me.nudPressDwell.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(507, 21)
        Me.Label21.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(71, 91)
        Me.Label21.TabIndex = 51
        Me.Label21.Text = "PINOUT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1 Gnd" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2 Dig 1/State" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3 Dig 2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "4 Ana 1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "5 Ana 2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'btnPressDwell
        '
        Me.btnPressDwell.Location = New System.Drawing.Point(275, 145)
        Me.btnPressDwell.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPressDwell.Name = "btnPressDwell"
        Me.btnPressDwell.Size = New System.Drawing.Size(85, 27)
        Me.btnPressDwell.TabIndex = 63
        Me.btnPressDwell.Text = "Alarm Dwell"
        Me.ToolTip1.SetToolTip(Me.btnPressDwell, "Save to logger")
        Me.btnPressDwell.UseVisualStyleBackColor = True
        '
        'btnAnaUnits
        '
        Me.btnAnaUnits.Location = New System.Drawing.Point(19, 114)
        Me.btnAnaUnits.Margin = New System.Windows.Forms.Padding(2)
        Me.btnAnaUnits.Name = "btnAnaUnits"
        Me.btnAnaUnits.Size = New System.Drawing.Size(85, 27)
        Me.btnAnaUnits.TabIndex = 75
        Me.btnAnaUnits.Text = "Units"
        Me.ToolTip1.SetToolTip(Me.btnAnaUnits, "Save to logger")
        Me.btnAnaUnits.UseVisualStyleBackColor = True
        '
        'btnPressDwellQ
        '
        Me.btnPressDwellQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPressDwellQ.Location = New System.Drawing.Point(430, 147)
        Me.btnPressDwellQ.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPressDwellQ.Name = "btnPressDwellQ"
        Me.btnPressDwellQ.Size = New System.Drawing.Size(24, 23)
        Me.btnPressDwellQ.TabIndex = 64
        Me.btnPressDwellQ.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnPressDwellQ, "Get value from logger")
        Me.btnPressDwellQ.UseVisualStyleBackColor = True
        '
        'nudAnaRef
        '
        Me.nudAnaRef.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudAnaRef.Location = New System.Drawing.Point(108, 57)
        Me.nudAnaRef.Margin = New System.Windows.Forms.Padding(2)
        Me.nudAnaRef.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.nudAnaRef.Minimum = New Decimal(New Integer() {5000, 0, 0, -2147483648})
        Me.nudAnaRef.Name = "nudAnaRef"
        Me.nudAnaRef.Size = New System.Drawing.Size(46, 20)
        Me.nudAnaRef.TabIndex = 66
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(403, 152)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(30, 13)
        Me.Label14.TabIndex = 65
        Me.Label14.Text = "Logs"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(152, 61)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(31, 13)
        Me.Label16.TabIndex = 65
        Me.Label16.Text = "Units"
        '
        'btnPressTime
        '
        Me.btnPressTime.Location = New System.Drawing.Point(19, 23)
        Me.btnPressTime.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPressTime.Name = "btnPressTime"
        Me.btnPressTime.Size = New System.Drawing.Size(85, 27)
        Me.btnPressTime.TabIndex = 40
        Me.btnPressTime.Text = "Sample Time"
        Me.ToolTip1.SetToolTip(Me.btnPressTime, "Save to logger")
        Me.btnPressTime.UseVisualStyleBackColor = True
        '
        'btnAnaRefQ
        '
        Me.btnAnaRefQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnaRefQ.Location = New System.Drawing.Point(187, 54)
        Me.btnAnaRefQ.Margin = New System.Windows.Forms.Padding(2)
        Me.btnAnaRefQ.Name = "btnAnaRefQ"
        Me.btnAnaRefQ.Size = New System.Drawing.Size(24, 23)
        Me.btnAnaRefQ.TabIndex = 64
        Me.btnAnaRefQ.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnAnaRefQ, "Get value from logger")
        Me.btnAnaRefQ.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(152, 151)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(31, 13)
        Me.Label12.TabIndex = 57
        Me.Label12.Text = "Units"
        '
        'btnAnaRef
        '
        Me.btnAnaRef.Location = New System.Drawing.Point(19, 52)
        Me.btnAnaRef.Margin = New System.Windows.Forms.Padding(2)
        Me.btnAnaRef.Name = "btnAnaRef"
        Me.btnAnaRef.Size = New System.Drawing.Size(85, 27)
        Me.btnAnaRef.TabIndex = 63
        Me.btnAnaRef.Text = "Ref Adjust"
        Me.ToolTip1.SetToolTip(Me.btnAnaRef, "Save to logger")
        Me.btnAnaRef.UseVisualStyleBackColor = True
        '
        'btnPressTimeQ
        '
        Me.btnPressTimeQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPressTimeQ.Location = New System.Drawing.Point(187, 24)
        Me.btnPressTimeQ.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPressTimeQ.Name = "btnPressTimeQ"
        Me.btnPressTimeQ.Size = New System.Drawing.Size(24, 23)
        Me.btnPressTimeQ.TabIndex = 42
        Me.btnPressTimeQ.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnPressTimeQ, "Get value from logger")
        Me.btnPressTimeQ.UseVisualStyleBackColor = True
        '
        'nudPressAlm
        '
        Me.nudPressAlm.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudPressAlm.Location = New System.Drawing.Point(108, 88)
        Me.nudPressAlm.Margin = New System.Windows.Forms.Padding(2)
        Me.nudPressAlm.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.nudPressAlm.Minimum = New Decimal(New Integer() {5000, 0, 0, -2147483648})
        Me.nudPressAlm.Name = "nudPressAlm"
        Me.nudPressAlm.Size = New System.Drawing.Size(46, 20)
        Me.nudPressAlm.TabIndex = 62
        '
        'lblPressTime
        '
        Me.lblPressTime.AutoSize = True
        Me.lblPressTime.Location = New System.Drawing.Point(158, 30)
        Me.lblPressTime.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblPressTime.Name = "lblPressTime"
        Me.lblPressTime.Size = New System.Drawing.Size(22, 13)
        Me.lblPressTime.TabIndex = 43
        Me.lblPressTime.Text = "mS"
        '
        'btnPressAlmQ
        '
        Me.btnPressAlmQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPressAlmQ.Location = New System.Drawing.Point(187, 84)
        Me.btnPressAlmQ.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPressAlmQ.Name = "btnPressAlmQ"
        Me.btnPressAlmQ.Size = New System.Drawing.Size(24, 23)
        Me.btnPressAlmQ.TabIndex = 60
        Me.btnPressAlmQ.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnPressAlmQ, "Get value from logger")
        Me.btnPressAlmQ.UseVisualStyleBackColor = True
        '
        'btnPressZcal
        '
        Me.btnPressZcal.Enabled = False
        Me.btnPressZcal.Location = New System.Drawing.Point(19, 176)
        Me.btnPressZcal.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPressZcal.Name = "btnPressZcal"
        Me.btnPressZcal.Size = New System.Drawing.Size(85, 27)
        Me.btnPressZcal.TabIndex = 46
        Me.btnPressZcal.Text = "Zero Cal (0V)"
        Me.ToolTip1.SetToolTip(Me.btnPressZcal, "Set zero calibration point")
        Me.btnPressZcal.UseVisualStyleBackColor = True
        '
        'btnPressAlm
        '
        Me.btnPressAlm.Location = New System.Drawing.Point(19, 83)
        Me.btnPressAlm.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPressAlm.Name = "btnPressAlm"
        Me.btnPressAlm.Size = New System.Drawing.Size(85, 27)
        Me.btnPressAlm.TabIndex = 59
        Me.btnPressAlm.Text = "Alarm Value"
        Me.ToolTip1.SetToolTip(Me.btnPressAlm, "Save to logger")
        Me.btnPressAlm.UseVisualStyleBackColor = True
        '
        'btnPressSpan
        '
        Me.btnPressSpan.Enabled = False
        Me.btnPressSpan.Location = New System.Drawing.Point(19, 207)
        Me.btnPressSpan.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPressSpan.Name = "btnPressSpan"
        Me.btnPressSpan.Size = New System.Drawing.Size(85, 27)
        Me.btnPressSpan.TabIndex = 47
        Me.btnPressSpan.Text = "Span Cal (FS)"
        Me.ToolTip1.SetToolTip(Me.btnPressSpan, "Set span calibration point")
        Me.btnPressSpan.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(152, 89)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(31, 13)
        Me.Label13.TabIndex = 61
        Me.Label13.Text = "Units"
        '
        'btnPressZcalQ
        '
        Me.btnPressZcalQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPressZcalQ.Location = New System.Drawing.Point(187, 178)
        Me.btnPressZcalQ.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPressZcalQ.Name = "btnPressZcalQ"
        Me.btnPressZcalQ.Size = New System.Drawing.Size(24, 23)
        Me.btnPressZcalQ.TabIndex = 48
        Me.btnPressZcalQ.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnPressZcalQ, "Get value from logger")
        Me.btnPressZcalQ.UseVisualStyleBackColor = True
        '
        'btnPressSpanQ
        '
        Me.btnPressSpanQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPressSpanQ.Location = New System.Drawing.Point(187, 208)
        Me.btnPressSpanQ.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPressSpanQ.Name = "btnPressSpanQ"
        Me.btnPressSpanQ.Size = New System.Drawing.Size(24, 23)
        Me.btnPressSpanQ.TabIndex = 49
        Me.btnPressSpanQ.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnPressSpanQ, "Get value from logger")
        Me.btnPressSpanQ.UseVisualStyleBackColor = True
        '
        'btnPressFSVQ
        '
        Me.btnPressFSVQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPressFSVQ.Location = New System.Drawing.Point(187, 146)
        Me.btnPressFSVQ.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPressFSVQ.Name = "btnPressFSVQ"
        Me.btnPressFSVQ.Size = New System.Drawing.Size(24, 23)
        Me.btnPressFSVQ.TabIndex = 56
        Me.btnPressFSVQ.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnPressFSVQ, "Get value from logger")
        Me.btnPressFSVQ.UseVisualStyleBackColor = True
        '
        'nudPressTime
        '
        Me.nudPressTime.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudPressTime.Location = New System.Drawing.Point(108, 28)
        Me.nudPressTime.Margin = New System.Windows.Forms.Padding(2)
        Me.nudPressTime.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudPressTime.Name = "nudPressTime"
        Me.nudPressTime.Size = New System.Drawing.Size(47, 20)
        Me.nudPressTime.TabIndex = 47
        Me.ToolTip1.SetToolTip(Me.nudPressTime, "0=Off")
        '
        'btnPressFSV
        '
        Me.btnPressFSV.Location = New System.Drawing.Point(19, 145)
        Me.btnPressFSV.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPressFSV.Name = "btnPressFSV"
        Me.btnPressFSV.Size = New System.Drawing.Size(85, 27)
        Me.btnPressFSV.TabIndex = 55
        Me.btnPressFSV.Text = "Span Cal Value"
        Me.ToolTip1.SetToolTip(Me.btnPressFSV, "Save to logger")
        Me.btnPressFSV.UseVisualStyleBackColor = True
        '
        'lblPressZcal
        '
        Me.lblPressZcal.AutoSize = True
        Me.lblPressZcal.Location = New System.Drawing.Point(108, 183)
        Me.lblPressZcal.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblPressZcal.Name = "lblPressZcal"
        Me.lblPressZcal.Size = New System.Drawing.Size(25, 13)
        Me.lblPressZcal.TabIndex = 53
        Me.lblPressZcal.Text = "000"
        '
        'lblPressSpan
        '
        Me.lblPressSpan.AutoSize = True
        Me.lblPressSpan.Location = New System.Drawing.Point(108, 213)
        Me.lblPressSpan.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblPressSpan.Name = "lblPressSpan"
        Me.lblPressSpan.Size = New System.Drawing.Size(25, 13)
        Me.lblPressSpan.TabIndex = 54
        Me.lblPressSpan.Text = "000"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.Gainsboro
        Me.TextBox2.Enabled = False
        Me.TextBox2.Location = New System.Drawing.Point(7, 11)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(217, 257)
        Me.TextBox2.TabIndex = 82
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.Gainsboro
        Me.TextBox3.Enabled = False
        Me.TextBox3.Location = New System.Drawing.Point(262, 11)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(217, 104)
        Me.TextBox3.TabIndex = 83
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.Gainsboro
        Me.TextBox4.Enabled = False
        Me.TextBox4.Location = New System.Drawing.Point(262, 124)
        Me.TextBox4.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(217, 143)
        Me.TextBox4.TabIndex = 84
        '
        'TabProx
        '
        Me.TabProx.BackColor = System.Drawing.Color.Gainsboro
        Me.TabProx.Controls.Add(Me.Label45)
        Me.TabProx.Controls.Add(Me.btnTemperature)
        Me.TabProx.Controls.Add(Me.btnCalTemp)
        Me.TabProx.Controls.Add(Me.nudTempCal)
        Me.TabProx.Controls.Add(Me.btnTempCalQ)
        Me.TabProx.Controls.Add(Me.Label37)
        Me.TabProx.Controls.Add(Me.Label36)
        Me.TabProx.Controls.Add(Me.chkFlood)
        Me.TabProx.Controls.Add(Me.Label35)
        Me.TabProx.Controls.Add(Me.chkProxEnable)
        Me.TabProx.Controls.Add(Me.lblCal)
        Me.TabProx.Controls.Add(Me.nudRelease)
        Me.TabProx.Controls.Add(Me.nudTouch)
        Me.TabProx.Controls.Add(Me.btnCal)
        Me.TabProx.Controls.Add(Me.btnReleaseQ)
        Me.TabProx.Controls.Add(Me.btnCalQ)
        Me.TabProx.Controls.Add(Me.btnTouchQ)
        Me.TabProx.Controls.Add(Me.btnTouch)
        Me.TabProx.Controls.Add(Me.BtnRelease)
        Me.TabProx.Location = New System.Drawing.Point(4, 22)
        Me.TabProx.Margin = New System.Windows.Forms.Padding(2)
        Me.TabProx.Name = "TabProx"
        Me.TabProx.Padding = New System.Windows.Forms.Padding(2)
        Me.TabProx.Size = New System.Drawing.Size(602, 274)
        Me.TabProx.TabIndex = 2
        Me.TabProx.Text = "Proximity"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(46, 236)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(186, 13)
        Me.Label45.TabIndex = 62
        Me.Label45.Text = "Flood Detect Dwell set by Alarm Dwell"
        '
        'btnTemperature
        '
        Me.btnTemperature.Location = New System.Drawing.Point(258, 118)
        Me.btnTemperature.Margin = New System.Windows.Forms.Padding(2)
        Me.btnTemperature.Name = "btnTemperature"
        Me.btnTemperature.Size = New System.Drawing.Size(85, 27)
        Me.btnTemperature.TabIndex = 61
        Me.btnTemperature.Text = "Temperature"
        Me.btnTemperature.UseVisualStyleBackColor = True
        '
        'btnCalTemp
        '
        Me.btnCalTemp.Location = New System.Drawing.Point(258, 74)
        Me.btnCalTemp.Margin = New System.Windows.Forms.Padding(2)
        Me.btnCalTemp.Name = "btnCalTemp"
        Me.btnCalTemp.Size = New System.Drawing.Size(85, 28)
        Me.btnCalTemp.TabIndex = 57
        Me.btnCalTemp.Text = "Cal. Temp"
        Me.btnCalTemp.UseVisualStyleBackColor = True
        '
        'nudTempCal
        '
        Me.nudTempCal.DecimalPlaces = 1
        Me.nudTempCal.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudTempCal.Location = New System.Drawing.Point(347, 79)
        Me.nudTempCal.Margin = New System.Windows.Forms.Padding(2)
        Me.nudTempCal.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudTempCal.Name = "nudTempCal"
        Me.nudTempCal.Size = New System.Drawing.Size(50, 20)
        Me.nudTempCal.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.nudTempCal, "Set Current Temp")
        Me.nudTempCal.Value = New Decimal(New Integer() {200, 0, 0, 65536})
        '
        'btnTempCalQ
        '
        Me.btnTempCalQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTempCalQ.Location = New System.Drawing.Point(423, 76)
        Me.btnTempCalQ.Margin = New System.Windows.Forms.Padding(2)
        Me.btnTempCalQ.Name = "btnTempCalQ"
        Me.btnTempCalQ.Size = New System.Drawing.Size(24, 23)
        Me.btnTempCalQ.TabIndex = 58
        Me.btnTempCalQ.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnTempCalQ, "Get value from logger")
        Me.btnTempCalQ.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(401, 82)
        Me.Label37.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(18, 13)
        Me.Label37.TabIndex = 59
        Me.Label37.Text = "°C"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(60, 48)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(68, 13)
        Me.Label36.TabIndex = 56
        Me.Label36.Text = "Flood Detect"
        '
        'chkFlood
        '
        Me.chkFlood.AutoSize = True
        Me.chkFlood.Location = New System.Drawing.Point(133, 47)
        Me.chkFlood.Margin = New System.Windows.Forms.Padding(2)
        Me.chkFlood.Name = "chkFlood"
        Me.chkFlood.Size = New System.Drawing.Size(65, 17)
        Me.chkFlood.TabIndex = 55
        Me.chkFlood.Text = "Enabled"
        Me.ToolTip1.SetToolTip(Me.chkFlood, "Enable proximity also")
        Me.chkFlood.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(65, 27)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(48, 13)
        Me.Label35.TabIndex = 54
        Me.Label35.Text = "Proximity"
        '
        'chkProxEnable
        '
        Me.chkProxEnable.AutoSize = True
        Me.chkProxEnable.Location = New System.Drawing.Point(133, 26)
        Me.chkProxEnable.Margin = New System.Windows.Forms.Padding(2)
        Me.chkProxEnable.Name = "chkProxEnable"
        Me.chkProxEnable.Size = New System.Drawing.Size(65, 17)
        Me.chkProxEnable.TabIndex = 53
        Me.chkProxEnable.Text = "Enabled"
        Me.ToolTip1.SetToolTip(Me.chkProxEnable, "Enable proximity sensing")
        Me.chkProxEnable.UseVisualStyleBackColor = True
        '
        'lblCal
        '
        Me.lblCal.AutoSize = True
        Me.lblCal.Location = New System.Drawing.Point(133, 124)
        Me.lblCal.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblCal.Name = "lblCal"
        Me.lblCal.Size = New System.Drawing.Size(0, 13)
        Me.lblCal.TabIndex = 52
        '
        'nudRelease
        '
        Me.nudRelease.Location = New System.Drawing.Point(133, 200)
        Me.nudRelease.Margin = New System.Windows.Forms.Padding(2)
        Me.nudRelease.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.nudRelease.Name = "nudRelease"
        Me.nudRelease.Size = New System.Drawing.Size(35, 20)
        Me.nudRelease.TabIndex = 51
        Me.nudRelease.Value = New Decimal(New Integer() {14, 0, 0, 0})
        '
        'nudTouch
        '
        Me.nudTouch.Location = New System.Drawing.Point(133, 161)
        Me.nudTouch.Margin = New System.Windows.Forms.Padding(2)
        Me.nudTouch.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.nudTouch.Name = "nudTouch"
        Me.nudTouch.Size = New System.Drawing.Size(35, 20)
        Me.nudTouch.TabIndex = 50
        Me.nudTouch.Value = New Decimal(New Integer() {16, 0, 0, 0})
        '
        'btnCal
        '
        Me.btnCal.Location = New System.Drawing.Point(44, 118)
        Me.btnCal.Margin = New System.Windows.Forms.Padding(2)
        Me.btnCal.Name = "btnCal"
        Me.btnCal.Size = New System.Drawing.Size(85, 27)
        Me.btnCal.TabIndex = 44
        Me.btnCal.Text = "Calibrate"
        Me.btnCal.UseVisualStyleBackColor = True
        '
        'btnReleaseQ
        '
        Me.btnReleaseQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReleaseQ.Location = New System.Drawing.Point(198, 197)
        Me.btnReleaseQ.Margin = New System.Windows.Forms.Padding(2)
        Me.btnReleaseQ.Name = "btnReleaseQ"
        Me.btnReleaseQ.Size = New System.Drawing.Size(24, 23)
        Me.btnReleaseQ.TabIndex = 49
        Me.btnReleaseQ.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnReleaseQ, "Get value from logger")
        Me.btnReleaseQ.UseVisualStyleBackColor = True
        '
        'btnCalQ
        '
        Me.btnCalQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalQ.Location = New System.Drawing.Point(198, 119)
        Me.btnCalQ.Margin = New System.Windows.Forms.Padding(2)
        Me.btnCalQ.Name = "btnCalQ"
        Me.btnCalQ.Size = New System.Drawing.Size(24, 23)
        Me.btnCalQ.TabIndex = 45
        Me.btnCalQ.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnCalQ, "Get value from logger")
        Me.btnCalQ.UseVisualStyleBackColor = True
        '
        'btnTouchQ
        '
        Me.btnTouchQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTouchQ.Location = New System.Drawing.Point(198, 158)
        Me.btnTouchQ.Margin = New System.Windows.Forms.Padding(2)
        Me.btnTouchQ.Name = "btnTouchQ"
        Me.btnTouchQ.Size = New System.Drawing.Size(24, 23)
        Me.btnTouchQ.TabIndex = 48
        Me.btnTouchQ.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnTouchQ, "Get value from logger")
        Me.btnTouchQ.UseVisualStyleBackColor = True
        '
        'btnTouch
        '
        Me.btnTouch.Location = New System.Drawing.Point(44, 156)
        Me.btnTouch.Margin = New System.Windows.Forms.Padding(2)
        Me.btnTouch.Name = "btnTouch"
        Me.btnTouch.Size = New System.Drawing.Size(85, 27)
        Me.btnTouch.TabIndex = 46
        Me.btnTouch.Text = "Touch"
        Me.btnTouch.UseVisualStyleBackColor = True
        '
        'BtnRelease
        '
        Me.BtnRelease.Location = New System.Drawing.Point(44, 195)
        Me.BtnRelease.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnRelease.Name = "BtnRelease"
        Me.BtnRelease.Size = New System.Drawing.Size(85, 27)
        Me.BtnRelease.TabIndex = 47
        Me.BtnRelease.Text = "Release"
        Me.BtnRelease.UseVisualStyleBackColor = True
        '
        'TabFTP
        '
        Me.TabFTP.BackColor = System.Drawing.Color.Gainsboro
        Me.TabFTP.Controls.Add(Me.nudFTPoff)
        Me.TabFTP.Controls.Add(Me.btnFTPoffQ)
        Me.TabFTP.Controls.Add(Me.lblFTPoff)
        Me.TabFTP.Controls.Add(Me.btnFTPoff)
        Me.TabFTP.Controls.Add(Me.Label24)
        Me.TabFTP.Controls.Add(Me.btnTimeZoneQ)
        Me.TabFTP.Controls.Add(Me.Label17)
        Me.TabFTP.Controls.Add(Me.gbCommand)
        Me.TabFTP.Controls.Add(Me.btnTimeZone)
        Me.TabFTP.Controls.Add(Me.cmbAPN)
        Me.TabFTP.Controls.Add(Me.chkSNTP)
        Me.TabFTP.Controls.Add(Me.nudTimeZone)
        Me.TabFTP.Controls.Add(Me.mtbFTPdir)
        Me.TabFTP.Controls.Add(Me.btnFTPdir)
        Me.TabFTP.Controls.Add(Me.nudFTPint)
        Me.TabFTP.Controls.Add(Me.btnFTPintQ)
        Me.TabFTP.Controls.Add(Me.lblFTPint)
        Me.TabFTP.Controls.Add(Me.btnFTPint)
        Me.TabFTP.Controls.Add(Me.btnAPNQ)
        Me.TabFTP.Controls.Add(Me.btnAPN)
        Me.TabFTP.Controls.Add(Me.mtbPass)
        Me.TabFTP.Controls.Add(Me.btnFTPpass)
        Me.TabFTP.Controls.Add(Me.mtbUser)
        Me.TabFTP.Controls.Add(Me.btnFTPuser)
        Me.TabFTP.Controls.Add(Me.btnFTPQ)
        Me.TabFTP.Controls.Add(Me.mtbFTPserver)
        Me.TabFTP.Controls.Add(Me.btnFTPserver)
        Me.TabFTP.Controls.Add(Me.TextBox5)
        Me.TabFTP.Controls.Add(Me.gbFTPCommands)
        Me.TabFTP.Location = New System.Drawing.Point(4, 22)
        Me.TabFTP.Margin = New System.Windows.Forms.Padding(2)
        Me.TabFTP.Name = "TabFTP"
        Me.TabFTP.Padding = New System.Windows.Forms.Padding(2)
        Me.TabFTP.Size = New System.Drawing.Size(602, 274)
        Me.TabFTP.TabIndex = 3
        Me.TabFTP.Text = "FTP settings"
        '
        'nudFTPoff
        '
        Me.nudFTPoff.Location = New System.Drawing.Point(140, 240)
        Me.nudFTPoff.Margin = New System.Windows.Forms.Padding(2)
        Me.nudFTPoff.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudFTPoff.Name = "nudFTPoff"
        Me.nudFTPoff.ReadOnly = True
        Me.nudFTPoff.Size = New System.Drawing.Size(49, 20)
        Me.nudFTPoff.TabIndex = 88
        Me.ToolTip1.SetToolTip(Me.nudFTPoff, "0=Off")
        '
        'btnFTPoffQ
        '
        Me.btnFTPoffQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFTPoffQ.Location = New System.Drawing.Point(250, 236)
        Me.btnFTPoffQ.Margin = New System.Windows.Forms.Padding(2)
        Me.btnFTPoffQ.Name = "btnFTPoffQ"
        Me.btnFTPoffQ.Size = New System.Drawing.Size(24, 23)
        Me.btnFTPoffQ.TabIndex = 87
        Me.btnFTPoffQ.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnFTPoffQ, "Get value from logger")
        Me.btnFTPoffQ.UseVisualStyleBackColor = True
        '
        'lblFTPoff
        '
        Me.lblFTPoff.AutoSize = True
        Me.lblFTPoff.Location = New System.Drawing.Point(193, 240)
        Me.lblFTPoff.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblFTPoff.Name = "lblFTPoff"
        Me.lblFTPoff.Size = New System.Drawing.Size(29, 13)
        Me.lblFTPoff.TabIndex = 86
        Me.lblFTPoff.Text = "Mins"
        '
        'btnFTPoff
        '
        Me.btnFTPoff.Location = New System.Drawing.Point(46, 235)
        Me.btnFTPoff.Margin = New System.Windows.Forms.Padding(2)
        Me.btnFTPoff.Name = "btnFTPoff"
        Me.btnFTPoff.Size = New System.Drawing.Size(85, 27)
        Me.btnFTPoff.TabIndex = 85
        Me.btnFTPoff.Text = "FTP Offset"
        Me.ToolTip1.SetToolTip(Me.btnFTPoff, "Applies offset to FTP based on Serial Number ")
        Me.btnFTPoff.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(334, 198)
        Me.Label24.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(36, 13)
        Me.Label24.TabIndex = 53
        Me.Label24.Text = "SNTP"
        '
        'btnTimeZoneQ
        '
        Me.btnTimeZoneQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTimeZoneQ.Location = New System.Drawing.Point(480, 233)
        Me.btnTimeZoneQ.Margin = New System.Windows.Forms.Padding(2)
        Me.btnTimeZoneQ.Name = "btnTimeZoneQ"
        Me.btnTimeZoneQ.Size = New System.Drawing.Size(28, 21)
        Me.btnTimeZoneQ.TabIndex = 51
        Me.btnTimeZoneQ.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnTimeZoneQ, "Get value from logger")
        Me.btnTimeZoneQ.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(458, 237)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(23, 13)
        Me.Label17.TabIndex = 50
        Me.Label17.Text = "Hrs"
        '
        'gbCommand
        '
        Me.gbCommand.Controls.Add(Me.Label27)
        Me.gbCommand.Controls.Add(Me.nudCP1sec)
        Me.gbCommand.Controls.Add(Me.btnCP1sec)
        Me.gbCommand.Controls.Add(Me.Label9)
        Me.gbCommand.Controls.Add(Me.btnCP10sec)
        Me.gbCommand.Controls.Add(Me.nudCP10sec)
        Me.gbCommand.Location = New System.Drawing.Point(323, 109)
        Me.gbCommand.Margin = New System.Windows.Forms.Padding(2)
        Me.gbCommand.Name = "gbCommand"
        Me.gbCommand.Padding = New System.Windows.Forms.Padding(2)
        Me.gbCommand.Size = New System.Drawing.Size(199, 75)
        Me.gbCommand.TabIndex = 51
        Me.gbCommand.TabStop = False
        Me.gbCommand.Text = "CP Survey Commands"
        Me.gbCommand.Visible = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(134, 46)
        Me.Label27.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(23, 13)
        Me.Label27.TabIndex = 52
        Me.Label27.Text = "Hrs"
        '
        'nudCP1sec
        '
        Me.nudCP1sec.Location = New System.Drawing.Point(85, 45)
        Me.nudCP1sec.Margin = New System.Windows.Forms.Padding(2)
        Me.nudCP1sec.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.nudCP1sec.Name = "nudCP1sec"
        Me.nudCP1sec.Size = New System.Drawing.Size(45, 20)
        Me.nudCP1sec.TabIndex = 51
        '
        'btnCP1sec
        '
        Me.btnCP1sec.Location = New System.Drawing.Point(9, 43)
        Me.btnCP1sec.Margin = New System.Windows.Forms.Padding(2)
        Me.btnCP1sec.Name = "btnCP1sec"
        Me.btnCP1sec.Size = New System.Drawing.Size(68, 20)
        Me.btnCP1sec.TabIndex = 50
        Me.btnCP1sec.Text = "1 Second"
        Me.ToolTip1.SetToolTip(Me.btnCP1sec, "1 second log rate")
        Me.btnCP1sec.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(134, 20)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(23, 13)
        Me.Label9.TabIndex = 49
        Me.Label9.Text = "Hrs"
        '
        'btnCP10sec
        '
        Me.btnCP10sec.Location = New System.Drawing.Point(9, 17)
        Me.btnCP10sec.Margin = New System.Windows.Forms.Padding(2)
        Me.btnCP10sec.Name = "btnCP10sec"
        Me.btnCP10sec.Size = New System.Drawing.Size(68, 20)
        Me.btnCP10sec.TabIndex = 48
        Me.btnCP10sec.Text = "10 Second"
        Me.ToolTip1.SetToolTip(Me.btnCP10sec, "10 Second log rate")
        Me.btnCP10sec.UseVisualStyleBackColor = True
        '
        'nudCP10sec
        '
        Me.nudCP10sec.Location = New System.Drawing.Point(85, 19)
        Me.nudCP10sec.Margin = New System.Windows.Forms.Padding(2)
        Me.nudCP10sec.Maximum = New Decimal(New Integer() {168, 0, 0, 0})
        Me.nudCP10sec.Name = "nudCP10sec"
        Me.nudCP10sec.Size = New System.Drawing.Size(45, 20)
        Me.nudCP10sec.TabIndex = 47
        '
        'btnTimeZone
        '
        Me.btnTimeZone.Location = New System.Drawing.Point(332, 233)
        Me.btnTimeZone.Margin = New System.Windows.Forms.Padding(2)
        Me.btnTimeZone.Name = "btnTimeZone"
        Me.btnTimeZone.Size = New System.Drawing.Size(73, 21)
        Me.btnTimeZone.TabIndex = 3
        Me.btnTimeZone.Text = "Time Zone"
        Me.ToolTip1.SetToolTip(Me.btnTimeZone, "Save to logger")
        Me.btnTimeZone.UseVisualStyleBackColor = True
        '
        'cmbAPN
        '
        Me.cmbAPN.FormattingEnabled = True
        Me.cmbAPN.Items.AddRange(New Object() {"telstra.internet", "telstra.extranet", "vfinternet.au", "telstra.m2m", "yesinternet", "internet"})
        Me.cmbAPN.Location = New System.Drawing.Point(140, 20)
        Me.cmbAPN.Margin = New System.Windows.Forms.Padding(2)
        Me.cmbAPN.MaxLength = 16
        Me.cmbAPN.Name = "cmbAPN"
        Me.cmbAPN.Size = New System.Drawing.Size(92, 21)
        Me.cmbAPN.TabIndex = 50
        Me.cmbAPN.Text = "telstra.internet"
        '
        'chkSNTP
        '
        Me.chkSNTP.AutoSize = True
        Me.chkSNTP.Location = New System.Drawing.Point(376, 211)
        Me.chkSNTP.Margin = New System.Windows.Forms.Padding(2)
        Me.chkSNTP.Name = "chkSNTP"
        Me.chkSNTP.Size = New System.Drawing.Size(65, 17)
        Me.chkSNTP.TabIndex = 2
        Me.chkSNTP.Text = "Enabled"
        Me.ToolTip1.SetToolTip(Me.chkSNTP, "Turn on SNTP")
        Me.chkSNTP.UseVisualStyleBackColor = True
        '
        'nudTimeZone
        '
        Me.nudTimeZone.DecimalPlaces = 1
        Me.nudTimeZone.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudTimeZone.Location = New System.Drawing.Point(405, 236)
        Me.nudTimeZone.Margin = New System.Windows.Forms.Padding(2)
        Me.nudTimeZone.Maximum = New Decimal(New Integer() {13, 0, 0, 0})
        Me.nudTimeZone.Minimum = New Decimal(New Integer() {12, 0, 0, -2147483648})
        Me.nudTimeZone.Name = "nudTimeZone"
        Me.nudTimeZone.ReadOnly = True
        Me.nudTimeZone.Size = New System.Drawing.Size(52, 20)
        Me.nudTimeZone.TabIndex = 0
        Me.nudTimeZone.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'mtbFTPdir
        '
        Me.mtbFTPdir.Location = New System.Drawing.Point(140, 93)
        Me.mtbFTPdir.Margin = New System.Windows.Forms.Padding(2)
        Me.mtbFTPdir.Mask = "&&&&&&&&&&&&&&&&"
        Me.mtbFTPdir.Name = "mtbFTPdir"
        Me.mtbFTPdir.Size = New System.Drawing.Size(101, 20)
        Me.mtbFTPdir.TabIndex = 49
        '
        'btnFTPdir
        '
        Me.btnFTPdir.Location = New System.Drawing.Point(46, 89)
        Me.btnFTPdir.Margin = New System.Windows.Forms.Padding(2)
        Me.btnFTPdir.Name = "btnFTPdir"
        Me.btnFTPdir.Size = New System.Drawing.Size(85, 27)
        Me.btnFTPdir.TabIndex = 48
        Me.btnFTPdir.Text = "FTP folder"
        Me.ToolTip1.SetToolTip(Me.btnFTPdir, "Save to logger")
        Me.btnFTPdir.UseVisualStyleBackColor = True
        '
        'nudFTPint
        '
        Me.nudFTPint.Increment = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nudFTPint.Location = New System.Drawing.Point(140, 203)
        Me.nudFTPint.Margin = New System.Windows.Forms.Padding(2)
        Me.nudFTPint.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudFTPint.Name = "nudFTPint"
        Me.nudFTPint.ReadOnly = True
        Me.nudFTPint.Size = New System.Drawing.Size(49, 20)
        Me.nudFTPint.TabIndex = 46
        Me.ToolTip1.SetToolTip(Me.nudFTPint, "0=Off")
        '
        'btnFTPintQ
        '
        Me.btnFTPintQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFTPintQ.Location = New System.Drawing.Point(250, 200)
        Me.btnFTPintQ.Margin = New System.Windows.Forms.Padding(2)
        Me.btnFTPintQ.Name = "btnFTPintQ"
        Me.btnFTPintQ.Size = New System.Drawing.Size(24, 23)
        Me.btnFTPintQ.TabIndex = 45
        Me.btnFTPintQ.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnFTPintQ, "Get value from logger")
        Me.btnFTPintQ.UseVisualStyleBackColor = True
        '
        'lblFTPint
        '
        Me.lblFTPint.AutoSize = True
        Me.lblFTPint.Location = New System.Drawing.Point(193, 205)
        Me.lblFTPint.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblFTPint.Name = "lblFTPint"
        Me.lblFTPint.Size = New System.Drawing.Size(29, 13)
        Me.lblFTPint.TabIndex = 44
        Me.lblFTPint.Text = "Mins"
        '
        'btnFTPint
        '
        Me.btnFTPint.Location = New System.Drawing.Point(46, 198)
        Me.btnFTPint.Margin = New System.Windows.Forms.Padding(2)
        Me.btnFTPint.Name = "btnFTPint"
        Me.btnFTPint.Size = New System.Drawing.Size(85, 27)
        Me.btnFTPint.TabIndex = 34
        Me.btnFTPint.Text = "FTP Interval"
        Me.ToolTip1.SetToolTip(Me.btnFTPint, "Save to logger")
        Me.btnFTPint.UseVisualStyleBackColor = True
        '
        'btnAPNQ
        '
        Me.btnAPNQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAPNQ.Location = New System.Drawing.Point(250, 17)
        Me.btnAPNQ.Margin = New System.Windows.Forms.Padding(2)
        Me.btnAPNQ.Name = "btnAPNQ"
        Me.btnAPNQ.Size = New System.Drawing.Size(24, 23)
        Me.btnAPNQ.TabIndex = 33
        Me.btnAPNQ.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnAPNQ, "Get value from logger")
        Me.btnAPNQ.UseVisualStyleBackColor = True
        '
        'btnAPN
        '
        Me.btnAPN.Location = New System.Drawing.Point(46, 15)
        Me.btnAPN.Margin = New System.Windows.Forms.Padding(2)
        Me.btnAPN.Name = "btnAPN"
        Me.btnAPN.Size = New System.Drawing.Size(85, 27)
        Me.btnAPN.TabIndex = 31
        Me.btnAPN.Text = "APN"
        Me.ToolTip1.SetToolTip(Me.btnAPN, "Save to logger")
        Me.btnAPN.UseVisualStyleBackColor = True
        '
        'mtbPass
        '
        Me.mtbPass.Location = New System.Drawing.Point(140, 166)
        Me.mtbPass.Margin = New System.Windows.Forms.Padding(2)
        Me.mtbPass.Mask = "&&&&&&&&&&&&&&&&"
        Me.mtbPass.Name = "mtbPass"
        Me.mtbPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.mtbPass.Size = New System.Drawing.Size(101, 20)
        Me.mtbPass.TabIndex = 28
        '
        'btnFTPpass
        '
        Me.btnFTPpass.Location = New System.Drawing.Point(46, 162)
        Me.btnFTPpass.Margin = New System.Windows.Forms.Padding(2)
        Me.btnFTPpass.Name = "btnFTPpass"
        Me.btnFTPpass.Size = New System.Drawing.Size(85, 27)
        Me.btnFTPpass.TabIndex = 27
        Me.btnFTPpass.Text = "FTP Password"
        Me.ToolTip1.SetToolTip(Me.btnFTPpass, "Save to logger")
        Me.btnFTPpass.UseVisualStyleBackColor = True
        '
        'mtbUser
        '
        Me.mtbUser.Location = New System.Drawing.Point(140, 129)
        Me.mtbUser.Margin = New System.Windows.Forms.Padding(2)
        Me.mtbUser.Mask = "&&&&&&&&&&&&&&&&"
        Me.mtbUser.Name = "mtbUser"
        Me.mtbUser.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.mtbUser.Size = New System.Drawing.Size(101, 20)
        Me.mtbUser.TabIndex = 26
        '
        'btnFTPuser
        '
        Me.btnFTPuser.Location = New System.Drawing.Point(46, 125)
        Me.btnFTPuser.Margin = New System.Windows.Forms.Padding(2)
        Me.btnFTPuser.Name = "btnFTPuser"
        Me.btnFTPuser.Size = New System.Drawing.Size(85, 27)
        Me.btnFTPuser.TabIndex = 25
        Me.btnFTPuser.Text = "FTP User"
        Me.ToolTip1.SetToolTip(Me.btnFTPuser, "Save to logger")
        Me.btnFTPuser.UseVisualStyleBackColor = True
        '
        'btnFTPQ
        '
        Me.btnFTPQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFTPQ.Location = New System.Drawing.Point(250, 127)
        Me.btnFTPQ.Margin = New System.Windows.Forms.Padding(2)
        Me.btnFTPQ.Name = "btnFTPQ"
        Me.btnFTPQ.Size = New System.Drawing.Size(24, 23)
        Me.btnFTPQ.TabIndex = 24
        Me.btnFTPQ.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnFTPQ, "Get value from logger")
        Me.btnFTPQ.UseVisualStyleBackColor = True
        '
        'mtbFTPserver
        '
        Me.mtbFTPserver.Location = New System.Drawing.Point(140, 56)
        Me.mtbFTPserver.Margin = New System.Windows.Forms.Padding(2)
        Me.mtbFTPserver.Mask = "&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&"
        Me.mtbFTPserver.Name = "mtbFTPserver"
        Me.mtbFTPserver.Size = New System.Drawing.Size(161, 20)
        Me.mtbFTPserver.TabIndex = 23
        Me.mtbFTPserver.Text = "ftp.logger.example"
        '
        'btnFTPserver
        '
        Me.btnFTPserver.Enabled = False
        Me.btnFTPserver.Location = New System.Drawing.Point(46, 52)
        Me.btnFTPserver.Margin = New System.Windows.Forms.Padding(2)
        Me.btnFTPserver.Name = "btnFTPserver"
        Me.btnFTPserver.Size = New System.Drawing.Size(85, 27)
        Me.btnFTPserver.TabIndex = 22
        Me.btnFTPserver.Text = "FTP server"
        Me.ToolTip1.SetToolTip(Me.btnFTPserver, "Save to logger")
        Me.btnFTPserver.UseVisualStyleBackColor = True
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.Gainsboro
        Me.TextBox5.Enabled = False
        Me.TextBox5.Location = New System.Drawing.Point(323, 203)
        Me.TextBox5.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(200, 59)
        Me.TextBox5.TabIndex = 84
        '
        'gbFTPCommands
        '
        Me.gbFTPCommands.Controls.Add(Me.btnGetModem)
        Me.gbFTPCommands.Controls.Add(Me.btnReadConf)
        Me.gbFTPCommands.Controls.Add(Me.btnGetConf)
        Me.gbFTPCommands.Controls.Add(Me.btnClrLog)
        Me.gbFTPCommands.Controls.Add(Me.btnComTest)
        Me.gbFTPCommands.Enabled = False
        Me.gbFTPCommands.Location = New System.Drawing.Point(323, 38)
        Me.gbFTPCommands.Margin = New System.Windows.Forms.Padding(2)
        Me.gbFTPCommands.Name = "gbFTPCommands"
        Me.gbFTPCommands.Padding = New System.Windows.Forms.Padding(2)
        Me.gbFTPCommands.Size = New System.Drawing.Size(272, 75)
        Me.gbFTPCommands.TabIndex = 89
        Me.gbFTPCommands.TabStop = False
        Me.gbFTPCommands.Text = "FTP Commands"
        Me.ToolTip1.SetToolTip(Me.gbFTPCommands, "Send command via FTP")
        '
        'btnGetModem
        '
        Me.btnGetModem.Location = New System.Drawing.Point(180, 17)
        Me.btnGetModem.Margin = New System.Windows.Forms.Padding(2)
        Me.btnGetModem.Name = "btnGetModem"
        Me.btnGetModem.Size = New System.Drawing.Size(81, 20)
        Me.btnGetModem.TabIndex = 91
        Me.btnGetModem.Text = "Req Modem" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.ToolTip1.SetToolTip(Me.btnGetModem, "Request configuration via FTP")
        Me.btnGetModem.UseVisualStyleBackColor = True
        '
        'btnReadConf
        '
        Me.btnReadConf.Location = New System.Drawing.Point(88, 43)
        Me.btnReadConf.Margin = New System.Windows.Forms.Padding(2)
        Me.btnReadConf.Name = "btnReadConf"
        Me.btnReadConf.Size = New System.Drawing.Size(88, 20)
        Me.btnReadConf.TabIndex = 52
        Me.btnReadConf.Text = "Read Config"
        Me.ToolTip1.SetToolTip(Me.btnReadConf, "Read Configuration from FTP")
        Me.btnReadConf.UseVisualStyleBackColor = True
        '
        'btnGetConf
        '
        Me.btnGetConf.Location = New System.Drawing.Point(88, 17)
        Me.btnGetConf.Margin = New System.Windows.Forms.Padding(2)
        Me.btnGetConf.Name = "btnGetConf"
        Me.btnGetConf.Size = New System.Drawing.Size(88, 20)
        Me.btnGetConf.TabIndex = 51
        Me.btnGetConf.Text = "Request Config"
        Me.ToolTip1.SetToolTip(Me.btnGetConf, "Request configuration via FTP")
        Me.btnGetConf.UseVisualStyleBackColor = True
        '
        'btnClrLog
        '
        Me.btnClrLog.Location = New System.Drawing.Point(9, 43)
        Me.btnClrLog.Margin = New System.Windows.Forms.Padding(2)
        Me.btnClrLog.Name = "btnClrLog"
        Me.btnClrLog.Size = New System.Drawing.Size(68, 20)
        Me.btnClrLog.TabIndex = 50
        Me.btnClrLog.Text = "Clear Log"
        Me.ToolTip1.SetToolTip(Me.btnClrLog, "Clear log and totalisers")
        Me.btnClrLog.UseVisualStyleBackColor = True
        '
        'btnComTest
        '
        Me.btnComTest.Location = New System.Drawing.Point(9, 17)
        Me.btnComTest.Margin = New System.Windows.Forms.Padding(2)
        Me.btnComTest.Name = "btnComTest"
        Me.btnComTest.Size = New System.Drawing.Size(68, 20)
        Me.btnComTest.TabIndex = 48
        Me.btnComTest.Text = "Com Test"
        Me.ToolTip1.SetToolTip(Me.btnComTest, "Trigger communication test")
        Me.btnComTest.UseVisualStyleBackColor = True
        '
        'TabEmail
        '
        Me.TabEmail.BackColor = System.Drawing.Color.Gainsboro
        Me.TabEmail.Controls.Add(Me.lblNoFTP)
        Me.TabEmail.Controls.Add(Me.Label2)
        Me.TabEmail.Controls.Add(Me.chkEmailLog)
        Me.TabEmail.Controls.Add(Me.btnRec3Q)
        Me.TabEmail.Controls.Add(Me.btnRec2Q)
        Me.TabEmail.Controls.Add(Me.btnRec1Q)
        Me.TabEmail.Controls.Add(Me.btnSenderQ)
    End Sub

End Class
