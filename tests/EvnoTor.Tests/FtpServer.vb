Imports System.Diagnostics
Imports System.IO

''' <summary>
''' The FTP server the form talks to: Debian's pyftpdlib on 127.0.0.1:2121, user "tech",
''' password "pw", with the logger's folder "logs" in a folder of its own.
''' </summary>
Public Class FtpServer
    Implements IDisposable

    Public Const Address As String = "127.0.0.1:2121"
    Public ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "evnotor-ftp")
    Private ReadOnly server As Process

    Public Sub New()
        If Directory.Exists(Root) Then Directory.Delete(Root, True)
        Directory.CreateDirectory(Folder)
        server = Process.Start("/usr/bin/python3", $"-m pyftpdlib -i 127.0.0.1 -p 2121 -u tech -P pw -d {Root} -w")
        Threading.Thread.Sleep(1500)
    End Sub

    Public ReadOnly Property Folder As String
        Get
            Return Path.Combine(Root, "logs")
        End Get
    End Property

    ''' <summary>Empties the logger's folder and writes the given files into it.</summary>
    Public Sub Holds(ParamArray files As (Name As String, Text As String)())
        For Each f In Directory.GetFiles(Folder) : File.Delete(f) : Next
        For Each f In files : File.WriteAllText(Path.Combine(Folder, f.Name), f.Text) : Next
    End Sub

    ''' <summary>A file of the logger's folder, or Nothing.</summary>
    Public Function Read(name As String) As String
        Dim p = Path.Combine(Folder, name)
        Return If(File.Exists(p), File.ReadAllText(p), Nothing)
    End Function

    ''' <summary>A new form pointed at this server, connected with the port "FTP".</summary>
    Public Function Connected(serial As String, ParamArray keywords As String()) As EvnoTor.frmMain
        Dim f = NewForm()
        For Each k In keywords : Unlock(f, k) : Next
        f.TabControl1.SelectedTab = f.TabConnect
        f.mtbFTPserver.Text = Address
        f.mtbFTPdir.Text = "logs"
        f.mtbUser.Text = "tech"
        f.mtbPass.Text = "pw"
        f.cmbPort.Text = "FTP"
        Assert.Empty(Answer(Sub() f.btnConnect.PerformClick()))
        f.txtSN.Text = serial
        Return f
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.Cast(Of Form)().ToList() : f.Close() : Next
        server.Kill()
        server.WaitForExit()
    End Sub
End Class
