Imports System.Drawing
Imports System.IO
Imports SlotMachine

''' <summary>
''' Each test runs in Game.Run's own STA thread with a fresh preferences folder from NewPrefs, and
''' starts the machine as the program does. It drives the machine by invoking its private handlers
''' through Raise or by real cursor drags, then checks shared state such as TheTotal, TheBet and
''' BetLocked.
''' </summary>
Public Class PlayTests

    ''' <summary>
    ''' Two images count as the same when their top-left pixels match. The cast needs the Image to
    ''' be a Bitmap, or it throws.
    ''' </summary>
    Private Shared Function Color(ByVal picture As Image) As Color
        Return CType(picture, Bitmap).GetPixel(0, 0)
    End Function

    ''' <summary>A seed whose next spin wins or loses at the current odds, found in testing mode.</summary>
    Private Shared Function SeedFor(ByVal form As Machine, ByVal wins As Boolean) As Integer
        ' The real total and bet are kept here and put back after the trial spins, so the search
        ' leaves the game as it found it.
        Dim total As Long = TheTotal
        Dim bet As Integer = TheBet
        Dim spin = form.GetType().GetMethod("SpinWheels", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim seed As Integer
        ' TestingMode is on only during the trials and is cleared before returning, so callers
        ' that want it for their pull must set it again.
        TestingMode = True
        For seed = 1 To 1000
            ' Calling Rnd(-1) and then Randomize(seed) makes VB's generator repeat the same
            ' sequence for the same seed. The sequence tried here is therefore the one the
            ' caller's next pull will see.
            Rnd(-1) : Randomize(seed)
            ' Each trial stakes $1 and calls SpinWheels directly. A win is read only as the total
            ' rising above its saved value.
            TheBet = 1
            spin.Invoke(form, Nothing)
            ' If no seed from 1 to 1000 matches, the loop ends with seed at 1001, and that untried
            ' seed is returned and set.
            If (TheTotal > total) = wins Then Exit For
            ' The total is put back before the next trial, so each trial is measured from the same
            ' starting total.
            TheTotal = total
        Next
        TheTotal = total : TheBet = bet : TestingMode = False
        ' The generator is reseeded after the trials, so the caller's next pull replays the chosen
        ' seed from its start.
        Rnd(-1) : Randomize(seed)
        Return seed
    End Function

    <Fact>
    Public Sub DraggingCoinsBetsUpToThree()
        Game.Run(Sub()
                     NewPrefs("User Total: 5")
                     Dim form As Machine = Start()
                     ' A coin let go outside the slot, then a plain click on the slot: no bet.
                     Drag(form, onto:=form.PanelCoinPickup)
                     Drag(form, from:=form.PanelCoinDrop)
                     Assert.Equal(0, TheBet)
                     ' From a total of 5, three $1 coins give a $3 bet and leave 2.
                     Drag(form) : Drag(form) : Drag(form)
                     Assert.Equal(3, TheBet)
                     Assert.Equal(2L, TheTotal)
                     Assert.Equal("Bet: $3", form.lblBet.Text)
                     ' A fourth coin at the $3 cap is refused, leaving both the bet and the total
                     ' unchanged.
                     Drag(form)
                     Assert.Equal(3, TheBet)
                     Assert.Equal(2L, TheTotal)
                     form.Dispose()
                 End Sub)
    End Sub

    <Fact>
    Public Sub NoCoinIsTakenAtTotalZeroOrWhileLocked()
        Game.Run(Sub()
                     NewPrefs("User Total: 1")
                     Dim form As Machine = Start()
                     ' The only dollar becomes the bet, so the total drops to 0 before the lock is
                     ' set.
                     Drag(form)
                     Raise(form, "PctLock_Click")
                     Assert.True(BetLocked)
                     ' The total is raised to 5 so that only the lock can be what refuses the next
                     ' coin.
                     TheTotal = 5
                     Drag(form)
                     Assert.Equal(1, TheBet)
                     ' With the lock off and nothing left, the zero total is now what refuses the
                     ' coin.
                     BetLocked = False : TheTotal = 0
                     Drag(form)
                     Assert.Equal(1, TheBet)
                     Assert.Equal(0L, TheTotal)
                     form.Dispose()
                 End Sub)
    End Sub

    <Fact>
    Public Sub PullingTheHandleSpinsAndPaysByTheChart()
        Game.Run(Sub()
                     NewPrefs("User Total: 10", "User Odds: 1")
                     Dim form As Machine = Start()
                     ' With no bet, a pull does nothing: HandlePulled stays 0.
                     Raise(form, "pctArm_Click")
                     Assert.Equal(0L, HandlePulled)

                     Drag(form)
                     ' At odds 1 the chosen seed loses. The $1 staked from 10 is gone, leaving 9,
                     ' and the bet resets to 0.
                     SeedFor(form, False)
                     Raise(form, "pctArm_Click")
                     Assert.Equal(1L, HandlePulled)
                     Assert.Equal(9L, TheTotal)
                     Assert.Equal(0, TheBet)
                     Assert.Equal("Bet: $0", form.lblBet.Text)
                     ' After a loss, the three reels are expected not to show the same image.
                     Assert.False(form.Slot1.Image Is form.Slot2.Image And form.Slot2.Image Is form.Slot3.Image)

                     ' Two more coins stake $2 from 9, leaving 7 before the winning pull.
                     Drag(form) : Drag(form)
                     SeedFor(form, True)
                     Dim paidOut As Long = LifetimeLevel1Out
                     Raise(form, "pctArm_Click")
                     Dim row As Integer = 0
                     ' This finds the pay-chart row whose three tropical icons are the reels'
                     ' images, compared by reference. If no row matches, SlotOdds is indexed past
                     ' its end and the test stops with an exception.
                     Do Until SlotIconTropical(SlotOdds(row, 0)) Is form.Slot1.Image And SlotIconTropical(SlotOdds(row, 1)) Is form.Slot2.Image And SlotIconTropical(SlotOdds(row, 2)) Is form.Slot3.Image
                         row += 1
                     Loop
                     ' The test takes column 4 of the matched row as the payout.
                     Dim won As Integer = SlotOdds(row, 4)
                     ' For example, if the row pays 50, the total goes from 7 to 57 and lblWon
                     ' reads "$50".
                     Assert.Equal(7L + won, TheTotal)
                     Assert.Equal(FormatCurrency(won, 0), form.lblWon.Text)
                     ' Level 1 takes in the $1 and $2 staked across the two pulls, giving 3.
                     Assert.Equal(3L, LifetimeLevel1In)
                     Assert.Equal(paidOut + won, LifetimeLevel1Out)
                     ' The new total is already in the preferences file after the spin, without
                     ' any exit.
                     Assert.Contains("User Total: " & (7 + won), Prefs())
                     form.Dispose()
                 End Sub)
    End Sub

    <Fact>
    Public Sub ALockedBetIsStakedAgainUntilTheTotalCannotCoverIt()
        Game.Run(Sub()
                     NewPrefs("User Total: 5")
                     Dim form As Machine = Start()
                     ' Locking with no bet is ignored, so BetLocked stays False.
                     Raise(form, "PctLock_Click")
                     Assert.False(BetLocked)
                     Drag(form) : Drag(form)
                     Raise(form, "PctLock_Click")
                     Assert.Equal(Color(SlotMachine.My.Resources.LockClosed), Color(form.pctLock.Image))
                     SeedFor(form, False)
                     ' SeedFor clears TestingMode when it returns, so it is set again here for the
                     ' real pull.
                     TestingMode = True
                     Raise(form, "pctArm_Click")
                     ' The total runs 5 − 2 = 3, the spin is lost, and the locked $2 is staked
                     ' again, leaving 1 with a bet of 2.
                     Assert.Equal(1L, TheTotal)
                     Assert.Equal(2, TheBet)
                     Assert.True(BetLocked)
                     SeedFor(form, False)
                     TestingMode = True
                     Raise(form, "pctArm_Click")
                     ' With 1 left, the locked $2 cannot be covered. The bet goes to 0, the lock
                     ' is released and its picture shows open again.
                     Assert.Equal(1L, TheTotal)
                     Assert.Equal(0, TheBet)
                     Assert.False(BetLocked)
                     Assert.Equal(Color(SlotMachine.My.Resources.LockOpen), Color(form.pctLock.Image))
                     form.Dispose()
                 End Sub)
    End Sub

    <Fact>
    Public Sub TheOddsKnobSwingsAndTheLabelsSetALevel()
        Game.Run(Sub()
                     NewPrefs("User Odds: 1")
                     Dim form As Machine = Start()
                     Dim levels As String = ""
                     For click As Integer = 1 To 8
                         Raise(form, "pctDifficulty_Click")
                         levels &= SlotDifficulty
                     Next
                     ' Starting from 1, the knob climbs to 5 and then swings back down: 2, 3, 4,
                     ' 5, 4, 3, 2, 1. NewPrefs resets DifficultyKnobGoingRight to True, so each
                     ' test starts going up.
                     Assert.Equal("23454321", levels)
                     ' A label sets the level directly. The next click then gives 4 after label 5
                     ' and 3 after label 2.
                     Raise(form, "lblOdds5_Click")
                     Raise(form, "pctDifficulty_Click")
                     Assert.Equal(4, SlotDifficulty)
                     Raise(form, "lblOdds2_Click")
                     Raise(form, "pctDifficulty_Click")
                     Assert.Equal(3, SlotDifficulty)
                     form.Dispose()
                 End Sub)
    End Sub

    <Fact>
    Public Sub StyleAndSoundSwitchAndAreSavedAndLoaded()
        ' NewPrefs is called outside Game.Run, so both runs share one preferences folder and the
        ' second loads what the first saved.
        NewPrefs()
        Game.Run(Sub()
                     Dim form As Machine = Start()
                     ' One click moves the style from Beach to USA, which FrameStyle holds as
                     ' "Patriotic".
                     Raise(form, "pctStyle_Click")
                     Assert.Equal("Patriotic", FrameStyle)
                     Assert.Equal(Color(SlotMachine.My.Resources.FrameAmerican), Color(form.pctFrame.Image))
                     Assert.Equal(Color(SlotMachine.My.Resources.USA01), Color(form.Slot1.Image))
                     Raise(form, "lblStyleBeach_Click")
                     Assert.Equal(Color(SlotMachine.My.Resources.ChartTropical), Color(form.pctChart.Image))
                     Raise(form, "lblStyleUSA_Click")
                     Assert.Equal(Color(SlotMachine.My.Resources.GoldCoin), Color(form.pctCoin.Image))
                     ' Each sound name is played once through PlayASound. The test passes only if
                     ' none of these calls throws.
                     For Each sound In {"Handle", "coin1", "coin2", "coin3", "coin4", "coin5", "coins", "coindrop", "KnobClick", "WheelStop"}
                         form.GetType().GetMethod("PlayASound", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, New Object() {sound})
                     Next
                     ' Sound starts on, so one knob click turns it off. Clicking the On label and
                     ' then the Off label leaves it off again.
                     Raise(form, "pctSound_Click")
                     Assert.False(SoundIsOn)
                     Raise(form, "lblSoundOn_Click")
                     Raise(form, "lblSoundOff_Click")
                     Assert.False(SoundIsOn)
                     ' Preferences are saved explicitly before disposing, so the second run has a
                     ' file to load.
                     SavePreferences()
                     form.Dispose()
                 End Sub)
        Game.Run(Sub()
                     Dim form As Machine = Start()
                     Assert.Equal("Patriotic", FrameStyle)
                     Assert.False(SoundIsOn)
                     ' The sound knob's picture has to follow the Off setting that was loaded.
                     Assert.Equal(Color(SlotMachine.My.Resources.KnobRight45), Color(form.pctSound.Image))
                     form.Dispose()
                 End Sub)
    End Sub

    <Fact>
    Public Sub OptionsShowAndHide()
        Game.Run(Sub()
                     NewPrefs()
                     Dim form As Machine = Start()
                     ' The narrow 475-wide form still shows the whole handle inside its client
                     ' area.
                     Assert.Equal(475, form.Width)
                     Assert.InRange(form.pctArm.Right, 0, form.ClientSize.Width)
                     Raise(form, "ShowOptionsToolStripMenuItem_Click")
                     ' Showing the options widens the form to 800 and sets OptionsVisible. Hiding
                     ' them returns it to 475.
                     Assert.Equal(800, form.Width)
                     Assert.True(OptionsVisible)
                     Raise(form, "HideOptionsToolStripMenuItem_Click")
                     Assert.Equal(475, form.Width)
                     form.Dispose()
                 End Sub)
    End Sub

    <Fact>
    Public Sub BorrowingIsOnlyOfferedBelowOneAndGivesTwenty()
        Game.Run(Sub()
                     NewPrefs("User Total: 1")
                     Dim form As Machine = Start()
                     ' Borrowing is off while the total is 1. The coin takes it to 0, which
                     ' enables it.
                     Assert.False(form.Borrow20ToolStripMenuItem.Enabled)
                     Drag(form)
                     Assert.True(form.Borrow20ToolStripMenuItem.Enabled)
                     Raise(form, "Borrow20ToolStripMenuItem_Click")
                     ' Borrowing takes the total from 0 to 20 and disables the item again.
                     Assert.Equal(20L, TheTotal)
                     Assert.Equal("Total: $20", form.lblTotal.Text)
                     Assert.False(form.Borrow20ToolStripMenuItem.Enabled)
                     form.Dispose()
                 End Sub)
    End Sub

    <Fact>
    Public Sub TheJackpotShowsTenThousandAndAClickDismissesIt()
        Game.Run(Sub()
                     NewPrefs("User Total: 30")
                     Dim form As Machine = Start()
                     Raise(form, "ShowABigWinToolStripMenuItem_Click")
                     Assert.Equal("$10,000", form.lblWon.Text)
                     ' The large jackpot text has to fit within the label's height.
                     Assert.InRange(form.lblWon.Font.Height, 0, form.lblWon.ClientSize.Height)
                     Assert.True(form.pctWinSign.Visible)
                     ' Showing the jackpot is display only, so the total stays 30.
                     Assert.Equal(30L, TheTotal)
                     ' A click on the total label hides both the win sign and the won amount.
                     Raise(form, "lblTotal_Click")
                     Assert.False(form.pctWinSign.Visible)
                     Assert.False(form.lblWon.Visible)
                     form.Dispose()
                 End Sub)
    End Sub

    <Fact>
    Public Sub StatisticsShowTheLifetimeFigures()
        Game.Run(Sub()
                     NewPrefs("Times Played: 6", "Handle Pulled: 41", "Lifetime In: 1234", "Lifetime Level4 Out: 567")
                     Dim form As Machine = Start()
                     ' Answer starts polling before the handler runs, because the handler waits
                     ' until its message box is dismissed. said() then returns the box's text.
                     Dim said = Answer("OK")
                     Raise(form, "ShowAllStatisticsToolStripMenuItem_Click")
                     ' The saved count of 6 shows as 7, since this start counts as another
                     ' opening.
                     Assert.Contains("Total times application opened: " & vbTab & "7", said())
                     Assert.Contains("Total times handle pulled: " & vbTab & vbTab & "41", said())
                     Assert.Contains("Total dollars put in: " & vbTab & vbTab & "$1,234", said())
                     Assert.Contains("Dollars paid out: " & vbTab & "$567", said())
                     form.Dispose()
                 End Sub)
    End Sub

    <Fact>
    Public Sub ResetAsksThenRestoresTheFactorySettings()
        Game.Run(Sub()
                     NewPrefs("User Total: 3", "User Style: Patriotic", "Lifetime In: 9")
                     Dim form As Machine = Start()
                     ' Answering No leaves the file and the total alone. Answering Yes deletes the
                     ' file and restores 20, Tropical and a lifetime input of 0.
                     Answer("No")
                     Raise(form, "ResetPreferencesToolStripMenuItem_Click")
                     Assert.True(File.Exists(PrefsFile))
                     Assert.Equal(3L, TheTotal)
                     Answer("Yes")
                     Raise(form, "ResetPreferencesToolStripMenuItem_Click")
                     Assert.False(File.Exists(PrefsFile))
                     Assert.Equal(20L, TheTotal)
                     Assert.Equal("Tropical", FrameStyle)
                     Assert.Equal(0L, LifetimeIn)
                     Assert.Equal("Total: $20", form.lblTotal.Text)
                     form.Dispose()
                 End Sub)
    End Sub

    <Fact>
    Public Sub TheTestButtonSpinsAMillionTimesAtLevelFive()
        Game.Run(Sub()
                     NewPrefs()
                     Dim form As Machine = Start()
                     Raise(form, "TestButton_Click")
                     ' After the run, the total label shows the level, 5, and the number of spins.
                     ' The bet is left locked at 3.
                     Assert.Equal("5 / 1,000,000", form.lblTotal.Text)
                     Assert.True(BetLocked)
                     Assert.Equal(3, TheBet)
                     form.Dispose()
                 End Sub)
    End Sub

End Class
