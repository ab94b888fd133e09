Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program as a user does: it answers the message boxes, input boxes and file dialogs
''' that a click opens, and lets the form handle its messages while a reply is on its way.
''' </summary>
Public Module User

    ''' <summary>
    ''' Runs act. Each dialog that opens meanwhile takes the next answer: a button text ("Yes",
    ''' "No", "OK", "Cancel") for a message box; for a file dialog or input box the text to type,
    ''' confirmed with its OK, Open or Save button. Returns the message of every message box shown.
    ''' </summary>
    Public Function Answer(act As Action, ParamArray answers As String()) As List(Of String)
        Dim shown As New List(Of String)
        Dim queue As New Queue(Of String)(answers)
        Dim done As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick,
            Sub()
                For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                    If done.Contains(f) OrElse Not f.Visible Then Continue For
                    done.Add(f)
                    Dim reply = If(queue.Count > 0, queue.Dequeue(), "OK")
                    Dim msg = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    If msg IsNot Nothing Then
                        shown.Add(CStr(msg.GetValue(f)))
                        Click(f, reply)
                    ElseIf reply = "Cancel" Then
                        Click(f, reply)
                    Else
                        Dim box = All(f).FirstOrDefault(Function(c) TypeOf c Is TextBox OrElse (TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown))
                        box.Text = reply
                        Click(f, "OK", "Open", "Save")
                    End If
                Next
            End Sub
        t.Start()
        Try
            act()
        Finally
            t.Stop()
            t.Dispose()
        End Try
        Return shown
    End Function

    Private Sub Click(f As Form, ParamArray texts As String())
        All(f).OfType(Of Button)().First(Function(b) texts.Contains(b.Text)).PerformClick()
    End Sub

    Private Function All(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(k) {k}.Concat(All(k)))
    End Function

    ''' <summary>Lets the form handle its messages for the given time.</summary>
    Public Sub Wait(ms As Integer)
        Dim sw = Stopwatch.StartNew()
        Do While sw.ElapsedMilliseconds < ms
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>A new main form, loaded as the start loads it, with the settings a new user has.</summary>
    Public Function NewForm(Optional keepSettings As Boolean = False) As EvnoTor.frmMain
        ' A new start reads the saved settings back; a new user has none.
        If keepSettings Then EvnoTor.My.MySettings.Default.Reload() Else EvnoTor.My.MySettings.Default.Reset()
        Dim f As New EvnoTor.frmMain()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Types a keyword on the ? tab and confirms it.</summary>
    Public Sub Unlock(f As EvnoTor.frmMain, keyword As String)
        f.TabControl1.SelectedTab = f.TabQ
        f.mtbPassword.Text = keyword
        f.btnPassword.PerformClick()
    End Sub

    ''' <summary>Clicks a checkbox as a user does: its tab is shown and it takes the focus.</summary>
    Public Sub Toggle(f As EvnoTor.frmMain, box As CheckBox)
        f.TabControl1.SelectedTab = CType(box.Parent, TabPage)
        box.Focus()
        Wait(50)
        box.Checked = Not box.Checked
    End Sub

    ''' <summary>Closes the window and ends the program as it ends when its main form is closed.</summary>
    Public Sub CloseAndExit(f As EvnoTor.frmMain)
        f.Close()
        Dim app = EvnoTor.My.MyProject.Application
        app.GetType().GetMethod("OnShutdown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
    End Sub
End Module
