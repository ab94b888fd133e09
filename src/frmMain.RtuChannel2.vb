' Partial form code that drives a second measurement channel and a few unit toggles over a text
' command link. Each query handler sets GotCR to False, sends a short command ending in a carriage
' return through SendMessage, calls one of the reply readers (GetReplyTXT, GetReply or GetReply5),
' and then shows TxtReply in a label or numeric box. TxtReply and GotCR are shared by every
' handler, so that reset, send, read, display order is what keeps one command's reply separate
' from the next. The checkbox handlers send an enable or disable command only when the user
' changes the box.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the latest reply text, and every query handler reads it straight after its reply
    ''' reader returns, so it only makes sense in that order.
    ''' </summary>
    Dim TxtReply As String
    ''' <summary>
    ''' Set to False before each command that expects a reply, so reading starts fresh for that
    ''' command.
    ''' </summary>
    Dim GotCR As Boolean
    Dim DataDownload As String
    Dim myPort As String()

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents nudSpanCal2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudSampTime2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblZCal2 As System.Windows.Forms.Label
    Friend WithEvents lblSCal2 As System.Windows.Forms.Label
    Friend WithEvents lblTest2 As System.Windows.Forms.Label
    Friend WithEvents lblDurInc As System.Windows.Forms.Label
    Friend WithEvents chkInMin As System.Windows.Forms.CheckBox
    Friend WithEvents chkRTUAC As System.Windows.Forms.CheckBox
    Friend WithEvents lblTest1 As System.Windows.Forms.Label
    Friend WithEvents chk3Genable As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Sends the lowercase form of the command that btnSCal2Q sends in uppercase, and both show
    ''' their reply in lblSCal2.
    ''' </summary>
    Private Sub btnSCal2_Click(sender As System.Object, e As System.EventArgs) Handles btnSCal2.Click
        GotCR = False
        SendMessage("Mc" & vbCr)
        GetReplyTXT()
        lblSCal2.Text = TxtReply
    End Sub

    Private Sub btnSampTime2Q_Click(sender As System.Object, e As System.EventArgs) Handles btnSampTime2Q.Click
        On Error Resume Next
        GotCR = False
        SendMessage("MS" & vbCr)
        GetReply()
        ' A reply that is empty, not numeric, or outside the control's Minimum to Maximum range
        ' is ignored and the old value stays.
        nudSampTime2.Value = CDec(TxtReply)
    End Sub

    Private Sub btnSpanCal2Q_Click(sender As System.Object, e As System.EventArgs) Handles btnSpanCal2Q.Click
        On Error Resume Next
        GotCR = False
        SendMessage("MO" & vbCr)
        ' Reads with GetReply5 rather than GetReply, and with On Error Resume Next an
        ' unconvertible or out-of-range reply leaves nudSpanCal2 unchanged.
        GetReply5()
        nudSpanCal2.Value = CDec(TxtReply)
    End Sub

    Private Sub btnZCal2Q_Click(sender As System.Object, e As System.EventArgs) Handles btnZCal2Q.Click
        GotCR = False
        SendMessage("MZ" & vbCr)
        GetReplyTXT()
        lblZCal2.Text = TxtReply
    End Sub

    Private Sub btnSCal2Q_Click(sender As System.Object, e As System.EventArgs) Handles btnSCal2Q.Click
        GotCR = False
        SendMessage("MC" & vbCr)
        GetReplyTXT()
        lblSCal2.Text = TxtReply
    End Sub

    Private Sub btnTest2_Click(sender As System.Object, e As System.EventArgs) Handles btnTest2.Click
        GotCR = False
        SendMessage("MT" & vbCr)
        GetReplyTXT()
        lblTest2.Text = TxtReply
    End Sub

    ''' <summary>
    ''' Only changes the unit label, and nothing is sent to the device.
    ''' </summary>
    Private Sub chkInMin_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkInMin.CheckedChanged
        If chkInMin.Checked Then
            lblDurInc.Text = "Minutes"
        Else
            lblDurInc.Text = "Seconds"
        End If
    End Sub

    Private Sub TabConnect_Click(sender As System.Object, e As System.EventArgs) Handles TabConnect.Click

    End Sub

    Private Sub btnGetModem_Click(sender As System.Object, e As System.EventArgs) Handles btnGetModem.Click
        Try
            ' Any exception from SendFTPMessage is shown in a message box instead of escaping the
            ' click handler.
            SendFTPMessage("GETMODEM", False)
        Catch err As Exception
            MessageBox.Show(err.Message)
        End Try
    End Sub


    Private Sub chkRTUAC_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkRTUAC.CheckedChanged
        ' The focus test means only a user click sends a command, so setting Checked from code
        ' while focus is elsewhere changes the box silently. A checked box sends "UE" and a
        ' cleared box sends "Ue".
        If chkRTUAC.Focused = True Then
            If chkRTUAC.Checked = True Then
                SendMessage("UE" & vbCr)
            Else
                SendMessage("Ue" & vbCr)
            End If
        End If

    End Sub


    ''' <summary>
    ''' This handler and btnZdown_Click send a paired up or down command and both show the reply in
    ''' lblPressZcal.
    ''' </summary>
    Private Sub btnZup_Click(sender As System.Object, e As System.EventArgs) Handles btnZup.Click
        GotCR = False
        SendMessage("Px" & vbCr)
        GetReplyTXT()
        lblPressZcal.Text = TxtReply
    End Sub

    Private Sub btnZdown_Click(sender As System.Object, e As System.EventArgs) Handles btnZdown.Click
        GotCR = False
        SendMessage("Py" & vbCr)
        GetReplyTXT()
        lblPressZcal.Text = TxtReply
    End Sub


    ''' <summary>
    ''' This handler and btnZ2up_Click are the channel 2 pair and both update lblZCal2.
    ''' </summary>
    Private Sub btnZ2down_Click(sender As System.Object, e As System.EventArgs) Handles btnZ2down.Click
        GotCR = False
        SendMessage("My" & vbCr)
        GetReplyTXT()
        lblZCal2.Text = TxtReply
    End Sub

    Private Sub btnZ2up_Click(sender As System.Object, e As System.EventArgs) Handles btnZ2up.Click
        GotCR = False
        SendMessage("Mx" & vbCr)
        GetReplyTXT()
        lblZCal2.Text = TxtReply
    End Sub

    Private Sub btnTest1_Click(sender As System.Object, e As System.EventArgs) Handles btnTest1.Click
        GotCR = False
        SendMessage("PT" & vbCr)
        GetReplyTXT()
        lblTest1.Text = TxtReply
    End Sub


    Private Sub TabInput_Click(sender As System.Object, e As System.EventArgs) Handles TabInput.Click

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs)
        ' Answering No sends nothing, and Yes sends the single command "b".
        If MsgBox("Do you wat to put the unit" & vbCrLf & "into Programming mode ?", MsgBoxStyle.YesNo, "ArmLogger") = MsgBoxResult.Yes Then
            SendMessage("b" & vbCr)
        End If

    End Sub

    Private Sub chk3Genable_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chk3Genable.CheckedChanged
        ' Uses the same focus guard as chkRTUAC, with "GE" sent when checked and "Ge" sent when
        ' cleared.
        If chk3Genable.Focused = True Then
            If chk3Genable.Checked = True Then
                SendMessage("GE" & vbCr)
            Else
                SendMessage("Ge" & vbCr)
            End If
        End If
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only when disposing is True, and the base Dispose sits in
            ' the Finally block, so it still runs if component disposal throws.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
