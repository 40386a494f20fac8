Imports System.Diagnostics
Imports System.IO
Imports System.Linq
Imports SlotMachine

''' <summary>
''' Covers start-up loading, saving, the splash and about windows, and help. The exit cases run in a
''' child process because End ends the process.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartLoadsThePreferencesAndShowsTheMachine()
        Game.Run(Sub()
                     ' Times Played 4 loads as 5, since starting counts one more. User Options
                     ' True gives the wide 800 form, and Frame Top and Left place it.
                     NewPrefs("Show Splash Screen: False", "User Total: 57", "User Style: Patriotic", "Times Played: 4", "User Options: True", "User Odds: 5", "Frame Top: 50", "Frame Left: 100")
                     Dim form As Machine = Start()
                     ' The form made by OnCreateMainForm must be the default instance
                     ' My.Forms.Machine.
                     Assert.Same(SlotMachine.My.MyProject.Forms.Machine, form)
                     Assert.Equal("Total: $57", form.lblTotal.Text)
                     Assert.Equal("Patriotic", FrameStyle)
                     Assert.Equal(5L, TimesPlayed)
                     Assert.Equal(800, form.Width)
                     Assert.Equal(5, SlotDifficulty)
                     ' With the splash off, the machine is fully opaque right after start.
                     Assert.Equal(1.0, form.Opacity)
                     Assert.Equal(50, form.Top)
                     Assert.Equal(100, form.Left)
                     form.Dispose()
                 End Sub)
    End Sub

    <Fact>
    Public Sub AnUnreadablePreferencesLineIsReportedAndTheNextSaveWritesTheFile()
        Game.Run(Sub()
                     NewPrefs("Show Splash Screen: False", "User Total: 57", "User Odds: five")
                     ' The message box appears during loading, so Answer is armed before Start.
                     Dim loaded = Answer("OK")
                     Dim form As Machine = Start()
                     Assert.Equal("Unable to load preferences file.", loaded())
                     ' The 57 read before the bad odds line is kept despite the failed load.
                     Assert.Equal("Total: $57", form.lblTotal.Text)
                     Dim saved = Answer("OK")
                     SavePreferences()
                     ' Saving shows no message box, so saved() stays Nothing, and the file now
                     ' holds the odds as 3.
                     Assert.Null(saved())
                     Assert.Contains("User Odds: 3", Prefs())
                     form.Dispose()
                 End Sub)
    End Sub

    <Theory>
    <InlineData("exit")>
    <InlineData("close")>
    Public Sub ExitAndClosingRefundTheBetAndSave(ByVal how As String)
        Dim prefs As String = NewPrefs("User Total: 20")
        ' This test assembly runs under mono, with Game.Main given the preferences folder and how
        ' to quit.
        Dim info As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SlotMachine.Tests.exe") & """ """ & Path.GetDirectoryName(prefs) & """ " & how)
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        Dim child As Process = Process.Start(info)
        Dim said As String = child.StandardOutput.ReadToEnd()
        Assert.True(child.WaitForExit(60000))
        ' The child bets $1 from 20, leaving 19. Both ways of quitting refund the bet, so 20 is
        ' what gets saved.
        Assert.Contains("Bet 1, total 19", said)
        Assert.Contains("User Total: 20", File.ReadAllText(prefs))
    End Sub

    Private Shared Function Splash() As SplashScreen
        Return Application.OpenForms.OfType(Of SplashScreen)().FirstOrDefault()
    End Function

    <Fact>
    Public Sub TheSplashClosesByItselfAndShowsTheMachine()
        Game.Run(Sub()
                     NewPrefs("Show Splash Screen: True")
                     Dim form As Machine = Start()
                     Assert.NotNull(Splash())
                     Assert.Equal(0.0, form.Opacity)
                     ' Messages are pumped for up to 10 seconds so the splash's close timer can
                     ' fire.
                     Dim until As Date = Now.AddSeconds(10)
                     Do While Splash() IsNot Nothing And Now < until
                         Application.DoEvents()
                     Loop
                     Assert.Null(Splash())
                     Assert.Equal(1.0, form.Opacity)
                     form.Dispose()
                 End Sub)
    End Sub

    <Fact>
    Public Sub ClearingShowAtStartupIsSavedAndSkipsTheNextSplash()
        NewPrefs("Show Splash Screen: True")
        Game.Run(Sub()
                     Dim form As Machine = Start()
                     ' Clearing the box sets ShowSplash to False through its handler before the
                     ' save writes it.
                     Splash().chkShowSplash.Checked = False
                     Splash().Close()
                     SavePreferences()
                     form.Dispose()
                 End Sub)
        Assert.Contains("Show Splash Screen: False", Prefs())
        Game.Run(Sub()
                     Dim form As Machine = Start()
                     Assert.Null(Splash())
                     Assert.Equal(1.0, form.Opacity)
                     form.Dispose()
                 End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheSplashUntilClosed()
        Game.Run(Sub()
                     NewPrefs()
                     Dim form As Machine = Start()
                     Raise(form, "AboutSlotMachineToolStripMenuItem_Click")
                     Assert.True(ShowAbout)
                     ' Four seconds of pumping show that the about box stays open, because its
                     ' close timer is off while ShowAbout is set.
                     Dim until As Date = Now.AddSeconds(4)
                     Do While Now < until
                         Application.DoEvents()
                     Loop
                     Assert.NotNull(Splash())
                     Splash().Close()
                     ' Closing the about box clears ShowAbout, and the machine's opacity stays at
                     ' 1.
                     Assert.False(ShowAbout)
                     Assert.Equal(1.0, form.Opacity)
                     form.Dispose()
                 End Sub)
    End Sub

    <Fact>
    Public Sub HelpShowsTheHelpWindow()
        Game.Run(Sub()
                     NewPrefs()
                     Dim form As Machine = Start()
                     Raise(form, "HelpToolStripMenuItem1_Click")
                     ' Single requires exactly one help window to be open.
                     Dim help As HelpForm = Application.OpenForms.OfType(Of HelpForm)().Single()
                     Assert.Contains("Drag a coin", help.lblHelp.Text)
                     help.Close()
                     form.Dispose()
                 End Sub)
    End Sub

End Class
