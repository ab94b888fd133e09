Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeEmailLogSatRtuBatteryGraphLayout()
        '
        'TabEmail
        '
        Me.TabEmail.Controls.Add(btnEmailPassQ)
        Me.TabEmail.Controls.Add(btnEmailUserQ)
        Me.TabEmail.Controls.Add(Me.mtbRec3)
        Me.TabEmail.Controls.Add(Me.btnRec3)
        Me.TabEmail.Controls.Add(Me.mtbRec2)
        Me.TabEmail.Controls.Add(Me.btnRec2)
        Me.TabEmail.Controls.Add(Me.mtbRec1)
        Me.TabEmail.Controls.Add(Me.btnRec1)
        Me.TabEmail.Controls.Add(Me.cmbSMTP)
        Me.TabEmail.Controls.Add(Me.mtbSender)
        Me.TabEmail.Controls.Add(Me.btnSender)
        Me.TabEmail.Controls.Add(Me.mtbEmailPass)
        Me.TabEmail.Controls.Add(Me.btnEmailPass)
        Me.TabEmail.Controls.Add(Me.mtbEmailUser)
        Me.TabEmail.Controls.Add(Me.btnEmailUser)
        Me.TabEmail.Controls.Add(Me.btnSMTPQ)
        Me.TabEmail.Controls.Add(Me.btnSMTP)
        Me.TabEmail.Location = New System.Drawing.Point(4, 22)
        Me.TabEmail.Margin = New System.Windows.Forms.Padding(2)
        Me.TabEmail.Name = "TabEmail"
        Me.TabEmail.Padding = New System.Windows.Forms.Padding(2)
        Me.TabEmail.Size = New System.Drawing.Size(602, 274)
        Me.TabEmail.TabIndex = 8
        Me.TabEmail.Text = "Email settings"
        '
        'lblNoFTP
        '
        Me.lblNoFTP.AutoSize = True
        Me.lblNoFTP.Location = New System.Drawing.Point(397, 47)
        Me.lblNoFTP.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblNoFTP.Name = "lblNoFTP"
        Me.lblNoFTP.Size = New System.Drawing.Size(0, 13)
        Me.lblNoFTP.TabIndex = 81
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(392, 21)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 80
        Me.Label2.Text = "Email Log"
        '
        'chkEmailLog
        '
        Me.chkEmailLog.AutoSize = True
        Me.chkEmailLog.Enabled = False
        Me.chkEmailLog.Location = New System.Drawing.Point(448, 20)
        Me.chkEmailLog.Margin = New System.Windows.Forms.Padding(2)
        Me.chkEmailLog.Name = "chkEmailLog"
        Me.chkEmailLog.Size = New System.Drawing.Size(65, 17)
        Me.chkEmailLog.TabIndex = 79
        Me.chkEmailLog.Text = "Enabled"
        Me.ToolTip1.SetToolTip(Me.chkEmailLog, "Turn on email log delivery")
        Me.chkEmailLog.UseVisualStyleBackColor = True
        '
        'btnRec3Q
        '
        Me.btnRec3Q.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRec3Q.Location = New System.Drawing.Point(417, 216)
        Me.btnRec3Q.Margin = New System.Windows.Forms.Padding(2)
        Me.btnRec3Q.Name = "btnRec3Q"
        Me.btnRec3Q.Size = New System.Drawing.Size(24, 23)
        Me.btnRec3Q.TabIndex = 78
        Me.btnRec3Q.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnRec3Q, "Get value from logger")
        Me.btnRec3Q.UseVisualStyleBackColor = True
        '
        'btnRec2Q
        '
        Me.btnRec2Q.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRec2Q.Location = New System.Drawing.Point(417, 183)
        Me.btnRec2Q.Margin = New System.Windows.Forms.Padding(2)
        Me.btnRec2Q.Name = "btnRec2Q"
        Me.btnRec2Q.Size = New System.Drawing.Size(24, 23)
        Me.btnRec2Q.TabIndex = 77
        Me.btnRec2Q.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnRec2Q, "Get value from logger")
        Me.btnRec2Q.UseVisualStyleBackColor = True
        '
        'btnRec1Q
        '
        Me.btnRec1Q.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRec1Q.Location = New System.Drawing.Point(417, 150)
        Me.btnRec1Q.Margin = New System.Windows.Forms.Padding(2)
        Me.btnRec1Q.Name = "btnRec1Q"
        Me.btnRec1Q.Size = New System.Drawing.Size(24, 23)
        Me.btnRec1Q.TabIndex = 76
        Me.btnRec1Q.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnRec1Q, "Get value from logger")
        Me.btnRec1Q.UseVisualStyleBackColor = True
        '
        'btnSenderQ
        '
        Me.btnSenderQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSenderQ.Location = New System.Drawing.Point(417, 116)
        Me.btnSenderQ.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSenderQ.Name = "btnSenderQ"
        Me.btnSenderQ.Size = New System.Drawing.Size(24, 23)
        Me.btnSenderQ.TabIndex = 75
        Me.btnSenderQ.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnSenderQ, "Get value from logger")
        Me.btnSenderQ.UseVisualStyleBackColor = True
        '
        'btnEmailPassQ
        '
        Me.btnEmailPassQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEmailPassQ.Location = New System.Drawing.Point(277, 82)
        Me.btnEmailPassQ.Margin = New System.Windows.Forms.Padding(2)
        Me.btnEmailPassQ.Name = "btnEmailPassQ"
        Me.btnEmailPassQ.Size = New System.Drawing.Size(24, 23)
        Me.btnEmailPassQ.TabIndex = 74
        Me.btnEmailPassQ.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnEmailPassQ, "Get value from logger")
        Me.btnEmailPassQ.UseVisualStyleBackColor = True
        '
        'btnEmailUserQ
        '
        Me.btnEmailUserQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEmailUserQ.Location = New System.Drawing.Point(352, 49)
        Me.btnEmailUserQ.Margin = New System.Windows.Forms.Padding(2)
        Me.btnEmailUserQ.Name = "btnEmailUserQ"
        Me.btnEmailUserQ.Size = New System.Drawing.Size(24, 23)
        Me.btnEmailUserQ.TabIndex = 73
        Me.btnEmailUserQ.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnEmailUserQ, "Get value from logger")
        Me.btnEmailUserQ.UseVisualStyleBackColor = True
        '
        'mtbRec3
        '
        Me.mtbRec3.Location = New System.Drawing.Point(147, 218)
        Me.mtbRec3.Margin = New System.Windows.Forms.Padding(2)
        Me.mtbRec3.Mask = "&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&"
        Me.mtbRec3.Name = "mtbRec3"
        Me.mtbRec3.Size = New System.Drawing.Size(260, 20)
        Me.mtbRec3.TabIndex = 72
        '
        'btnRec3
        '
        Me.btnRec3.Location = New System.Drawing.Point(54, 214)
        Me.btnRec3.Margin = New System.Windows.Forms.Padding(2)
        Me.btnRec3.Name = "btnRec3"
        Me.btnRec3.Size = New System.Drawing.Size(85, 27)
        Me.btnRec3.TabIndex = 71
        Me.btnRec3.Tag = "Save to logger"
        Me.btnRec3.Text = "Recipient 3"
        Me.btnRec3.UseVisualStyleBackColor = True
        '
        'mtbRec2
        '
        Me.mtbRec2.Location = New System.Drawing.Point(147, 184)
        Me.mtbRec2.Margin = New System.Windows.Forms.Padding(2)
        Me.mtbRec2.Mask = "&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&"
        Me.mtbRec2.Name = "mtbRec2"
        Me.mtbRec2.Size = New System.Drawing.Size(260, 20)
        Me.mtbRec2.TabIndex = 70
        '
        'btnRec2
        '
        Me.btnRec2.Location = New System.Drawing.Point(54, 180)
        Me.btnRec2.Margin = New System.Windows.Forms.Padding(2)
        Me.btnRec2.Name = "btnRec2"
        Me.btnRec2.Size = New System.Drawing.Size(85, 27)
        Me.btnRec2.TabIndex = 69
        Me.btnRec2.Tag = "Save to logger"
        Me.btnRec2.Text = "Recipient 2"
        Me.btnRec2.UseVisualStyleBackColor = True
        '
        'mtbRec1
        '
        Me.mtbRec1.Location = New System.Drawing.Point(147, 151)
        Me.mtbRec1.Margin = New System.Windows.Forms.Padding(2)
        Me.mtbRec1.Mask = "&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&"
        Me.mtbRec1.Name = "mtbRec1"
        Me.mtbRec1.Size = New System.Drawing.Size(260, 20)
        Me.mtbRec1.TabIndex = 68
        '
        'btnRec1
        '
        Me.btnRec1.Location = New System.Drawing.Point(54, 147)
        Me.btnRec1.Margin = New System.Windows.Forms.Padding(2)
        Me.btnRec1.Name = "btnRec1"
        Me.btnRec1.Size = New System.Drawing.Size(85, 27)
        Me.btnRec1.TabIndex = 67
        Me.btnRec1.Text = "Recipient 1"
        Me.ToolTip1.SetToolTip(Me.btnRec1, "Save to logger")
        Me.btnRec1.UseVisualStyleBackColor = True
        '
        'cmbSMTP
        '
        Me.cmbSMTP.FormattingEnabled = True
        Me.cmbSMTP.Items.AddRange(New Object() {"mail.bigpond.com", "mail.smtp2go.com", "smtp.vodafone.net.au", "mail.optusnet.com.au"})
        Me.cmbSMTP.Location = New System.Drawing.Point(147, 18)
        Me.cmbSMTP.Margin = New System.Windows.Forms.Padding(2)
        Me.cmbSMTP.MaxLength = 32
        Me.cmbSMTP.Name = "cmbSMTP"
        Me.cmbSMTP.Size = New System.Drawing.Size(188, 21)
        Me.cmbSMTP.TabIndex = 66
        Me.cmbSMTP.Text = "mail.bigpond.com"
        '
        'mtbSender
        '
        Me.mtbSender.Location = New System.Drawing.Point(147, 118)
        Me.mtbSender.Margin = New System.Windows.Forms.Padding(2)
        Me.mtbSender.Mask = "&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&"
        Me.mtbSender.Name = "mtbSender"
        Me.mtbSender.Size = New System.Drawing.Size(260, 20)
        Me.mtbSender.TabIndex = 65
        '
        'btnSender
        '
        Me.btnSender.Location = New System.Drawing.Point(54, 114)
        Me.btnSender.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSender.Name = "btnSender"
        Me.btnSender.Size = New System.Drawing.Size(85, 27)
        Me.btnSender.TabIndex = 64
        Me.btnSender.Text = "Email Sender"
        Me.ToolTip1.SetToolTip(Me.btnSender, "Save to logger")
        Me.btnSender.UseVisualStyleBackColor = True
        '
        'mtbEmailPass
        '
        Me.mtbEmailPass.Location = New System.Drawing.Point(147, 84)
        Me.mtbEmailPass.Margin = New System.Windows.Forms.Padding(2)
        Me.mtbEmailPass.Mask = "&&&&&&&&&&&&&&"
        Me.mtbEmailPass.Name = "mtbEmailPass"
        Me.mtbEmailPass.Size = New System.Drawing.Size(101, 20)
        Me.mtbEmailPass.TabIndex = 56
        '
        'btnEmailPass
        '
        Me.btnEmailPass.Location = New System.Drawing.Point(54, 80)
        Me.btnEmailPass.Margin = New System.Windows.Forms.Padding(2)
        Me.btnEmailPass.Name = "btnEmailPass"
        Me.btnEmailPass.Size = New System.Drawing.Size(85, 27)
        Me.btnEmailPass.TabIndex = 55
        Me.btnEmailPass.Text = "Email Pass"
        Me.ToolTip1.SetToolTip(Me.btnEmailPass, "Save to logger")
        Me.btnEmailPass.UseVisualStyleBackColor = True
        '
        'mtbEmailUser
        '
        Me.mtbEmailUser.Location = New System.Drawing.Point(147, 51)
        Me.mtbEmailUser.Margin = New System.Windows.Forms.Padding(2)
        Me.mtbEmailUser.Mask = "&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&"
        Me.mtbEmailUser.Name = "mtbEmailUser"
        Me.mtbEmailUser.Size = New System.Drawing.Size(180, 20)
        Me.mtbEmailUser.TabIndex = 54
        '
        'btnEmailUser
        '
        Me.btnEmailUser.Location = New System.Drawing.Point(54, 47)
        Me.btnEmailUser.Margin = New System.Windows.Forms.Padding(2)
        Me.btnEmailUser.Name = "btnEmailUser"
        Me.btnEmailUser.Size = New System.Drawing.Size(85, 27)
        Me.btnEmailUser.TabIndex = 53
        Me.btnEmailUser.Text = "Email User"
        Me.ToolTip1.SetToolTip(Me.btnEmailUser, "Save to logger")
        Me.btnEmailUser.UseVisualStyleBackColor = True
        '
        'btnSMTPQ
        '
        Me.btnSMTPQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSMTPQ.Location = New System.Drawing.Point(352, 16)
        Me.btnSMTPQ.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSMTPQ.Name = "btnSMTPQ"
        Me.btnSMTPQ.Size = New System.Drawing.Size(24, 23)
        Me.btnSMTPQ.TabIndex = 52
        Me.btnSMTPQ.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnSMTPQ, "Get value from logger")
        Me.btnSMTPQ.UseVisualStyleBackColor = True
        '
        'btnSMTP
        '
        Me.btnSMTP.Location = New System.Drawing.Point(54, 14)
        Me.btnSMTP.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSMTP.Name = "btnSMTP"
        Me.btnSMTP.Size = New System.Drawing.Size(85, 27)
        Me.btnSMTP.TabIndex = 50
        Me.btnSMTP.Text = "SMTP server"
        Me.ToolTip1.SetToolTip(Me.btnSMTP, "Save to logger")
        Me.btnSMTP.UseVisualStyleBackColor = True
        '
        'TabLog
        '
        Me.TabLog.BackColor = System.Drawing.Color.Gainsboro
        Me.TabLog.Controls.Add(Me.btnConvert)
        Me.TabLog.Controls.Add(Me.chkTotal)
        Me.TabLog.Controls.Add(Me.btnTotal)
        Me.TabLog.Controls.Add(Me.btnDownloadRaw)
        Me.TabLog.Controls.Add(Me.btnEraseLog)
        Me.TabLog.Controls.Add(Me.btnDownload)
        Me.TabLog.Controls.Add(Me.nudLogInt)
        Me.TabLog.Controls.Add(Me.btnLogIntQ)
        Me.TabLog.Controls.Add(Me.lblLogInt)
        Me.TabLog.Controls.Add(Me.btnLogInt)
        Me.TabLog.Location = New System.Drawing.Point(4, 22)
        Me.TabLog.Margin = New System.Windows.Forms.Padding(2)
        Me.TabLog.Name = "TabLog"
        Me.TabLog.Size = New System.Drawing.Size(602, 274)
        Me.TabLog.TabIndex = 4
        Me.TabLog.Text = "Logging"
        '
        'btnConvert
        '
        Me.btnConvert.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConvert.Location = New System.Drawing.Point(210, 210)
        Me.btnConvert.Margin = New System.Windows.Forms.Padding(2)
        Me.btnConvert.Name = "btnConvert"
        Me.btnConvert.Size = New System.Drawing.Size(85, 27)
        Me.btnConvert.TabIndex = 56
        Me.btnConvert.Text = "Convert D'load"
        Me.btnConvert.UseVisualStyleBackColor = True
        Me.btnConvert.Visible = False
        '
        'chkTotal
        '
        Me.chkTotal.AutoSize = True
        Me.chkTotal.Location = New System.Drawing.Point(193, 174)
        Me.chkTotal.Margin = New System.Windows.Forms.Padding(2)
        Me.chkTotal.Name = "chkTotal"
        Me.chkTotal.Size = New System.Drawing.Size(65, 17)
        Me.chkTotal.TabIndex = 55
        Me.chkTotal.Text = "Enabled"
        Me.ToolTip1.SetToolTip(Me.chkTotal, "Totalisers added to log transmission")
        Me.chkTotal.UseVisualStyleBackColor = True
        '
        'btnTotal
        '
        Me.btnTotal.Location = New System.Drawing.Point(104, 168)
        Me.btnTotal.Margin = New System.Windows.Forms.Padding(2)
        Me.btnTotal.Name = "btnTotal"
        Me.btnTotal.Size = New System.Drawing.Size(85, 27)
        Me.btnTotal.TabIndex = 54
        Me.btnTotal.Text = "Totalisers"
        Me.ToolTip1.SetToolTip(Me.btnTotal, "Display totalisers")
        Me.btnTotal.UseVisualStyleBackColor = True
        '
        'btnDownloadRaw
        '
        Me.btnDownloadRaw.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDownloadRaw.Location = New System.Drawing.Point(104, 210)
        Me.btnDownloadRaw.Margin = New System.Windows.Forms.Padding(2)
        Me.btnDownloadRaw.Name = "btnDownloadRaw"
        Me.btnDownloadRaw.Size = New System.Drawing.Size(85, 27)
        Me.btnDownloadRaw.TabIndex = 53
        Me.btnDownloadRaw.Text = "D'load Memory"
        Me.btnDownloadRaw.UseVisualStyleBackColor = True
        Me.btnDownloadRaw.Visible = False
        '
        'btnEraseLog
        '
        Me.btnEraseLog.Location = New System.Drawing.Point(104, 126)
        Me.btnEraseLog.Margin = New System.Windows.Forms.Padding(2)
        Me.btnEraseLog.Name = "btnEraseLog"
        Me.btnEraseLog.Size = New System.Drawing.Size(85, 27)
        Me.btnEraseLog.TabIndex = 52
        Me.btnEraseLog.Text = "Clear Log"
        Me.ToolTip1.SetToolTip(Me.btnEraseLog, "Clear log and totalisers")
        Me.btnEraseLog.UseVisualStyleBackColor = True
        '
        'btnDownload
        '
        Me.btnDownload.Location = New System.Drawing.Point(104, 84)
        Me.btnDownload.Margin = New System.Windows.Forms.Padding(2)
        Me.btnDownload.Name = "btnDownload"
        Me.btnDownload.Size = New System.Drawing.Size(85, 27)
        Me.btnDownload.TabIndex = 51
        Me.btnDownload.Text = "Download Log"
        Me.ToolTip1.SetToolTip(Me.btnDownload, "Download to window")
        Me.btnDownload.UseVisualStyleBackColor = True
        '
        'nudLogInt
        '
        Me.nudLogInt.Increment = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nudLogInt.Location = New System.Drawing.Point(193, 46)
        Me.nudLogInt.Margin = New System.Windows.Forms.Padding(2)
        Me.nudLogInt.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudLogInt.Name = "nudLogInt"
        Me.nudLogInt.Size = New System.Drawing.Size(52, 20)
        Me.nudLogInt.TabIndex = 50
        Me.ToolTip1.SetToolTip(Me.nudLogInt, "0=Off")
        '
        'btnLogIntQ
        '
        Me.btnLogIntQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLogIntQ.Location = New System.Drawing.Point(282, 43)
        Me.btnLogIntQ.Margin = New System.Windows.Forms.Padding(2)
        Me.btnLogIntQ.Name = "btnLogIntQ"
        Me.btnLogIntQ.Size = New System.Drawing.Size(24, 23)
        Me.btnLogIntQ.TabIndex = 49
        Me.btnLogIntQ.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnLogIntQ, "Get value from logger")
        Me.btnLogIntQ.UseVisualStyleBackColor = True
        '
        'lblLogInt
        '
        Me.lblLogInt.AutoSize = True
        Me.lblLogInt.Location = New System.Drawing.Point(248, 48)
        Me.lblLogInt.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblLogInt.Name = "lblLogInt"
        Me.lblLogInt.Size = New System.Drawing.Size(31, 13)
        Me.lblLogInt.TabIndex = 48
        Me.lblLogInt.Text = "Secs"
        '
        'btnLogInt
        '
        Me.btnLogInt.Location = New System.Drawing.Point(104, 41)
        Me.btnLogInt.Margin = New System.Windows.Forms.Padding(2)
        Me.btnLogInt.Name = "btnLogInt"
        Me.btnLogInt.Size = New System.Drawing.Size(85, 27)
        Me.btnLogInt.TabIndex = 47
        Me.btnLogInt.Text = "Log Interval"
        Me.ToolTip1.SetToolTip(Me.btnLogInt, "Save to logger")
        Me.btnLogInt.UseVisualStyleBackColor = True
        '
        'TabSat
        '
        Me.TabSat.BackColor = System.Drawing.Color.Gainsboro
        Me.TabSat.Controls.Add(Me.btnSatSurDur)
        Me.TabSat.Controls.Add(Me.btnSatSurDurQ)
        Me.TabSat.Controls.Add(Me.Label51)
        Me.TabSat.Controls.Add(Me.Label52)
        Me.TabSat.Controls.Add(Me.nudSatSurDur)
        Me.TabSat.Controls.Add(Me.btnSatRate)
        Me.TabSat.Controls.Add(Me.btnSatDate2)
        Me.TabSat.Controls.Add(Me.btnSatDate1)
        Me.TabSat.Controls.Add(Me.btnSatrateQ)
        Me.TabSat.Controls.Add(Me.btnSatDate2Q)
        Me.TabSat.Controls.Add(Me.btnSatDate1Q)
        Me.TabSat.Controls.Add(Me.rbCh2)
        Me.TabSat.Controls.Add(Me.rbCh1)
        Me.TabSat.Controls.Add(Me.Label50)
        Me.TabSat.Controls.Add(Me.Label49)
        Me.TabSat.Controls.Add(Me.Label48)
        Me.TabSat.Controls.Add(Me.nudSatSurRate)
        Me.TabSat.Controls.Add(Me.dtpSat2)
        Me.TabSat.Controls.Add(Me.dtpSat1)
        Me.TabSat.Location = New System.Drawing.Point(4, 22)
        Me.TabSat.Name = "TabSat"
        Me.TabSat.Padding = New System.Windows.Forms.Padding(3)
        Me.TabSat.Size = New System.Drawing.Size(602, 274)
        Me.TabSat.TabIndex = 13
        Me.TabSat.Text = "Satellite"
        '
        'btnSatSurDur
        '
        Me.btnSatSurDur.Location = New System.Drawing.Point(295, 232)
        Me.btnSatSurDur.Name = "btnSatSurDur"
        Me.btnSatSurDur.Size = New System.Drawing.Size(55, 27)
        Me.btnSatSurDur.TabIndex = 44
        Me.btnSatSurDur.Text = "Duration"
        Me.ToolTip1.SetToolTip(Me.btnSatSurDur, "Save to logger")
        Me.btnSatSurDur.UseVisualStyleBackColor = True
        '
        'btnSatSurDurQ
        '
        Me.btnSatSurDurQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSatSurDurQ.Location = New System.Drawing.Point(505, 236)
        Me.btnSatSurDurQ.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSatSurDurQ.Name = "btnSatSurDurQ"
        Me.btnSatSurDurQ.Size = New System.Drawing.Size(24, 23)
        Me.btnSatSurDurQ.TabIndex = 43
        Me.btnSatSurDurQ.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnSatSurDurQ, "Get value from logger")
        Me.btnSatSurDurQ.UseVisualStyleBackColor = True
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(414, 241)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(73, 13)
        Me.Label51.TabIndex = 42
        Me.Label51.Text = "Hours (0= Off)"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(365, 214)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(83, 13)
        Me.Label52.TabIndex = 41
        Me.Label52.Text = "Survey Duration"
        '
        'nudSatSurDur
        '
        Me.nudSatSurDur.Location = New System.Drawing.Point(368, 239)
        Me.nudSatSurDur.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.nudSatSurDur.Name = "nudSatSurDur"
        Me.nudSatSurDur.Size = New System.Drawing.Size(40, 20)
        Me.nudSatSurDur.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.nudSatSurDur, "24 Max.")
        '
        'btnSatRate
        '
        Me.btnSatRate.Location = New System.Drawing.Point(295, 172)
        Me.btnSatRate.Name = "btnSatRate"
        Me.btnSatRate.Size = New System.Drawing.Size(55, 27)
        Me.btnSatRate.TabIndex = 39
        Me.btnSatRate.Text = "Rate"
        Me.ToolTip1.SetToolTip(Me.btnSatRate, "Save to logger")
        Me.btnSatRate.UseVisualStyleBackColor = True
        '
        'btnSatDate2
        '
        Me.btnSatDate2.Location = New System.Drawing.Point(295, 113)
        Me.btnSatDate2.Name = "btnSatDate2"
        Me.btnSatDate2.Size = New System.Drawing.Size(55, 27)
        Me.btnSatDate2.TabIndex = 38
        Me.btnSatDate2.Text = "Date 2"
        Me.ToolTip1.SetToolTip(Me.btnSatDate2, "Save to logger")
        Me.btnSatDate2.UseVisualStyleBackColor = True
        '
        'btnSatDate1
        '
        Me.btnSatDate1.Location = New System.Drawing.Point(295, 76)
        Me.btnSatDate1.Name = "btnSatDate1"
        Me.btnSatDate1.Size = New System.Drawing.Size(55, 27)
        Me.btnSatDate1.TabIndex = 37
        Me.btnSatDate1.Text = "Date 1"
        Me.ToolTip1.SetToolTip(Me.btnSatDate1, "Save to logger")
        Me.btnSatDate1.UseVisualStyleBackColor = True
        '
        'btnSatrateQ
        '
        Me.btnSatrateQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSatrateQ.Location = New System.Drawing.Point(505, 176)
        Me.btnSatrateQ.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSatrateQ.Name = "btnSatrateQ"
        Me.btnSatrateQ.Size = New System.Drawing.Size(24, 23)
        Me.btnSatrateQ.TabIndex = 36
        Me.btnSatrateQ.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnSatrateQ, "Get value from logger")
        Me.btnSatrateQ.UseVisualStyleBackColor = True
        '
        'btnSatDate2Q
        '
        Me.btnSatDate2Q.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSatDate2Q.Location = New System.Drawing.Point(521, 116)
        Me.btnSatDate2Q.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSatDate2Q.Name = "btnSatDate2Q"
        Me.btnSatDate2Q.Size = New System.Drawing.Size(24, 23)
        Me.btnSatDate2Q.TabIndex = 35
        Me.btnSatDate2Q.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnSatDate2Q, "Get value from logger")
        Me.btnSatDate2Q.UseVisualStyleBackColor = True
        '
        'btnSatDate1Q
        '
        Me.btnSatDate1Q.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSatDate1Q.Location = New System.Drawing.Point(521, 84)
        Me.btnSatDate1Q.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSatDate1Q.Name = "btnSatDate1Q"
        Me.btnSatDate1Q.Size = New System.Drawing.Size(24, 23)
        Me.btnSatDate1Q.TabIndex = 34
        Me.btnSatDate1Q.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnSatDate1Q, "Get value from logger")
        Me.btnSatDate1Q.UseVisualStyleBackColor = True
        '
        'rbCh2
        '
        Me.rbCh2.AutoSize = True
        Me.rbCh2.Location = New System.Drawing.Point(80, 123)
        Me.rbCh2.Name = "rbCh2"
        Me.rbCh2.Size = New System.Drawing.Size(73, 17)
        Me.rbCh2.TabIndex = 8
        Me.rbCh2.TabStop = True
        Me.rbCh2.Text = "2 Channel"
        Me.rbCh2.UseVisualStyleBackColor = True
        '
        'rbCh1
        '
        Me.rbCh1.AutoSize = True
        Me.rbCh1.Location = New System.Drawing.Point(80, 93)
        Me.rbCh1.Name = "rbCh1"
        Me.rbCh1.Size = New System.Drawing.Size(73, 17)
        Me.rbCh1.TabIndex = 7
        Me.rbCh1.TabStop = True
        Me.rbCh1.Text = "1 Channel"
        Me.rbCh1.UseVisualStyleBackColor = True
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(414, 181)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(82, 13)
        Me.Label50.TabIndex = 6
        Me.Label50.Text = "Minutes (0= Off)"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(365, 154)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(66, 13)
        Me.Label49.TabIndex = 5
        Me.Label49.Text = "Survey Rate"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(365, 52)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(108, 13)
        Me.Label48.TabIndex = 4
        Me.Label48.Text = "Survey Dates (24Hrs)"
        '
        'nudSatSurRate
        '
        Me.nudSatSurRate.Location = New System.Drawing.Point(368, 179)
        Me.nudSatSurRate.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.nudSatSurRate.Name = "nudSatSurRate"
        Me.nudSatSurRate.Size = New System.Drawing.Size(40, 20)
        Me.nudSatSurRate.TabIndex = 3
        Me.nudSatSurRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.nudSatSurRate, "30 Max.")
        '
        'dtpSat2
        '
        Me.dtpSat2.CustomFormat = "dd/MM/yyyy HH:00"
        Me.dtpSat2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSat2.Location = New System.Drawing.Point(368, 119)
        Me.dtpSat2.Name = "dtpSat2"
        Me.dtpSat2.Size = New System.Drawing.Size(128, 20)
        Me.dtpSat2.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.dtpSat2, "Start Date")
        '
        'dtpSat1
        '
        Me.dtpSat1.CustomFormat = "dd/MM/yyyy HH:00"
        Me.dtpSat1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSat1.Location = New System.Drawing.Point(368, 83)
        Me.dtpSat1.Name = "dtpSat1"
        Me.dtpSat1.Size = New System.Drawing.Size(128, 20)
        Me.dtpSat1.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.dtpSat1, "Start Date")
        '
        'TabRTU
        '
        Me.TabRTU.BackColor = System.Drawing.Color.Gainsboro
        Me.TabRTU.Controls.Add(Me.btnZ2down)
        Me.TabRTU.Controls.Add(Me.btnZ2up)
        Me.TabRTU.Controls.Add(Me.lblRTUch)
        Me.TabRTU.Controls.Add(Me.Label69)
        Me.TabRTU.Controls.Add(Me.Label67)
        Me.TabRTU.Controls.Add(Me.Label68)
        Me.TabRTU.Controls.Add(Me.Label66)
        Me.TabRTU.Controls.Add(Me.Label65)
        Me.TabRTU.Controls.Add(Me.Label64)
        Me.TabRTU.Controls.Add(Me.Label63)
        Me.TabRTU.Controls.Add(Me.Label60)
        Me.TabRTU.Controls.Add(Me.lblTest2)
        Me.TabRTU.Controls.Add(Me.btnTest2)
        Me.TabRTU.Controls.Add(Me.nudSpanCal2)
        Me.TabRTU.Controls.Add(Me.Label59)
        Me.TabRTU.Controls.Add(Me.btnSampTime2)
        Me.TabRTU.Controls.Add(Me.Label61)
        Me.TabRTU.Controls.Add(Me.btnSampTime2Q)
        Me.TabRTU.Controls.Add(Me.Label62)
        Me.TabRTU.Controls.Add(Me.btnZCal2)
        Me.TabRTU.Controls.Add(Me.btnSCal2)
        Me.TabRTU.Controls.Add(Me.btnZCal2Q)
        Me.TabRTU.Controls.Add(Me.btnSCal2Q)
        Me.TabRTU.Controls.Add(Me.btnSpanCal2Q)
        Me.TabRTU.Controls.Add(Me.nudSampTime2)
        Me.TabRTU.Controls.Add(Me.btnSpanCal2)
        Me.TabRTU.Controls.Add(Me.lblZCal2)
        Me.TabRTU.Controls.Add(Me.lblSCal2)
        Me.TabRTU.Controls.Add(Me.TextBox6)
        Me.TabRTU.Controls.Add(Me.btnSetRTU)
        Me.TabRTU.Controls.Add(Me.btnGetRTU)
        Me.TabRTU.Controls.Add(Me.Label58)
        Me.TabRTU.Controls.Add(Me.Label57)
        Me.TabRTU.Controls.Add(Me.cmbLog4)
        Me.TabRTU.Controls.Add(Me.cmbLog3)
        Me.TabRTU.Controls.Add(Me.cmbLog2)
        Me.TabRTU.Controls.Add(Me.cmbLog1)
        Me.TabRTU.Controls.Add(Me.Label56)
        Me.TabRTU.Controls.Add(Me.Label55)
        Me.TabRTU.Controls.Add(Me.Label54)
        Me.TabRTU.Controls.Add(Me.Label53)
        Me.TabRTU.Controls.Add(Me.TextBox7)
        Me.TabRTU.Location = New System.Drawing.Point(4, 22)
        Me.TabRTU.Name = "TabRTU"
        Me.TabRTU.Size = New System.Drawing.Size(602, 274)
        Me.TabRTU.TabIndex = 14
        Me.TabRTU.Text = "RTU"
        '
        'btnZ2down
        '
        Me.btnZ2down.Enabled = False
        Me.btnZ2down.Location = New System.Drawing.Point(520, 114)
        Me.btnZ2down.Name = "btnZ2down"
        Me.btnZ2down.Size = New System.Drawing.Size(20, 27)
        Me.btnZ2down.TabIndex = 124
        Me.btnZ2down.Text = "▼"
        Me.ToolTip1.SetToolTip(Me.btnZ2down, "-")
        Me.btnZ2down.UseVisualStyleBackColor = True
        '
        'btnZ2up
        '
        Me.btnZ2up.Enabled = False
        Me.btnZ2up.Location = New System.Drawing.Point(501, 114)
        Me.btnZ2up.Name = "btnZ2up"
        Me.btnZ2up.Size = New System.Drawing.Size(20, 27)
        Me.btnZ2up.TabIndex = 123
        Me.btnZ2up.Text = ChrW(&H200F) & ChrW(&H200F) & "▲"
        Me.ToolTip1.SetToolTip(Me.btnZ2up, "+")
        Me.btnZ2up.UseVisualStyleBackColor = True
        '
        'lblRTUch
        '
        Me.lblRTUch.AutoSize = True
        Me.lblRTUch.Location = New System.Drawing.Point(184, 219)
        Me.lblRTUch.Name = "lblRTUch"
        Me.lblRTUch.Size = New System.Drawing.Size(42, 13)
        Me.lblRTUch.TabIndex = 122
        Me.lblRTUch.Text = "RTUch"
        Me.lblRTUch.Visible = False
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(184, 174)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(70, 13)
        Me.Label69.TabIndex = 121
        Me.Label69.Text = "C-Dig2 P82 3"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(184, 158)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(70, 13)
        Me.Label67.TabIndex = 120
        Me.Label67.Text = "C-Dig1 P82 2"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(184, 144)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(76, 13)
        Me.Label68.TabIndex = 118
        Me.Label68.Text = "A -AC P82 4/5"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(184, 129)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(101, 13)
        Me.Label66.TabIndex = 116
        Me.Label66.Text = "C-Analog 4 P41 4/5"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(184, 114)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(101, 13)
        Me.Label65.TabIndex = 115
        Me.Label65.Text = "B-Analog 3 P81 4/5"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(184, 99)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(101, 13)
        Me.Label64.TabIndex = 114
        Me.Label64.Text = "A-Analog 2 P82 2/3"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(184, 84)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(101, 13)
        Me.Label63.TabIndex = 113
        Me.Label63.Text = "A-Analog 1 P82 4/5"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(380, 219)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(137, 13)
        Me.Label60.TabIndex = 112
        Me.Label60.Text = "Connect to A P82 4/5 input"
        '
        'lblTest2
        '
        Me.lblTest2.AutoSize = True
        Me.lblTest2.Location = New System.Drawing.Point(468, 182)
        Me.lblTest2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTest2.Name = "lblTest2"
        Me.lblTest2.Size = New System.Drawing.Size(25, 13)
        Me.lblTest2.TabIndex = 111
        Me.lblTest2.Text = "000"
        '
        'btnTest2
        '
        Me.btnTest2.Location = New System.Drawing.Point(376, 175)
        Me.btnTest2.Margin = New System.Windows.Forms.Padding(2)
        Me.btnTest2.Name = "btnTest2"
        Me.btnTest2.Size = New System.Drawing.Size(85, 27)
        Me.btnTest2.TabIndex = 110
        Me.btnTest2.Text = "Test AD"
        Me.ToolTip1.SetToolTip(Me.btnTest2, "Query input")
        Me.btnTest2.UseVisualStyleBackColor = True
        '
        'nudSpanCal2
        '
        Me.nudSpanCal2.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudSpanCal2.Location = New System.Drawing.Point(465, 87)
        Me.nudSpanCal2.Margin = New System.Windows.Forms.Padding(2)
        Me.nudSpanCal2.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudSpanCal2.Minimum = New Decimal(New Integer() {9999, 0, 0, Integer.MinValue})
        Me.nudSpanCal2.Name = "nudSpanCal2"
        Me.nudSpanCal2.Size = New System.Drawing.Size(46, 20)
        Me.nudSpanCal2.TabIndex = 96
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(390, 32)
        Me.Label59.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(62, 13)
        Me.Label59.TabIndex = 108
        Me.Label59.Text = "Analogue A"
        '
        'btnSampTime2
        '
        Me.btnSampTime2.Location = New System.Drawing.Point(376, 51)
        Me.btnSampTime2.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSampTime2.Name = "btnSampTime2"
        Me.btnSampTime2.Size = New System.Drawing.Size(85, 27)
        Me.btnSampTime2.TabIndex = 83
        Me.btnSampTime2.Text = "Sample Time"
        Me.ToolTip1.SetToolTip(Me.btnSampTime2, "Save to logger")
        Me.btnSampTime2.UseVisualStyleBackColor = True
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(509, 89)
        Me.Label61.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(31, 13)
        Me.Label61.TabIndex = 95
        Me.Label61.Text = "Units"
        '
        'btnSampTime2Q
        '
        Me.btnSampTime2Q.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSampTime2Q.Location = New System.Drawing.Point(544, 51)
        Me.btnSampTime2Q.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSampTime2Q.Name = "btnSampTime2Q"
        Me.btnSampTime2Q.Size = New System.Drawing.Size(24, 23)
        Me.btnSampTime2Q.TabIndex = 84
        Me.btnSampTime2Q.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnSampTime2Q, "Get value from logger")
        Me.btnSampTime2Q.UseVisualStyleBackColor = True
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(515, 58)
        Me.Label62.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(22, 13)
        Me.Label62.TabIndex = 85
        Me.Label62.Text = "mS"
        '
        'btnZCal2
        '
        Me.btnZCal2.Location = New System.Drawing.Point(376, 113)
        Me.btnZCal2.Margin = New System.Windows.Forms.Padding(2)
        Me.btnZCal2.Name = "btnZCal2"
        Me.btnZCal2.Size = New System.Drawing.Size(85, 27)
        Me.btnZCal2.TabIndex = 86
        Me.btnZCal2.Text = "Zero Cal (0V)"
        Me.ToolTip1.SetToolTip(Me.btnZCal2, "Set zero calibration point")
        Me.btnZCal2.UseVisualStyleBackColor = True
        '
        'btnSCal2
        '
        Me.btnSCal2.Location = New System.Drawing.Point(376, 144)
        Me.btnSCal2.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSCal2.Name = "btnSCal2"
        Me.btnSCal2.Size = New System.Drawing.Size(85, 27)
        Me.btnSCal2.TabIndex = 88
        Me.btnSCal2.Text = "Span Cal (FS)"
        Me.ToolTip1.SetToolTip(Me.btnSCal2, "Set span calibration point")
        Me.btnSCal2.UseVisualStyleBackColor = True
        '
        'btnZCal2Q
        '
        Me.btnZCal2Q.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZCal2Q.Location = New System.Drawing.Point(544, 113)
        Me.btnZCal2Q.Margin = New System.Windows.Forms.Padding(2)
        Me.btnZCal2Q.Name = "btnZCal2Q"
        Me.btnZCal2Q.Size = New System.Drawing.Size(24, 23)
        Me.btnZCal2Q.TabIndex = 89
        Me.btnZCal2Q.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnZCal2Q, "Get value from logger")
        Me.btnZCal2Q.UseVisualStyleBackColor = True
        '
        'btnSCal2Q
        '
        Me.btnSCal2Q.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSCal2Q.Location = New System.Drawing.Point(544, 144)
        Me.btnSCal2Q.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSCal2Q.Name = "btnSCal2Q"
        Me.btnSCal2Q.Size = New System.Drawing.Size(24, 23)
        Me.btnSCal2Q.TabIndex = 90
        Me.btnSCal2Q.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnSCal2Q, "Get value from logger")
        Me.btnSCal2Q.UseVisualStyleBackColor = True
        '
        'btnSpanCal2Q
        '
        Me.btnSpanCal2Q.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpanCal2Q.Location = New System.Drawing.Point(544, 82)
        Me.btnSpanCal2Q.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSpanCal2Q.Name = "btnSpanCal2Q"
        Me.btnSpanCal2Q.Size = New System.Drawing.Size(24, 23)
        Me.btnSpanCal2Q.TabIndex = 94
        Me.btnSpanCal2Q.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnSpanCal2Q, "Get value from logger")
        Me.btnSpanCal2Q.UseVisualStyleBackColor = True
        '
        'nudSampTime2
        '
        Me.nudSampTime2.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudSampTime2.Location = New System.Drawing.Point(465, 56)
        Me.nudSampTime2.Margin = New System.Windows.Forms.Padding(2)
        Me.nudSampTime2.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudSampTime2.Name = "nudSampTime2"
        Me.nudSampTime2.Size = New System.Drawing.Size(47, 20)
        Me.nudSampTime2.TabIndex = 87
        Me.ToolTip1.SetToolTip(Me.nudSampTime2, "0=Off")
        '
        'btnSpanCal2
        '
        Me.btnSpanCal2.Location = New System.Drawing.Point(376, 82)
        Me.btnSpanCal2.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSpanCal2.Name = "btnSpanCal2"
        Me.btnSpanCal2.Size = New System.Drawing.Size(85, 27)
        Me.btnSpanCal2.TabIndex = 93
        Me.btnSpanCal2.Text = "Span Cal Value"
        Me.ToolTip1.SetToolTip(Me.btnSpanCal2, "Save to logger")
        Me.btnSpanCal2.UseVisualStyleBackColor = True
        '
        'lblZCal2
        '
        Me.lblZCal2.AutoSize = True
        Me.lblZCal2.Location = New System.Drawing.Point(468, 120)
        Me.lblZCal2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblZCal2.Name = "lblZCal2"
        Me.lblZCal2.Size = New System.Drawing.Size(25, 13)
        Me.lblZCal2.TabIndex = 91
        Me.lblZCal2.Text = "000"
        '
        'lblSCal2
        '
        Me.lblSCal2.AutoSize = True
        Me.lblSCal2.Location = New System.Drawing.Point(468, 151)
        Me.lblSCal2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblSCal2.Name = "lblSCal2"
        Me.lblSCal2.Size = New System.Drawing.Size(25, 13)
        Me.lblSCal2.TabIndex = 92
        Me.lblSCal2.Text = "000"
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.Gainsboro
        Me.TextBox6.Enabled = False
        Me.TextBox6.Location = New System.Drawing.Point(369, 39)
        Me.TextBox6.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox6.Multiline = True
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(217, 205)
        Me.TextBox6.TabIndex = 109
        '
        'btnSetRTU
        '
        Me.btnSetRTU.Location = New System.Drawing.Point(88, 207)
        Me.btnSetRTU.Name = "btnSetRTU"
        Me.btnSetRTU.Size = New System.Drawing.Size(60, 37)
        Me.btnSetRTU.TabIndex = 15
        Me.btnSetRTU.Text = "Set Config"
        Me.btnSetRTU.UseVisualStyleBackColor = True
        '
        'btnGetRTU
        '
        Me.btnGetRTU.Location = New System.Drawing.Point(20, 207)
        Me.btnGetRTU.Name = "btnGetRTU"
        Me.btnGetRTU.Size = New System.Drawing.Size(62, 37)
        Me.btnGetRTU.TabIndex = 14
        Me.btnGetRTU.Text = "Get Config"
        Me.btnGetRTU.UseVisualStyleBackColor = True
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(14, 22)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(159, 20)
        Me.Label58.TabIndex = 13
        Me.Label58.Text = "RTU Logger Setup"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(14, 51)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(76, 13)
        Me.Label57.TabIndex = 12
        Me.Label57.Text = "Logging Setup"
        '
        'cmbLog4
        '
        Me.cmbLog4.FormattingEnabled = True
        Me.cmbLog4.Items.AddRange(New Object() {"None", "Analog 1", "Analog 2", "Analog 3", "Analog 4", "AC", "Digital 1", "Digital 2", "Analog 3a", "Flash"})
        Me.cmbLog4.Location = New System.Drawing.Point(53, 166)
        Me.cmbLog4.Name = "cmbLog4"
        Me.cmbLog4.Size = New System.Drawing.Size(95, 21)
        Me.cmbLog4.TabIndex = 11
        Me.cmbLog4.Text = "Analog 4"
        '
        'cmbLog3
        '
        Me.cmbLog3.FormattingEnabled = True
        Me.cmbLog3.Items.AddRange(New Object() {"None", "Analog 1", "Analog 2", "Analog 3", "Analog 4", "AC", "Digital 1", "Digital 2", "Analog 3a"})
        Me.cmbLog3.Location = New System.Drawing.Point(53, 138)
        Me.cmbLog3.Name = "cmbLog3"
        Me.cmbLog3.Size = New System.Drawing.Size(95, 21)
        Me.cmbLog3.TabIndex = 10
        Me.cmbLog3.Text = "Analog 3"
        '
        'cmbLog2
        '
        Me.cmbLog2.FormattingEnabled = True
        Me.cmbLog2.Items.AddRange(New Object() {"None", "Analog 1", "Analog 2", "Analog 3", "Analog 4", "AC", "Digital 1", "Digital 2", "Analog 3a"})
        Me.cmbLog2.Location = New System.Drawing.Point(53, 110)
        Me.cmbLog2.Name = "cmbLog2"
        Me.cmbLog2.Size = New System.Drawing.Size(95, 21)
        Me.cmbLog2.TabIndex = 9
        Me.cmbLog2.Text = "Analog 2"
        '
        'cmbLog1
        '
        Me.cmbLog1.FormattingEnabled = True
        Me.cmbLog1.Items.AddRange(New Object() {"None", "Analog 1", "Analog 2", "Analog 3", "Analog 4", "AC", "Digital 1", "Digital 2", "Analog 3a"})
        Me.cmbLog1.Location = New System.Drawing.Point(53, 82)
        Me.cmbLog1.Name = "cmbLog1"
        Me.cmbLog1.Size = New System.Drawing.Size(95, 21)
        Me.cmbLog1.TabIndex = 8
        Me.cmbLog1.Text = "Analog 1"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(14, 169)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(34, 13)
        Me.Label56.TabIndex = 7
        Me.Label56.Text = "Log 4"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(14, 141)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(31, 13)
        Me.Label55.TabIndex = 6
        Me.Label55.Text = "Log3"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(14, 113)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(34, 13)
        Me.Label54.TabIndex = 5
        Me.Label54.Text = "Log 2"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(14, 85)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(34, 13)
        Me.Label53.TabIndex = 4
        Me.Label53.Text = "Log 1"
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.Gainsboro
        Me.TextBox7.Enabled = False
        Me.TextBox7.Location = New System.Drawing.Point(7, 58)
        Me.TextBox7.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox7.Multiline = True
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(290, 198)
        Me.TextBox7.TabIndex = 119
        '
        'TabBatt
        '
        Me.TabBatt.BackColor = System.Drawing.Color.Gainsboro
        Me.TabBatt.Controls.Add(Me.Label26)
        Me.TabBatt.Controls.Add(Me.Label8)
        Me.TabBatt.Controls.Add(Me.lblNumYears)
        Me.TabBatt.Controls.Add(Me.lblNumDays)
        Me.TabBatt.Controls.Add(Me.Label11)
        Me.TabBatt.Controls.Add(Me.Label10)
        Me.TabBatt.Controls.Add(Me.mtbAmpHours)
        Me.TabBatt.Controls.Add(Me.mtbSMStimes)
        Me.TabBatt.Controls.Add(Me.Label7)
        Me.TabBatt.Controls.Add(Me.btnCalcBatt)
        Me.TabBatt.Location = New System.Drawing.Point(4, 22)
        Me.TabBatt.Margin = New System.Windows.Forms.Padding(2)
        Me.TabBatt.Name = "TabBatt"
        Me.TabBatt.Padding = New System.Windows.Forms.Padding(2)
        Me.TabBatt.Size = New System.Drawing.Size(602, 274)
        Me.TabBatt.TabIndex = 5
        Me.TabBatt.Text = "Battery"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(418, 86)
        Me.Label26.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(0, 13)
        Me.Label26.TabIndex = 10
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(334, 175)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(34, 13)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Years"
        '
        'lblNumYears
        '
        Me.lblNumYears.AutoSize = True
        Me.lblNumYears.Location = New System.Drawing.Point(310, 175)
        Me.lblNumYears.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblNumYears.Name = "lblNumYears"
        Me.lblNumYears.Size = New System.Drawing.Size(13, 13)
        Me.lblNumYears.TabIndex = 8
        Me.lblNumYears.Text = "0"
        '
        'lblNumDays
        '
        Me.lblNumDays.AutoSize = True
        Me.lblNumDays.Location = New System.Drawing.Point(228, 175)
        Me.lblNumDays.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblNumDays.Name = "lblNumDays"
        Me.lblNumDays.Size = New System.Drawing.Size(31, 13)
        Me.lblNumDays.TabIndex = 7
        Me.lblNumDays.Text = "0000"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(228, 95)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(28, 13)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "mAh"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(228, 133)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 13)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "SMS / Year"
        '
        'mtbAmpHours
        '
        Me.mtbAmpHours.BackColor = System.Drawing.Color.WhiteSmoke
        Me.mtbAmpHours.Location = New System.Drawing.Point(161, 93)
        Me.mtbAmpHours.Margin = New System.Windows.Forms.Padding(2)
        Me.mtbAmpHours.Mask = "00000"
        Me.mtbAmpHours.Name = "mtbAmpHours"
        Me.mtbAmpHours.Size = New System.Drawing.Size(56, 20)
        Me.mtbAmpHours.TabIndex = 4
        Me.mtbAmpHours.Text = "13000"
        '
        'mtbSMStimes
        '
        Me.mtbSMStimes.BackColor = System.Drawing.Color.WhiteSmoke
        Me.mtbSMStimes.Location = New System.Drawing.Point(161, 131)
        Me.mtbSMStimes.Margin = New System.Windows.Forms.Padding(2)
        Me.mtbSMStimes.Mask = "00000"
        Me.mtbSMStimes.Name = "mtbSMStimes"
        Me.mtbSMStimes.Size = New System.Drawing.Size(56, 20)
        Me.mtbSMStimes.TabIndex = 3
        Me.mtbSMStimes.Text = "0"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(256, 175)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Days   or"
        '
        'btnCalcBatt
        '
        Me.btnCalcBatt.Location = New System.Drawing.Point(153, 169)
        Me.btnCalcBatt.Margin = New System.Windows.Forms.Padding(2)
        Me.btnCalcBatt.Name = "btnCalcBatt"
        Me.btnCalcBatt.Size = New System.Drawing.Size(64, 24)
        Me.btnCalcBatt.TabIndex = 0
        Me.btnCalcBatt.Text = "Calculate"
        Me.ToolTip1.SetToolTip(Me.btnCalcBatt, "Adjust FTP,Log & Sampling times")
        Me.btnCalcBatt.UseVisualStyleBackColor = True
        '
        'TabGraph
        '
        Me.TabGraph.BackColor = System.Drawing.Color.Gainsboro
        Me.TabGraph.Controls.Add(Me.zg1)
        Me.TabGraph.Controls.Add(Me.txtDLD)
        Me.TabGraph.Controls.Add(Me.Label30)
        Me.TabGraph.Controls.Add(Me.btnGraphSelected)
        Me.TabGraph.Controls.Add(Me.btnFileTree)
        Me.TabGraph.Controls.Add(Me.trvFileList)
        Me.TabGraph.Controls.Add(Me.btnDownSelect)
        Me.TabGraph.Controls.Add(Me.btnClearGraph)
        Me.TabGraph.Controls.Add(Me.lblBytes)
        Me.TabGraph.Controls.Add(Me.chkCh1)
        Me.TabGraph.Controls.Add(Me.chkCh2)
        Me.TabGraph.Controls.Add(Me.txtFTPfilename)
        Me.TabGraph.Controls.Add(Me.btnGraph)
        Me.TabGraph.Location = New System.Drawing.Point(4, 22)
        Me.TabGraph.Margin = New System.Windows.Forms.Padding(2)
        Me.TabGraph.Name = "TabGraph"
        Me.TabGraph.Padding = New System.Windows.Forms.Padding(2)
        Me.TabGraph.Size = New System.Drawing.Size(602, 274)
        Me.TabGraph.TabIndex = 7
        Me.TabGraph.Text = "Graph"
        '
        'zg1
        '
        Me.zg1.Location = New System.Drawing.Point(3, 2)
        Me.zg1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.zg1.Name = "zg1"
        Me.zg1.ScrollGrace = 0R
        Me.zg1.ScrollMaxX = 0R
        Me.zg1.ScrollMaxY = 0R
        Me.zg1.ScrollMaxY2 = 0R
        Me.zg1.ScrollMinX = 0R
        Me.zg1.ScrollMinY = 0R
        Me.zg1.ScrollMinY2 = 0R
        Me.zg1.Size = New System.Drawing.Size(411, 268)
        Me.zg1.TabIndex = 1
        '
        'txtDLD
        '
        Me.txtDLD.BackColor = System.Drawing.Color.Gainsboro
        Me.txtDLD.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDLD.Location = New System.Drawing.Point(506, 5)
        Me.txtDLD.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDLD.Multiline = True
        Me.txtDLD.Name = "txtDLD"
        Me.txtDLD.ReadOnly = True
        Me.txtDLD.Size = New System.Drawing.Size(76, 31)
        Me.txtDLD.TabIndex = 26
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(422, 219)
        Me.Label30.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(46, 13)
        Me.Label30.TabIndex = 25
        Me.Label30.Text = "Channel"
        '
        'btnGraphSelected
        '
        Me.btnGraphSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGraphSelected.Location = New System.Drawing.Point(414, 236)
        Me.btnGraphSelected.Margin = New System.Windows.Forms.Padding(2)
        Me.btnGraphSelected.Name = "btnGraphSelected"
        Me.btnGraphSelected.Size = New System.Drawing.Size(63, 35)
        Me.btnGraphSelected.TabIndex = 22
        Me.btnGraphSelected.Text = "Graph Selected"
        Me.btnGraphSelected.UseVisualStyleBackColor = True
        '
        'btnFileTree
        '
        Me.btnFileTree.Location = New System.Drawing.Point(414, 2)
        Me.btnFileTree.Margin = New System.Windows.Forms.Padding(2)
        Me.btnFileTree.Name = "btnFileTree"
        Me.btnFileTree.Size = New System.Drawing.Size(74, 34)
        Me.btnFileTree.TabIndex = 21
        Me.btnFileTree.Text = "Get Filelist (0 Files)"
        Me.btnFileTree.UseVisualStyleBackColor = True
        '
        'trvFileList
        '
        Me.trvFileList.BackColor = System.Drawing.Color.White
        Me.trvFileList.Location = New System.Drawing.Point(414, 37)
        Me.trvFileList.Margin = New System.Windows.Forms.Padding(2)
        Me.trvFileList.Name = "trvFileList"
        Me.trvFileList.Size = New System.Drawing.Size(182, 166)
        Me.trvFileList.TabIndex = 20
        '
        'btnDownSelect
        '
        Me.btnDownSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDownSelect.Location = New System.Drawing.Point(481, 237)
        Me.btnDownSelect.Margin = New System.Windows.Forms.Padding(2)
        Me.btnDownSelect.Name = "btnDownSelect"
        Me.btnDownSelect.Size = New System.Drawing.Size(64, 35)
        Me.btnDownSelect.TabIndex = 13
        Me.btnDownSelect.Text = "Download Selected"
        Me.btnDownSelect.UseVisualStyleBackColor = True
        '
        'btnClearGraph
        '
        Me.btnClearGraph.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearGraph.Location = New System.Drawing.Point(548, 237)
        Me.btnClearGraph.Margin = New System.Windows.Forms.Padding(2)
        Me.btnClearGraph.Name = "btnClearGraph"
        Me.btnClearGraph.Size = New System.Drawing.Size(52, 35)
        Me.btnClearGraph.TabIndex = 11
        Me.btnClearGraph.Text = "Clear Graph"
        Me.btnClearGraph.UseVisualStyleBackColor = True
        '
        'lblBytes
        '
        Me.lblBytes.AutoSize = True
        Me.lblBytes.Location = New System.Drawing.Point(488, 13)
        Me.lblBytes.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblBytes.Name = "lblBytes"
        Me.lblBytes.Size = New System.Drawing.Size(0, 13)
        Me.lblBytes.TabIndex = 3
        '
        'chkCh1
        '
        Me.chkCh1.AutoSize = True
        Me.chkCh1.Checked = True
        Me.chkCh1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCh1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkCh1.Location = New System.Drawing.Point(472, 219)
        Me.chkCh1.Margin = New System.Windows.Forms.Padding(2)
        Me.chkCh1.Name = "chkCh1"
        Me.chkCh1.Size = New System.Drawing.Size(45, 17)
        Me.chkCh1.TabIndex = 23
        Me.chkCh1.Text = "Ch1"
        Me.chkCh1.UseVisualStyleBackColor = True
        '
        'chkCh2
        '
        Me.chkCh2.AutoSize = True
        Me.chkCh2.ForeColor = System.Drawing.Color.Red
        Me.chkCh2.Location = New System.Drawing.Point(518, 219)
        Me.chkCh2.Margin = New System.Windows.Forms.Padding(2)
        Me.chkCh2.Name = "chkCh2"
        Me.chkCh2.Size = New System.Drawing.Size(45, 17)
        Me.chkCh2.TabIndex = 24
        Me.chkCh2.Text = "Ch2"
        Me.chkCh2.UseVisualStyleBackColor = True
        '
        'txtFTPfilename
        '
        Me.txtFTPfilename.BackColor = System.Drawing.Color.Gainsboro
        Me.txtFTPfilename.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFTPfilename.ForeColor = System.Drawing.Color.Black
        Me.txtFTPfilename.Location = New System.Drawing.Point(419, 202)
        Me.txtFTPfilename.Margin = New System.Windows.Forms.Padding(2)
        Me.txtFTPfilename.Name = "txtFTPfilename"
        Me.txtFTPfilename.Size = New System.Drawing.Size(168, 13)
        Me.txtFTPfilename.TabIndex = 4
        '
        'btnGraph
        '
        Me.btnGraph.Location = New System.Drawing.Point(556, 206)
        Me.btnGraph.Margin = New System.Windows.Forms.Padding(2)
        Me.btnGraph.Name = "btnGraph"
        Me.btnGraph.Size = New System.Drawing.Size(26, 24)
        Me.btnGraph.TabIndex = 5
        Me.btnGraph.Text = "Graph"
        Me.btnGraph.UseVisualStyleBackColor = True
        Me.btnGraph.Visible = False
        '
        'TabFactory
        '
        Me.TabFactory.BackColor = System.Drawing.Color.LightGray
        Me.TabFactory.Controls.Add(Me.Label20)
        Me.TabFactory.Controls.Add(Me.chk3Genable)
        Me.TabFactory.Controls.Add(Me.Label70)
        Me.TabFactory.Controls.Add(Me.chkRTUAC)
        Me.TabFactory.Controls.Add(Me.Label47)
        Me.TabFactory.Controls.Add(Me.chkAC)
        Me.TabFactory.Controls.Add(Me.Label46)
    End Sub

End Class
