Imports System.Diagnostics
Imports System.IO

''' <summary>
''' Starts the logger stand-in (stubs/Logger) behind a socat pty pair whose program end is
''' /dev/ttyUSB0, and reads the commands it logged. The test process must run with
''' stubs/ptyioctl.so preloaded (tests/run does that).
''' </summary>
Public Class LoggerUnit
    Implements IDisposable

    Public Const Port As String = "/dev/ttyUSB0"
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "evnotor-logger")
    Private ReadOnly socat, unit As Process

    Public Sub New(serial As String, Optional answering As Boolean = True)
        Directory.CreateDirectory(dir)
        For Each f In Directory.GetFiles(dir) : File.Delete(f) : Next
        Dim other = Path.Combine(dir, "pty")
        socat = Process.Start("socat", $"pty,raw,echo=0,link={Port} pty,raw,echo=0,link={other}")
        Do Until File.Exists(Port) AndAlso File.Exists(other) : Threading.Thread.Sleep(20) : Loop
        Dim exe = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../stubs/Logger/bin/Debug/net48/Logger.exe")
        unit = Process.Start(If(answering, "mono", "sleep"), If(answering, $"{exe} {other} {serial} {LogFile} {ImageFile}", "60"))
        Threading.Thread.Sleep(700)
    End Sub

    Public ReadOnly Property LogFile As String
        Get
            Return Path.Combine(dir, "commands.log")
        End Get
    End Property

    Public ReadOnly Property ImageFile As String
        Get
            Return Path.Combine(dir, "image.bin")
        End Get
    End Property

    ''' <summary>The commands the stand-in received, one a line.</summary>
    Public Function Commands() As List(Of String)
        Wait(300)
        Return If(File.Exists(LogFile), File.ReadAllLines(LogFile).ToList(), New List(Of String))
    End Function

    ''' <summary>The unit stops answering: its process is stopped, the port stays open.</summary>
    Public Sub Silence()
        Process.Start("kill", $"-STOP {unit.Id}").WaitForExit()
    End Sub

    ''' <summary>A form connected to this unit by its Connect button.</summary>
    Public Function Connected(ParamArray keywords As String()) As EvnoTor.frmMain
        Dim f = NewForm()
        For Each k In keywords : Unlock(f, k) : Next
        f.TabControl1.SelectedTab = f.TabConnect
        f.btnRefresh.PerformClick()
        f.cmbPort.Text = Port
        Assert.Empty(Answer(Sub() f.btnConnect.PerformClick()))
        Return f
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.Cast(Of Form)().ToList() : f.Close() : Next
        For Each p In {unit, socat}
            If Not p.HasExited Then p.Kill()
            p.WaitForExit()
        Next
    End Sub
End Class
