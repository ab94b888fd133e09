Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabConnect = New System.Windows.Forms.TabPage()
        Me.btnSaveConfig = New System.Windows.Forms.Button()
        Me.btnLoadConfig = New System.Windows.Forms.Button()
        Me.btnGetConfig = New System.Windows.Forms.Button()
        Me.btnSav = New System.Windows.Forms.Button()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.gbTxData = New System.Windows.Forms.GroupBox()
        Me.btnSend = New System.Windows.Forms.Button()
        Me.txtTransmit = New System.Windows.Forms.TextBox()
        Me.btnDisconnect = New System.Windows.Forms.Button()
        Me.btnConnect = New System.Windows.Forms.Button()
        Me.cmbBaud = New System.Windows.Forms.ComboBox()
        Me.cmbPort = New System.Windows.Forms.ComboBox()
        Me.lblBaudRate = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabConfig = New System.Windows.Forms.TabPage()
        Me.btnProxRtyQ = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.nudProxRty = New System.Windows.Forms.NumericUpDown()
        Me.btnProxRty = New System.Windows.Forms.Button()
        Me.chkSleep = New System.Windows.Forms.CheckBox()
        Me.txtSN = New System.Windows.Forms.MaskedTextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.btnNow = New System.Windows.Forms.Button()
        Me.btnClock = New System.Windows.Forms.Button()
        Me.nudHr = New System.Windows.Forms.NumericUpDown()
        Me.btnSNread = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblRev = New System.Windows.Forms.Label()
        Me.nudMin = New System.Windows.Forms.NumericUpDown()
        Me.btnRev = New System.Windows.Forms.Button()
        Me.nudSec = New System.Windows.Forms.NumericUpDown()
        Me.btnPinQ = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.mtbPin = New System.Windows.Forms.MaskedTextBox()
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.btnPin = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnSMSmessQ = New System.Windows.Forms.Button()
        Me.mtbSMSmess = New System.Windows.Forms.MaskedTextBox()
        Me.btnSMSmess = New System.Windows.Forms.Button()
        Me.nudGPSaqu = New System.Windows.Forms.NumericUpDown()
        Me.btnGPSaquQ = New System.Windows.Forms.Button()
        Me.lblGPSaqu = New System.Windows.Forms.Label()
        Me.btnGPSaqu = New System.Windows.Forms.Button()
        Me.btnBattQ = New System.Windows.Forms.Button()
        Me.btnBatt = New System.Windows.Forms.Button()
        Me.btnDescriptionQ = New System.Windows.Forms.Button()
        Me.mtbDescription = New System.Windows.Forms.MaskedTextBox()
        Me.btnDescription = New System.Windows.Forms.Button()
        Me.btnSMS3Q = New System.Windows.Forms.Button()
        Me.mtbSMS3 = New System.Windows.Forms.MaskedTextBox()
        Me.btnSMS3 = New System.Windows.Forms.Button()
        Me.btnSMS2Q = New System.Windows.Forms.Button()
        Me.mtbSMS2 = New System.Windows.Forms.MaskedTextBox()
        Me.btnSMS2 = New System.Windows.Forms.Button()
        Me.btnSMS1Q = New System.Windows.Forms.Button()
        Me.mtbSMS1 = New System.Windows.Forms.MaskedTextBox()
        Me.btnSMS1 = New System.Windows.Forms.Button()
        Me.btnData = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TabInput = New System.Windows.Forms.TabPage()
        Me.lblTest1 = New System.Windows.Forms.Label()
        Me.btnTest1 = New System.Windows.Forms.Button()
        Me.btnZdown = New System.Windows.Forms.Button()
        Me.btnZup = New System.Windows.Forms.Button()
        Me.chkAlarmMins = New System.Windows.Forms.CheckBox()
        Me.chkStateLow = New System.Windows.Forms.CheckBox()
        Me.chkStateHigh = New System.Windows.Forms.CheckBox()
        Me.nudPressFSV = New System.Windows.Forms.NumericUpDown()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.lblIPC = New System.Windows.Forms.Label()
        Me.nudAlarmResend = New System.Windows.Forms.NumericUpDown()
        Me.chkPressAlarmSMS = New System.Windows.Forms.CheckBox()
        Me.lblCh2 = New System.Windows.Forms.Label()
        Me.btnAlarmResendQ = New System.Windows.Forms.Button()
        Me.btnAnaUnitsQ = New System.Windows.Forms.Button()
        Me.chkHighAlarm = New System.Windows.Forms.CheckBox()
        Me.lblCh1 = New System.Windows.Forms.Label()
        Me.btnAlarmResend = New System.Windows.Forms.Button()
        Me.chkAlarmEmail = New System.Windows.Forms.CheckBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblAlarmUnit = New System.Windows.Forms.Label()
        Me.mtbAnaUnits = New System.Windows.Forms.MaskedTextBox()
        Me.chkLowAlarm = New System.Windows.Forms.CheckBox()
        Me.chkState = New System.Windows.Forms.CheckBox()
        Me.nudPressDwell = New System.Windows.Forms.NumericUpDown()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.btnPressDwell = New System.Windows.Forms.Button()
        Me.btnAnaUnits = New System.Windows.Forms.Button()
        Me.btnPressDwellQ = New System.Windows.Forms.Button()
        Me.nudAnaRef = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.btnPressTime = New System.Windows.Forms.Button()
        Me.btnAnaRefQ = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnAnaRef = New System.Windows.Forms.Button()
        Me.btnPressTimeQ = New System.Windows.Forms.Button()
        Me.nudPressAlm = New System.Windows.Forms.NumericUpDown()
        Me.lblPressTime = New System.Windows.Forms.Label()
        Me.btnPressAlmQ = New System.Windows.Forms.Button()
        Me.btnPressZcal = New System.Windows.Forms.Button()
        Me.btnPressAlm = New System.Windows.Forms.Button()
        Me.btnPressSpan = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btnPressZcalQ = New System.Windows.Forms.Button()
        Me.btnPressSpanQ = New System.Windows.Forms.Button()
        Me.btnPressFSVQ = New System.Windows.Forms.Button()
        Me.nudPressTime = New System.Windows.Forms.NumericUpDown()
        Me.btnPressFSV = New System.Windows.Forms.Button()
        Me.lblPressZcal = New System.Windows.Forms.Label()
        Me.lblPressSpan = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TabProx = New System.Windows.Forms.TabPage()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.btnTemperature = New System.Windows.Forms.Button()
        Me.btnCalTemp = New System.Windows.Forms.Button()
        Me.nudTempCal = New System.Windows.Forms.NumericUpDown()
        Me.btnTempCalQ = New System.Windows.Forms.Button()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.chkFlood = New System.Windows.Forms.CheckBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.chkProxEnable = New System.Windows.Forms.CheckBox()
        Me.lblCal = New System.Windows.Forms.Label()
        Me.nudRelease = New System.Windows.Forms.NumericUpDown()
        Me.nudTouch = New System.Windows.Forms.NumericUpDown()
        Me.btnCal = New System.Windows.Forms.Button()
        Me.btnReleaseQ = New System.Windows.Forms.Button()
        Me.btnCalQ = New System.Windows.Forms.Button()
        Me.btnTouchQ = New System.Windows.Forms.Button()
        Me.btnTouch = New System.Windows.Forms.Button()
        Me.BtnRelease = New System.Windows.Forms.Button()
        Me.TabFTP = New System.Windows.Forms.TabPage()
        Me.nudFTPoff = New System.Windows.Forms.NumericUpDown()
        Me.btnFTPoffQ = New System.Windows.Forms.Button()
        Me.lblFTPoff = New System.Windows.Forms.Label()
        Me.btnFTPoff = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.btnTimeZoneQ = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.gbCommand = New System.Windows.Forms.GroupBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.nudCP1sec = New System.Windows.Forms.NumericUpDown()
        Me.btnCP1sec = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnCP10sec = New System.Windows.Forms.Button()
        Me.nudCP10sec = New System.Windows.Forms.NumericUpDown()
        Me.btnTimeZone = New System.Windows.Forms.Button()
        Me.cmbAPN = New System.Windows.Forms.ComboBox()
        Me.chkSNTP = New System.Windows.Forms.CheckBox()
        Me.nudTimeZone = New System.Windows.Forms.NumericUpDown()
        Me.mtbFTPdir = New System.Windows.Forms.MaskedTextBox()
        Me.btnFTPdir = New System.Windows.Forms.Button()
        Me.nudFTPint = New System.Windows.Forms.NumericUpDown()
        Me.btnFTPintQ = New System.Windows.Forms.Button()
        Me.lblFTPint = New System.Windows.Forms.Label()
        Me.btnFTPint = New System.Windows.Forms.Button()
        Me.btnAPNQ = New System.Windows.Forms.Button()
        Me.btnAPN = New System.Windows.Forms.Button()
        Me.mtbPass = New System.Windows.Forms.MaskedTextBox()
        Me.btnFTPpass = New System.Windows.Forms.Button()
        Me.mtbUser = New System.Windows.Forms.MaskedTextBox()
        Me.btnFTPuser = New System.Windows.Forms.Button()
        Me.btnFTPQ = New System.Windows.Forms.Button()
        Me.mtbFTPserver = New System.Windows.Forms.MaskedTextBox()
        Me.btnFTPserver = New System.Windows.Forms.Button()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.gbFTPCommands = New System.Windows.Forms.GroupBox()
        Me.btnGetModem = New System.Windows.Forms.Button()
        Me.btnReadConf = New System.Windows.Forms.Button()
        Me.btnGetConf = New System.Windows.Forms.Button()
        Me.btnClrLog = New System.Windows.Forms.Button()
        Me.btnComTest = New System.Windows.Forms.Button()
        Me.TabEmail = New System.Windows.Forms.TabPage()
        Me.lblNoFTP = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkEmailLog = New System.Windows.Forms.CheckBox()
        Me.btnRec3Q = New System.Windows.Forms.Button()
        Me.btnRec2Q = New System.Windows.Forms.Button()
        Me.btnRec1Q = New System.Windows.Forms.Button()
        Me.btnSenderQ = New System.Windows.Forms.Button()
        Me.btnEmailPassQ = New System.Windows.Forms.Button()
        Me.btnEmailUserQ = New System.Windows.Forms.Button()
        Me.mtbRec3 = New System.Windows.Forms.MaskedTextBox()
        Me.btnRec3 = New System.Windows.Forms.Button()
        Me.mtbRec2 = New System.Windows.Forms.MaskedTextBox()
        Me.btnRec2 = New System.Windows.Forms.Button()
        Me.mtbRec1 = New System.Windows.Forms.MaskedTextBox()
        Me.btnRec1 = New System.Windows.Forms.Button()
        Me.cmbSMTP = New System.Windows.Forms.ComboBox()
        Me.mtbSender = New System.Windows.Forms.MaskedTextBox()
        Me.btnSender = New System.Windows.Forms.Button()
        Me.mtbEmailPass = New System.Windows.Forms.MaskedTextBox()
        Me.btnEmailPass = New System.Windows.Forms.Button()
        Me.mtbEmailUser = New System.Windows.Forms.MaskedTextBox()
        Me.btnEmailUser = New System.Windows.Forms.Button()
        Me.btnSMTPQ = New System.Windows.Forms.Button()
        Me.btnSMTP = New System.Windows.Forms.Button()
        Me.TabLog = New System.Windows.Forms.TabPage()
        Me.btnConvert = New System.Windows.Forms.Button()
        Me.chkTotal = New System.Windows.Forms.CheckBox()
        Me.btnTotal = New System.Windows.Forms.Button()
        Me.btnDownloadRaw = New System.Windows.Forms.Button()
        Me.btnEraseLog = New System.Windows.Forms.Button()
        Me.btnDownload = New System.Windows.Forms.Button()
        Me.nudLogInt = New System.Windows.Forms.NumericUpDown()
        Me.btnLogIntQ = New System.Windows.Forms.Button()
        Me.lblLogInt = New System.Windows.Forms.Label()
        Me.btnLogInt = New System.Windows.Forms.Button()
        Me.TabSat = New System.Windows.Forms.TabPage()
        Me.btnSatSurDur = New System.Windows.Forms.Button()
        Me.btnSatSurDurQ = New System.Windows.Forms.Button()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.nudSatSurDur = New System.Windows.Forms.NumericUpDown()
        Me.btnSatRate = New System.Windows.Forms.Button()
        Me.btnSatDate2 = New System.Windows.Forms.Button()
        Me.btnSatDate1 = New System.Windows.Forms.Button()
        Me.btnSatrateQ = New System.Windows.Forms.Button()
        Me.btnSatDate2Q = New System.Windows.Forms.Button()
        Me.btnSatDate1Q = New System.Windows.Forms.Button()
        Me.rbCh2 = New System.Windows.Forms.RadioButton()
        Me.rbCh1 = New System.Windows.Forms.RadioButton()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.nudSatSurRate = New System.Windows.Forms.NumericUpDown()
        Me.dtpSat2 = New System.Windows.Forms.DateTimePicker()
        Me.dtpSat1 = New System.Windows.Forms.DateTimePicker()
        Me.TabRTU = New System.Windows.Forms.TabPage()
        Me.btnZ2down = New System.Windows.Forms.Button()
        Me.btnZ2up = New System.Windows.Forms.Button()
        Me.lblRTUch = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.lblTest2 = New System.Windows.Forms.Label()
        Me.btnTest2 = New System.Windows.Forms.Button()
        Me.nudSpanCal2 = New System.Windows.Forms.NumericUpDown()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.btnSampTime2 = New System.Windows.Forms.Button()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.btnSampTime2Q = New System.Windows.Forms.Button()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.btnZCal2 = New System.Windows.Forms.Button()
        Me.btnSCal2 = New System.Windows.Forms.Button()
        Me.btnZCal2Q = New System.Windows.Forms.Button()
        Me.btnSCal2Q = New System.Windows.Forms.Button()
        Me.btnSpanCal2Q = New System.Windows.Forms.Button()
        Me.nudSampTime2 = New System.Windows.Forms.NumericUpDown()
        Me.btnSpanCal2 = New System.Windows.Forms.Button()
        Me.lblZCal2 = New System.Windows.Forms.Label()
        Me.lblSCal2 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.btnSetRTU = New System.Windows.Forms.Button()
        Me.btnGetRTU = New System.Windows.Forms.Button()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.cmbLog4 = New System.Windows.Forms.ComboBox()
        Me.cmbLog3 = New System.Windows.Forms.ComboBox()
        Me.cmbLog2 = New System.Windows.Forms.ComboBox()
        Me.cmbLog1 = New System.Windows.Forms.ComboBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TabBatt = New System.Windows.Forms.TabPage()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblNumYears = New System.Windows.Forms.Label()
        Me.lblNumDays = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.mtbAmpHours = New System.Windows.Forms.MaskedTextBox()
        Me.mtbSMStimes = New System.Windows.Forms.MaskedTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnCalcBatt = New System.Windows.Forms.Button()
        Me.TabGraph = New System.Windows.Forms.TabPage()
        Me.zg1 = New ZedGraph.ZedGraphControl()
        Me.txtDLD = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.btnGraphSelected = New System.Windows.Forms.Button()
        Me.btnFileTree = New System.Windows.Forms.Button()
        Me.trvFileList = New System.Windows.Forms.TreeView()
        Me.btnDownSelect = New System.Windows.Forms.Button()
        Me.btnClearGraph = New System.Windows.Forms.Button()
        Me.lblBytes = New System.Windows.Forms.Label()
        Me.chkCh1 = New System.Windows.Forms.CheckBox()
        Me.chkCh2 = New System.Windows.Forms.CheckBox()
        Me.txtFTPfilename = New System.Windows.Forms.TextBox()
        Me.btnGraph = New System.Windows.Forms.Button()
        Me.TabFactory = New System.Windows.Forms.TabPage()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.chk3Genable = New System.Windows.Forms.CheckBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.chkRTUAC = New System.Windows.Forms.CheckBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.chkAC = New System.Windows.Forms.CheckBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.chkFTPS = New System.Windows.Forms.CheckBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.chk4G = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.chkSatellite = New System.Windows.Forms.CheckBox()
        Me.btnLive = New System.Windows.Forms.Button()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.chkSingEnd = New System.Windows.Forms.CheckBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.chkProxDiag = New System.Windows.Forms.CheckBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.chkDiagLED = New System.Windows.Forms.CheckBox()
        Me.btnReadDiag = New System.Windows.Forms.Button()
        Me.btnOrientation = New System.Windows.Forms.Button()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.btnAtoDsampQ = New System.Windows.Forms.Button()
        Me.nudAtoDsamp = New System.Windows.Forms.NumericUpDown()
        Me.btnAtoDsamp = New System.Windows.Forms.Button()
        Me.btnBoot = New System.Windows.Forms.Button()
        Me.btnFactDis = New System.Windows.Forms.Button()
        Me.btnFrcCon = New System.Windows.Forms.Button()
        Me.btnFactLoad = New System.Windows.Forms.Button()
        Me.btnSelfTest = New System.Windows.Forms.Button()
        Me.btnDiag = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.chkVolume = New System.Windows.Forms.CheckBox()
        Me.btnTimeSave = New System.Windows.Forms.Button()
        Me.btnGPS = New System.Windows.Forms.Button()
        Me.btnSNQ = New System.Windows.Forms.Button()
        Me.mtbSN = New System.Windows.Forms.MaskedTextBox()
        Me.btnSN = New System.Windows.Forms.Button()
        Me.TabFirmware = New System.Windows.Forms.TabPage()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnAbort = New System.Windows.Forms.Button()
        Me.txtUSBCRC = New System.Windows.Forms.TextBox()
        Me.lblUSBCRC = New System.Windows.Forms.Label()
        Me.btnGetUSBbinFile = New System.Windows.Forms.Button()
        Me.GBFTP = New System.Windows.Forms.GroupBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.btnBinFile = New System.Windows.Forms.Button()
        Me.btnFTPFirm = New System.Windows.Forms.Button()
        Me.txtCRC = New System.Windows.Forms.TextBox()
        Me.lblHex = New System.Windows.Forms.Label()
        Me.TabQ = New System.Windows.Forms.TabPage()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ApplicationTitle = New System.Windows.Forms.Label()
        Me.Copyright = New System.Windows.Forms.Label()
        Me.Version = New System.Windows.Forms.Label()
        Me.gpFeatures = New System.Windows.Forms.GroupBox()
        Me.btnPassword = New System.Windows.Forms.Button()
        Me.mtbPassword = New System.Windows.Forms.MaskedTextBox()
        Me.TabInstOff = New System.Windows.Forms.TabPage()
        Me.chkInMin = New System.Windows.Forms.CheckBox()
        Me.lblDurInc = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.nudInstDur = New System.Windows.Forms.NumericUpDown()
        Me.cmbRate = New System.Windows.Forms.ComboBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.btnInstOffCancel = New System.Windows.Forms.Button()
        Me.btnInstOffQ = New System.Windows.Forms.Button()
        Me.btnInstOffSend = New System.Windows.Forms.Button()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.dtpOff = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnCut = New System.Windows.Forms.Button()
        Me.btnPaste = New System.Windows.Forms.Button()
        Me.btnCopy = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnClr = New System.Windows.Forms.Button()
        Me.rtbReceived = New System.Windows.Forms.RichTextBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.FileSystemWatcher1 = New System.IO.FileSystemWatcher()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.StatusConnect = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tspStatus = New System.Windows.Forms.ToolStripProgressBar()
        Me.tsslProgress = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.tmr1 = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabConnect.SuspendLayout()
        Me.gbTxData.SuspendLayout()
        Me.TabConfig.SuspendLayout()
        CType(Me.nudProxRty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudHr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGPSaqu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabInput.SuspendLayout()
        CType(Me.nudPressFSV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAlarmResend, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPressDwell, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAnaRef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPressAlm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPressTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabProx.SuspendLayout()
        CType(Me.nudTempCal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRelease, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTouch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabFTP.SuspendLayout()
        CType(Me.nudFTPoff, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbCommand.SuspendLayout()
        CType(Me.nudCP1sec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCP10sec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTimeZone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFTPint, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbFTPCommands.SuspendLayout()
        Me.TabEmail.SuspendLayout()
        Me.TabLog.SuspendLayout()
        CType(Me.nudLogInt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabSat.SuspendLayout()
        CType(Me.nudSatSurDur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSatSurRate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabRTU.SuspendLayout()
        CType(Me.nudSpanCal2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSampTime2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabBatt.SuspendLayout()
        Me.TabGraph.SuspendLayout()
        Me.TabFactory.SuspendLayout()
        CType(Me.nudAtoDsamp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabFirmware.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GBFTP.SuspendLayout()
        Me.TabQ.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpFeatures.SuspendLayout()
        Me.TabInstOff.SuspendLayout()
        CType(Me.nudInstDur, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SerialPort1
        '
        Me.SerialPort1.RtsEnable = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabConnect)
        Me.TabControl1.Controls.Add(Me.TabConfig)
        Me.TabControl1.Controls.Add(Me.TabInput)
        Me.TabControl1.Controls.Add(Me.TabProx)
        Me.TabControl1.Controls.Add(Me.TabFTP)
        Me.TabControl1.Controls.Add(Me.TabEmail)
        Me.TabControl1.Controls.Add(Me.TabLog)
        Me.TabControl1.Controls.Add(Me.TabSat)
        Me.TabControl1.Controls.Add(Me.TabRTU)
        Me.TabControl1.Controls.Add(Me.TabBatt)
        Me.TabControl1.Controls.Add(Me.TabGraph)
        Me.TabControl1.Controls.Add(Me.TabFactory)
        Me.TabControl1.Controls.Add(Me.TabFirmware)
        Me.TabControl1.Controls.Add(Me.TabQ)
        Me.TabControl1.Controls.Add(Me.TabInstOff)
        Me.TabControl1.Location = New System.Drawing.Point(0, 1)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.ShowToolTips = True
        Me.TabControl1.Size = New System.Drawing.Size(610, 300)
        Me.TabControl1.TabIndex = 0
        '
        'TabConnect
        '
        Me.TabConnect.AllowDrop = True
        Me.TabConnect.BackColor = System.Drawing.Color.LightGray
        Me.TabConnect.Controls.Add(Me.btnSaveConfig)
        Me.TabConnect.Controls.Add(Me.btnLoadConfig)
        Me.TabConnect.Controls.Add(Me.btnGetConfig)
        Me.TabConnect.Controls.Add(Me.btnSav)
        Me.TabConnect.Controls.Add(Me.btnRefresh)
        Me.TabConnect.Controls.Add(Me.gbTxData)
        Me.TabConnect.Controls.Add(Me.btnDisconnect)
        Me.TabConnect.Controls.Add(Me.btnConnect)
        Me.TabConnect.Controls.Add(Me.cmbBaud)
        Me.TabConnect.Controls.Add(Me.cmbPort)
        Me.TabConnect.Controls.Add(Me.lblBaudRate)
        Me.TabConnect.Controls.Add(Me.Label1)
        Me.TabConnect.Location = New System.Drawing.Point(4, 22)
        Me.TabConnect.Margin = New System.Windows.Forms.Padding(2)
        Me.TabConnect.Name = "TabConnect"
        Me.TabConnect.Padding = New System.Windows.Forms.Padding(2)
        Me.TabConnect.Size = New System.Drawing.Size(602, 274)
        Me.TabConnect.TabIndex = 0
        Me.TabConnect.Text = "Connect"
        '
        'btnSaveConfig
        '
        Me.btnSaveConfig.Enabled = False
        Me.btnSaveConfig.Location = New System.Drawing.Point(191, 116)
        Me.btnSaveConfig.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSaveConfig.Name = "btnSaveConfig"
        Me.btnSaveConfig.Size = New System.Drawing.Size(76, 37)
        Me.btnSaveConfig.TabIndex = 57
        Me.btnSaveConfig.Text = "Save Config. to Unit"
        Me.ToolTip1.SetToolTip(Me.btnSaveConfig, "Gets the configuration from  logger")
        Me.btnSaveConfig.UseVisualStyleBackColor = True
        '
        'btnLoadConfig
        '
        Me.btnLoadConfig.Location = New System.Drawing.Point(285, 116)
        Me.btnLoadConfig.Margin = New System.Windows.Forms.Padding(2)
        Me.btnLoadConfig.Name = "btnLoadConfig"
        Me.btnLoadConfig.Size = New System.Drawing.Size(76, 37)
        Me.btnLoadConfig.TabIndex = 56
        Me.btnLoadConfig.Text = "Get Config. from File"
        Me.ToolTip1.SetToolTip(Me.btnLoadConfig, "Gets configuration from a file")
        Me.btnLoadConfig.UseVisualStyleBackColor = True
        '
        'btnGetConfig
        '
        Me.btnGetConfig.Enabled = False
        Me.btnGetConfig.Location = New System.Drawing.Point(101, 116)
        Me.btnGetConfig.Margin = New System.Windows.Forms.Padding(2)
        Me.btnGetConfig.Name = "btnGetConfig"
        Me.btnGetConfig.Size = New System.Drawing.Size(76, 37)
        Me.btnGetConfig.TabIndex = 55
        Me.btnGetConfig.Text = "Get Config. from Unit"
        Me.ToolTip1.SetToolTip(Me.btnGetConfig, "Gets the configuration from  logger")
        Me.btnGetConfig.UseVisualStyleBackColor = True
        '
        'btnSav
        '
        Me.btnSav.Location = New System.Drawing.Point(375, 116)
        Me.btnSav.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSav.Name = "btnSav"
        Me.btnSav.Size = New System.Drawing.Size(76, 37)
        Me.btnSav.TabIndex = 16
        Me.btnSav.Text = "Save Config. to File"
        Me.ToolTip1.SetToolTip(Me.btnSav, "Save current configuration to file")
        Me.btnSav.UseVisualStyleBackColor = True
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(191, 12)
        Me.btnRefresh.Margin = New System.Windows.Forms.Padding(2)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(76, 23)
        Me.btnRefresh.TabIndex = 15
        Me.btnRefresh.Text = "Refresh"
        Me.ToolTip1.SetToolTip(Me.btnRefresh, "Refresh com ports")
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'gbTxData
        '
        Me.gbTxData.Controls.Add(Me.btnSend)
        Me.gbTxData.Controls.Add(Me.txtTransmit)
        Me.gbTxData.Location = New System.Drawing.Point(86, 158)
        Me.gbTxData.Name = "gbTxData"
        Me.gbTxData.Size = New System.Drawing.Size(361, 79)
        Me.gbTxData.TabIndex = 14
        Me.gbTxData.TabStop = False
        Me.gbTxData.Text = "Transmit Data"
        Me.gbTxData.Visible = False
        '
        'btnSend
        '
        Me.btnSend.Location = New System.Drawing.Point(239, 28)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(70, 23)
        Me.btnSend.TabIndex = 1
        Me.btnSend.Text = "Send"
        Me.btnSend.UseVisualStyleBackColor = True
        '
        'txtTransmit
        '
        Me.txtTransmit.Location = New System.Drawing.Point(15, 30)
        Me.txtTransmit.Name = "txtTransmit"
        Me.txtTransmit.Size = New System.Drawing.Size(206, 20)
        Me.txtTransmit.TabIndex = 0
        '
        'btnDisconnect
        '
        Me.btnDisconnect.Location = New System.Drawing.Point(375, 12)
        Me.btnDisconnect.Name = "btnDisconnect"
        Me.btnDisconnect.Size = New System.Drawing.Size(76, 23)
        Me.btnDisconnect.TabIndex = 13
        Me.btnDisconnect.Text = "Disconnect"
        Me.ToolTip1.SetToolTip(Me.btnDisconnect, "Disconnect from logger")
        Me.btnDisconnect.UseVisualStyleBackColor = True
        '
        'btnConnect
        '
        Me.btnConnect.Location = New System.Drawing.Point(285, 12)
        Me.btnConnect.Name = "btnConnect"
        Me.btnConnect.Size = New System.Drawing.Size(76, 23)
        Me.btnConnect.TabIndex = 12
        Me.btnConnect.Text = "Connect"
        Me.ToolTip1.SetToolTip(Me.btnConnect, "Connect to logger")
        Me.btnConnect.UseVisualStyleBackColor = True
        '
        'cmbBaud
        '
        Me.cmbBaud.FormattingEnabled = True
        Me.cmbBaud.Location = New System.Drawing.Point(157, 52)
        Me.cmbBaud.Name = "cmbBaud"
        Me.cmbBaud.Size = New System.Drawing.Size(142, 21)
        Me.cmbBaud.TabIndex = 11
        Me.cmbBaud.Visible = False
        '
        'cmbPort
        '
        Me.cmbPort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPort.FormattingEnabled = True
        Me.cmbPort.Location = New System.Drawing.Point(86, 15)
        Me.cmbPort.Name = "cmbPort"
        Me.cmbPort.Size = New System.Drawing.Size(92, 21)
        Me.cmbPort.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.cmbPort, "Show avaliable com ports")
        '
        'lblBaudRate
        '
        Me.lblBaudRate.AutoSize = True
        Me.lblBaudRate.Location = New System.Drawing.Point(92, 54)
        Me.lblBaudRate.Name = "lblBaudRate"
        Me.lblBaudRate.Size = New System.Drawing.Size(61, 13)
        Me.lblBaudRate.TabIndex = 9
        Me.lblBaudRate.Text = "Baud Rate:"
        Me.lblBaudRate.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(33, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Com Port:"
        '
        'TabConfig
        '
        Me.TabConfig.BackColor = System.Drawing.Color.LightGray
        Me.TabConfig.Controls.Add(Me.btnProxRtyQ)
        Me.TabConfig.Controls.Add(Me.Label6)
        Me.TabConfig.Controls.Add(Me.nudProxRty)
        Me.TabConfig.Controls.Add(Me.btnProxRty)
        Me.TabConfig.Controls.Add(Me.chkSleep)
        Me.TabConfig.Controls.Add(Me.txtSN)
        Me.TabConfig.Controls.Add(Me.Label25)
        Me.TabConfig.Controls.Add(Me.btnNow)
        Me.TabConfig.Controls.Add(Me.btnClock)
        Me.TabConfig.Controls.Add(Me.nudHr)
        Me.TabConfig.Controls.Add(Me.btnSNread)
        Me.TabConfig.Controls.Add(Me.Label3)
        Me.TabConfig.Controls.Add(Me.lblRev)
        Me.TabConfig.Controls.Add(Me.nudMin)
        Me.TabConfig.Controls.Add(Me.btnRev)
        Me.TabConfig.Controls.Add(Me.nudSec)
        Me.TabConfig.Controls.Add(Me.btnPinQ)
        Me.TabConfig.Controls.Add(Me.Label4)
        Me.TabConfig.Controls.Add(Me.mtbPin)
        Me.TabConfig.Controls.Add(Me.dtpDate)
        Me.TabConfig.Controls.Add(Me.btnPin)
        Me.TabConfig.Controls.Add(Me.Label5)
        Me.TabConfig.Controls.Add(Me.btnSMSmessQ)
        Me.TabConfig.Controls.Add(Me.mtbSMSmess)
        Me.TabConfig.Controls.Add(Me.btnSMSmess)
        Me.TabConfig.Controls.Add(Me.nudGPSaqu)
        Me.TabConfig.Controls.Add(Me.btnGPSaquQ)
        Me.TabConfig.Controls.Add(Me.lblGPSaqu)
        Me.TabConfig.Controls.Add(Me.btnGPSaqu)
        Me.TabConfig.Controls.Add(Me.btnBattQ)
        Me.TabConfig.Controls.Add(Me.btnBatt)
        Me.TabConfig.Controls.Add(Me.btnDescriptionQ)
        Me.TabConfig.Controls.Add(Me.mtbDescription)
        Me.TabConfig.Controls.Add(Me.btnDescription)
        Me.TabConfig.Controls.Add(Me.btnSMS3Q)
        Me.TabConfig.Controls.Add(Me.mtbSMS3)
        Me.TabConfig.Controls.Add(Me.btnSMS3)
        Me.TabConfig.Controls.Add(Me.btnSMS2Q)
        Me.TabConfig.Controls.Add(Me.mtbSMS2)
        Me.TabConfig.Controls.Add(Me.btnSMS2)
        Me.TabConfig.Controls.Add(Me.btnSMS1Q)
        Me.TabConfig.Controls.Add(Me.mtbSMS1)
        Me.TabConfig.Controls.Add(Me.btnSMS1)
        Me.TabConfig.Controls.Add(Me.btnData)
        Me.TabConfig.Controls.Add(Me.TextBox1)
        Me.TabConfig.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TabConfig.Location = New System.Drawing.Point(4, 22)
        Me.TabConfig.Margin = New System.Windows.Forms.Padding(2)
        Me.TabConfig.Name = "TabConfig"
        Me.TabConfig.Padding = New System.Windows.Forms.Padding(2)
        Me.TabConfig.Size = New System.Drawing.Size(602, 274)
        Me.TabConfig.TabIndex = 1
        Me.TabConfig.Text = "Configuration"
        '
        'btnProxRtyQ
        '
        Me.btnProxRtyQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProxRtyQ.Location = New System.Drawing.Point(446, 148)
        Me.btnProxRtyQ.Margin = New System.Windows.Forms.Padding(2)
        Me.btnProxRtyQ.Name = "btnProxRtyQ"
        Me.btnProxRtyQ.Size = New System.Drawing.Size(24, 23)
        Me.btnProxRtyQ.TabIndex = 64
        Me.btnProxRtyQ.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnProxRtyQ, "Get value from logger")
        Me.btnProxRtyQ.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(398, 153)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 13)
        Me.Label6.TabIndex = 63
        Me.Label6.Text = "Mins"
        '
        'nudProxRty
        '
        Me.nudProxRty.Increment = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nudProxRty.Location = New System.Drawing.Point(355, 151)
        Me.nudProxRty.Margin = New System.Windows.Forms.Padding(2)
        Me.nudProxRty.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudProxRty.Name = "nudProxRty"
        Me.nudProxRty.ReadOnly = True
        Me.nudProxRty.Size = New System.Drawing.Size(40, 20)
        Me.nudProxRty.TabIndex = 62
        Me.ToolTip1.SetToolTip(Me.nudProxRty, "0=Off")
        '
        'btnProxRty
        '
        Me.btnProxRty.Location = New System.Drawing.Point(258, 145)
        Me.btnProxRty.Margin = New System.Windows.Forms.Padding(2)
        Me.btnProxRty.Name = "btnProxRty"
        Me.btnProxRty.Size = New System.Drawing.Size(85, 28)
        Me.btnProxRty.TabIndex = 61
        Me.btnProxRty.Text = "SMS Resend"
        Me.ToolTip1.SetToolTip(Me.btnProxRty, "Save to logger")
        Me.btnProxRty.UseVisualStyleBackColor = True
        '
        'chkSleep
        '
        Me.chkSleep.AutoSize = True
        Me.chkSleep.Location = New System.Drawing.Point(258, 22)
        Me.chkSleep.Margin = New System.Windows.Forms.Padding(2)
        Me.chkSleep.Name = "chkSleep"
        Me.chkSleep.Size = New System.Drawing.Size(139, 17)
        Me.chkSleep.TabIndex = 60
        Me.chkSleep.Text = "Sleep Unit (Logging Off)"
        Me.ToolTip1.SetToolTip(Me.chkSleep, "Suspend communications")
        Me.chkSleep.UseVisualStyleBackColor = True
        '
        'txtSN
        '
        Me.txtSN.Location = New System.Drawing.Point(355, 53)
        Me.txtSN.Margin = New System.Windows.Forms.Padding(2)
        Me.txtSN.Mask = "AAAAAAAAA"
        Me.txtSN.Name = "txtSN"
        Me.txtSN.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtSN.Size = New System.Drawing.Size(78, 20)
        Me.txtSN.TabIndex = 58
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(22, 213)
        Me.Label25.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(30, 13)
        Me.Label25.TabIndex = 57
        Me.Label25.Text = "Time"
        '
        'btnNow
        '
        Me.btnNow.Location = New System.Drawing.Point(372, 229)
        Me.btnNow.Margin = New System.Windows.Forms.Padding(2)
        Me.btnNow.Name = "btnNow"
        Me.btnNow.Size = New System.Drawing.Size(38, 27)
        Me.btnNow.TabIndex = 14
        Me.btnNow.Text = "Now"
        Me.ToolTip1.SetToolTip(Me.btnNow, "Get current date & time")
        Me.btnNow.UseVisualStyleBackColor = True
        '
        'btnClock
        '
        Me.btnClock.Location = New System.Drawing.Point(22, 228)
        Me.btnClock.Margin = New System.Windows.Forms.Padding(2)
        Me.btnClock.Name = "btnClock"
        Me.btnClock.Size = New System.Drawing.Size(85, 27)
        Me.btnClock.TabIndex = 7
        Me.btnClock.Text = "Set Date/Time"
        Me.ToolTip1.SetToolTip(Me.btnClock, "Set Logger time")
        Me.btnClock.UseVisualStyleBackColor = True
        '
        'nudHr
        '
        Me.nudHr.Location = New System.Drawing.Point(199, 233)
        Me.nudHr.Margin = New System.Windows.Forms.Padding(2)
        Me.nudHr.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nudHr.Name = "nudHr"
        Me.nudHr.Size = New System.Drawing.Size(38, 20)
        Me.nudHr.TabIndex = 8
        Me.nudHr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudHr.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        '
        'btnSNread
        '
        Me.btnSNread.Location = New System.Drawing.Point(258, 49)
        Me.btnSNread.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSNread.Name = "btnSNread"
        Me.btnSNread.Size = New System.Drawing.Size(85, 27)
        Me.btnSNread.TabIndex = 54
        Me.btnSNread.Text = "Serial Num."
        Me.ToolTip1.SetToolTip(Me.btnSNread, "Read Serial Number from logger")
        Me.btnSNread.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(236, 235)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(18, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Hr"
        '
        'lblRev
        '
        Me.lblRev.AutoSize = True
        Me.lblRev.Location = New System.Drawing.Point(474, 186)
        Me.lblRev.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblRev.Name = "lblRev"
        Me.lblRev.Size = New System.Drawing.Size(31, 13)
        Me.lblRev.TabIndex = 53
        Me.lblRev.Text = "--------"
        '
        'nudMin
        '
        Me.nudMin.Location = New System.Drawing.Point(254, 234)
        Me.nudMin.Margin = New System.Windows.Forms.Padding(2)
        Me.nudMin.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nudMin.Name = "nudMin"
        Me.nudMin.Size = New System.Drawing.Size(32, 20)
        Me.nudMin.TabIndex = 9
        Me.nudMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudMin.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        '
        'btnRev
        '
        Me.btnRev.Location = New System.Drawing.Point(385, 178)
        Me.btnRev.Margin = New System.Windows.Forms.Padding(2)
        Me.btnRev.Name = "btnRev"
        Me.btnRev.Size = New System.Drawing.Size(85, 27)
        Me.btnRev.TabIndex = 52
        Me.btnRev.Text = "Firmware Rev."
        Me.ToolTip1.SetToolTip(Me.btnRev, "Get logger firmware revision")
        Me.btnRev.UseVisualStyleBackColor = True
        '
        'nudSec
        '
        Me.nudSec.Location = New System.Drawing.Point(307, 234)
        Me.nudSec.Margin = New System.Windows.Forms.Padding(2)
        Me.nudSec.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nudSec.Name = "nudSec"
        Me.nudSec.Size = New System.Drawing.Size(32, 20)
        Me.nudSec.TabIndex = 10
        Me.nudSec.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudSec.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        '
        'btnPinQ
        '
        Me.btnPinQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPinQ.Location = New System.Drawing.Point(200, 83)
        Me.btnPinQ.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPinQ.Name = "btnPinQ"
        Me.btnPinQ.Size = New System.Drawing.Size(24, 23)
        Me.btnPinQ.TabIndex = 51
        Me.btnPinQ.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnPinQ, "Get value from logger")
        Me.btnPinQ.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(284, 236)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Min"
        '
        'mtbPin
        '
        Me.mtbPin.Location = New System.Drawing.Point(116, 85)
        Me.mtbPin.Margin = New System.Windows.Forms.Padding(2)
        Me.mtbPin.Mask = "0000"
        Me.mtbPin.Name = "mtbPin"
        Me.mtbPin.Size = New System.Drawing.Size(36, 20)
        Me.mtbPin.TabIndex = 50
        Me.ToolTip1.SetToolTip(Me.mtbPin, "Leave blank if no PIN")
        '
        'dtpDate
        '
        Me.dtpDate.CustomFormat = "ddMMyy"
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDate.Location = New System.Drawing.Point(115, 233)
        Me.dtpDate.Margin = New System.Windows.Forms.Padding(2)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(78, 20)
        Me.dtpDate.TabIndex = 6
        '
        'btnPin
        '
        Me.btnPin.Location = New System.Drawing.Point(22, 81)
        Me.btnPin.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPin.Name = "btnPin"
        Me.btnPin.Size = New System.Drawing.Size(85, 27)
        Me.btnPin.TabIndex = 49
        Me.btnPin.Text = "Phone Pin"
        Me.ToolTip1.SetToolTip(Me.btnPin, "Save to logger")
        Me.btnPin.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(337, 235)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(26, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Sec"
        '
        'btnSMSmessQ
        '
        Me.btnSMSmessQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSMSmessQ.Location = New System.Drawing.Point(446, 115)
        Me.btnSMSmessQ.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSMSmessQ.Name = "btnSMSmessQ"
        Me.btnSMSmessQ.Size = New System.Drawing.Size(24, 23)
        Me.btnSMSmessQ.TabIndex = 48
        Me.btnSMSmessQ.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnSMSmessQ, "Get value from logger")
        Me.btnSMSmessQ.UseVisualStyleBackColor = True
        '
        'mtbSMSmess
        '
        Me.mtbSMSmess.Location = New System.Drawing.Point(355, 118)
        Me.mtbSMSmess.Margin = New System.Windows.Forms.Padding(2)
        Me.mtbSMSmess.Mask = "CCCCCCCCCCCCCCCC"
        Me.mtbSMSmess.Name = "mtbSMSmess"
        Me.mtbSMSmess.Size = New System.Drawing.Size(87, 20)
        Me.mtbSMSmess.TabIndex = 47
        '
        'btnSMSmess
        '
        Me.btnSMSmess.Location = New System.Drawing.Point(258, 114)
        Me.btnSMSmess.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSMSmess.Name = "btnSMSmess"
        Me.btnSMSmess.Size = New System.Drawing.Size(85, 27)
        Me.btnSMSmess.TabIndex = 46
        Me.btnSMSmess.Text = "SMS Message"
        Me.ToolTip1.SetToolTip(Me.btnSMSmess, "Save to logger")
        Me.btnSMSmess.UseVisualStyleBackColor = True
        '
        'nudGPSaqu
        '
        Me.nudGPSaqu.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudGPSaqu.Location = New System.Drawing.Point(355, 86)
        Me.nudGPSaqu.Margin = New System.Windows.Forms.Padding(2)
        Me.nudGPSaqu.Maximum = New Decimal(New Integer() {240, 0, 0, 0})
        Me.nudGPSaqu.Name = "nudGPSaqu"
        Me.nudGPSaqu.Size = New System.Drawing.Size(43, 20)
        Me.nudGPSaqu.TabIndex = 45
        Me.ToolTip1.SetToolTip(Me.nudGPSaqu, "0=Off")
        '
        'btnGPSaquQ
        '
        Me.btnGPSaquQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGPSaquQ.Location = New System.Drawing.Point(446, 83)
        Me.btnGPSaquQ.Margin = New System.Windows.Forms.Padding(2)
        Me.btnGPSaquQ.Name = "btnGPSaquQ"
        Me.btnGPSaquQ.Size = New System.Drawing.Size(24, 23)
        Me.btnGPSaquQ.TabIndex = 44
        Me.btnGPSaquQ.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnGPSaquQ, "Get value from logger")
        Me.btnGPSaquQ.UseVisualStyleBackColor = True
        '
        'lblGPSaqu
        '
        Me.lblGPSaqu.AutoSize = True
        Me.lblGPSaqu.Location = New System.Drawing.Point(402, 88)
        Me.lblGPSaqu.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblGPSaqu.Name = "lblGPSaqu"
        Me.lblGPSaqu.Size = New System.Drawing.Size(31, 13)
        Me.lblGPSaqu.TabIndex = 43
        Me.lblGPSaqu.Text = "Secs"
        '
        'btnGPSaqu
        '
        Me.btnGPSaqu.Location = New System.Drawing.Point(258, 81)
        Me.btnGPSaqu.Margin = New System.Windows.Forms.Padding(2)
        Me.btnGPSaqu.Name = "btnGPSaqu"
        Me.btnGPSaqu.Size = New System.Drawing.Size(85, 27)
        Me.btnGPSaqu.TabIndex = 42
        Me.btnGPSaqu.Text = "GPS Max. Time"
        Me.ToolTip1.SetToolTip(Me.btnGPSaqu, "Save to logger")
        Me.btnGPSaqu.UseVisualStyleBackColor = True
        '
        'btnBattQ
        '
        Me.btnBattQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBattQ.Location = New System.Drawing.Point(355, 181)
        Me.btnBattQ.Margin = New System.Windows.Forms.Padding(2)
        Me.btnBattQ.Name = "btnBattQ"
        Me.btnBattQ.Size = New System.Drawing.Size(24, 23)
        Me.btnBattQ.TabIndex = 41
        Me.btnBattQ.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnBattQ, "Get value from logger")
        Me.btnBattQ.UseVisualStyleBackColor = True
        '
        'btnBatt
        '
        Me.btnBatt.Location = New System.Drawing.Point(258, 178)
        Me.btnBatt.Margin = New System.Windows.Forms.Padding(2)
        Me.btnBatt.Name = "btnBatt"
        Me.btnBatt.Size = New System.Drawing.Size(85, 27)
        Me.btnBatt.TabIndex = 40
        Me.btnBatt.Text = "Reset Battery"
        Me.ToolTip1.SetToolTip(Me.btnBatt, "Reset battery to 100%")
        Me.btnBatt.UseVisualStyleBackColor = True
        '
        'btnDescriptionQ
        '
        Me.btnDescriptionQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDescriptionQ.Location = New System.Drawing.Point(200, 50)
        Me.btnDescriptionQ.Margin = New System.Windows.Forms.Padding(2)
        Me.btnDescriptionQ.Name = "btnDescriptionQ"
        Me.btnDescriptionQ.Size = New System.Drawing.Size(24, 23)
        Me.btnDescriptionQ.TabIndex = 39
        Me.btnDescriptionQ.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnDescriptionQ, "Get value from logger")
        Me.btnDescriptionQ.UseVisualStyleBackColor = True
        '
        'mtbDescription
        '
        Me.mtbDescription.Location = New System.Drawing.Point(115, 53)
        Me.mtbDescription.Margin = New System.Windows.Forms.Padding(2)
        Me.mtbDescription.Mask = "AAAAAAAA"
        Me.mtbDescription.Name = "mtbDescription"
        Me.mtbDescription.Size = New System.Drawing.Size(78, 20)
        Me.mtbDescription.TabIndex = 38
        Me.ToolTip1.SetToolTip(Me.mtbDescription, "8 Characters maximum")
        '
        'btnDescription
        '
        Me.btnDescription.Location = New System.Drawing.Point(22, 49)
        Me.btnDescription.Margin = New System.Windows.Forms.Padding(2)
        Me.btnDescription.Name = "btnDescription"
        Me.btnDescription.Size = New System.Drawing.Size(85, 27)
        Me.btnDescription.TabIndex = 37
        Me.btnDescription.Text = "Description"
        Me.ToolTip1.SetToolTip(Me.btnDescription, "Save to logger")
        Me.btnDescription.UseVisualStyleBackColor = True
        '
        'btnSMS3Q
        '
        Me.btnSMS3Q.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSMS3Q.Location = New System.Drawing.Point(200, 180)
        Me.btnSMS3Q.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSMS3Q.Name = "btnSMS3Q"
        Me.btnSMS3Q.Size = New System.Drawing.Size(24, 23)
        Me.btnSMS3Q.TabIndex = 27
        Me.btnSMS3Q.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnSMS3Q, "Get value from logger")
        Me.btnSMS3Q.UseVisualStyleBackColor = True
        '
        'mtbSMS3
        '
        Me.mtbSMS3.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.mtbSMS3.Location = New System.Drawing.Point(116, 183)
        Me.mtbSMS3.Margin = New System.Windows.Forms.Padding(2)
        Me.mtbSMS3.Mask = "+00000000000"
        Me.mtbSMS3.Name = "mtbSMS3"
        Me.mtbSMS3.Size = New System.Drawing.Size(78, 20)
        Me.mtbSMS3.TabIndex = 26
        '
        'btnSMS3
        '
        Me.btnSMS3.Location = New System.Drawing.Point(22, 179)
        Me.btnSMS3.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSMS3.Name = "btnSMS3"
        Me.btnSMS3.Size = New System.Drawing.Size(85, 27)
        Me.btnSMS3.TabIndex = 25
        Me.btnSMS3.Text = "SMS 3"
        Me.ToolTip1.SetToolTip(Me.btnSMS3, "Save to logger")
        Me.btnSMS3.UseVisualStyleBackColor = True
        '
        'btnSMS2Q
        '
        Me.btnSMS2Q.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSMS2Q.Location = New System.Drawing.Point(200, 148)
        Me.btnSMS2Q.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSMS2Q.Name = "btnSMS2Q"
        Me.btnSMS2Q.Size = New System.Drawing.Size(24, 23)
        Me.btnSMS2Q.TabIndex = 24
        Me.btnSMS2Q.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnSMS2Q, "Get value from logger")
        Me.btnSMS2Q.UseVisualStyleBackColor = True
        '
        'mtbSMS2
        '
        Me.mtbSMS2.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.mtbSMS2.Location = New System.Drawing.Point(116, 150)
        Me.mtbSMS2.Margin = New System.Windows.Forms.Padding(2)
        Me.mtbSMS2.Mask = "+00000000000"
        Me.mtbSMS2.Name = "mtbSMS2"
        Me.mtbSMS2.Size = New System.Drawing.Size(78, 20)
        Me.mtbSMS2.TabIndex = 23
        '
        'btnSMS2
        '
        Me.btnSMS2.Location = New System.Drawing.Point(22, 146)
        Me.btnSMS2.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSMS2.Name = "btnSMS2"
        Me.btnSMS2.Size = New System.Drawing.Size(85, 27)
        Me.btnSMS2.TabIndex = 22
        Me.btnSMS2.Text = "SMS 2"
        Me.ToolTip1.SetToolTip(Me.btnSMS2, "Save to logger")
        Me.btnSMS2.UseVisualStyleBackColor = True
        '
        'btnSMS1Q
        '
        Me.btnSMS1Q.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSMS1Q.Location = New System.Drawing.Point(200, 115)
        Me.btnSMS1Q.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSMS1Q.Name = "btnSMS1Q"
        Me.btnSMS1Q.Size = New System.Drawing.Size(24, 23)
        Me.btnSMS1Q.TabIndex = 17
        Me.btnSMS1Q.Text = "?"
        Me.ToolTip1.SetToolTip(Me.btnSMS1Q, "Get value from logger")
        Me.btnSMS1Q.UseVisualStyleBackColor = True
        '
        'mtbSMS1
        '
        Me.mtbSMS1.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.mtbSMS1.Location = New System.Drawing.Point(116, 118)
        Me.mtbSMS1.Margin = New System.Windows.Forms.Padding(2)
        Me.mtbSMS1.Mask = "+00000000000"
        Me.mtbSMS1.Name = "mtbSMS1"
        Me.mtbSMS1.Size = New System.Drawing.Size(78, 20)
        Me.mtbSMS1.TabIndex = 16
        Me.mtbSMS1.Text = "61"
        '
        'btnSMS1
        '
        Me.btnSMS1.Location = New System.Drawing.Point(22, 114)
        Me.btnSMS1.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSMS1.Name = "btnSMS1"
        Me.btnSMS1.Size = New System.Drawing.Size(85, 27)
        Me.btnSMS1.TabIndex = 15
        Me.btnSMS1.Text = "SMS 1"
        Me.ToolTip1.SetToolTip(Me.btnSMS1, "Save to logger")
        Me.btnSMS1.UseVisualStyleBackColor = True
        '
        'btnData
        '
        Me.btnData.Location = New System.Drawing.Point(22, 16)
        Me.btnData.Margin = New System.Windows.Forms.Padding(2)
        Me.btnData.Name = "btnData"
        Me.btnData.Size = New System.Drawing.Size(85, 27)
        Me.btnData.TabIndex = 4
        Me.btnData.Text = "Data Query"
        Me.ToolTip1.SetToolTip(Me.btnData, "Get current logger information")
        Me.btnData.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.LightGray
        Me.TextBox1.Enabled = False
        Me.TextBox1.Location = New System.Drawing.Point(15, 219)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(412, 47)
        Me.TextBox1.TabIndex = 59
        '
        'TabInput
        '
        Me.TabInput.BackColor = System.Drawing.Color.Gainsboro
        Me.TabInput.Controls.Add(Me.lblTest1)
        Me.TabInput.Controls.Add(Me.btnTest1)
        Me.TabInput.Controls.Add(Me.btnZdown)
        Me.TabInput.Controls.Add(Me.btnZup)
        Me.TabInput.Controls.Add(Me.chkAlarmMins)
        Me.TabInput.Controls.Add(Me.chkStateLow)
        Me.TabInput.Controls.Add(Me.chkStateHigh)
        Me.TabInput.Controls.Add(Me.nudPressFSV)
        Me.TabInput.Controls.Add(Me.Label23)
        Me.TabInput.Controls.Add(Me.Label22)
        Me.TabInput.Controls.Add(Me.lblIPC)
        Me.TabInput.Controls.Add(Me.nudAlarmResend)
        Me.TabInput.Controls.Add(Me.chkPressAlarmSMS)
        Me.TabInput.Controls.Add(Me.lblCh2)
        Me.TabInput.Controls.Add(Me.btnAlarmResendQ)
        Me.TabInput.Controls.Add(Me.btnAnaUnitsQ)
        Me.TabInput.Controls.Add(Me.chkHighAlarm)
        Me.InitializeInputProxFtpLayout()
        Me.InitializeEmailLogSatRtuBatteryGraphLayout()
        Me.InitializeFactoryFirmwareAboutLayout()

    End Sub
End Class
