Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports System.Linq
Imports System.Threading
Imports SlotMachine

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the game's own code in this process. Each run has its own thread, and so its own
''' My.Forms and a new default instance of Machine; the preferences live in a temporary folder.
''' </summary>
Module Game

    Public Sub Run(ByVal action As Action)
        Dim failure As Exception = Nothing
        Dim worker As New Thread(Sub()
                                     Try
                                         action()
                                     Catch ex As Exception
                                         failure = ex
                                     End Try
                                 End Sub)
        worker.SetApartmentState(ApartmentState.STA)
        worker.Start()
        worker.Join()
        If failure IsNot Nothing Then Throw New Exception("In the game's thread", failure)
    End Sub

    ''' <summary>A new preferences folder, holding the given lines as the preferences file.</summary>
    Public Function NewPrefs(ByVal ParamArray lines() As String) As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        PrefsFolder = folder
        PrefsFile = Path.Combine(folder, "SlotMachine.Preferences")
        If lines.Length > 0 Then File.WriteAllLines(PrefsFile, lines)
        ShowSplash = False : ShowAbout = False : TestingMode = False : BetLocked = False
        TheBet = 0 : DifficultyKnobGoingRight = True
        Return PrefsFile
    End Function

    ''' <summary>The machine as the program starts it: OnCreateMainForm's form, shown.</summary>
    Public Function Start() As Machine
        Dim app As New SlotMachine.My.MyApplication()
        app.GetType().GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Dim form As Machine = CType(app.GetType().GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app), Machine)
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>Calls one of a form's event handlers, as its event would.</summary>
    Public Sub Raise(ByVal form As Object, ByVal handler As String, Optional ByVal e As EventArgs = Nothing)
        form.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, New Object() {form, If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>Drags a coin from the tray (or the given box) onto the slot (or the given box), with the real cursor.</summary>
    Public Sub Drag(ByVal form As Machine, Optional ByVal from As Panel = Nothing, Optional ByVal onto As Panel = Nothing)
        Dim box As Panel = If(from, form.PanelCoinPickup)
        Cursor.Position = form.Location + New Size(box.Left + box.Width \ 2, box.Top + 20 + box.Height \ 2)
        Raise(form, "pctFrame_MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        box = If(onto, form.PanelCoinDrop)
        Cursor.Position = form.Location + New Size(box.Left + box.Width \ 2, box.Top + 20 + box.Height \ 2)
        Raise(form, "pctFrame_MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
    End Sub

    Public Function Prefs() As String
        Return File.ReadAllText(PrefsFile)
    End Function

    ''' <summary>Answers the next message box with the named button; the function gives its text.</summary>
    Public Function Answer(ByVal button As String) As Func(Of String)
        Dim said As String = Nothing
        Dim poll As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler poll.Tick, Sub()
                                  Dim box As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
                                  If box Is Nothing Then Exit Sub
                                  poll.Stop()
                                  said = CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                                  box.Controls.OfType(Of Button)().First(Function(b) b.Text = button).PerformClick()
                              End Sub
        poll.Start()
        Return Function() said
    End Function

    ''' <summary>
    ''' The child process of the exit tests, as End ends the process: a coin in the slot, then
    ''' File > Exit ("exit") or closing the window ("close"), with the preferences in args(0).
    ''' </summary>
    Public Sub Main(ByVal args() As String)
        PrefsFolder = args(0)
        PrefsFile = Path.Combine(args(0), "SlotMachine.Preferences")
        Dim form As Machine = Start()
        Drag(form)
        Console.WriteLine("Bet " & TheBet & ", total " & TheTotal)
        If args(1) = "exit" Then Raise(form, "ExitToolStripMenuItem_Click") Else form.Close()
    End Sub

End Module
