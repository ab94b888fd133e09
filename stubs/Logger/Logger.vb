' Stand-in for the data logger, a device that is not rebuilt here. It sits on the other end of a
' pty pair (socat) and does the logger's side of the serial protocol as the form uses it: it keeps
' what is set and answers it, keeps the option word, logs its readings, takes a firmware image.
' Usage: mono Logger.exe <pty> <serial number> [command log file] [firmware image file]
Imports System.Collections.Concurrent
Imports System.Text

Module Logger
    ReadOnly Latin1 As Encoding = Encoding.GetEncoding(28591)
    ReadOnly Values As New Dictionary(Of String, String)
    ' Query form -> the command whose value it answers.
    ReadOnly Queries As New Dictionary(Of String, String) From {
        {"PS", "Ps"}, {"PO", "Po"}, {"PA", "Pa"}, {"PD", "Pd"}, {"PF", "Pf"}, {"PU", "Pu"}, {"PR", "Pr"},
        {"MS", "Ms"}, {"MO", "Mo"}, {"ES", "Es"}, {"EN", "En"}, {"EP", "Ep"}, {"ED", "Ed"}, {"EX", "Ex"},
        {"EY", "Ey"}, {"EZ", "Ez"}, {"cT", "ct"}, {"cR", "cr"}, {"Qg", "Qs"}, {"TC", "Tc"}, {"IA", "IA"},
        {"IB", "IB"}, {"IR", "IR"}, {"ID", "ID"}, {"p1", "p1"}, {"p2", "p2"}, {"p3", "p3"}, {"fs", "fs"},
        {"fn", "fn"}, {"fp", "fp"}, {"ff", "ff"}, {"s", "s"}, {"n", "n"}, {"x", "x"}, {"m", "m"}, {"u", "u"},
        {"r", "r"}, {"a", "a"}, {"i", "i"}, {"w", "w"}, {"h", "h"}, {"z", "z"}, {"Y", "Y"}, {"t", "t"}}
    ' Option toggles: the bit each one sets (second letter lower case) or clears (upper case).
    ReadOnly Toggles As New Dictionary(Of String, UInteger) From {
        {"FP", &H1UI}, {"SP", &H2UI}, {"AS", &H8UI}, {"AL", &H10UI}, {"AH", &H20UI}, {"AE", &H40UI},
        {"HE", &H80UI}, {"VE", &H100UI}, {"LE", &H200UI}, {"XE", &H400UI}, {"$S", &H800UI},
        {"!S", &H1000UI}, {"!F", &H2000UI}, {"TD", &H4000UI}, {"DE", &H8000UI}, {"AM", &H10000UI},
        {"SH", &H20000UI}, {"SL", &H40000UI}, {"IE", &H80000UI}, {"JE", &H100000UI}, {"KE", &H200000UI},
        {"RE", &H400000UI}, {"IC", &H800000UI}, {"UE", &H1000000UI}, {"GE", &H2000000UI}}
    ReadOnly Records As New List(Of Integer())
    Dim Options As UInteger = UInteger.MaxValue
    Dim Battery As Integer = 100
    Dim Clock As DateTime = DateTime.Now
    Dim ClockSetAt As DateTime = DateTime.Now
    ' Replies go out through Port, commands come in through PortIn: Mono's FileStream is not safe
    ' for a read on one thread and a write on another.
    Dim Port, PortIn As FileStream
    Dim LogPath, ImagePath As String
    ReadOnly Incoming As New BlockingCollection(Of Integer)

    Sub Main(args As String())
        Port = New FileStream(args(0), FileMode.Open, FileAccess.Write, FileShare.ReadWrite)
        PortIn = New FileStream(args(0), FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Values("s") = args(1)
        LogPath = If(args.Length > 2, args(2), Nothing)
        ImagePath = If(args.Length > 3, args(3), "firmware.bin")
        For Each k In {"Ps", "Po", "Pa", "Pd", "Pf", "Pr", "Ms", "Mo", "ct", "cr", "Tc", "IR", "ID", "u", "r", "i", "w", "h", "z", "Y", "c", "Pz", "Pc", "Mz", "Mc"}
            Values(k) = "0000"
        Next
        Values("Qs") = "00000000"
        Dim reader As New Threading.Thread(
            Sub()
                Do
                    Dim b = PortIn.ReadByte()
                    If b < 0 Then Incoming.CompleteAdding() : Return
                    Incoming.Add(b)
                Loop
            End Sub) With {.IsBackground = True}
        reader.Start()
        Dim line As New StringBuilder
        Dim b1 As Integer
        Do While Incoming.TryTake(b1, -1)
            If b1 = 13 Then
                Handle(line.ToString())
                line.Clear()
            Else
                line.Append(ChrW(b1))
            End If
        Loop
    End Sub

    Sub Log(text As String)
        If LogPath Is Nothing Then Console.WriteLine(text) Else File.AppendAllText(LogPath, text & vbLf)
    End Sub

    Sub Reply(text As String, Optional ending As String = vbCr)
        Dim bytes = Latin1.GetBytes(text & ending)
        Port.Write(bytes, 0, bytes.Length)
        Port.Flush()
    End Sub

    Function Now() As DateTime
        Return Clock + (DateTime.Now - ClockSetAt)
    End Function

    Function Nudge(key As String, by As Integer) As String
        Values(key) = Format(CInt(Values(key)) + by, "0000")
        Return Values(key)
    End Function

    Sub Handle(cmd As String)
        Log(cmd)
        Select Case cmd
            Case "v" : Reply("Rev=Stand-in " & GetType(Logger).Assembly.GetName().Version.ToString())
            Case "d"
                ' A reading: the time and four channels, which is also logged as a record.
                Battery = Math.Max(0, Battery - 1)
                Dim rec = {CInt((Now() - New DateTime(1970, 1, 1)).TotalSeconds), Records.Count + 1, CInt(Values("Pz")), CInt(Values("Mz")), Battery}
                Records.Add(rec)
                Reply(String.Format("Data {0:dd/MM/yyyy HH:mm:ss} Ch1={1:00000} Ch2={2:00000} Ch3={3:00000} Ch4={4:00000}", Now(), rec(1), rec(2), rec(3), rec(4)))
            Case "q" : Reply("Battery=" & Battery & "%")
            Case "q1" : Battery = 100
            Case "e" : Records.Clear()
            Case "l"
                For Each r In Records
                    Reply(String.Format("{0:dd/MM/yyyy HH:mm:ss},{1:00000},{2:00000},{3:00000},{4:00000}", New DateTime(1970, 1, 1).AddSeconds(r(0)), r(1), r(2), r(3), r(4)), vbLf)
                Next
            Case "y"
                ' Log records end in LF, one a line, as Lines and btnConvert's 33-character stride read them.
                For Each r In Records
                    Reply(String.Format("{0:x8}{1:x4}{2:x4}{3:x4}{4:x4}00000000", r(0), r(1), r(2), r(3), r(4)), vbLf)
                Next
            Case "F" : Reply("Options=" & Hex(Options).PadLeft(8, "0"c))
            Case "f" : Reply("Server =" & Get1("fs") & "FTP Name =" & Get1("fn") & "FTP Password =" & Get1("fp") & "FTP Folder =" & Get1("ff"))
            Case "c" : Values("c") = Format((CInt(Values("ct")) + CInt(Values("cr"))) \ 2, "0000") : Reply("Cal=" & Values("c"))
            Case "cq" : Reply("Cal=" & Values("c"))
            Case "Pz", "Mz" : Values(cmd) = Format(Records.Count, "0000") : Reply("Zero=" & Values(cmd))
            Case "Pc", "Mc" : Values(cmd) = Format(CInt(Values(cmd.Substring(0, 1) & "o")), "0000") : Reply("Span=" & Values(cmd))
            Case "PZ", "MZ" : Reply("Zero=" & Values(cmd.Substring(0, 1) & "z"))
            Case "PC", "MC" : Reply("Span=" & Values(cmd.Substring(0, 1) & "c"))
            Case "Px", "Mx" : Reply("Zero=" & Nudge(cmd.Substring(0, 1) & "z", 1))
            Case "Py", "My" : Reply("Zero=" & Nudge(cmd.Substring(0, 1) & "z", -1))
            Case "PT", "MT" : Reply("Test=" & (CInt(Values(cmd.Substring(0, 1) & "c")) - CInt(Values(cmd.Substring(0, 1) & "z"))))
            Case "T" : Reply("Temp=" & (20 + CInt(Values("Tc")) / 10))
            Case "X" : Reply("Total=" & Records.Count)
            Case "k" : Reply("Diag=Batt " & Battery & "% Records " & Records.Count)
            Case "o" : Reply("SelfTest=" & If(Battery > 0, "Pass", "Battery flat"))
            Case "g" : Reply("GPS=Acquire " & Values("u") & " s")
            Case "Z" : Reply("Orientation=" & Values("Pz"))
            Case "O?" : Reply("InstOff=" & Get1("O"))
            Case "Oc" : Values.Remove("O")
            Case Else
                If cmd.StartsWith("#") Then
                    Firmware(cmd.Substring(1))
                ElseIf cmd.Length = 2 AndAlso Toggles.ContainsKey(cmd.Substring(0, 1) & Char.ToUpper(cmd(1))) Then
                    Dim bit = Toggles(cmd.Substring(0, 1) & Char.ToUpper(cmd(1)))
                    If Char.IsUpper(cmd(1)) Then Options = Options And Not bit Else Options = Options Or bit
                ElseIf cmd.Length = 9 AndAlso cmd.StartsWith("C") Then
                    Options = Convert.ToUInt32(cmd.Substring(1), 16)
                ElseIf Queries.ContainsKey(cmd) Then
                    Dim v = Get1(Queries(cmd))
                    ' Survey dates are kept as sent (ddMMyyHHmmss) and answered as a date.
                    If (cmd = "IA" Or cmd = "IB") And v.Length = 12 Then v = DateTime.ParseExact(v, "ddMMyyHHmmss", Nothing).ToString("yyyy-MM-dd HH:mm:ss")
                    Reply(cmd & "=" & v)
                ElseIf (cmd.StartsWith("O") Or cmd.StartsWith("N")) And cmd.Length > 12 Then
                    Values("O") = cmd
                Else
                    Dim key = {2, 1}.Select(Function(n) Left(cmd, n)).FirstOrDefault(Function(k) Queries.ContainsValue(k) And cmd.Length > k.Length)
                    If key Is Nothing Then Return
                    Values(key) = cmd.Substring(key.Length)
                    If key = "t" Then Clock = DateTime.ParseExact(Values(key), "ddMMyyHHmmss", Nothing) : ClockSetAt = DateTime.Now
                End If
        End Select
    End Sub

    Function Get1(key As String) As String
        Dim v As String = Nothing
        Return If(Values.TryGetValue(key, v), v, "")
    End Function

    ' "#" + CRC: frames of ":" + 8 raw bytes + CR follow, each answered "OK". The image goes to
    ' ImagePath when all 131072 bytes are in, or what came when the form stops sending.
    Sub Firmware(crc As String)
        Dim image As New MemoryStream
        Reply("OK")
        Dim b As Integer
        Do While image.Length < 131072
            Dim frame As New List(Of Integer)
            Do While frame.Count < 10 AndAlso Incoming.TryTake(b, 3000)
                frame.Add(b)
            Loop
            If frame.Count < 10 Then Exit Do
            For i = 1 To 8
                image.WriteByte(CByte(frame(i)))
            Next
            Reply("OK")
        Loop
        File.WriteAllBytes(ImagePath, image.ToArray())
        Log("firmware crc " & crc & " bytes " & image.Length)
    End Sub
End Module
