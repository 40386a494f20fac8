''' <summary>
''' Runs a three-reel slot machine game on a Windows form: the player drags one-dollar coins into a
''' bet of up to three, pulls the arm, and the reels stop on a result that is chosen before they
''' start spinning. SlotMachine_Load reads the saved preferences and fills the shared tables Arm,
''' SlotIconTropical, SlotIconUSA and SlotOdds, which the rest of the code indexes. pctArm_Click
''' animates the handle and calls SpinWheels, which picks a winning SlotOdds row or a loss according
''' to the difficulty level, animates the reels and settles the bet. Wins go to ShowWin, which pays
''' out, lights the display and calls AddaCoin. The money and game state (TheTotal, TheBet, TheWon,
''' BetLocked, SlotDifficulty, FrameStyle, TestingMode) are shared fields that all of these methods
''' read and write, and most click handlers call StopWin first to clear any win display before they
''' act.
''' </summary>
Public Class Machine

    ''' <summary>
    ''' Runs one million spins at a fixed difficulty, with sound and reel animation switched off, so
    ''' the payout rate can be judged from how TheTotal moves. It calls SpinWheels directly and
    ''' skips pctArm_Click, so the handle counter and the money-in statistics are not updated, while
    ''' wins still add to the money-out statistics.
    ''' </summary>
    Private Sub TestButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestButton.Click
        Dim SpinCount As Int32
        Dim OddsLevel As Int16


        ' PlayASound and SpinWheels both check TestingMode, so each spin skips sound and
        ' animation, and ShowWin only adds the winnings.
        TestingMode = True
        ' A locked bet of 3 makes SpinWheels take 3 from TheTotal after every spin and keep TheBet
        ' at 3, so every spin uses the top payout column of SlotOdds.
        BetLocked = True
        TheBet = 3

        ' The range 5 To 5 runs the body once, for level 5 only; widening it repeats the run at
        ' each level and resets TheTotal each time.
        For OddsLevel = 5 To 5

            TestButton.Text = CStr(OddsLevel)
            TestButton.Refresh()

            ' A bankroll of 3,000,000 covers 1,000,000 spins at 3 each even if nothing is won, so
            ' SpinWheels never unlocks the bet for lack of money.
            TheTotal = 3000000
            SlotDifficulty = OddsLevel

            lblTotal.Text = CStr(OddsLevel) & " / 0"
            lblTotal.Refresh()

            ' The spins run in four batches of 250,000 so the progress label can be repainted
            ' between batches; SpinWheels itself writes the total to lblTotal on every spin
            ' without repainting it.
            For SpinCount = 1 To 250000
                SpinWheels()
            Next SpinCount
            ' Lets queued window messages run once per batch so the window does not stay frozen
            ' for the whole run.
            Application.DoEvents()
            lblTotal.Text = CStr(OddsLevel) & " / 250,000"
            lblTotal.Refresh()

            For SpinCount = 1 To 250000
                SpinWheels()
            Next SpinCount
            Application.DoEvents()
            lblTotal.Text = CStr(OddsLevel) & " / 500,000"
            lblTotal.Refresh()

            For SpinCount = 1 To 250000
                SpinWheels()
            Next SpinCount
            Application.DoEvents()
            lblTotal.Text = CStr(OddsLevel) & " / 750,000"
            lblTotal.Refresh()

            For SpinCount = 1 To 250000
                SpinWheels()
            Next SpinCount
            Application.DoEvents()
            lblTotal.Text = CStr(OddsLevel) & " / 1,000,000"
            lblTotal.Refresh()

        Next OddsLevel

        ' Beep signals that the whole run has finished.
        Beep()

    End Sub

#Region " Form Loading and Exiting Code "

    ''' <summary>
    ''' Prepares the form from the saved preferences and builds every lookup table the game uses.
    ''' The menu's reset command also calls this method again, so each step here must be safe to
    ''' repeat on a form that is already showing.
    ''' </summary>
    Private Sub SlotMachine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim FSplash As New SplashScreen

        ' Must run first, because every branch below reads values it sets: ShowSplash, TheTotal,
        ' FrameStyle, OptionsVisible, SoundIsOn and SlotDifficulty.
        LoadPreferences()
        ' Mono places a CenterScreen form again after Load; Manual keeps the loaded place.
        Me.StartPosition = FormStartPosition.Manual

        ' While the splash is up the form is fully transparent; this method sets Opacity back to 1
        ' only in the no-splash case at its end.
        If ShowSplash = True Then
            Me.Opacity = 0
            FSplash.Show()
        End If

        ' Seeds Rnd from the system timer, so each run of the program produces a different series
        ' of spins.
        Randomize()

        ' Making these picture boxes children of pctFrame measures their positions from the frame
        ' picture and draws them over its image; AddaCoin and the drag code place pctCoin in these
        ' coordinates.
        pctCoin.Parent = pctFrame
        pctNoCoins.Parent = pctFrame
        pctWinLight.Parent = pctFrame
        pctWinTropical.Parent = pctFrame
        pctWinTropical2.Parent = pctFrame
        pctWinUSA1.Parent = pctFrame
        pctWinUSA2.Parent = pctFrame
        pctWinUSA3.Parent = pctFrame
        pctWinLine.Parent = pctFrame
        pctWinStrobe1.Parent = pctFrame
        pctWinStrobe2.Parent = pctFrame

        ' 50 by 50 is the size of the coin while it is dragged; AddaCoin shrinks it to 30 by 30
        ' for falling coins and restores this size when it is done.
        pctCoin.Size = New System.Drawing.Size(50, 50)

        If TheTotal = 0 Then
            pctNoCoins.Visible = True
        Else
            pctNoCoins.Visible = False
        End If

        ' Only the exact string "Tropical" picks the tropical art; any other FrameStyle value,
        ' including an empty one, gets the American art.
        If FrameStyle = "Tropical" Then
            pctStyle.Image = My.Resources.KnobLeft45
            pctFrame.Image = My.Resources.FrameTropical
            pctChart.Image = My.Resources.ChartTropical
            pctCoin.Image = My.Resources.SandDollar
            Slot1.Image = My.Resources.Tropical01
            Slot2.Image = My.Resources.Tropical02
            Slot3.Image = My.Resources.Tropical03
        Else
            pctCoin.Image = My.Resources.GoldCoin
            pctStyle.Image = My.Resources.KnobRight45
            pctFrame.Image = My.Resources.FrameAmerican
            pctChart.Image = My.Resources.ChartUSA
            Slot1.Image = My.Resources.USA01
            Slot2.Image = My.Resources.USA02
            Slot3.Image = My.Resources.USA03
        End If

        ' The options are hidden by narrowing the window to 475 pixels, which cuts off whatever
        ' lies beyond that width; 800 shows it all again. Only one of the two menu commands is
        ' enabled at a time.
        If OptionsVisible = False Then
            HideOptionsToolStripMenuItem.Enabled = False
            ShowOptionsToolStripMenuItem.Enabled = True
            Me.Width = 475
        Else
            HideOptionsToolStripMenuItem.Enabled = True
            ShowOptionsToolStripMenuItem.Enabled = False
            Me.Width = 800
        End If

        If SoundIsOn = False Then
            pctSound.Image = My.Resources.KnobRight45
        Else
            pctSound.Image = My.Resources.KnobLeft45
        End If

        ' A SlotDifficulty outside 1 to 5 matches no case and leaves the knob image unchanged;
        ' SpinWheels would then never pick a winning row.
        Select Case SlotDifficulty
            Case 1 : pctDifficulty.Image = My.Resources.KnobLeft
            Case 2 : pctDifficulty.Image = My.Resources.KnobLeft45
            Case 3 : pctDifficulty.Image = My.Resources.KnobUp
            Case 4 : pctDifficulty.Image = My.Resources.KnobRight45
            Case 5 : pctDifficulty.Image = My.Resources.KnobRight
        End Select

        lblTotal.Text = "Total: " & FormatCurrency(TheTotal, 0)

        ' Borrowing is offered only when the player has no money left;
        ' Borrow20ToolStripMenuItem_Click disables it again.
        If TheTotal < 1 Then
            Borrow20ToolStripMenuItem.Enabled = True
        Else
            Borrow20ToolStripMenuItem.Enabled = False
        End If

        ' Handle animation frames, which pctArm_Click plays forwards and then backwards.
        Arm(0) = My.Resources.Arm01
        Arm(1) = My.Resources.Arm02
        Arm(2) = My.Resources.Arm03
        Arm(3) = My.Resources.Arm04
        Arm(4) = My.Resources.Arm05
        Arm(5) = My.Resources.Arm06
        Arm(6) = My.Resources.Arm07
        Arm(7) = My.Resources.Arm08
        Arm(8) = My.Resources.Arm09
        Arm(9) = My.Resources.Arm10
        Arm(10) = My.Resources.Arm11
        Arm(11) = My.Resources.Arm12

        ' Ten reel icons per theme, indices 0 to 9. The index stored in SlotOdds and in the losing
        ' rolls of SpinWheels selects the same picture in either theme, so switching themes never
        ' changes a result.
        SlotIconTropical(0) = My.Resources.Tropical01
        SlotIconTropical(1) = My.Resources.Tropical02
        SlotIconTropical(2) = My.Resources.Tropical03
        SlotIconTropical(3) = My.Resources.Tropical04
        SlotIconTropical(4) = My.Resources.Tropical05
        SlotIconTropical(5) = My.Resources.Tropical06
        SlotIconTropical(6) = My.Resources.Tropical07
        SlotIconTropical(7) = My.Resources.Tropical08
        SlotIconTropical(8) = My.Resources.Tropical09
        SlotIconTropical(9) = My.Resources.Tropical10

        SlotIconUSA(0) = My.Resources.USA01
        SlotIconUSA(1) = My.Resources.USA02
        SlotIconUSA(2) = My.Resources.USA03
        SlotIconUSA(3) = My.Resources.USA04
        SlotIconUSA(4) = My.Resources.USA05
        SlotIconUSA(5) = My.Resources.USA06
        SlotIconUSA(6) = My.Resources.USA07
        SlotIconUSA(7) = My.Resources.USA08
        SlotIconUSA(8) = My.Resources.USA09
        SlotIconUSA(9) = My.Resources.USA10

        ' SlotOdds holds one winning combination per row: columns 0 to 2 are the icon indices for
        ' reels 1 to 3, and columns 3 to 5 are the payouts for bets of 1, 2 and 3 (SpinWheels
        ' reads column TheBet + 2). Row 0 is three of icon 0 and pays 1000, 3000 or 10000.
        SlotOdds(0, 0) = 0
        SlotOdds(0, 1) = 0
        SlotOdds(0, 2) = 0
        SlotOdds(0, 3) = 1000
        SlotOdds(0, 4) = 3000
        SlotOdds(0, 5) = 10000

        SlotOdds(1, 0) = 1
        SlotOdds(1, 1) = 1
        SlotOdds(1, 2) = 1
        SlotOdds(1, 3) = 250
        SlotOdds(1, 4) = 500
        SlotOdds(1, 5) = 1000

        ' Rows 2 to 18 come in pairs or triples with the same contents, each a triple of one icon;
        ' SpinWheels draws only rows 0, 1, 2, 4, 6, up to 16 from this block, which gives one row
        ' for each icon 0 to 9.
        SlotOdds(2, 0) = 2
        SlotOdds(2, 1) = 2
        SlotOdds(2, 2) = 2
        SlotOdds(2, 3) = 100
        SlotOdds(2, 4) = 250
        SlotOdds(2, 5) = 500

        SlotOdds(3, 0) = 2
        SlotOdds(3, 1) = 2
        SlotOdds(3, 2) = 2
        SlotOdds(3, 3) = 100
        SlotOdds(3, 4) = 250
        SlotOdds(3, 5) = 500

        SlotOdds(4, 0) = 3
        SlotOdds(4, 1) = 3
        SlotOdds(4, 2) = 3
        SlotOdds(4, 3) = 50
        SlotOdds(4, 4) = 150
        SlotOdds(4, 5) = 400

        SlotOdds(5, 0) = 3
        SlotOdds(5, 1) = 3
        SlotOdds(5, 2) = 3
        SlotOdds(5, 3) = 50
        SlotOdds(5, 4) = 150
        SlotOdds(5, 5) = 400

        SlotOdds(6, 0) = 4
        SlotOdds(6, 1) = 4
        SlotOdds(6, 2) = 4
        SlotOdds(6, 3) = 40
        SlotOdds(6, 4) = 125
        SlotOdds(6, 5) = 300

        SlotOdds(7, 0) = 4
        SlotOdds(7, 1) = 4
        SlotOdds(7, 2) = 4
        SlotOdds(7, 3) = 40
        SlotOdds(7, 4) = 125
        SlotOdds(7, 5) = 300

        SlotOdds(8, 0) = 5
        SlotOdds(8, 1) = 5
        SlotOdds(8, 2) = 5
        SlotOdds(8, 3) = 30
        SlotOdds(8, 4) = 100
        SlotOdds(8, 5) = 200

        SlotOdds(9, 0) = 5
        SlotOdds(9, 1) = 5
        SlotOdds(9, 2) = 5
        SlotOdds(9, 3) = 30
        SlotOdds(9, 4) = 100
        SlotOdds(9, 5) = 200

        SlotOdds(10, 0) = 6
        SlotOdds(10, 1) = 6
        SlotOdds(10, 2) = 6
        SlotOdds(10, 3) = 20
        SlotOdds(10, 4) = 50
        SlotOdds(10, 5) = 100

        SlotOdds(11, 0) = 6
        SlotOdds(11, 1) = 6
        SlotOdds(11, 2) = 6
        SlotOdds(11, 3) = 20
        SlotOdds(11, 4) = 50
        SlotOdds(11, 5) = 100

        SlotOdds(12, 0) = 7
        SlotOdds(12, 1) = 7
        SlotOdds(12, 2) = 7
        SlotOdds(12, 3) = 15
        SlotOdds(12, 4) = 30
        SlotOdds(12, 5) = 75

        SlotOdds(13, 0) = 7
        SlotOdds(13, 1) = 7
        SlotOdds(13, 2) = 7
        SlotOdds(13, 3) = 15
        SlotOdds(13, 4) = 30
        SlotOdds(13, 5) = 75

        SlotOdds(14, 0) = 8
        SlotOdds(14, 1) = 8
        SlotOdds(14, 2) = 8
        SlotOdds(14, 3) = 10
        SlotOdds(14, 4) = 25
        SlotOdds(14, 5) = 50

        SlotOdds(15, 0) = 8
        SlotOdds(15, 1) = 8
        SlotOdds(15, 2) = 8
        SlotOdds(15, 3) = 10
        SlotOdds(15, 4) = 25
        SlotOdds(15, 5) = 50

        SlotOdds(16, 0) = 9
        SlotOdds(16, 1) = 9
        SlotOdds(16, 2) = 9
        SlotOdds(16, 3) = 5
        SlotOdds(16, 4) = 15
        SlotOdds(16, 5) = 25

        SlotOdds(17, 0) = 9
        SlotOdds(17, 1) = 9
        SlotOdds(17, 2) = 9
        SlotOdds(17, 3) = 5
        SlotOdds(17, 4) = 15
        SlotOdds(17, 5) = 25

        SlotOdds(18, 0) = 9
        SlotOdds(18, 1) = 9
        SlotOdds(18, 2) = 9
        SlotOdds(18, 3) = 5
        SlotOdds(18, 4) = 15
        SlotOdds(18, 5) = 25

        ' Rows 19 to 29 all show icon 9 on the first two reels with a different third reel, and
        ' each pays 2, 4 or 6; SpinWheels picks among them evenly with Int(Rnd() * 11) + 19.
        SlotOdds(19, 0) = 9
        SlotOdds(19, 1) = 9
        SlotOdds(19, 2) = 1
        SlotOdds(19, 3) = 2
        SlotOdds(19, 4) = 4
        SlotOdds(19, 5) = 6

        SlotOdds(20, 0) = 9
        SlotOdds(20, 1) = 9
        SlotOdds(20, 2) = 2
        SlotOdds(20, 3) = 2
        SlotOdds(20, 4) = 4
        SlotOdds(20, 5) = 6

        SlotOdds(21, 0) = 9
        SlotOdds(21, 1) = 9
        SlotOdds(21, 2) = 3
        SlotOdds(21, 3) = 2
        SlotOdds(21, 4) = 4
        SlotOdds(21, 5) = 6

        SlotOdds(22, 0) = 9
        SlotOdds(22, 1) = 9
        SlotOdds(22, 2) = 4
        SlotOdds(22, 3) = 2
        SlotOdds(22, 4) = 4
        SlotOdds(22, 5) = 6

        SlotOdds(23, 0) = 9
        SlotOdds(23, 1) = 9
        SlotOdds(23, 2) = 5
        SlotOdds(23, 3) = 2
        SlotOdds(23, 4) = 4
        SlotOdds(23, 5) = 6

        SlotOdds(24, 0) = 9
        SlotOdds(24, 1) = 9
        SlotOdds(24, 2) = 6
        SlotOdds(24, 3) = 2
        SlotOdds(24, 4) = 4
        SlotOdds(24, 5) = 6

        SlotOdds(25, 0) = 9
        SlotOdds(25, 1) = 9
        SlotOdds(25, 2) = 7
        SlotOdds(25, 3) = 2
        SlotOdds(25, 4) = 4
        SlotOdds(25, 5) = 6

        SlotOdds(26, 0) = 9
        SlotOdds(26, 1) = 9
        SlotOdds(26, 2) = 8
        SlotOdds(26, 3) = 2
        SlotOdds(26, 4) = 4
        SlotOdds(26, 5) = 6

        SlotOdds(27, 0) = 9
        SlotOdds(27, 1) = 9
        SlotOdds(27, 2) = 0
        SlotOdds(27, 3) = 2
        SlotOdds(27, 4) = 4
        SlotOdds(27, 5) = 6

        SlotOdds(28, 0) = 9
        SlotOdds(28, 1) = 9
        SlotOdds(28, 2) = 1
        SlotOdds(28, 3) = 2
        SlotOdds(28, 4) = 4
        SlotOdds(28, 5) = 6

        SlotOdds(29, 0) = 9
        SlotOdds(29, 1) = 9
        SlotOdds(29, 2) = 0
        SlotOdds(29, 3) = 2
        SlotOdds(29, 4) = 4
        SlotOdds(29, 5) = 6

        ' Rows 30 to 49 each hold icon 9 on at least one reel and pay 1, 2 or 3, which is exactly
        ' the bet back. A losing spin never shows icon 9, so no losing layout looks like any of
        ' these rows.
        SlotOdds(30, 0) = 1
        SlotOdds(30, 1) = 1
        SlotOdds(30, 2) = 9
        SlotOdds(30, 3) = 1
        SlotOdds(30, 4) = 2
        SlotOdds(30, 5) = 3

        SlotOdds(31, 0) = 2
        SlotOdds(31, 1) = 2
        SlotOdds(31, 2) = 9
        SlotOdds(31, 3) = 1
        SlotOdds(31, 4) = 2
        SlotOdds(31, 5) = 3

        SlotOdds(32, 0) = 3
        SlotOdds(32, 1) = 3
        SlotOdds(32, 2) = 9
        SlotOdds(32, 3) = 1
        SlotOdds(32, 4) = 2
        SlotOdds(32, 5) = 3

        SlotOdds(33, 0) = 9
        SlotOdds(33, 1) = 1
        SlotOdds(33, 2) = 1
        SlotOdds(33, 3) = 1
        SlotOdds(33, 4) = 2
        SlotOdds(33, 5) = 3

        SlotOdds(34, 0) = 1
        SlotOdds(34, 1) = 2
        SlotOdds(34, 2) = 9
        SlotOdds(34, 3) = 1
        SlotOdds(34, 4) = 2
        SlotOdds(34, 5) = 3

        SlotOdds(35, 0) = 8
        SlotOdds(35, 1) = 8
        SlotOdds(35, 2) = 9
        SlotOdds(35, 3) = 1
        SlotOdds(35, 4) = 2
        SlotOdds(35, 5) = 3

        SlotOdds(36, 0) = 8
        SlotOdds(36, 1) = 9
        SlotOdds(36, 2) = 8
        SlotOdds(36, 3) = 1
        SlotOdds(36, 4) = 2
        SlotOdds(36, 5) = 3

        SlotOdds(37, 0) = 9
        SlotOdds(37, 1) = 1
        SlotOdds(37, 2) = 8
        SlotOdds(37, 3) = 1
        SlotOdds(37, 4) = 2
        SlotOdds(37, 5) = 3

        SlotOdds(38, 0) = 1
        SlotOdds(38, 1) = 2
        SlotOdds(38, 2) = 9
        SlotOdds(38, 3) = 1
        SlotOdds(38, 4) = 2
        SlotOdds(38, 5) = 3

        SlotOdds(39, 0) = 8
        SlotOdds(39, 1) = 8
        SlotOdds(39, 2) = 9
        SlotOdds(39, 3) = 1
        SlotOdds(39, 4) = 2
        SlotOdds(39, 5) = 3

        SlotOdds(40, 0) = 5
        SlotOdds(40, 1) = 8
        SlotOdds(40, 2) = 9
        SlotOdds(40, 3) = 1
        SlotOdds(40, 4) = 2
        SlotOdds(40, 5) = 3

        SlotOdds(41, 0) = 9
        SlotOdds(41, 1) = 5
        SlotOdds(41, 2) = 5
        SlotOdds(41, 3) = 1
        SlotOdds(41, 4) = 2
        SlotOdds(41, 5) = 3

        SlotOdds(42, 0) = 7
        SlotOdds(42, 1) = 7
        SlotOdds(42, 2) = 9
        SlotOdds(42, 3) = 1
        SlotOdds(42, 4) = 2
        SlotOdds(42, 5) = 3

        SlotOdds(43, 0) = 2
        SlotOdds(43, 1) = 2
        SlotOdds(43, 2) = 9
        SlotOdds(43, 3) = 1
        SlotOdds(43, 4) = 2
        SlotOdds(43, 5) = 3

        SlotOdds(44, 0) = 3
        SlotOdds(44, 1) = 3
        SlotOdds(44, 2) = 9
        SlotOdds(44, 3) = 1
        SlotOdds(44, 4) = 2
        SlotOdds(44, 5) = 3

        SlotOdds(45, 0) = 4
        SlotOdds(45, 1) = 4
        SlotOdds(45, 2) = 9
        SlotOdds(45, 3) = 1
        SlotOdds(45, 4) = 2
        SlotOdds(45, 5) = 3

        SlotOdds(46, 0) = 5
        SlotOdds(46, 1) = 5
        SlotOdds(46, 2) = 9
        SlotOdds(46, 3) = 1
        SlotOdds(46, 4) = 2
        SlotOdds(46, 5) = 3

        SlotOdds(47, 0) = 6
        SlotOdds(47, 1) = 6
        SlotOdds(47, 2) = 9
        SlotOdds(47, 3) = 1
        SlotOdds(47, 4) = 2
        SlotOdds(47, 5) = 3

        SlotOdds(48, 0) = 7
        SlotOdds(48, 1) = 7
        SlotOdds(48, 2) = 9
        SlotOdds(48, 3) = 1
        SlotOdds(48, 4) = 2
        SlotOdds(48, 5) = 3

        SlotOdds(49, 0) = 8
        SlotOdds(49, 1) = 8
        SlotOdds(49, 2) = 9
        SlotOdds(49, 3) = 1
        SlotOdds(49, 4) = 2
        SlotOdds(49, 5) = 3

        ' With no splash the form becomes visible now, after every image and table is ready, so it
        ' is never shown half built.
        If ShowSplash = False Then
            Me.Opacity = 1
        End If

    End Sub

    ''' <summary>
    ''' On close, the coins still sitting in the bet go back to the total before the preferences are
    ''' saved, because their value was taken from TheTotal when they were dropped in.
    ''' </summary>
    Private Sub SlotMachine_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        If TheBet <> 0 Then
            TheTotal = TheTotal + TheBet
        End If

        SavePreferences()
        End

    End Sub

#End Region

#Region " Sound Code "

    ''' <summary>
    ''' Plays one named game sound in the background. Names are matched without regard to case, and
    ''' a name that matches no case still stops the sound that is playing and then plays nothing.
    ''' </summary>
    Private Sub PlayASound(ByVal TheSound As String)

        If SoundIsOn = False Then
            Exit Sub
        End If

        ' Test runs make a million calls to this method, so they leave audio untouched.
        If TestingMode = True Then
            Exit Sub
        End If

        ' Stopping first means a new sound always cuts off the one before it rather than waiting
        ' for it to end.
        My.Computer.Audio.Stop()

        ' Upper-casing lets callers pass "coindrop", "Handle" or "WheelStop" and still match the
        ' cases below.
        TheSound = TheSound.ToUpper
        Select Case TheSound

            Case "HANDLE"
                My.Computer.Audio.Play(My.Resources.Handle, AudioPlayMode.Background)

            Case "COIN1"
                My.Computer.Audio.Play(My.Resources.coin1, AudioPlayMode.Background)

            Case "COIN2"
                My.Computer.Audio.Play(My.Resources.coin2, AudioPlayMode.Background)

            Case "COIN3"
                My.Computer.Audio.Play(My.Resources.coin3, AudioPlayMode.Background)

            Case "COIN4"
                My.Computer.Audio.Play(My.Resources.coin4, AudioPlayMode.Background)

            Case "COIN5"
                My.Computer.Audio.Play(My.Resources.coin5, AudioPlayMode.Background)

            Case "COINS"
                My.Computer.Audio.Play(My.Resources.coins, AudioPlayMode.Background)

            Case "COINDROP"
                My.Computer.Audio.Play(My.Resources.CoinDrop, AudioPlayMode.Background)

            Case "KNOBCLICK"
                My.Computer.Audio.Play(My.Resources.KnobClick, AudioPlayMode.Background)

            Case "WHEELSTOP"
                My.Computer.Audio.Play(My.Resources.WheelStop, AudioPlayMode.Background)

            Case "WHIRL"
        End Select

    End Sub

#End Region

#Region " Money Drag/Drop Code "

    ''' <summary>
    ''' Starts a coin drag when the button goes down inside PanelCoinPickup. The drag state lives in
    ''' MyMouseDown and is shared with the MouseMove and MouseUp handlers; the frame keeps receiving
    ''' mouse events until release, even while the pointer is over other controls.
    ''' </summary>
    Private Sub pctFrame_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pctFrame.MouseDown
        StopWin()

        With Cursor
            ' Positions are worked out from the screen cursor minus the form's outer top-left
            ' corner, not from e, so the fixed +20 on the panel's top is a pixel correction for
            ' this layout; changing the window's border or menu height would shift the hit area.
            If ((.Position.X - Me.Location.X) > PanelCoinPickup.Left And (Cursor.Position.X - Me.Location.X < PanelCoinPickup.Left + PanelCoinPickup.Width) And (Cursor.Position.Y - Me.Location.Y > PanelCoinPickup.Top + 20) And (Cursor.Position.Y - Me.Location.Y < PanelCoinPickup.Top + 20 + PanelCoinPickup.Height)) Then
                ' With no money there is nothing to pick up; this exits silently, with no beep.
                If TheTotal = 0 Then
                    Exit Sub
                End If
                ' Three is the largest bet because SlotOdds has only three payout columns; trying
                ' a fourth coin just beeps.
                If TheBet = 3 Then
                    Beep()
                    Exit Sub
                End If
                ' A locked bet cannot be changed by hand; it must be unlocked first with the lock
                ' control.
                If BetLocked = True Then
                    Beep()
                    Exit Sub
                End If
                MyMouseDown = True
                ' The -20 and -80 offsets place the 50-pixel coin under the pointer in pctFrame's
                ' coordinates, and they must match the offsets in pctFrame_MouseMove or the coin
                ' would jump on the first move.
                pctCoin.Left = Cursor.Position.X - Me.Location.X - 20
                pctCoin.Top = Cursor.Position.Y - Me.Location.Y - 80
                pctCoin.Visible = True
            End If
        End With

    End Sub

    ''' <summary>
    ''' Keeps the dragged coin under the pointer using the same offsets as pctFrame_MouseDown; it
    ''' does nothing unless a drag is in progress.
    ''' </summary>
    Private Sub pctFrame_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pctFrame.MouseMove
        If MyMouseDown = True Then
            pctCoin.Location = New Point(Cursor.Position.X - Me.Location.X - 20, Cursor.Position.Y - Me.Location.Y - 80)
        End If
    End Sub

    ''' <summary>
    ''' Finishes a drag. A release inside PanelCoinDrop adds one dollar to the bet and takes one
    ''' dollar from the total; a release anywhere else cancels the drag with no change to the money.
    ''' </summary>
    Private Sub pctFrame_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pctFrame.MouseUp
        With Cursor
            If ((.Position.X - Me.Location.X) > PanelCoinDrop.Left And (Cursor.Position.X - Me.Location.X < PanelCoinDrop.Left + PanelCoinDrop.Width) And (Cursor.Position.Y - Me.Location.Y > PanelCoinDrop.Top + 20) And (Cursor.Position.Y - Me.Location.Y < PanelCoinDrop.Top + 20 + PanelCoinDrop.Height)) Then
                ' A release over the drop panel without a drag in progress, for example after a
                ' blocked pickup, changes nothing.
                If MyMouseDown = False Then
                    Exit Sub
                End If

                MyMouseDown = False
                ' Each dropped coin is worth one dollar, and three drops give a bet of 3, the top
                ' payout column.
                TheBet = TheBet + 1
                lblBet.Text = "Bet: $" & TheBet
                TheTotal = TheTotal - 1
                ' Dropping the last dollar turns on the no-coins picture and the borrow command
                ' straight away, even though the bet is still waiting to be played.
                If TheTotal < 1 Then
                    Borrow20ToolStripMenuItem.Enabled = True
                    pctNoCoins.Visible = True
                End If
                lblWon.Text = "Won: $0"
                lblTotal.Text = "Total: " & FormatCurrency(TheTotal, 0)
                pctCoin.Visible = False
                PlayASound("coindrop")
            Else
                ' A cancelled drag only hides the coin; TheBet and TheTotal stay as they were.
                MyMouseDown = False
                pctCoin.Visible = False
            End If
        End With
    End Sub

#End Region

#Region " Pull Handle Code "

    ''' <summary>
    ''' Pulls the handle: it records the bet in the lifetime statistics, plays the arm animation and
    ''' then spins. The bet was already taken from TheTotal when its coins were dropped in, so no
    ''' money is taken here.
    ''' </summary>
    Private Sub pctArm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pctArm.Click
        Dim ArmCycle As Integer

        ' The last win display is cleared and the form repainted before anything else, so the old
        ' win does not show during the new spin.
        StopWin()
        Me.Refresh()

        ' With nothing bet the handle does nothing; this also keeps SpinWheels from reading payout
        ' column 2, which holds an icon index rather than a payout.
        If TheBet = 0 Then
            Exit Sub
        End If

        PlayASound("Handle")
        HandlePulled += 1
        ' Money in is counted per pull, both overall and for the difficulty in force; SpinWheels
        ' adds the matching money-out figures on a win.
        LifetimeIn += TheBet

        Select Case SlotDifficulty
            Case 1 : LifetimeLevel1In += TheBet
            Case 2 : LifetimeLevel2In += TheBet
            Case 3 : LifetimeLevel3In += TheBet
            Case 4 : LifetimeLevel4In += TheBet
            Case 5 : LifetimeLevel5In += TheBet
        End Select

        ' The handle moves down through the frames and then back up through the same frames in
        ' reverse, pausing between frames; the pauses block the form until the animation ends.
        For ArmCycle = 0 To UBound(Arm) - 1
            pctArm.Image = Arm(ArmCycle)
            pctArm.Refresh()
            Sleep(15)
        Next ArmCycle

        For ArmCycle = UBound(Arm) - 1 To 0 Step -1
            pctArm.Image = Arm(ArmCycle)
            pctArm.Refresh()
            Sleep(15)
        Next ArmCycle

        SpinWheels()

    End Sub

#End Region

#Region " Spin the Wheels Code "

    ''' <summary>
    ''' Decides the outcome first and then animates the reels to show it. A cascade of random draws
    ''' chosen by SlotDifficulty either names a winning SlotOdds row or leaves the sentinel 99 for a
    ''' loss. After the display it updates statistics and calls ShowWin on a win, clears or
    ''' re-collects the bet depending on BetLocked, and flags an empty bank. TheBet must be between
    ''' 1 and 3 on entry.
    ''' </summary>
    Private Sub SpinWheels()
        Dim MySpot As Integer
        Dim Slot1Spot As Integer
        Dim Slot2Spot As Integer
        Dim Slot3Spot As Integer
        Dim Iconcount As Integer
        Dim Winrnd As Integer
        Dim Slot1Roll As Integer
        Dim Slot2Roll As Integer
        Dim Slot3Roll As Integer
        Dim GoodNum As Boolean

        ' 99 is the loss sentinel; any value of 50 or more means no row of SlotOdds was chosen.
        MySpot = 99

        ' Each level is a sequence of draws tried in order, and Int(Rnd() * N) = 1 succeeds with
        ' chance 1 in N. The first success fixes the row and jumps to EyeStopped, so later draws
        ' apply only to spins that missed every earlier one.
        Select Case SlotDifficulty
            Case 1
                ' At level 1 the jackpot row 0 comes up on 1 spin in 400, and the 1 in 200 chance
                ' for row 1 applies only to the 399 in 400 spins that missed it.
                Winrnd = Int(Rnd() * 400)
                If Winrnd = 1 Then MySpot = 0 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 200)
                If Winrnd = 1 Then MySpot = 1 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 125)
                If Winrnd = 1 Then MySpot = 2 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 100)
                If Winrnd = 1 Then MySpot = 4 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 80)
                If Winrnd = 1 Then MySpot = 6 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 70)
                If Winrnd = 1 Then MySpot = 8 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 60)
                If Winrnd = 1 Then MySpot = 10 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 50)
                If Winrnd = 1 Then MySpot = 12 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 40)
                If Winrnd = 1 Then MySpot = 14 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 20)
                If Winrnd = 1 Then MySpot = 16 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 5)
                ' The last two draws pick evenly from the rows 19 to 29 block and then from the
                ' rows 30 to 49 block; if both miss, MySpot stays 99 and the spin loses.
                If Winrnd = 1 Then MySpot = Int(Rnd() * 11) + 19 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 3)
                If Winrnd = 1 Then MySpot = Int(Rnd() * 20) + 30 : GoTo EyeStopped
            Case 2
                Winrnd = Int(Rnd() * 800)
                If Winrnd = 1 Then MySpot = 0 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 400)
                If Winrnd = 1 Then MySpot = 1 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 250)
                If Winrnd = 1 Then MySpot = 2 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 200)
                If Winrnd = 1 Then MySpot = 4 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 150)
                If Winrnd = 1 Then MySpot = 6 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 140)
                If Winrnd = 1 Then MySpot = 8 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 120)
                If Winrnd = 1 Then MySpot = 10 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 100)
                If Winrnd = 1 Then MySpot = 12 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 80)
                If Winrnd = 1 Then MySpot = 14 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 40)
                If Winrnd = 1 Then MySpot = 16 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 5)
                If Winrnd = 1 Then MySpot = Int(Rnd() * 11) + 19 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 3)
                If Winrnd = 1 Then MySpot = Int(Rnd() * 20) + 30 : GoTo EyeStopped
            Case 3
                ' From level 3 on the top rows get much rarer: at level 3 row 0 comes up on 1 spin
                ' in 20,000 and row 1 on roughly 1 in 2,000 of the spins that reach that draw.
                Winrnd = Int(Rnd() * 20000)
                If Winrnd = 1 Then MySpot = 0 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 2000)
                If Winrnd = 1 Then MySpot = 1 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 1000)
                If Winrnd = 1 Then MySpot = 2 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 800)
                If Winrnd = 1 Then MySpot = 4 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 600)
                If Winrnd = 1 Then MySpot = 6 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 300)
                If Winrnd = 1 Then MySpot = 8 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 200)
                If Winrnd = 1 Then MySpot = 10 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 100)
                If Winrnd = 1 Then MySpot = 12 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 75)
                If Winrnd = 1 Then MySpot = 14 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 25)
                If Winrnd = 1 Then MySpot = 16 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 6)
                If Winrnd = 1 Then MySpot = Int(Rnd() * 11) + 19 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 3)
                If Winrnd = 1 Then MySpot = Int(Rnd() * 20) + 30 : GoTo EyeStopped
            Case 4
                ' Levels 4 and 5 share the same first five draws and differ only from row 10
                ' onwards, where level 5 uses larger divisors and so pays less often.
                Winrnd = Int(Rnd() * 250000)
                If Winrnd = 1 Then MySpot = 0 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 90900)
                If Winrnd = 1 Then MySpot = 1 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 5250)
                If Winrnd = 1 Then MySpot = 2 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 5250)
                If Winrnd = 1 Then MySpot = 4 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 275)
                If Winrnd = 1 Then MySpot = 6 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 1000)
                If Winrnd = 1 Then MySpot = 8 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 800)
                If Winrnd = 1 Then MySpot = 10 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 350)
                If Winrnd = 1 Then MySpot = 12 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 250)
                If Winrnd = 1 Then MySpot = 14 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 100)
                If Winrnd = 1 Then MySpot = 16 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 10)
                If Winrnd = 1 Then MySpot = Int(Rnd() * 11) + 19 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 6)
                If Winrnd = 1 Then MySpot = Int(Rnd() * 20) + 30 : GoTo EyeStopped
            Case 5
                Winrnd = Int(Rnd() * 250000)
                If Winrnd = 1 Then MySpot = 0 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 90900)
                If Winrnd = 1 Then MySpot = 1 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 5250)
                If Winrnd = 1 Then MySpot = 2 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 5250)
                If Winrnd = 1 Then MySpot = 4 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 275)
                If Winrnd = 1 Then MySpot = 6 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 1000)
                If Winrnd = 1 Then MySpot = 8 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 900)
                If Winrnd = 1 Then MySpot = 10 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 450)
                If Winrnd = 1 Then MySpot = 12 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 350)
                If Winrnd = 1 Then MySpot = 14 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 200)
                If Winrnd = 1 Then MySpot = 16 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 15)
                If Winrnd = 1 Then MySpot = Int(Rnd() * 11) + 19 : GoTo EyeStopped
                Winrnd = Int(Rnd() * 8)
                If Winrnd = 1 Then MySpot = Int(Rnd() * 20) + 30 : GoTo EyeStopped
        End Select

' Every winning draw jumps here, and a spin that misses them all falls through with MySpot still
' 99.
EyeStopped:

        TheEye.Refresh()

        If MySpot < 50 Then
            IWon = True
            ' The payout column is TheBet + 2, so for example row 4 with a bet of 2 reads
            ' SlotOdds(4, 4) = 150.
            TheWon = SlotOdds(MySpot, TheBet + 2)
            Slot1Spot = SlotOdds(MySpot, 0)
            Slot2Spot = SlotOdds(MySpot, 1)
            Slot3Spot = SlotOdds(MySpot, 2)
            ' The handle stays disabled from here until ShowWin enables it again after paying out.
            pctArm.Enabled = False
        Else
            IWon = False
            GoodNum = False
            ' Losing reels are drawn from 0 to 8 only, so icon 9, which every winning row from 16
            ' up contains, never shows on a loss; any triple is rejected and drawn again, since a
            ' triple would look like a win.
            Do Until GoodNum = True
                Slot1Roll = Int(Rnd() * 9)
                Slot2Roll = Int(Rnd() * 9)
                Slot3Roll = Int(Rnd() * 9)
                If Slot1Roll = Slot2Roll And Slot1Roll = Slot3Roll And Slot2Roll = Slot3Roll Then
                    GoodNum = False
                Else
                    GoodNum = True
                End If
            Loop
            ' Any pair is moved onto reels 1 and 2 with the odd icon on reel 3. For example 4, 7,
            ' 4 becomes 4, 4, 7 here, and 7, 4, 4 becomes 4, 4, 7 in the next check.
            If Slot1Roll = Slot3Roll Then
                Slot3Roll = Slot2Roll
                Slot2Roll = Slot1Roll
            End If
            If Slot2Roll = Slot3Roll Then
                Slot3Roll = Slot1Roll
                Slot1Roll = Slot2Roll
            End If
            Slot1Spot = Slot1Roll
            Slot2Spot = Slot2Roll
            Slot3Spot = Slot3Roll
        End If

        ' The animation decides nothing; the result is already in Slot1Spot, Slot2Spot and
        ' Slot3Spot, and the random icons shown while spinning are for show only.
        If TestingMode = False Then

            ' First stage: all three reels slide through 20 random icons together. Each slide
            ' moves the picture from Top -60 to 80, which is 141 positions, with a synchronous
            ' repaint at each step.
            For Iconcount = 1 To 20

                If FrameStyle = "Tropical" Then
                    Slot1.Image = SlotIconTropical(Int(Rnd() * 10))
                    Slot2.Image = SlotIconTropical(Int(Rnd() * 10))
                    Slot3.Image = SlotIconTropical(Int(Rnd() * 10))
                Else
                    Slot1.Image = SlotIconUSA(Int(Rnd() * 10))
                    Slot2.Image = SlotIconUSA(Int(Rnd() * 10))
                    Slot3.Image = SlotIconUSA(Int(Rnd() * 10))
                End If
                Slot1.Top = -60
                Slot2.Top = -60
                Slot3.Top = -60

                For MySpot = -60 To 80
                    Slot1.Top = MySpot
                    Slot2.Top = MySpot
                    Slot3.Top = MySpot
                    Slot1.Refresh()
                    Slot2.Refresh()
                    Slot3.Refresh()
                Next MySpot
            Next Iconcount

            ' Reel 1 stops on its final icon at Top 8; the loops below test for Top = 8 to tell a
            ' stopped reel from a moving one.
            If FrameStyle = "Tropical" Then
                Slot1.Image = SlotIconTropical(Slot1Spot)
            Else
                Slot1.Image = SlotIconUSA(Slot1Spot)
            End If
            Slot1.Top = 8
            PlayASound("WheelStop")

            For Iconcount = 1 To 10

                If FrameStyle = "Tropical" Then
                    Slot2.Image = SlotIconTropical(Int(Rnd() * 10))
                    Slot3.Image = SlotIconTropical(Int(Rnd() * 10))
                Else
                    Slot2.Image = SlotIconUSA(Int(Rnd() * 10))
                    Slot3.Image = SlotIconUSA(Int(Rnd() * 10))
                End If
                Slot2.Top = -60
                Slot3.Top = -60

                For MySpot = -60 To 80
                    ' Reel 1 is already parked at 8, so this test leaves it in place while reels 2
                    ' and 3 keep sliding.
                    If Slot1.Top <> 8 Then
                        Slot1.Top = MySpot
                        Slot1.Refresh()
                    End If
                    Slot2.Top = MySpot
                    Slot3.Top = MySpot
                    Slot1.Refresh()
                    Slot2.Refresh()
                    Slot3.Refresh()
                Next MySpot
            Next Iconcount

            If FrameStyle = "Tropical" Then
                Slot2.Image = SlotIconTropical(Slot2Spot)
            Else
                Slot2.Image = SlotIconUSA(Slot2Spot)
            End If
            Slot2.Top = 8
            PlayASound("WheelStop")

            For Iconcount = 1 To 10

                If FrameStyle = "Tropical" Then
                    Slot3.Image = SlotIconTropical(Int(Rnd() * 10))
                Else
                    Slot3.Image = SlotIconUSA(Int(Rnd() * 10))
                End If
                Slot3.Top = -60

                For MySpot = -60 To 80
                    If Slot2.Top <> 8 Then
                        Slot2.Top = MySpot
                        Slot2.Refresh()
                    End If
                    Slot3.Top = MySpot
                    Slot1.Refresh()
                    Slot2.Refresh()
                    Slot3.Refresh()
                Next MySpot
            Next Iconcount

            If FrameStyle = "Tropical" Then
                Slot3.Image = SlotIconTropical(Slot3Spot)
            Else
                Slot3.Image = SlotIconUSA(Slot3Spot)
            End If
            ' All three reels now rest at Top 8 showing the chosen result.
            Slot3.Top = 8
            PlayASound("WheelStop")

            Me.Refresh()

        End If

        ' Winnings are added to money-out for the same difficulty whose money-in pctArm_Click
        ' recorded; ShowWin then adds TheWon to TheTotal.
        If IWon = True Then
            LifetimeOut += TheWon
            Select Case SlotDifficulty
                Case 1 : LifetimeLevel1Out += TheWon
                Case 2 : LifetimeLevel2Out += TheWon
                Case 3 : LifetimeLevel3Out += TheWon
                Case 4 : LifetimeLevel4Out += TheWon
                Case 5 : LifetimeLevel5Out += TheWon
            End Select
            ShowWin()
        Else
            ' An unlocked bet is used up by a losing spin, so the label and TheBet go back to
            ' zero.
            If BetLocked = False Then
                lblBet.Text = "Bet: $0"
                TheBet = 0
            End If
        End If

        ' After a win an unlocked bet is cleared here too; the label still shows the old bet until
        ' StopWin rewrites it from the now-zero TheBet.
        If BetLocked = False Then
            TheBet = 0
        End If
        ' TheWon is cleared only after ShowWin has used it, so the payout and the coin animation
        ' both see the right amount.
        TheWon = 0

        ' A locked bet is paid for the next spin straight away by taking it from TheTotal. If the
        ' total cannot cover it, say 2 left against a bet of 3, the bet is dropped and the lock
        ' opened instead.
        If BetLocked = True Then
            If TheBet <= TheTotal Then
                TheTotal = TheTotal - TheBet
                lblTotal.Text = "Total: " & FormatCurrency(TheTotal, 0)
            Else
                TheBet = 0
                lblBet.Text = "Bet: $0"
                BetLocked = False
                pctLock.Image = My.Resources.LockOpen
            End If
        End If

        ' An empty bank, whether after a loss or after paying a locked bet, shows the no-coins
        ' picture and offers a loan.
        If TheTotal = 0 Then
            pctNoCoins.Visible = True
            Borrow20ToolStripMenuItem.Enabled = True
        End If

    End Sub

#End Region

#Region " Show a Win and Won Money Code "

    ''' <summary>
    ''' Pays TheWon into TheTotal and, outside test runs, shows a win display whose size depends on
    ''' the amount, drops coins and saves the preferences. The display stays up until StopWin clears
    ''' it on a later click or repaint.
    ''' </summary>
    Private Sub ShowWin()
        ' The money is credited before the TestingMode check, so test runs still count winnings.
        TheTotal = TheTotal + TheWon
        lblTotal.Text = "Total: " & FormatCurrency(TheTotal, 0)

        If TestingMode = False Then
            ' Repaints of the reels still pending from the spin run first, as Panel1_Paint ends a
            ' win display.
            Application.DoEvents()
            lblWon.Text = FormatCurrency(TheWon, 0)
            lblWon.Visible = True

            ' The win sign is shown for about ten short pauses, with messages handled in between
            ' so the window keeps repainting before the larger effects appear.
            pctWinSign.Visible = True
            For Iconcount = 1 To 10
                Sleep(100)
                Application.DoEvents()
            Next Iconcount

            pctNoCoins.Visible = False

            ' Amounts under 50 show only the sign and amount. From 50 a win line is added, from
            ' 100 the strobes, from 500 the rising light, and from 1000 the theme's own pictures;
            ' row 2 with a bet of 2 pays 250 and reaches the strobe tier.
            Select Case TheWon

                Case 50 To 99
                    pctWinLine.Visible = True

                Case 100 To 499
                    pctWinLine.Visible = True
                    pctWinStrobe1.Visible = True
                    pctWinStrobe2.Visible = True

                Case 500 To 999
                    pctWinLine.Visible = True
                    pctWinStrobe1.Visible = True
                    pctWinStrobe2.Visible = True
                    ShowWinLight()

                Case 1000 To 10000
                    pctWinLine.Visible = True
                    pctWinStrobe1.Visible = True
                    pctWinStrobe2.Visible = True
                    ShowWinLight()
                    If FrameStyle = "Tropical" Then
                        pctWinTropical.Visible = True
                        pctWinTropical2.Visible = True
                    Else
                        pctWinUSA1.Visible = True
                        pctWinUSA2.Visible = True
                        pctWinUSA3.Visible = True
                    End If
            End Select

            ' The largest payout, 10000, fits the Short parameter of AddaCoin.
            AddaCoin(TheWon)
            ' Preferences are saved after every displayed win, so a win survives an abnormal exit.
            SavePreferences()

        End If

        ' Runs in test mode as well, so the handle disabled in SpinWheels is always enabled again
        ' after a win.
        IWon = False
        pctArm.Enabled = True

    End Sub

    ''' <summary>
    ''' Grows the win light upward from a one-pixel strip: each step adds one pixel of height and
    ''' moves the top up by one, so the bottom edge stays fixed. The result goes from Top 80, Height
    ''' 1 to Top 9, Height 72 in 71 steps.
    ''' </summary>
    Private Sub ShowWinLight()

        pctWinLight.Top = 80
        pctWinLight.Height = 1

        pctWinLight.Visible = True

        ' Each step is repainted synchronously, so the growth is visible and the caller waits
        ' until it finishes.
        Do Until pctWinLight.Height >= 72
            pctWinLight.Height = pctWinLight.Height + 1
            pctWinLight.Top = pctWinLight.Top - 1
            pctWinLight.Refresh()
        Loop

    End Sub


#End Region

#Region " Add a coin to the machine "

    ''' <summary>
    ''' Animates winnings as coins falling into the tray. The amount only decides how many coin
    ''' pictures fall and which sound plays, not how much is paid; ShowWin and
    ''' Borrow20ToolStripMenuItem_Click change TheTotal themselves.
    ''' </summary>
    Private Sub AddaCoin(ByVal NumCoins As Short)
        Dim Numcoin As Short
        Dim NumIcons As Short
        Dim IconNum As Short
        Dim TopSpot As Int32
        Dim LeftSpot As Int32

        pctNoCoins.Visible = False

        pctCoin.Size = New System.Drawing.Size(30, 30)
        pctCoin.Visible = True

        ' Amounts of 1 to 4 drop that many coins with the matching sound. Amounts of 5 to 10 drop
        ' 5, amounts of 11 to 50 drop 6 with the same sound, and anything larger drops 10 with the
        ' "Coins" sound; zero or a negative amount falls into the 5-coin branch.
        If NumCoins = 1 Then
            NumIcons = 1
            PlayASound("Coin1")
        ElseIf NumCoins = 2 Then
            NumIcons = 2
            PlayASound("Coin2")
        ElseIf NumCoins = 3 Then
            NumIcons = 3
            PlayASound("Coin3")
        ElseIf NumCoins = 4 Then
            NumIcons = 4
            PlayASound("Coin4")
        ElseIf NumCoins <= 10 Then
            NumIcons = 5
            PlayASound("Coin5")
        ElseIf NumCoins <= 50 Then
            NumIcons = 6
            PlayASound("Coin5")
        ElseIf NumCoins <= 100 Then
            NumIcons = 10
            PlayASound("Coins")
        ElseIf NumCoins <= 500 Then
            NumIcons = 10
            PlayASound("Coins")
        ElseIf NumCoins <= 1000 Then
            NumIcons = 10
            PlayASound("Coins")
        Else
            NumIcons = 10
            PlayASound("Coins")
        End If


        ' The same pctCoin control is reused for every falling coin, one after another.
        For Numcoin = 1 To NumIcons

            ' Each coin drifts at a random rate from 2 pixels left to 2 pixels right per pixel
            ' fallen; falling from Top 460 to 488 takes 28 steps, so a coin lands up to 56 pixels
            ' to either side of 200.
            IconNum = Int(Rnd() * 5) + 1
            pctCoin.Location = New Point(200, 460)
            LeftSpot = 200
            TopSpot = 460
            pctCoin.Visible = True

            Do Until pctCoin.Top >= 488
                TopSpot = pctCoin.Top + 1
                If IconNum = 1 Then
                    LeftSpot = pctCoin.Left - 2
                ElseIf IconNum = 2 Then
                    LeftSpot = pctCoin.Left - 1
                ElseIf IconNum = 3 Then
                    LeftSpot = pctCoin.Left
                ElseIf IconNum = 4 Then
                    LeftSpot = pctCoin.Left + 1
                Else
                    LeftSpot = pctCoin.Left + 2
                End If
                pctCoin.Location = New Point(LeftSpot, TopSpot)
                pctFrame.Refresh()
            Loop
            pctCoin.Visible = False

        Next Numcoin

        ' Restores the drag size that pctFrame_MouseDown expects.
        pctCoin.Size = New System.Drawing.Size(50, 50)

    End Sub

#End Region

#Region " Stop displaying a won amount code "

    ''' <summary>
    ''' Clears every part of the win display and parks the win light at its resting size. It is
    ''' called before almost any user action and on each Panel1 repaint.
    ''' </summary>
    Private Sub StopWin()

        ' The win sign is visible only while a win display is up, so when it is hidden this
        ' returns at once and the many callers cost nothing.
        If pctWinSign.Visible = False Then
            Exit Sub
        End If

        lblWon.Visible = False
        ' An unlocked bet was set to zero by SpinWheels after the win, so this is where the label
        ' catches up; a locked bet's label was never changed.
        If BetLocked = False Then
            lblBet.Text = "Bet: $" & TheBet
        End If
        lblWon.Text = ""
        pctWinSign.Visible = False
        pctWinLine.Visible = False
        pctWinStrobe1.Visible = False
        pctWinStrobe2.Visible = False
        pctWinTropical.Visible = False
        pctWinTropical2.Visible = False
        pctWinUSA1.Visible = False
        pctWinUSA2.Visible = False
        pctWinUSA3.Visible = False

        ' Shrinks the light in the reverse of ShowWinLight, one pixel at a time down to height 1,
        ' before hiding it.
        Do Until pctWinLight.Height <= 1
            pctWinLight.Height = pctWinLight.Height - 1
            pctWinLight.Top = pctWinLight.Top + 1
            pctWinLight.Refresh()
        Loop

        ' The resting Top 8 and Height 72 do not affect the next win, because ShowWinLight resets
        ' Top and Height before it starts.
        pctWinLight.Visible = False
        pctWinLight.Top = 8
        pctWinLight.Height = 72

        ' After a win has been paid the total may no longer be zero, so the no-coins picture comes
        ' back only if the bank is still empty.
        If TheTotal < 1 Then
            pctNoCoins.Visible = True
        End If

    End Sub

#End Region

#Region " Lock Bet Code "

    ''' <summary>
    ''' Toggles the bet lock. With the lock on, SpinWheels keeps the bet and takes it again from
    ''' TheTotal after each spin; with it off, each spin uses up the bet.
    ''' </summary>
    Private Sub PctLock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pctLock.Click
        StopWin()
        ' A zero bet cannot be locked or unlocked; that only beeps.
        If TheBet = 0 Then
            Beep()
            Exit Sub
        End If

        If BetLocked = True Then
            BetLocked = False
            pctLock.Image = My.Resources.LockOpen
        Else
            BetLocked = True
            pctLock.Image = My.Resources.LockClosed
        End If

        PlayASound("KnobClick")

    End Sub

#End Region

#Region " Sound Volume Knob and label click events "

    ''' <summary>
    ''' Toggles sound on and off. SoundIsOn changes before the click sound is played, so the knob
    ''' clicks when turned on and is silent when turned off.
    ''' </summary>
    Private Sub pctSound_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pctSound.Click

        StopWin()

        If SoundIsOn = False Then
            pctSound.Image = My.Resources.KnobLeft45
            SoundIsOn = True
        Else
            pctSound.Image = My.Resources.KnobRight45
            SoundIsOn = False
        End If
        PlayASound("KnobClick")

    End Sub

    ''' <summary>
    ''' Turns sound on only; clicking it while sound is already on changes nothing and plays no
    ''' click.
    ''' </summary>
    Private Sub lblSoundOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSoundOn.Click

        StopWin()
        If SoundIsOn = True Then
            Exit Sub
        End If

        pctSound.Image = My.Resources.KnobLeft45
        SoundIsOn = True
        PlayASound("KnobClick")

    End Sub

    ''' <summary>
    ''' Turns sound off only; the click is suppressed because SoundIsOn is already False when
    ''' PlayASound runs.
    ''' </summary>
    Private Sub lblSoundOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSoundOff.Click

        StopWin()
        If SoundIsOn = False Then
            Exit Sub
        End If

        pctSound.Image = My.Resources.KnobRight45
        SoundIsOn = False
        PlayASound("KnobClick")

    End Sub

#End Region

#Region " Difficulty Knob and label click events "

    ''' <summary>
    ''' Moves the difficulty knob one step like a pendulum: 1, 2, 3, 4, 5, 4, 3, 2, 1, and so on.
    ''' DifficultyKnobGoingRight keeps the direction between clicks and is flipped only at the two
    ''' ends.
    ''' </summary>
    Private Sub pctDifficulty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pctDifficulty.Click

        StopWin()
        PlayASound("KnobClick")

        Select Case SlotDifficulty
            Case 1 ' Lowest

                SlotDifficulty = 2
                DifficultyKnobGoingRight = True
                pctDifficulty.Image = My.Resources.KnobLeft45
                ' Each knob picture needs a slightly different location (23,35 for the far left,
                ' 25,36 for the far right, 24,35 otherwise) to sit centred.
                pctDifficulty.Location = New Point(24, 35)

            Case 2 ' Up from lowest

                If DifficultyKnobGoingRight = True Then

                    SlotDifficulty = 3
                    pctDifficulty.Image = My.Resources.KnobUp
                    pctDifficulty.Location = New Point(24, 35)
                Else
                    SlotDifficulty = 1
                    pctDifficulty.Image = My.Resources.KnobLeft
                    pctDifficulty.Location = New Point(23, 35)
                End If

            Case 3 ' Up from middle

                If DifficultyKnobGoingRight = True Then
                    SlotDifficulty = 4
                    pctDifficulty.Image = My.Resources.KnobRight45
                    pctDifficulty.Location = New Point(24, 35)

                Else
                    SlotDifficulty = 2
                    pctDifficulty.Image = My.Resources.KnobLeft45
                    pctDifficulty.Location = New Point(24, 35)

                End If


            Case 4 ' Up from high

                If DifficultyKnobGoingRight = True Then
                    SlotDifficulty = 5
                    pctDifficulty.Image = My.Resources.KnobRight
                    pctDifficulty.Location = New Point(25, 36)

                Else
                    SlotDifficulty = 3
                    pctDifficulty.Image = My.Resources.KnobUp
                    pctDifficulty.Location = New Point(24, 35)

                End If


            ' At the top end the knob turns back, so the next clicks count down towards 1.
            Case 5 ' Hit top

                SlotDifficulty = 4
                DifficultyKnobGoingRight = False
                pctDifficulty.Image = My.Resources.KnobRight45
                pctDifficulty.Location = New Point(24, 35)

        End Select

    End Sub

    ''' <summary>
    ''' The label handlers jump straight to one level and set the direction so the next knob click
    ''' moves away from that end; from 1 to 4 it moves upwards.
    ''' </summary>
    Private Sub lblOdds1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOdds1.Click

        StopWin()
        If SlotDifficulty = 1 Then
            Exit Sub
        End If

        PlayASound("KnobClick")
        SlotDifficulty = 1
        pctDifficulty.Image = My.Resources.KnobLeft
        pctDifficulty.Location = New Point(23, 35)
        DifficultyKnobGoingRight = True

    End Sub

    Private Sub lblOdds2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOdds2.Click

        StopWin()
        If SlotDifficulty = 2 Then
            Exit Sub
        End If

        PlayASound("KnobClick")
        SlotDifficulty = 2
        pctDifficulty.Image = My.Resources.KnobLeft45
        pctDifficulty.Location = New Point(24, 35)
        DifficultyKnobGoingRight = True

    End Sub


    Private Sub lblOdds3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOdds3.Click

        StopWin()
        If SlotDifficulty = 3 Then
            Exit Sub
        End If

        PlayASound("KnobClick")
        SlotDifficulty = 3
        pctDifficulty.Image = My.Resources.KnobUp
        pctDifficulty.Location = New Point(24, 35)
        DifficultyKnobGoingRight = True

    End Sub

    Private Sub lblOdds4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOdds4.Click

        StopWin()
        If SlotDifficulty = 4 Then
            Exit Sub
        End If

        PlayASound("KnobClick")
        SlotDifficulty = 4
        pctDifficulty.Image = My.Resources.KnobRight45
        pctDifficulty.Location = New Point(24, 35)
        DifficultyKnobGoingRight = True

    End Sub

    Private Sub lblOdds5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOdds5.Click

        StopWin()
        If SlotDifficulty = 5 Then
            Exit Sub
        End If

        PlayASound("KnobClick")
        SlotDifficulty = 5
        pctDifficulty.Image = My.Resources.KnobRight
        pctDifficulty.Location = New Point(25, 36)
        ' Level 5 is the top end, so the direction is set downwards, matching the pendulum in
        ' pctDifficulty_Click.
        DifficultyKnobGoingRight = False

    End Sub

#End Region

#Region " Theme knob and label click events "

    ''' <summary>
    ''' Switches between the two themes. Any FrameStyle other than "Tropical" switches to tropical,
    ''' and the reels are reset to the first three icons of the new theme as a display only.
    ''' </summary>
    Private Sub pctStyle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pctStyle.Click

        StopWin()
        PlayASound("KnobClick")

        If FrameStyle = "Tropical" Then
            FrameStyle = "Patriotic"
            pctStyle.Image = My.Resources.KnobRight45
            pctFrame.Image = My.Resources.FrameAmerican
            pctChart.Image = My.Resources.ChartUSA
            pctCoin.Image = My.Resources.GoldCoin
            Slot1.Image = My.Resources.USA01
            Slot2.Image = My.Resources.USA02
            Slot3.Image = My.Resources.USA03
        Else
            FrameStyle = "Tropical"
            pctStyle.Image = My.Resources.KnobLeft45
            pctFrame.Image = My.Resources.FrameTropical
            pctChart.Image = My.Resources.ChartTropical
            pctCoin.Image = My.Resources.SandDollar
            Slot1.Image = My.Resources.Tropical01
            Slot2.Image = My.Resources.Tropical02
            Slot3.Image = My.Resources.Tropical03
        End If

    End Sub

    ''' <summary>
    ''' Selects the tropical theme directly and does nothing, not even a click, if it is already in
    ''' use.
    ''' </summary>
    Private Sub lblStyleBeach_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblStyleBeach.Click

        StopWin()
        If FrameStyle = "Tropical" Then
            Exit Sub
        End If

        PlayASound("KnobClick")
        FrameStyle = "Tropical"
        pctStyle.Image = My.Resources.KnobLeft45
        pctFrame.Image = My.Resources.FrameTropical
        pctChart.Image = My.Resources.ChartTropical
        pctCoin.Image = My.Resources.SandDollar
        Slot1.Image = My.Resources.Tropical01
        Slot2.Image = My.Resources.Tropical02
        Slot3.Image = My.Resources.Tropical03

    End Sub

    ''' <summary>
    ''' Selects the American theme, stored as "Patriotic"; that is the string the other theme checks
    ''' compare against.
    ''' </summary>
    Private Sub lblStyleUSA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblStyleUSA.Click

        StopWin()
        If FrameStyle = "Patriotic" Then
            Exit Sub
        End If

        PlayASound("KnobClick")
        FrameStyle = "Patriotic"
        pctStyle.Image = My.Resources.KnobRight45
        pctFrame.Image = My.Resources.FrameAmerican
        pctChart.Image = My.Resources.ChartUSA
        pctCoin.Image = My.Resources.GoldCoin
        Slot1.Image = My.Resources.USA01
        Slot2.Image = My.Resources.USA02
        Slot3.Image = My.Resources.USA03

    End Sub

#End Region

#Region " Menu Bar Click Code "

    ''' <summary>
    ''' Gives the coins still in the bet back to the total, saves the preferences and ends the
    ''' program at once.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click

        If TheBet <> 0 Then
            TheTotal = TheTotal + TheBet
        End If

        SavePreferences()
        End

    End Sub

    ''' <summary>
    ''' Sets the bank to 20; the menu item is enabled only when the total has fallen below 1, so in
    ''' practice this tops an empty bank up to 20.
    ''' </summary>
    Private Sub Borrow20ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Borrow20ToolStripMenuItem.Click

        TheTotal = 20

        lblTotal.Text = "Total: " & FormatCurrency(TheTotal, 0)

        pctNoCoins.Visible = False
        Borrow20ToolStripMenuItem.Enabled = False

        ' An amount of 20 drops six coin pictures.
        AddaCoin(20)


    End Sub

    ''' <summary>
    ''' ShowAbout is set before the splash form opens so the splash form can read it.
    ''' </summary>
    Private Sub AboutSlotMachineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutSlotMachineToolStripMenuItem.Click

        ShowAbout = True

        SplashScreen.Show()

    End Sub

    Private Sub HelpToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem1.Click

        HelpForm.Show()

    End Sub


    ''' <summary>
    ''' Shows the top-tier win display for 10000 as a demonstration; it does not touch TheTotal,
    ''' TheWon or the statistics, and StopWin clears it like a real win.
    ''' </summary>
    Private Sub ShowABigWinToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowABigWinToolStripMenuItem.Click

        Application.DoEvents()

        lblWon.Text = FormatCurrency(10000, 0)
        lblWon.Visible = True

        pctWinSign.Visible = True
        For Iconcount = 1 To 10
            Sleep(100)
            Application.DoEvents()
        Next Iconcount

        If FrameStyle = "Tropical" Then
            pctWinTropical.Visible = True
            pctWinTropical2.Visible = True
        Else
            pctWinUSA1.Visible = True
            pctWinUSA2.Visible = True
            pctWinUSA3.Visible = True
        End If
        pctWinLine.Visible = True
        pctWinStrobe1.Visible = True
        pctWinStrobe2.Visible = True

        ShowWinLight()

        ' 10000 selects the largest coin animation in AddaCoin: ten coins and the "Coins" sound.
        AddaCoin(10000)

    End Sub

    ''' <summary>
    ''' Builds a tab-aligned report of the lifetime counters and shows it in a message box.
    ''' </summary>
    Private Sub ShowAllStatisticsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowAllStatisticsToolStripMenuItem.Click
        Dim MyStr As String

        MyStr = ""

        ' The format "##,##0" groups thousands and prints 0 rather than an empty string for zero.
        MyStr = MyStr & "Total times application opened: " & vbTab & Format(TimesPlayed, "##,##0") & vbCrLf
        MyStr = MyStr & "Total times handle pulled: " & vbTab & vbTab & Format(HandlePulled, "##,##0") & vbCrLf
        MyStr = MyStr & vbCrLf
        MyStr = MyStr & "Total dollars put in: " & vbTab & vbTab & FormatCurrency(LifetimeIn, 0) & vbCrLf
        MyStr = MyStr & "Total dollars paid out: " & vbTab & FormatCurrency(LifetimeOut, 0) & vbCrLf
        MyStr = MyStr & vbCrLf
        MyStr = MyStr & "Odds Level 1" & vbCrLf
        MyStr = MyStr & " - Dollars put in : " & vbTab & FormatCurrency(LifetimeLevel1In, 0) & vbCrLf
        MyStr = MyStr & " - Dollars paid out : " & vbTab & FormatCurrency(LifetimeLevel1Out, 0) & vbCrLf
        MyStr = MyStr & vbCrLf
        MyStr = MyStr & "Odds Level 2" & vbCrLf
        MyStr = MyStr & " - Dollars put in: " & vbTab & FormatCurrency(LifetimeLevel2In, 0) & vbCrLf
        MyStr = MyStr & " - Dollars paid out: " & vbTab & FormatCurrency(LifetimeLevel2Out, 0) & vbCrLf
        MyStr = MyStr & vbCrLf
        MyStr = MyStr & "Odds Level 3" & vbCrLf
        MyStr = MyStr & " - Dollars put in: " & vbTab & FormatCurrency(LifetimeLevel3In, 0) & vbCrLf
        MyStr = MyStr & " - Dollars paid out: " & vbTab & FormatCurrency(LifetimeLevel3Out, 0) & vbCrLf
        MyStr = MyStr & vbCrLf
        MyStr = MyStr & "Odds Level 4" & vbCrLf
        MyStr = MyStr & " - Dollars put in: " & vbTab & FormatCurrency(LifetimeLevel4In, 0) & vbCrLf
        MyStr = MyStr & " - Dollars paid out: " & vbTab & FormatCurrency(LifetimeLevel4Out, 0) & vbCrLf
        MyStr = MyStr & vbCrLf
        MyStr = MyStr & "Odds Level 5" & vbCrLf
        MyStr = MyStr & " - Dollars put in: " & vbTab & FormatCurrency(LifetimeLevel5In, 0) & vbCrLf
        MyStr = MyStr & " - Dollars paid out: " & vbTab & FormatCurrency(LifetimeLevel5Out, 0) & vbCrLf
        MsgBox(MyStr, MsgBoxStyle.OkOnly, "Slot Machine Statistics")
    End Sub

    ''' <summary>
    ''' OptionsVisible records the choice so SlotMachine_Load can restore the same width on the next
    ''' start.
    ''' </summary>
    Private Sub HideOptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HideOptionsToolStripMenuItem.Click

        Me.Width = 475
        HideOptionsToolStripMenuItem.Enabled = False
        ShowOptionsToolStripMenuItem.Enabled = True
        OptionsVisible = False

    End Sub

    Private Sub ShowOptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowOptionsToolStripMenuItem.Click

        Me.Width = 800
        ShowOptionsToolStripMenuItem.Enabled = False
        HideOptionsToolStripMenuItem.Enabled = True
        OptionsVisible = True

    End Sub

    ''' <summary>
    ''' Resets the game to first-run state by deleting the preferences file and running
    ''' SlotMachine_Load again; it runs only after the player confirms with Yes.
    ''' </summary>
    Private Sub ResetPreferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetPreferencesToolStripMenuItem.Click
        Dim Reply As Integer

        Reply = MsgBox("Are you sure you wish to reset the Slot Machine to factory settings? This will reset your current money total, preferences, and all statistics.", MsgBoxStyle.YesNo, "Slot Machine")

        If Reply = vbYes Then
            Try
                ' Dir finds the file before Kill is called, so a file that is already missing is
                ' not an error; a failed delete is reported, and the reload below still runs.
                If Dir(PrefsFile) <> "" Then Kill(PrefsFile)
            Catch ex As Exception
                MsgBox("Unable to reset preferences file.", MsgBoxStyle.OkOnly, "Slot Machine Error!")
            End Try
            ' Running the load handler again reloads the preferences, reapplies every image and
            ' rebuilds the tables; if the reloaded preferences ask for the splash, the splash is
            ' shown and the form hidden again.
            SlotMachine_Load(sender, e)
            ' SlotMachine_Load sets StartPosition to Manual, so the form is centred here
            ' explicitly after the reset.
            CenterToScreen()
        End If

    End Sub

#End Region

#Region " Stop the win from flashing "

    ''' <summary>
    ''' A click on a bare part of the form, or on any of the controls below, ends a win display.
    ''' </summary>
    Private Sub SlotMachine_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        StopWin()
    End Sub

    Private Sub pctWinStrobe1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pctWinStrobe1.Click
        StopWin()
    End Sub

    Private Sub pctWinLight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pctWinLight.Click
        StopWin()
    End Sub

    Private Sub pctWinStrobe2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pctWinStrobe2.Click
        StopWin()
    End Sub

    Private Sub pctWinUSA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pctWinUSA1.Click
        StopWin()
    End Sub

    Private Sub pctWinUSA2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pctWinUSA2.Click
        StopWin()
    End Sub

    Private Sub pctWinUSA3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pctWinUSA3.Click
        StopWin()
    End Sub

    Private Sub pctWinSign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pctWinSign.Click
        StopWin()
    End Sub

    Private Sub Slot1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Slot1.Click
        StopWin()
    End Sub

    Private Sub Slot2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Slot2.Click
        StopWin()
    End Sub

    Private Sub Slot3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Slot3.Click
        StopWin()
    End Sub

    ''' <summary>
    ''' Any repaint of Panel1 ends a win display; that is why ShowWin lets pending repaints run
    ''' before it shows the win sign.
    ''' </summary>
    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint
        StopWin()
    End Sub

    Private Sub pctWinTropical_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pctWinTropical.Click
        StopWin()
    End Sub

    Private Sub pctWinTropical2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pctWinTropical2.Click
        StopWin()
    End Sub

    Private Sub pctChart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pctChart.Click
        StopWin()
    End Sub

    Private Sub lblWon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblWon.Click
        StopWin()
    End Sub

    Private Sub lblTotal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTotal.Click
        StopWin()
    End Sub

    Private Sub lblBet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblBet.Click
        StopWin()
    End Sub

#End Region

End Class
