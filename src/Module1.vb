''' <summary>
''' Holds the slot game's shared state as module-level fields and persists part of it as "Name:
''' value" text lines in a file under the user's application data folder. SavePreferences rewrites
''' the whole file from the current fields plus Machine's position. LoadPreferences first resets
''' most persisted fields to defaults, then overwrites each one whose name it finds in the file.
''' Both methods use file number 1, and a key must be spelled identically in both, or the saved
''' value is silently ignored on load.
''' </summary>
Module Module1

  Public Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal dwMilliseconds As Integer)

  ''' <summary>
  ''' Visual Basic array bounds are inclusive, so this holds 12 images, and SlotOdds below is 50
  ''' rows by 6 columns.
  ''' </summary>
  Public Arm(11) As Image
  Public SlotIconTropical(9) As Image
  Public SlotIconUSA(9) As Image
  Public SlotOdds(49, 5) As Short
  Public ShowAbout As Boolean = False
  Public ShowSplash As Boolean = True
  Public TestingMode As Boolean = False
  Public BetLocked As Boolean = False
  Public TheBet As Integer = 0
  Public TheWon As Short = 0
  Public TheTotal As Long = 0
  Public SoundIsOn As Boolean
  Public IWon As Boolean
  Public FrameStyle As String
  Public MyMouseDown As Boolean = False
  Public SlotDifficulty As Integer
  Public DifficultyKnobGoingRight As Boolean = True

  Public PrefsFolder As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\Braravo's Games"
  ''' <summary>
  ''' Built from the same base path as PrefsFolder, so the two must be changed together or the file
  ''' will land outside the folder that gets created.
  ''' </summary>
  Public PrefsFile As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\Braravo's Games\SlotMachine.Preferences"

  Public LifetimeIn As Long
  Public LifetimeOut As Long
  Public LifetimeLevel1In As Long
  Public LifetimeLevel1Out As Long
  Public LifetimeLevel2In As Long
  Public LifetimeLevel2Out As Long
  Public LifetimeLevel3In As Long
  Public LifetimeLevel3Out As Long
  Public LifetimeLevel4In As Long
  Public LifetimeLevel4Out As Long
  Public LifetimeLevel5In As Long
  Public LifetimeLevel5Out As Long
  Public HandlePulled As Long
  Public TimesPlayed As Long
  Public OptionsVisible As Boolean

  'save all variables to the preferences file in the application data folder
  Public Sub SavePreferences()
    Try
      ' Dir returns an empty string when the folder is missing; MkDir creates only this last level
      ' under the application data folder.
      If Dir(PrefsFolder, FileAttribute.Directory) = "" Then
        MkDir(PrefsFolder)
      End If
    Catch ex As Exception
      MsgBox("Unable to create preferences folder.", , "Slot Machine Error!")
      Exit Sub
    End Try
    Try
      ' The old file is deleted so the write below starts from an empty file.
      If Dir(PrefsFile, FileAttribute.Normal) <> "" Then
        Kill(PrefsFile)
      End If

      FileOpen(1, PrefsFile, OpenMode.Output)
      ' Booleans concatenate as "True" or "False", which Boolean.Parse in LoadPreferences reads
      ' back.
      PrintLine(1, "Show Splash Screen: " & ShowSplash)
      PrintLine(1, "Frame Top: " & Machine.Top)
      PrintLine(1, "Frame Left: " & Machine.Left)
      PrintLine(1, "Lifetime In: " & LifetimeIn)
      PrintLine(1, "Lifetime Out: " & LifetimeOut)
      PrintLine(1, "Lifetime Level1 In: " & LifetimeLevel1In)
      PrintLine(1, "Lifetime Level1 Out: " & LifetimeLevel1Out)
      PrintLine(1, "Lifetime Level2 In: " & LifetimeLevel2In)
      PrintLine(1, "Lifetime Level2 Out: " & LifetimeLevel2Out)
      PrintLine(1, "Lifetime Level3 In: " & LifetimeLevel3In)
      PrintLine(1, "Lifetime Level3 Out: " & LifetimeLevel3Out)
      PrintLine(1, "Lifetime Level4 In: " & LifetimeLevel4In)
      PrintLine(1, "Lifetime Level4 Out: " & LifetimeLevel4Out)
      PrintLine(1, "Lifetime Level5 In: " & LifetimeLevel5In)
      PrintLine(1, "Lifetime Level5 Out: " & LifetimeLevel5Out)
      PrintLine(1, "Times Played: " & TimesPlayed)
      PrintLine(1, "Handle Pulled: " & HandlePulled)
      PrintLine(1, "User Total: " & TheTotal)
      PrintLine(1, "User Style: " & FrameStyle)
      PrintLine(1, "User Sound: " & SoundIsOn)
      PrintLine(1, "User Odds: " & SlotDifficulty)
      PrintLine(1, "User Options: " & OptionsVisible)

      FileClose(1)
    Catch ex As Exception
      MsgBox("Unable to save preferences file.", , "Slot Machine Error!")
    End Try
  End Sub
  'loadpreferences - load the variables from the preferences file in the application data folder
  Public Sub LoadPreferences()
    Dim TheName As String
    Dim TheValue As String
    Dim TheLine As String

    ' A "Frame Left" entry in the file overwrites this shift, so it only takes effect when the
    ' file or that key is absent.
    Machine.Left = Machine.Left + 162

    LifetimeIn = 0
    LifetimeOut = 0
    LifetimeLevel1In = 0
    LifetimeLevel1Out = 0
    LifetimeLevel2In = 0
    LifetimeLevel2Out = 0
    LifetimeLevel3In = 0
    LifetimeLevel3Out = 0
    LifetimeLevel4In = 0
    LifetimeLevel4Out = 0
    LifetimeLevel5In = 0
    LifetimeLevel5Out = 0
    ' Starts at 1 and a loaded value gets 1 added, so each load counts one more session: a stored
    ' 4 becomes 5.
    TimesPlayed = 1
    HandlePulled = 0
    ' A player with no saved total starts with 20.
    TheTotal = 20

    FrameStyle = "Tropical"
    SoundIsOn = True
    SlotDifficulty = 3
    OptionsVisible = False

    Try
      If Dir(PrefsFolder, FileAttribute.Directory) = "" Then
        MkDir(PrefsFolder)
      End If
    Catch ex As Exception
      MsgBox("Unable to create preferences folder.", , "Slot Machine Error!")
      Exit Sub
    End Try

    Try
      If Dir(PrefsFile, FileAttribute.Normal) <> "" Then
        FileOpen(1, PrefsFile, OpenMode.Input)
        Do While Not EOF(1)
          TheLine = LineInput(1)
          ' The name is the text before the first colon and the value starts two characters after
          ' it, skipping ": ". For "User Odds: 3" the colon is at index 9, the length is 12, so
          ' the value starts at 11 with length 1, giving "3". A line without a colon makes IndexOf
          ' return -1, Substring throws, and control goes to the Catch.
          TheName = TheLine.Substring(0, TheLine.IndexOf(":"))
          TheValue = TheLine.Substring(TheLine.IndexOf(":") + 2, Len(TheLine) - TheLine.IndexOf(":") - 2)
          ' Names not listed here are skipped, so extra lines in the file do no harm.
          Select Case TheName
            Case "Show Splash Screen"
              ShowSplash = Boolean.Parse(TheValue)
            Case "Frame Top"
              Machine.Top = CInt(TheValue)
            Case "Frame Left"
              Machine.Left = CInt(TheValue)
            Case "Lifetime In"
              LifetimeIn = CLng(TheValue)
            Case "Lifetime Out"
              LifetimeOut = CLng(TheValue)
            Case "Lifetime Level1 In"
              LifetimeLevel1In = CLng(TheValue)
            Case "Lifetime Level1 Out"
              LifetimeLevel1Out = CLng(TheValue)
            Case "Lifetime Level2 In"
              LifetimeLevel2In = CLng(TheValue)
            Case "Lifetime Level2 Out"
              LifetimeLevel2Out = CLng(TheValue)
            Case "Lifetime Level3 In"
              LifetimeLevel3In = CLng(TheValue)
            Case "Lifetime Level3 Out"
              LifetimeLevel3Out = CLng(TheValue)
            Case "Lifetime Level4 In"
              LifetimeLevel4In = CLng(TheValue)
            Case "Lifetime Level4 Out"
              LifetimeLevel4Out = CLng(TheValue)
            Case "Lifetime Level5 In"
              LifetimeLevel5In = CLng(TheValue)
            Case "Lifetime Level5 Out"
              LifetimeLevel5Out = CLng(TheValue)
            Case "Times Played"
              TimesPlayed = CLng(TheValue) + 1
            Case "Handle Pulled"
              HandlePulled = CLng(TheValue)
            Case "User Total"
              TheTotal = CLng(TheValue)
            Case "User Style"
              FrameStyle = TheValue
            Case "User Sound"
              SoundIsOn = Boolean.Parse(TheValue)
            Case "User Odds"
              SlotDifficulty = CInt(TheValue)
            Case "User Options"
              OptionsVisible = Boolean.Parse(TheValue)
          End Select
        Loop
        FileClose(1)
      End If
    Catch ex As Exception
      ' Releases file number 1 so a later FileOpen on it can succeed. Fields read before the
      ' failing line keep their loaded values; the rest keep the defaults set above.
      FileClose(1)
      MsgBox("Unable to load preferences file.", , "Slot Machine Error!")
    End Try
  End Sub

End Module
