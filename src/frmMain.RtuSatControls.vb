' Declares the main form's fields for one group of controls: buttons, labels, four combo boxes,
' two numeric up-down boxes, two text boxes and a tab page, plus a delegate type for passing a
' text-setting method. Every control field is Friend WithEvents, so code in the same assembly can
' reach it and methods can attach to its events with a Handles clause. Each field is Nothing until
' a control is assigned to it.
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Because the field is WithEvents, assigning a new Button to it moves any Handles-bound
    ''' handlers from the old instance to the new one.
    ''' </summary>
    Friend WithEvents btnSatSurDur As System.Windows.Forms.Button
    Friend WithEvents btnSatSurDurQ As System.Windows.Forms.Button
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    ''' <summary>
    ''' A NumericUpDown reports its setting as a Decimal Value kept between its Minimum and Maximum,
    ''' so code reading this field gets a Decimal, not an Integer.
    ''' </summary>
    Friend WithEvents nudSatSurDur As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' A TabPage appears only once it is added to a TabControl's TabPages collection.
    ''' </summary>
    Friend WithEvents TabRTU As System.Windows.Forms.TabPage
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents cmbLog4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbLog3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbLog2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbLog1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents btnSetRTU As System.Windows.Forms.Button
    Friend WithEvents btnGetRTU As System.Windows.Forms.Button
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents btnSampTime2 As System.Windows.Forms.Button
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents btnSampTime2Q As System.Windows.Forms.Button
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents btnZCal2 As System.Windows.Forms.Button
    Friend WithEvents btnSCal2 As System.Windows.Forms.Button
    Friend WithEvents btnZCal2Q As System.Windows.Forms.Button
    Friend WithEvents btnSCal2Q As System.Windows.Forms.Button
    Friend WithEvents btnSpanCal2Q As System.Windows.Forms.Button
    Friend WithEvents btnSpanCal2 As System.Windows.Forms.Button
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents btnTest2 As System.Windows.Forms.Button
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents nudInstDur As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents btnGetModem As System.Windows.Forms.Button
    Friend WithEvents lblRTUch As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents btnZdown As System.Windows.Forms.Button
    Friend WithEvents btnZup As System.Windows.Forms.Button
    Friend WithEvents btnZ2down As System.Windows.Forms.Button
    Friend WithEvents btnZ2up As System.Windows.Forms.Button
    Friend WithEvents btnTest1 As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label

    ''' <summary>
    ''' Any Sub taking one String fits this delegate, which is the form Control.Invoke and
    ''' BeginInvoke accept for running such a method on the thread that owns the form's controls.
    ''' </summary>
    Public Delegate Sub SetTextCallback(ByVal text As String)

End Class
