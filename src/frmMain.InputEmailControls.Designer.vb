Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents zg1 As ZedGraph.ZedGraphControl
    Friend WithEvents lblBytes As System.Windows.Forms.Label
    Friend WithEvents btnGraph As System.Windows.Forms.Button
    Friend WithEvents txtFTPfilename As System.Windows.Forms.TextBox
    Friend WithEvents chkState As System.Windows.Forms.CheckBox
    Friend WithEvents mtbFTPdir As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btnFTPdir As System.Windows.Forms.Button
    Friend WithEvents nudPressAlm As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnPressAlmQ As System.Windows.Forms.Button
    Friend WithEvents btnPressAlm As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents nudPressDwell As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnPressDwellQ As System.Windows.Forms.Button
    Friend WithEvents btnPressDwell As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents chkHighAlarm As System.Windows.Forms.CheckBox
    Friend WithEvents chkLowAlarm As System.Windows.Forms.CheckBox
    Friend WithEvents chkPressAlarmSMS As System.Windows.Forms.CheckBox
    Friend WithEvents TabEmail As System.Windows.Forms.TabPage
    Friend WithEvents mtbSender As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btnSender As System.Windows.Forms.Button
    Friend WithEvents mtbEmailPass As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btnEmailPass As System.Windows.Forms.Button
    Friend WithEvents mtbEmailUser As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btnEmailUser As System.Windows.Forms.Button
    Friend WithEvents btnSMTPQ As System.Windows.Forms.Button
    Friend WithEvents btnSMTP As System.Windows.Forms.Button
    Friend WithEvents cmbSMTP As System.Windows.Forms.ComboBox
    Friend WithEvents mtbRec3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btnRec3 As System.Windows.Forms.Button
    Friend WithEvents mtbRec2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btnRec2 As System.Windows.Forms.Button
    Friend WithEvents mtbRec1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btnRec1 As System.Windows.Forms.Button
    Friend WithEvents btnRec3Q As System.Windows.Forms.Button
    Friend WithEvents btnRec2Q As System.Windows.Forms.Button
    Friend WithEvents btnRec1Q As System.Windows.Forms.Button
    Friend WithEvents btnSenderQ As System.Windows.Forms.Button
    Friend WithEvents btnEmailPassQ As System.Windows.Forms.Button
    Friend WithEvents btnEmailUserQ As System.Windows.Forms.Button
    Friend WithEvents cmbAPN As System.Windows.Forms.ComboBox
    Friend WithEvents chkAlarmEmail As System.Windows.Forms.CheckBox
    Friend WithEvents nudAlarmResend As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnAlarmResendQ As System.Windows.Forms.Button
    Friend WithEvents btnAlarmResend As System.Windows.Forms.Button
    Friend WithEvents lblAlarmUnit As System.Windows.Forms.Label
    Friend WithEvents nudAnaRef As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents btnAnaRefQ As System.Windows.Forms.Button
    Friend WithEvents btnAnaRef As System.Windows.Forms.Button
    Friend WithEvents btnAnaUnitsQ As System.Windows.Forms.Button
    Friend WithEvents mtbAnaUnits As System.Windows.Forms.MaskedTextBox

End Class
