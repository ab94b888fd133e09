Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeFactoryFirmwareAboutLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))

        Me.TabFactory.Controls.Add(Me.chkFTPS)
        Me.TabFactory.Controls.Add(Me.Label40)
        Me.TabFactory.Controls.Add(Me.chk4G)
        Me.TabFactory.Controls.Add(Me.Label15)
        Me.TabFactory.Controls.Add(Me.chkSatellite)
        Me.TabFactory.Controls.Add(Me.btnLive)
        Me.TabFactory.Controls.Add(Me.Label39)
        Me.TabFactory.Controls.Add(Me.chkSingEnd)
        Me.TabFactory.Controls.Add(Me.Label38)
        Me.TabFactory.Controls.Add(Me.chkProxDiag)
        Me.TabFactory.Controls.Add(Me.Label31)
        Me.TabFactory.Controls.Add(Me.chkDiagLED)
        Me.TabFactory.Controls.Add(Me.btnReadDiag)
        Me.TabFactory.Controls.Add(Me.btnOrientation)
        Me.TabFactory.Controls.Add(Me.Label32)
        Me.TabFactory.Controls.Add(Me.btnAtoDsampQ)
        Me.TabFactory.Controls.Add(Me.nudAtoDsamp)
        Me.TabFactory.Controls.Add(Me.btnAtoDsamp)
        Me.TabFactory.Controls.Add(Me.btnBoot)
        Me.TabFactory.Controls.Add(Me.btnFactDis)
        Me.TabFactory.Controls.Add(Me.btnFrcCon)
        Me.TabFactory.Controls.Add(Me.btnFactLoad)
        Me.TabFactory.Controls.Add(Me.btnSelfTest)
        Me.TabFactory.Controls.Add(Me.btnDiag)
        Me.TabFactory.Controls.Add(Me.Label18)
        Me.TabFactory.Controls.Add(Me.chkVolume)
        Me.TabFactory.Controls.Add(Me.btnTimeSave)
        Me.TabFactory.Controls.Add(Me.btnGPS)
        Me.TabFactory.Controls.Add(Me.btnSNQ)
        Me.TabFactory.Controls.Add(Me.mtbSN)
        Me.TabFactory.Controls.Add(Me.btnSN)
        Me.TabFactory.Location = New System.Drawing.Point(4, 22)
        Me.TabFactory.Margin = New System.Windows.Forms.Padding(2)
        Me.TabFactory.Name = "TabFactory"
        Me.TabFactory.Size = New System.Drawing.Size(602, 274)
        Me.TabFactory.TabIndex = 9
        Me.TabFactory.Text = "Factory"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(387, 248)
        Me.Label20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(57, 13)
        Me.Label20.TabIndex = 74
        Me.Label20.Text = "Enable 3G"
        Me.ToolTip1.SetToolTip(Me.Label20, """B"" Series only")
        '
        'chk3Genable
        '
        Me.chk3Genable.AutoSize = True
        Me.chk3Genable.Location = New System.Drawing.Point(448, 248)
        Me.chk3Genable.Margin = New System.Windows.Forms.Padding(2)
        Me.chk3Genable.Name = "chk3Genable"
        Me.chk3Genable.Size = New System.Drawing.Size(65, 17)
        Me.chk3Genable.TabIndex = 73
        Me.chk3Genable.Text = "Enabled"
        Me.ToolTip1.SetToolTip(Me.chk3Genable, "Enable 3G ""B"" series")
        Me.chk3Genable.UseVisualStyleBackColor = True
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(397, 227)
        Me.Label70.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(47, 13)
        Me.Label70.TabIndex = 72
        Me.Label70.Text = "RTU AC"
        Me.ToolTip1.SetToolTip(Me.Label70, "RTU AC input")
        '
        'chkRTUAC
        '
        Me.chkRTUAC.AutoSize = True
        Me.chkRTUAC.Location = New System.Drawing.Point(448, 227)
        Me.chkRTUAC.Margin = New System.Windows.Forms.Padding(2)
        Me.chkRTUAC.Name = "chkRTUAC"
        Me.chkRTUAC.Size = New System.Drawing.Size(65, 17)
        Me.chkRTUAC.TabIndex = 71
        Me.chkRTUAC.Text = "Enabled"
        Me.ToolTip1.SetToolTip(Me.chkRTUAC, "Enable AC input ")
        Me.chkRTUAC.UseVisualStyleBackColor = True
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(396, 206)
        Me.Label47.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(48, 13)
        Me.Label47.TabIndex = 70
        Me.Label47.Text = "AC Input"
        Me.ToolTip1.SetToolTip(Me.Label47, "Enable AC measure")
        '
        'chkAC
        '
        Me.chkAC.AutoSize = True
        Me.chkAC.Location = New System.Drawing.Point(448, 206)
        Me.chkAC.Margin = New System.Windows.Forms.Padding(2)
        Me.chkAC.Name = "chkAC"
        Me.chkAC.Size = New System.Drawing.Size(65, 17)
        Me.chkAC.TabIndex = 69
        Me.chkAC.Text = "Enabled"
        Me.ToolTip1.SetToolTip(Me.chkAC, "Enable AC Input")
        Me.chkAC.UseVisualStyleBackColor = True
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(381, 186)
        Me.Label46.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(64, 13)
        Me.Label46.TabIndex = 68
        Me.Label46.Text = "BG95 FTPS"
        Me.ToolTip1.SetToolTip(Me.Label46, "FTPS com")
        '
        'chkFTPS
        '
        Me.chkFTPS.AutoSize = True
        Me.chkFTPS.Location = New System.Drawing.Point(448, 185)
        Me.chkFTPS.Margin = New System.Windows.Forms.Padding(2)
        Me.chkFTPS.Name = "chkFTPS"
        Me.chkFTPS.Size = New System.Drawing.Size(65, 17)
        Me.chkFTPS.TabIndex = 67
        Me.chkFTPS.Text = "Enabled"
        Me.ToolTip1.SetToolTip(Me.chkFTPS, "Enable FTPS connection")
        Me.chkFTPS.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(386, 164)
        Me.Label40.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(59, 13)
        Me.Label40.TabIndex = 66
        Me.Label40.Text = "4G Modem"
        Me.ToolTip1.SetToolTip(Me.Label40, "Not Used")
        '
        'chk4G
        '
        Me.chk4G.AutoSize = True
        Me.chk4G.Location = New System.Drawing.Point(448, 164)
        Me.chk4G.Margin = New System.Windows.Forms.Padding(2)
        Me.chk4G.Name = "chk4G"
        Me.chk4G.Size = New System.Drawing.Size(65, 17)
        Me.chk4G.TabIndex = 65
        Me.chk4G.Text = "Enabled"
        Me.ToolTip1.SetToolTip(Me.chk4G, "Enable 4G HL Modem")
        Me.chk4G.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(400, 144)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(44, 13)
        Me.Label15.TabIndex = 64
        Me.Label15.Text = "Satellite"
        Me.ToolTip1.SetToolTip(Me.Label15, "Satellite modem")
        '
        'chkSatellite
        '
        Me.chkSatellite.AutoSize = True
        Me.chkSatellite.Location = New System.Drawing.Point(448, 143)
        Me.chkSatellite.Margin = New System.Windows.Forms.Padding(2)
        Me.chkSatellite.Name = "chkSatellite"
        Me.chkSatellite.Size = New System.Drawing.Size(65, 17)
        Me.chkSatellite.TabIndex = 63
        Me.chkSatellite.Text = "Enabled"
        Me.ToolTip1.SetToolTip(Me.chkSatellite, "Enable Satellite Modem")
        Me.chkSatellite.UseVisualStyleBackColor = True
        '
        'btnLive
        '
        Me.btnLive.Location = New System.Drawing.Point(518, 174)
        Me.btnLive.Margin = New System.Windows.Forms.Padding(2)
        Me.btnLive.Name = "btnLive"
        Me.btnLive.Size = New System.Drawing.Size(77, 34)
        Me.btnLive.TabIndex = 62
        Me.btnLive.Text = "Live FTP Mode"
        Me.btnLive.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(391, 123)
        Me.Label39.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(54, 13)
        Me.Label39.TabIndex = 61
        Me.Label39.Text = "Single AD"
        Me.ToolTip1.SetToolTip(Me.Label39, "Single ended AtoD")
        '
        'chkSingEnd
        '
        Me.chkSingEnd.AutoSize = True
        Me.chkSingEnd.Location = New System.Drawing.Point(448, 122)
        Me.chkSingEnd.Margin = New System.Windows.Forms.Padding(2)
        Me.chkSingEnd.Name = "chkSingEnd"
        Me.chkSingEnd.Size = New System.Drawing.Size(65, 17)
        Me.chkSingEnd.TabIndex = 60
        Me.chkSingEnd.Text = "Enabled"
        Me.ToolTip1.SetToolTip(Me.chkSingEnd, "Change to Single Ended AtoD on Pin5")
        Me.chkSingEnd.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(391, 101)
        Me.Label38.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(53, 13)
        Me.Label38.TabIndex = 59
        Me.Label38.Text = "Prox Diag"
        Me.ToolTip1.SetToolTip(Me.Label38, "Prox value in log")
        '
        'chkProxDiag
        '
        Me.chkProxDiag.AutoSize = True
        Me.chkProxDiag.Location = New System.Drawing.Point(448, 101)
        Me.chkProxDiag.Margin = New System.Windows.Forms.Padding(2)
        Me.chkProxDiag.Name = "chkProxDiag"
        Me.chkProxDiag.Size = New System.Drawing.Size(65, 17)
        Me.chkProxDiag.TabIndex = 58
        Me.chkProxDiag.Text = "Enabled"
        Me.ToolTip1.SetToolTip(Me.chkProxDiag, "Enable Proximity Value in log")
        Me.chkProxDiag.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(391, 81)
        Me.Label31.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(53, 13)
        Me.Label31.TabIndex = 57
        Me.Label31.Text = "Diag LED"
        Me.ToolTip1.SetToolTip(Me.Label31, "Flash output ")
        '
        'chkDiagLED
        '
        Me.chkDiagLED.AutoSize = True
        Me.chkDiagLED.Location = New System.Drawing.Point(448, 80)
        Me.chkDiagLED.Margin = New System.Windows.Forms.Padding(2)
        Me.chkDiagLED.Name = "chkDiagLED"
        Me.chkDiagLED.Size = New System.Drawing.Size(65, 17)
        Me.chkDiagLED.TabIndex = 56
        Me.chkDiagLED.Text = "Enabled"
        Me.ToolTip1.SetToolTip(Me.chkDiagLED, "Enable Diagnostic LED Flash")
        Me.chkDiagLED.UseVisualStyleBackColor = True
        '
        'btnReadDiag
        '
        Me.btnReadDiag.Location = New System.Drawing.Point(518, 105)
        Me.btnReadDiag.Margin = New System.Windows.Forms.Padding(2)
        Me.btnReadDiag.Name = "btnReadDiag"
        Me.btnReadDiag.Size = New System.Drawing.Size(77, 55)
        Me.btnReadDiag.TabIndex = 55
        Me.btnReadDiag.Text = "Read FTP Diagnostic File"
        Me.btnReadDiag.UseVisualStyleBackColor = True
        '
        'btnOrientation
        '
        Me.btnOrientation.Location = New System.Drawing.Point(283, 218)
        Me.btnOrientation.Margin = New System.Windows.Forms.Padding(2)
        Me.btnOrientation.Name = "btnOrientation"
        Me.btnOrientation.Size = New System.Drawing.Size(85, 34)
        Me.btnOrientation.TabIndex = 54
        Me.btnOrientation.Text = "Orientation"
        Me.btnOrientation.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(448, 25)
        Me.Label32.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(31, 13)
        Me.Label32.TabIndex = 53
        Me.Label32.Text = "Secs"
        '
        'btnAtoDsampQ
        '
        Me.btnAtoDsampQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAtoDsampQ.Location = New System.Drawing.Point(482, 20)
        Me.btnAtoDsampQ.Margin = New System.Windows.Forms.Padding(2)
        Me.btnAtoDsampQ.Name = "btnAtoDsampQ"
        Me.btnAtoDsampQ.Size = New System.Drawing.Size(24, 21)
        Me.btnAtoDsampQ.TabIndex = 52
        Me.btnAtoDsampQ.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnAtoDsampQ, "Get value from logger")
        Me.btnAtoDsampQ.UseVisualStyleBackColor = True
        '
        'nudAtoDsamp
        '
        Me.nudAtoDsamp.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudAtoDsamp.Location = New System.Drawing.Point(396, 23)
        Me.nudAtoDsamp.Margin = New System.Windows.Forms.Padding(2)
        Me.nudAtoDsamp.Maximum = New Decimal(New Integer() {1200, 0, 0, 0})
        Me.nudAtoDsamp.Name = "nudAtoDsamp"
        Me.nudAtoDsamp.ReadOnly = True
        Me.nudAtoDsamp.Size = New System.Drawing.Size(48, 20)
        Me.nudAtoDsamp.TabIndex = 50
        Me.ToolTip1.SetToolTip(Me.nudAtoDsamp, "0 = at Log Interval")
        '
        'btnAtoDsamp
        '
        Me.btnAtoDsamp.Location = New System.Drawing.Point(283, 14)
        Me.btnAtoDsamp.Margin = New System.Windows.Forms.Padding(2)
        Me.btnAtoDsamp.Name = "btnAtoDsamp"
        Me.btnAtoDsamp.Size = New System.Drawing.Size(85, 34)
        Me.btnAtoDsamp.TabIndex = 49
        Me.btnAtoDsamp.Text = "AtoD Sample Interval"
        Me.btnAtoDsamp.UseVisualStyleBackColor = True
        '
        'btnBoot
        '
        Me.btnBoot.Location = New System.Drawing.Point(164, 218)
        Me.btnBoot.Margin = New System.Windows.Forms.Padding(2)
        Me.btnBoot.Name = "btnBoot"
        Me.btnBoot.Size = New System.Drawing.Size(85, 34)
        Me.btnBoot.TabIndex = 33
        Me.btnBoot.Text = "Prog. Mode"
        Me.btnBoot.UseVisualStyleBackColor = True
        '
        'btnFactDis
        '
        Me.btnFactDis.Location = New System.Drawing.Point(29, 218)
        Me.btnFactDis.Name = "btnFactDis"
        Me.btnFactDis.Size = New System.Drawing.Size(81, 34)
        Me.btnFactDis.TabIndex = 46
        Me.btnFactDis.Text = "Disconnect"
        Me.ToolTip1.SetToolTip(Me.btnFactDis, "Disconnect from logger")
        Me.btnFactDis.UseVisualStyleBackColor = True
        '
        'btnFrcCon
        '
        Me.btnFrcCon.Location = New System.Drawing.Point(28, 14)
        Me.btnFrcCon.Margin = New System.Windows.Forms.Padding(2)
        Me.btnFrcCon.Name = "btnFrcCon"
        Me.btnFrcCon.Size = New System.Drawing.Size(82, 34)
        Me.btnFrcCon.TabIndex = 45
        Me.btnFrcCon.Text = "Force Connect"
        Me.btnFrcCon.UseVisualStyleBackColor = True
        '
        'btnFactLoad
        '
        Me.btnFactLoad.Location = New System.Drawing.Point(28, 65)
        Me.btnFactLoad.Margin = New System.Windows.Forms.Padding(2)
        Me.btnFactLoad.Name = "btnFactLoad"
        Me.btnFactLoad.Size = New System.Drawing.Size(82, 34)
        Me.btnFactLoad.TabIndex = 44
        Me.btnFactLoad.Text = "Load Config"
        Me.btnFactLoad.UseVisualStyleBackColor = True
        '
        'btnSelfTest
        '
        Me.btnSelfTest.Location = New System.Drawing.Point(28, 167)
        Me.btnSelfTest.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSelfTest.Name = "btnSelfTest"
        Me.btnSelfTest.Size = New System.Drawing.Size(82, 34)
        Me.btnSelfTest.TabIndex = 43
        Me.btnSelfTest.Text = "Self Test"
        Me.btnSelfTest.UseVisualStyleBackColor = True
        '
        'btnDiag
        '
        Me.btnDiag.Location = New System.Drawing.Point(283, 116)
        Me.btnDiag.Margin = New System.Windows.Forms.Padding(2)
        Me.btnDiag.Name = "btnDiag"
        Me.btnDiag.Size = New System.Drawing.Size(85, 34)
        Me.btnDiag.TabIndex = 42
        Me.btnDiag.Text = "Send Diagnostic"
        Me.btnDiag.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(392, 60)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(52, 13)
        Me.Label18.TabIndex = 41
        Me.Label18.Text = "Table Cal"
        '
        'chkVolume
        '
        Me.chkVolume.AutoSize = True
        Me.chkVolume.Location = New System.Drawing.Point(448, 59)
        Me.chkVolume.Margin = New System.Windows.Forms.Padding(2)
        Me.chkVolume.Name = "chkVolume"
        Me.chkVolume.Size = New System.Drawing.Size(65, 17)
        Me.chkVolume.TabIndex = 40
        Me.chkVolume.Text = "Enabled"
        Me.ToolTip1.SetToolTip(Me.chkVolume, "Use Volume table")
        Me.chkVolume.UseVisualStyleBackColor = True
        '
        'btnTimeSave
        '
        Me.btnTimeSave.Location = New System.Drawing.Point(283, 167)
        Me.btnTimeSave.Margin = New System.Windows.Forms.Padding(2)
        Me.btnTimeSave.Name = "btnTimeSave"
        Me.btnTimeSave.Size = New System.Drawing.Size(85, 34)
        Me.btnTimeSave.TabIndex = 38
        Me.btnTimeSave.Text = "Last Time Correction "
        Me.btnTimeSave.UseVisualStyleBackColor = True
        '
        'btnGPS
        '
        Me.btnGPS.Location = New System.Drawing.Point(283, 65)
        Me.btnGPS.Margin = New System.Windows.Forms.Padding(2)
        Me.btnGPS.Name = "btnGPS"
        Me.btnGPS.Size = New System.Drawing.Size(85, 34)
        Me.btnGPS.TabIndex = 37
        Me.btnGPS.Text = "GPS"
        Me.btnGPS.UseVisualStyleBackColor = True
        '
        'btnSNQ
        '
        Me.btnSNQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSNQ.Location = New System.Drawing.Point(215, 128)
        Me.btnSNQ.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSNQ.Name = "btnSNQ"
        Me.btnSNQ.Size = New System.Drawing.Size(24, 23)
        Me.btnSNQ.TabIndex = 36
        Me.btnSNQ.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnSNQ, "Get value from logger")
        Me.btnSNQ.UseVisualStyleBackColor = True
        '
        'mtbSN
        '
        Me.mtbSN.Location = New System.Drawing.Point(127, 130)
        Me.mtbSN.Margin = New System.Windows.Forms.Padding(2)
        Me.mtbSN.Mask = "0000L000"
        Me.mtbSN.Name = "mtbSN"
        Me.mtbSN.Size = New System.Drawing.Size(78, 20)
        Me.mtbSN.TabIndex = 35
        Me.mtbSN.Text = "0000A000"
        '
        'btnSN
        '
        Me.btnSN.Location = New System.Drawing.Point(28, 116)
        Me.btnSN.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSN.Name = "btnSN"
        Me.btnSN.Size = New System.Drawing.Size(82, 34)
        Me.btnSN.TabIndex = 34
        Me.btnSN.Text = "Set Serial Number"
        Me.btnSN.UseVisualStyleBackColor = True
        '
        'TabFirmware
        '
        Me.TabFirmware.BackColor = System.Drawing.Color.Gainsboro
        Me.TabFirmware.Controls.Add(Me.Label34)
        Me.TabFirmware.Controls.Add(Me.Label29)
        Me.TabFirmware.Controls.Add(Me.GroupBox3)
        Me.TabFirmware.Controls.Add(Me.GBFTP)
        Me.TabFirmware.Location = New System.Drawing.Point(4, 22)
        Me.TabFirmware.Margin = New System.Windows.Forms.Padding(2)
        Me.TabFirmware.Name = "TabFirmware"
        Me.TabFirmware.Padding = New System.Windows.Forms.Padding(2)
        Me.TabFirmware.Size = New System.Drawing.Size(602, 274)
        Me.TabFirmware.TabIndex = 11
        Me.TabFirmware.Text = "Firmware"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(160, 33)
        Me.Label34.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(145, 17)
        Me.Label34.TabIndex = 6
        Me.Label34.Text = "Clear log after update"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(123, 17)
        Me.Label29.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(299, 17)
        Me.Label29.TabIndex = 5
        Me.Label29.Text = "Note: Log will be erased with Firmware Update"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnAbort)
        Me.GroupBox3.Controls.Add(Me.txtUSBCRC)
        Me.GroupBox3.Controls.Add(Me.lblUSBCRC)
        Me.GroupBox3.Controls.Add(Me.btnGetUSBbinFile)
        Me.GroupBox3.Location = New System.Drawing.Point(336, 86)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Size = New System.Drawing.Size(196, 167)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "USB Firmware Update"
        '
        'btnAbort
        '
        Me.btnAbort.Enabled = False
        Me.btnAbort.Location = New System.Drawing.Point(52, 119)
        Me.btnAbort.Margin = New System.Windows.Forms.Padding(2)
        Me.btnAbort.Name = "btnAbort"
        Me.btnAbort.Size = New System.Drawing.Size(90, 27)
        Me.btnAbort.TabIndex = 7
        Me.btnAbort.Text = "Abort"
        Me.btnAbort.UseVisualStyleBackColor = True
        '
        'txtUSBCRC
        '
        Me.txtUSBCRC.Location = New System.Drawing.Point(52, 89)
        Me.txtUSBCRC.Margin = New System.Windows.Forms.Padding(2)
        Me.txtUSBCRC.Name = "txtUSBCRC"
        Me.txtUSBCRC.Size = New System.Drawing.Size(60, 20)
        Me.txtUSBCRC.TabIndex = 6
        '
        'lblUSBCRC
        '
        Me.lblUSBCRC.AutoSize = True
        Me.lblUSBCRC.Location = New System.Drawing.Point(115, 92)
        Me.lblUSBCRC.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblUSBCRC.Name = "lblUSBCRC"
        Me.lblUSBCRC.Size = New System.Drawing.Size(29, 13)
        Me.lblUSBCRC.TabIndex = 5
        Me.lblUSBCRC.Text = "CRC"
        '
        'btnGetUSBbinFile
        '
        Me.btnGetUSBbinFile.Location = New System.Drawing.Point(50, 52)
        Me.btnGetUSBbinFile.Margin = New System.Windows.Forms.Padding(2)
        Me.btnGetUSBbinFile.Name = "btnGetUSBbinFile"
        Me.btnGetUSBbinFile.Size = New System.Drawing.Size(92, 27)
        Me.btnGetUSBbinFile.TabIndex = 1
        Me.btnGetUSBbinFile.Text = "Load Firmware"
        Me.btnGetUSBbinFile.UseVisualStyleBackColor = True
        '
        'GBFTP
        '
        Me.GBFTP.Controls.Add(Me.Label28)
        Me.GBFTP.Controls.Add(Me.btnBinFile)
        Me.GBFTP.Controls.Add(Me.btnFTPFirm)
        Me.GBFTP.Controls.Add(Me.txtCRC)
        Me.GBFTP.Controls.Add(Me.lblHex)
        Me.GBFTP.Location = New System.Drawing.Point(10, 86)
        Me.GBFTP.Margin = New System.Windows.Forms.Padding(2)
        Me.GBFTP.Name = "GBFTP"
        Me.GBFTP.Padding = New System.Windows.Forms.Padding(2)
        Me.GBFTP.Size = New System.Drawing.Size(196, 167)
        Me.GBFTP.TabIndex = 4
        Me.GBFTP.TabStop = False
        Me.GBFTP.Text = "FTP Firmware Update"
        Me.GBFTP.Visible = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(108, 92)
        Me.Label28.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(29, 13)
        Me.Label28.TabIndex = 4
        Me.Label28.Text = "CRC"
        '
        'btnBinFile
        '
        Me.btnBinFile.Location = New System.Drawing.Point(44, 52)
        Me.btnBinFile.Margin = New System.Windows.Forms.Padding(2)
        Me.btnBinFile.Name = "btnBinFile"
        Me.btnBinFile.Size = New System.Drawing.Size(92, 27)
        Me.btnBinFile.TabIndex = 0
        Me.btnBinFile.Text = "Select File"
        Me.btnBinFile.UseVisualStyleBackColor = True
        '
        'btnFTPFirm
        '
        Me.btnFTPFirm.Enabled = False
        Me.btnFTPFirm.Location = New System.Drawing.Point(44, 119)
        Me.btnFTPFirm.Margin = New System.Windows.Forms.Padding(2)
        Me.btnFTPFirm.Name = "btnFTPFirm"
        Me.btnFTPFirm.Size = New System.Drawing.Size(92, 27)
        Me.btnFTPFirm.TabIndex = 3
        Me.btnFTPFirm.Text = "Send Update"
        Me.btnFTPFirm.UseVisualStyleBackColor = True
        '
        'txtCRC
        '
        Me.txtCRC.Location = New System.Drawing.Point(44, 89)
        Me.txtCRC.Margin = New System.Windows.Forms.Padding(2)
        Me.txtCRC.Name = "txtCRC"
        Me.txtCRC.Size = New System.Drawing.Size(60, 20)
        Me.txtCRC.TabIndex = 1
        '
        'lblHex
        '
        Me.lblHex.AutoSize = True
        Me.lblHex.Location = New System.Drawing.Point(94, 58)
        Me.lblHex.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblHex.Name = "lblHex"
        Me.lblHex.Size = New System.Drawing.Size(19, 13)
        Me.lblHex.TabIndex = 2
        Me.lblHex.Text = "    "
        '
        'TabQ
        '
        Me.TabQ.BackColor = System.Drawing.Color.Gainsboro
        Me.TabQ.Controls.Add(Me.LinkLabel1)
        Me.TabQ.Controls.Add(Me.PictureBox1)
        Me.TabQ.Controls.Add(Me.ApplicationTitle)
        Me.TabQ.Controls.Add(Me.Copyright)
        Me.TabQ.Controls.Add(Me.Version)
        Me.TabQ.Controls.Add(Me.gpFeatures)
        Me.TabQ.Location = New System.Drawing.Point(4, 22)
        Me.TabQ.Margin = New System.Windows.Forms.Padding(2)
        Me.TabQ.Name = "TabQ"
        Me.TabQ.Size = New System.Drawing.Size(602, 274)
        Me.TabQ.TabIndex = 10
        Me.TabQ.Text = "?"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel1.Location = New System.Drawing.Point(40, 168)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(92, 13)
        Me.LinkLabel1.TabIndex = 6
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "www.loggermaker.example"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(21, 14)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(156, 152)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'ApplicationTitle
        '
        Me.ApplicationTitle.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ApplicationTitle.BackColor = System.Drawing.Color.Transparent
        Me.ApplicationTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ApplicationTitle.Location = New System.Drawing.Point(21, 160)
        Me.ApplicationTitle.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ApplicationTitle.Name = "ApplicationTitle"
        Me.ApplicationTitle.Size = New System.Drawing.Size(259, 61)
        Me.ApplicationTitle.TabIndex = 4
        Me.ApplicationTitle.Text = "Application Title"
        Me.ApplicationTitle.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Copyright
        '
        Me.Copyright.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Copyright.BackColor = System.Drawing.Color.Transparent
        Me.Copyright.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Copyright.Location = New System.Drawing.Point(23, 245)
        Me.Copyright.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Copyright.Name = "Copyright"
        Me.Copyright.Size = New System.Drawing.Size(181, 24)
        Me.Copyright.TabIndex = 3
        Me.Copyright.Text = "Copyright"
        '
        'Version
        '
        Me.Version.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Version.BackColor = System.Drawing.Color.Transparent
        Me.Version.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Version.Location = New System.Drawing.Point(23, 229)
        Me.Version.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Version.Name = "Version"
        Me.Version.Size = New System.Drawing.Size(181, 24)
        Me.Version.TabIndex = 2
        Me.Version.Text = "Version {0}.{1}.{2}.{3}"
        '
        'gpFeatures
        '
        Me.gpFeatures.Controls.Add(Me.btnPassword)
        Me.gpFeatures.Controls.Add(Me.mtbPassword)
        Me.gpFeatures.Location = New System.Drawing.Point(278, 48)
        Me.gpFeatures.Margin = New System.Windows.Forms.Padding(2)
        Me.gpFeatures.Name = "gpFeatures"
        Me.gpFeatures.Padding = New System.Windows.Forms.Padding(2)
        Me.gpFeatures.Size = New System.Drawing.Size(184, 110)
        Me.gpFeatures.TabIndex = 0
        Me.gpFeatures.TabStop = False
        Me.gpFeatures.Text = "Option"
        '
        'btnPassword
        '
        Me.btnPassword.Location = New System.Drawing.Point(14, 46)
        Me.btnPassword.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPassword.Name = "btnPassword"
        Me.btnPassword.Size = New System.Drawing.Size(70, 28)
        Me.btnPassword.TabIndex = 2
        Me.btnPassword.Text = "Keyword"
        Me.btnPassword.UseVisualStyleBackColor = True
        '
        'mtbPassword
        '
        Me.mtbPassword.Location = New System.Drawing.Point(97, 50)
        Me.mtbPassword.Margin = New System.Windows.Forms.Padding(2)
        Me.mtbPassword.Name = "mtbPassword"
        Me.mtbPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.mtbPassword.Size = New System.Drawing.Size(73, 20)
        Me.mtbPassword.TabIndex = 0
        '
        'TabInstOff
        '
        Me.TabInstOff.BackColor = System.Drawing.Color.Gainsboro
        Me.TabInstOff.Controls.Add(Me.chkInMin)
        Me.TabInstOff.Controls.Add(Me.lblDurInc)
        Me.TabInstOff.Controls.Add(Me.Label42)
        Me.TabInstOff.Controls.Add(Me.nudInstDur)
        Me.TabInstOff.Controls.Add(Me.cmbRate)
        Me.TabInstOff.Controls.Add(Me.Label44)
        Me.TabInstOff.Controls.Add(Me.Label43)
        Me.TabInstOff.Controls.Add(Me.btnInstOffCancel)
        Me.TabInstOff.Controls.Add(Me.btnInstOffQ)
        Me.TabInstOff.Controls.Add(Me.btnInstOffSend)
        Me.TabInstOff.Controls.Add(Me.Label41)
        Me.TabInstOff.Controls.Add(Me.dtpOff)
        Me.TabInstOff.Location = New System.Drawing.Point(4, 22)
        Me.TabInstOff.Name = "TabInstOff"
        Me.TabInstOff.Padding = New System.Windows.Forms.Padding(3)
        Me.TabInstOff.Size = New System.Drawing.Size(602, 274)
        Me.TabInstOff.TabIndex = 12
        Me.TabInstOff.Text = "InstOff"
        '
        'chkInMin
        '
        Me.chkInMin.AutoSize = True
        Me.chkInMin.Location = New System.Drawing.Point(217, 84)
        Me.chkInMin.Name = "chkInMin"
        Me.chkInMin.Size = New System.Drawing.Size(63, 17)
        Me.chkInMin.TabIndex = 15
        Me.chkInMin.Text = "Minutes"
        Me.chkInMin.UseVisualStyleBackColor = True
        '
        'lblDurInc
        '
        Me.lblDurInc.AutoSize = True
        Me.lblDurInc.Location = New System.Drawing.Point(162, 85)
        Me.lblDurInc.Name = "lblDurInc"
        Me.lblDurInc.Size = New System.Drawing.Size(49, 13)
        Me.lblDurInc.TabIndex = 14
        Me.lblDurInc.Text = "Seconds"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(52, 85)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(47, 13)
        Me.Label42.TabIndex = 13
        Me.Label42.Text = "Duration"
        '
        'nudInstDur
        '
        Me.nudInstDur.Location = New System.Drawing.Point(103, 83)
        Me.nudInstDur.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudInstDur.Name = "nudInstDur"
        Me.nudInstDur.Size = New System.Drawing.Size(53, 20)
        Me.nudInstDur.TabIndex = 12
        '
        'cmbRate
        '
        Me.cmbRate.FormatString = "N0"
        Me.cmbRate.FormattingEnabled = True
        Me.cmbRate.Items.AddRange(New Object() {"1", "10", "60"})
        Me.cmbRate.Location = New System.Drawing.Point(102, 108)
        Me.cmbRate.Name = "cmbRate"
        Me.cmbRate.Size = New System.Drawing.Size(54, 21)
        Me.cmbRate.TabIndex = 11
        Me.cmbRate.Text = "1"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(162, 115)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(49, 13)
        Me.Label44.TabIndex = 10
        Me.Label44.Text = "Seconds"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(66, 115)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(30, 13)
        Me.Label43.TabIndex = 8
        Me.Label43.Text = "Rate"
        '
        'btnInstOffCancel
        '
        Me.btnInstOffCancel.Location = New System.Drawing.Point(102, 202)
        Me.btnInstOffCancel.Name = "btnInstOffCancel"
        Me.btnInstOffCancel.Size = New System.Drawing.Size(109, 24)
        Me.btnInstOffCancel.TabIndex = 7
        Me.btnInstOffCancel.Text = "Cancel"
        Me.btnInstOffCancel.UseVisualStyleBackColor = True
        '
        'btnInstOffQ
        '
        Me.btnInstOffQ.Location = New System.Drawing.Point(223, 155)
        Me.btnInstOffQ.Name = "btnInstOffQ"
        Me.btnInstOffQ.Size = New System.Drawing.Size(25, 29)
        Me.btnInstOffQ.TabIndex = 6
        Me.btnInstOffQ.Text = "?"
        Me.btnInstOffQ.UseVisualStyleBackColor = True
        '
        'btnInstOffSend
        '
        Me.btnInstOffSend.Location = New System.Drawing.Point(102, 155)
        Me.btnInstOffSend.Name = "btnInstOffSend"
        Me.btnInstOffSend.Size = New System.Drawing.Size(109, 29)
        Me.btnInstOffSend.TabIndex = 4
        Me.btnInstOffSend.Text = "Send"
        Me.btnInstOffSend.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(49, 62)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(47, 13)
        Me.Label41.TabIndex = 1
        Me.Label41.Text = "Off Time"
        '
        'dtpOff
        '
        Me.dtpOff.CustomFormat = "dd/MM/yy HH:mm:ss"
        Me.dtpOff.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpOff.Location = New System.Drawing.Point(102, 56)
        Me.dtpOff.MinDate = New Date(2010, 1, 1, 0, 0, 0, 0)
        Me.dtpOff.Name = "dtpOff"
        Me.dtpOff.Size = New System.Drawing.Size(146, 20)
        Me.dtpOff.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnCut)
        Me.GroupBox2.Controls.Add(Me.btnPaste)
        Me.GroupBox2.Controls.Add(Me.btnCopy)
        Me.GroupBox2.Controls.Add(Me.btnSave)
        Me.GroupBox2.Controls.Add(Me.btnClr)
        Me.GroupBox2.Controls.Add(Me.rtbReceived)
        Me.GroupBox2.Location = New System.Drawing.Point(19, 306)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(569, 235)
        Me.GroupBox2.TabIndex = 16
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Received Data"
        '
        'btnCut
        '
        Me.btnCut.Location = New System.Drawing.Point(169, 201)
        Me.btnCut.Margin = New System.Windows.Forms.Padding(2)
        Me.btnCut.Name = "btnCut"
        Me.btnCut.Size = New System.Drawing.Size(45, 21)
        Me.btnCut.TabIndex = 21
        Me.btnCut.Text = "Cut"
        Me.ToolTip1.SetToolTip(Me.btnCut, "Cut to clipboard")
        Me.btnCut.UseVisualStyleBackColor = True
        Me.btnCut.Visible = False
        '
        'btnPaste
        '
        Me.btnPaste.Location = New System.Drawing.Point(219, 201)
        Me.btnPaste.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPaste.Name = "btnPaste"
        Me.btnPaste.Size = New System.Drawing.Size(45, 21)
        Me.btnPaste.TabIndex = 20
        Me.btnPaste.Text = "Paste"
        Me.ToolTip1.SetToolTip(Me.btnPaste, "Paste from clipboard")
        Me.btnPaste.UseVisualStyleBackColor = True
        Me.btnPaste.Visible = False
        '
        'btnCopy
        '
        Me.btnCopy.Location = New System.Drawing.Point(69, 201)
        Me.btnCopy.Margin = New System.Windows.Forms.Padding(2)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(45, 21)
        Me.btnCopy.TabIndex = 19
        Me.btnCopy.Text = "Copy"
        Me.ToolTip1.SetToolTip(Me.btnCopy, "Copy to clipboard")
        Me.btnCopy.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(119, 201)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(45, 21)
        Me.btnSave.TabIndex = 18
        Me.btnSave.Text = "Save"
        Me.ToolTip1.SetToolTip(Me.btnSave, "Save data window to file")
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnClr
        '
        Me.btnClr.Location = New System.Drawing.Point(19, 201)
        Me.btnClr.Margin = New System.Windows.Forms.Padding(2)
        Me.btnClr.Name = "btnClr"
        Me.btnClr.Size = New System.Drawing.Size(45, 21)
        Me.btnClr.TabIndex = 17
        Me.btnClr.Text = "Clear"
        Me.ToolTip1.SetToolTip(Me.btnClr, "Clear data window")
        Me.btnClr.UseVisualStyleBackColor = True
        '
        'rtbReceived
        '
        Me.rtbReceived.HideSelection = False
        Me.rtbReceived.Location = New System.Drawing.Point(19, 28)
        Me.rtbReceived.Name = "rtbReceived"
        Me.rtbReceived.Size = New System.Drawing.Size(534, 164)
        Me.rtbReceived.TabIndex = 0
        Me.rtbReceived.Text = ""
        '
        'FileSystemWatcher1
        '
        Me.FileSystemWatcher1.EnableRaisingEvents = True
        Me.FileSystemWatcher1.SynchronizingObject = Me
        '
        'StatusStrip1
        '
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusConnect, Me.ToolStripStatusLabel1, Me.tspStatus, Me.tsslProgress})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 552)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 10, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(610, 22)
        Me.StatusStrip1.TabIndex = 17
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'StatusConnect
        '
        Me.StatusConnect.Name = "StatusConnect"
        Me.StatusConnect.Size = New System.Drawing.Size(88, 17)
        Me.StatusConnect.Text = "Not Connected"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(40, 17)
        Me.ToolStripStatusLabel1.Text = "           "
        '
        'tspStatus
        '
        Me.tspStatus.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tspStatus.Name = "tspStatus"
        Me.tspStatus.Size = New System.Drawing.Size(75, 17)
        Me.tspStatus.Visible = False
        '
        'tsslProgress
        '
        Me.tsslProgress.Name = "tsslProgress"
        Me.tsslProgress.Size = New System.Drawing.Size(52, 17)
        Me.tsslProgress.Text = "Progress"
        Me.tsslProgress.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'tmr1
        '
        Me.tmr1.Interval = 2000
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(610, 574)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.Text = "EvnoTor - Configuration "
        Me.TabControl1.ResumeLayout(False)
        Me.TabConnect.ResumeLayout(False)
        Me.TabConnect.PerformLayout()
        Me.gbTxData.ResumeLayout(False)
        Me.gbTxData.PerformLayout()
        Me.TabConfig.ResumeLayout(False)
        Me.TabConfig.PerformLayout()
        CType(Me.nudProxRty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudHr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGPSaqu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabInput.ResumeLayout(False)
        Me.TabInput.PerformLayout()
        CType(Me.nudPressFSV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAlarmResend, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPressDwell, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAnaRef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPressAlm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPressTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabProx.ResumeLayout(False)
        Me.TabProx.PerformLayout()
        CType(Me.nudTempCal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRelease, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTouch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabFTP.ResumeLayout(False)
        Me.TabFTP.PerformLayout()
        CType(Me.nudFTPoff, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbCommand.ResumeLayout(False)
        Me.gbCommand.PerformLayout()
        CType(Me.nudCP1sec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCP10sec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTimeZone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFTPint, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbFTPCommands.ResumeLayout(False)
        Me.TabEmail.ResumeLayout(False)
        Me.TabEmail.PerformLayout()
        Me.TabLog.ResumeLayout(False)
        Me.TabLog.PerformLayout()
        CType(Me.nudLogInt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabSat.ResumeLayout(False)
        Me.TabSat.PerformLayout()
        CType(Me.nudSatSurDur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSatSurRate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabRTU.ResumeLayout(False)
        Me.TabRTU.PerformLayout()
        CType(Me.nudSpanCal2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSampTime2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabBatt.ResumeLayout(False)
        Me.TabBatt.PerformLayout()
        Me.TabGraph.ResumeLayout(False)
        Me.TabGraph.PerformLayout()
        Me.TabFactory.ResumeLayout(False)
        Me.TabFactory.PerformLayout()
        CType(Me.nudAtoDsamp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabFirmware.ResumeLayout(False)
        Me.TabFirmware.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GBFTP.ResumeLayout(False)
        Me.GBFTP.PerformLayout()
        Me.TabQ.ResumeLayout(False)
        Me.TabQ.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpFeatures.ResumeLayout(False)
        Me.gpFeatures.PerformLayout()
        Me.TabInstOff.ResumeLayout(False)
        Me.TabInstOff.PerformLayout()
        CType(Me.nudInstDur, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
