''' <summary>
''' Fills the help window's label, when it loads, with the play instructions: fixed lines joined by
''' CR-LF breaks into one string.
''' </summary>
Public Class HelpForm

    Private Sub HelpForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim MyStr As String

        ' The text starts empty and each line below appends to it. A line holding only vbCrLf
        ' leaves a blank line between paragraphs, and the whole text is set on the label in one
        ' assignment.
        MyStr = ""

        MyStr = MyStr & "Drag a coin from the tray at the bottom of the machine into the slot. Each coin" & vbCrLf
        MyStr = MyStr & "bets $1, up to $3." & vbCrLf
        MyStr = MyStr & vbCrLf
        MyStr = MyStr & "Pull the handle to spin the reels. A line on the pay chart pays by your bet." & vbCrLf
        MyStr = MyStr & vbCrLf
        MyStr = MyStr & "Click the lock beside the bet to bet the same again after every spin, until" & vbCrLf
        MyStr = MyStr & "your total cannot cover it. Click it again to unlock." & vbCrLf
        MyStr = MyStr & vbCrLf
        MyStr = MyStr & "The knobs: Sound turns sound on and off, Odds sets the odds from 1 (best) to" & vbCrLf
        MyStr = MyStr & "5, and Style switches between Beach and USA. Click a knob or a label." & vbCrLf
        MyStr = MyStr & vbCrLf
        MyStr = MyStr & "Options: show or hide the knobs and the pay chart, borrow $20 when your total" & vbCrLf
        MyStr = MyStr & "is $0, show a jackpot, show your statistics, or reset to factory settings." & vbCrLf
        MyStr = MyStr & vbCrLf
        MyStr = MyStr & "Your total, preferences and statistics are saved when you exit." & vbCrLf
        ' HelpShowsTheHelpWindow in StartTests looks for "Drag a coin" in this label, so that
        ' opening wording is pinned by a test.
        lblHelp.Text = MyStr
    End Sub

End Class
