Partial Public Class frmPokerScramble
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load sets each seed to the negation of a fresh Rnd() value, which puts it in the range (-1,
    ''' 0].
    ''' </summary>
    Private dRnd1Seed As Double, dRnd2Seed As Double, dRnd3Seed As Double,
        dScoreforBonus As Double
    ''' <summary>
    ''' The overwrite and skip counts default to 3 and the time limit to intDefaultTimeLimit.
    ''' CheckForDefaultSettings compares all of them against these defaults.
    ''' </summary>
    Private intAllowedOverwrites As Integer, intCardSkipsAllowed As Integer,
        intPlayCount As Integer, intTimeLimit As Integer,
        intTipNumber As Integer
    ''' <summary>
    ''' The order of steps matters. The deck is created and the splash arrays are sized before
    ''' ShowSplashScreen uses them, and the options are read before the time bar and the
    ''' default-settings check. Any exception skips every remaining step and is written to the log;
    ''' the Catch puts the cursor back.
    ''' </summary>
    Private Sub frmPokerScramble_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            'Configure form
            Text = "Poker Scramble"
            Icon = My.Resources.Phydeaux
            ' The cursor goes back to Default only at the end of the Try block, after the optional
            ' warning dialog closes.
            Cursor = Cursors.WaitCursor
            oLogWriter.WriteLine("Opening " & Text & " dialog")
            oLogWriter.Flush()
            cmdPlay.Text = My.Resources.strPlayCMD
            cmdPause.Text = My.Resources.strPauseCMD
            cmdTakeScore.Text = My.Resources.strTakeScoreCMD
            cmdExit.Text = My.Resources.strExitCMD
            ' The second argument is the seed entry passed for an empty table. The label shows
            ' Score(0) grouped by thousands, for example 1234567 appears as 1,234,567.
            LoadHighScores("Poker Scramble", "ZalbeVan, 4/3/2016, 100")
            lblHighScore.Text = My.Resources.strHighScore & ": " & Format(HighScores.Score(0), "#,###,###")
            'Get playcount and reset to 1 if not defined
            intPlayCount = CInt(GetSetting("ZalbeVan's Game Suite",
                "Stats", "Poker Scramble Playcount", 1))
            'Initialize Deck
            GameDeck.CreateDeck(False)
            'Get Sounds On/Off
            mnuPlaySounds.Checked = CBool(GetSetting("ZalbeVan's Game Suite",
                "General", "Play Sounds", True))
            ' This global copy of the menu check is what the rest of the suite reads to decide
            ' whether to play sounds.
            g_bPlaySounds = mnuPlaySounds.Checked
            'Get window size
            Width = CInt(GetSetting("ZalbeVan's Game Suite",
                "Window Size", "Poker Scramble Width", 808))
            Height = CInt(GetSetting("ZalbeVan's Game Suite",
                "Window Size", "Poker Scramble Height", 604))
            'Specialized Options
            intTimeLimit = CInt(GetSetting("ZalbeVan's Game Suite",
                "Poker Scramble Options", "Time Limit", intDefaultTimeLimit))
            ' The registry key is spelled "Cards Skips Allowed". Any code that saves this option
            ' must use the same spelling, or its value will never be read back here.
            intCardSkipsAllowed = CInt(GetSetting("ZalbeVan's Game Suite",
                "Poker Scramble Options", "Cards Skips Allowed", 3))
            dScoreforBonus = CDbl(GetSetting("ZalbeVan's Game Suite",
                "Poker Scramble Options", "Score For Bonus",
                dDefaultBonusRoundScore))
            intAllowedOverwrites =
                CInt(GetSetting("ZalbeVan's Game Suite", "Poker Scramble Options",
                    "Overwrites Allowed", 3))
            'Initialize Time Bar
            TimerBar.Maximum = intTimeLimit
            g_bPlayingAGame = False
            bOpenedSavedGame = False
            bReplay = False
            dRnd1Seed = -Rnd()
            dRnd2Seed = -Rnd()
            dRnd3Seed = -Rnd()
            LoadUpCards()
            ' The tip index is restored here, and ShowSplashScreen both displays it and advances
            ' it.
            intTipNumber = CInt(GetSetting("ZalbeVan's Game Suite",
                "Poker Scramble Tips", "Tip Number", 1))
            picDecorative1.Image = My.Resources.PhydeauxWithOutCards
            statusMakeBonus.Text = My.Resources.strWelcomeTo &
                " Poker Scramble"
            statusCardTotald.Text = My.Resources.strVisitTheWebSiteFenreRix
            statusTimerInfo.Text = ""
            'Load Deck Setting
            Select Case g_intDeckType
                Case 10
                    mnuAstronaut.Checked = True
                Case 7
                    mnuBlueCheckers.Checked = True
                Case 12
                    mnuCar.Checked = True
                Case 1
                    mnuClouds.Checked = True
                Case 3
                    mnuFish.Checked = True
                Case 4
                    mnuFrog.Checked = True
                Case 11
                    mnuGoldenRod.Checked = True
                Case 6
                    mnuIsland.Checked = True
                Case 8
                    mnuMagenta.Checked = True
                Case 5
                    mnuRose.Checked = True
                Case 9
                    mnuSandDune.Checked = True
                Case 2
                    mnuTurquoise.Checked = True
            End Select
            lblZalbeVanPresents.Text = My.Resources.strZalbeVanGamesPresents
            lblPartOf.Text = My.Resources.strPartOf & " ZalbeVan's Game Suite " &
                My.Resources.strVersion & " 9.1"
            lblTimeRemaining.Text = My.Resources.strTime & ": 0"
            ' Registered users skip the limit. Otherwise the combined play count of all games
            ' decides: 60 still allows play, while 61 marks the trial expired and disables both
            ' Play controls.
            If g_bRegisteredUser Then          'no playcount limit
                lblGameName.Text = "Poker Scramble"
                mnuRegistration.Visible = False
            Else
                If GetPlayCountOfAllGames() > 60 Then  'we can't play this particular game
                    lblGameName.Text = "Poker Scramble - " & My.Resources.strExpired & " " &
                        My.Resources.strTrialEdition
                    lblPartOf.Text = My.Resources.strPleaseSeeRegistrationUnderHelpMenu
                    cmdPlay.Enabled = False
                    mnuPlay.Enabled = False
                Else
                    lblGameName.Text = "Poker Scramble - " & My.Resources.strTrialEdition
                End If
            End If
            lblGameTip.Text = My.Resources.strTip
            ' ReDim with an upper bound of LogoNumber (5) gives every array six slots, indexed 0
            ' to 5. ShowSplashScreen fills all six.
            With objSplashScreenObject
                .LogoNumber = 5
                ReDim .LogoLeft(.LogoNumber)
                ReDim .LogoMoveLeft(.LogoNumber)
                ReDim .LogoMoveUp(.LogoNumber)
                ReDim .LogoTop(.LogoNumber)
                ReDim .LogoXDiff(.LogoNumber)
                ReDim .LogoYDiff(.LogoNumber)
            End With
            ' This call must come after the deck is created and the arrays are sized, because it
            ' reads both.
            ShowSplashScreen(True)
            ' The warning appears only when some option differs from its default and the saved
            ' warning flag is still True. Ticking chkDoNotShow stores False, so later loads skip
            ' the dialog.
            If Not CheckForDefaultSettings() Then
                If CBool(GetSetting("ZalbeVan's Game Suite",
                        "Poker Scramble Warnings", "Custom Scoring On", True)) Then
                    Dim objFrmCustomizedOPtions As New frmCustomizedOptions
                    objFrmCustomizedOPtions.lbInfo.Text =
                        My.Resources.strWarningCustomOptions
                    ' ShowDialog is modal, so Load pauses here until the user closes the warning.
                    objFrmCustomizedOPtions.ShowDialog()
                    If objFrmCustomizedOPtions.chkDoNotShow.Checked Then _
                        SaveSetting("ZalbeVan's Game Suite",
                            "Poker Scramble Warnings", "Custom Scoring On", False)
                    objFrmCustomizedOPtions.Dispose()
                End If
            End If
            Cursor = Cursors.Default
        Catch ex As Exception
            oLogWriter.WriteLine("Error in frmPokerScramble_Load: " & ex.Message)
            oLogWriter.Flush()
            Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' With Show True, this picks random start positions, directions, step sizes and card faces,
    ''' then reveals everything. With Show False, it only hides the controls and stops the timer. In
    ''' both cases it sets the tip text, but it advances the tip index only when showing.
    ''' </summary>
    Private Sub ShowSplashScreen(Show As Boolean)
        Try
            If Show Then
                With objSplashScreenObject
                    For Index As Integer = 0 To .LogoNumber
                        ' The start position falls inside the area the cards may bounce in: left
                        ' of the Play button with a 30-pixel margin, and from 30 pixels below
                        ' lblPartOf down to 90 pixels above the form's bottom edge.
                        .LogoLeft(Index) = CInt(GetRandomNumber(30,
                            cmdPlay.Left - 30 - picSplashScreen1.Width, 0))
                        .LogoTop(Index) = CInt(GetRandomNumber(lblPartOf.Top + lblPartOf.Height + 30,
                                Height - picSplashScreen1.Height - 90, 0))
                        ' Int(2 * Rnd()) is 0 or 1 with equal chance, so each direction flag is
                        ' True about half the time.
                        .LogoMoveLeft(Index) = CBool(Int(2 * Rnd()) = 0)
                        .LogoMoveUp(Index) = CBool(Int(2 * Rnd()) = 0)
                        ' Int(10 * Rnd()) gives 0 to 9, so each step is 1 to 10 pixels per move.
                        .LogoXDiff(Index) = CInt(Int(10 * Rnd()) + 1)
                        .LogoYDiff(Index) = CInt(Int(10 * Rnd()) + 1)
                    Next
                End With
                ' Card keys are a rank number, a space and a suit letter, for example "12 S". The
                ' fifth card repeats the H suit of the first.
                picSplashScreen1.Image = GameDeck.GetACardImage(CStr(GetRandomNumber(1, 13, 0)) & " H")
                picSplashScreen2.Image = GameDeck.GetACardImage(CStr(GetRandomNumber(1, 13, 0)) & " S")
                picSplashScreen3.Image = GameDeck.GetACardImage(CStr(GetRandomNumber(1, 13, 0)) & " C")
                picSplashScreen4.Image = GameDeck.GetACardImage(CStr(GetRandomNumber(1, 13, 0)) & " D")
                picSplashScreen5.Image = GameDeck.GetACardImage(CStr(GetRandomNumber(1, 13, 0)) & " H")
            End If
            tmrLogoTimer.Enabled = Show
            picSplashScreen1.Visible = Show
            picSplashScreen2.Visible = Show
            picSplashScreen3.Visible = Show
            picSplashScreen4.Visible = Show
            picSplashScreen5.Visible = Show
            lblZalbeVanPresents.Visible = Show
            lblGameName.Visible = Show
            lblPartOf.Visible = Show
            lblGameTip.Visible = Show
            lblTip.Visible = Show
            ' The tips cycle. When 17 is shown, the index becomes 18. The next show falls to Case
            ' Else, which displays the scoring tip and sets the index to 0, and the increment then
            ' makes it 1. If a hide call reaches Case Else, the index is left at 0, so the next
            ' show lands in Case Else again.
            Select Case intTipNumber
                Case 1
                    lblTip.Text = "Poker Scramble uses a standard 52 card deck"
                Case 2
                    lblTip.Text = "Visit the High Score Web Site to gauge your skill against others"
                Case 3
                    lblTip.Text = "A day without sunshine is night"
                Case 4
                    lblTip.Text = "Compete with your friends by using the Replay option"
                Case 5
                    lblTip.Text = "Choose 'Save' from the 'Game' menu to save the current game"
                Case 6
                    lblTip.Text = "When you play a card it is used in both a vertical and horizontal poker hand"
                Case 7
                    lblTip.Text = "Open saved games by choosing the 'Open' command from the 'Game' menu"
                Case 8
                    lblTip.Text = "Only scores achieved with default settings may be published to the web"
                Case 9
                    lblTip.Text = "You can submit your score to be published on the web site"
                Case 10
                    lblTip.Text = "Updates to the Game Suite are free to registered users"
                Case 11
                    lblTip.Text = "Select 'Rules' from the 'Help' menu for details on scoring"
                Case 12
                    lblTip.Text = "Wealth is not his that has it, but his who enjoys it"
                Case 13
                    lblTip.Text = "You have a limited number of card over-writes in each round"
                Case 14
                    lblTip.Text = "You can turn sounds on or off from the 'Options' menu"
                Case 15
                    lblTip.Text = "You can choose different deck designs from the 'Options' menu"
                Case 16
                    lblTip.Text = "You can replay the last game by choosing the 'Replay' button"
                Case 17
                    lblTip.Text = "You can sort the High Score table by any one of the column headers"
                Case Else
                    lblTip.Text = "You can modify the way the game is scored from the 'Options' menu"
                    intTipNumber = 0
            End Select
            If Show Then intTipNumber += 1
        Catch ex As Exception
            oLogWriter.WriteLine("Error in ShowSplashScreen: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when all four options equal their defaults: 3 overwrites, 3 skips,
    ''' intDefaultTimeLimit and dDefaultBonusRoundScore. The preset return value is True, so a
    ''' logged exception also yields True.
    ''' </summary>
    Private Function CheckForDefaultSettings() As Boolean
        CheckForDefaultSettings = True
        Try
            If intAllowedOverwrites <> 3 Then Return False
            If intCardSkipsAllowed <> 3 Then Return False
            If intTimeLimit <> intDefaultTimeLimit Then Return False
            If dScoreforBonus <> dDefaultBonusRoundScore Then
                Return False
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in CheckForDefaultSettings: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Function
    ''' <summary>
    ''' Moves splash card intObjectCounter by one step in each axis, then flips a direction once its
    ''' bound is crossed. The index must lie between 0 and LogoNumber, otherwise the array access
    ''' throws and the error is only logged.
    ''' </summary>
    Private Sub MoveSplashScreenObject(ByRef ObjectToMove As PictureBox,
        intObjectCounter As Integer)
        Try
            With objSplashScreenObject
                If .LogoMoveUp(intObjectCounter) Then
                    ' The stored position moves by one step, but the control is placed one more
                    ' step beyond it. For example, a stored Top of 200 with step 4 moving up
                    ' becomes 196, and the control's Top becomes 192.
                    .LogoTop(intObjectCounter) -= .LogoYDiff(intObjectCounter)
                    ObjectToMove.Top = .LogoTop(intObjectCounter) -
                        .LogoYDiff(intObjectCounter)
                Else
                    .LogoTop(intObjectCounter) += .LogoYDiff(intObjectCounter)
                    ObjectToMove.Top = .LogoTop(intObjectCounter) +
                        .LogoYDiff(intObjectCounter)
                End If
                If .LogoMoveLeft(intObjectCounter) Then
                    .LogoLeft(intObjectCounter) -= .LogoXDiff(intObjectCounter)
                    ObjectToMove.Left = .LogoLeft(intObjectCounter) -
                        .LogoXDiff(intObjectCounter)
                Else
                    .LogoLeft(intObjectCounter) += .LogoXDiff(intObjectCounter)
                    ObjectToMove.Left = .LogoLeft(intObjectCounter) +
                        .LogoXDiff(intObjectCounter)
                End If
                ' The direction flips only after a bound has been reached or passed, so a card can
                ' overshoot a bound by up to its step before it turns back.
                If .LogoLeft(intObjectCounter) <= 30 Then
                    .LogoMoveLeft(intObjectCounter) = False
                ElseIf .LogoLeft(intObjectCounter) >
                    cmdPlay.Left - 30 - picSplashScreen1.Width Then
                    .LogoMoveLeft(intObjectCounter) = True
                End If
                If .LogoTop(intObjectCounter) <=
                    lblPartOf.Top + lblPartOf.Height + 30 Then
                    .LogoMoveUp(intObjectCounter) = False
                ' The bottom bound is 120 pixels above the form's bottom edge, while start
                ' positions may reach 90 pixels above it. A card that starts in that 30-pixel band
                ' turns upward on its first move.
                ElseIf .LogoTop(intObjectCounter) >=
                    Height - picSplashScreen1.Height - 120 Then
                    .LogoMoveUp(intObjectCounter) = True
                End If
            End With
        Catch ex As Exception
            oLogWriter.WriteLine("Error in MoveSplashScreenObject: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' Unchecks all thirteen deck items, including mnuTurquoise, leaving none checked so a caller
    ''' can then check a single design.
    ''' </summary>
    Private Sub ClearDeckMenuChecks()
        Try
            mnuAstronaut.Checked = False
            mnuBlueCheckers.Checked = False
            mnuCar.Checked = False
            mnuClouds.Checked = False
            mnuFish.Checked = False
            mnuFrog.Checked = False
            mnuGoldenRod.Checked = False
            mnuIsland.Checked = False
            mnuMagenta.Checked = False
            mnuRose.Checked = False
            mnuSandDune.Checked = False
            mnuDeck.Checked = False
            mnuTurquoise.Checked = False
        Catch ex As Exception
            oLogWriter.WriteLine("Error in ClearDeckMenuChecks: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' Hides the whole play field and UpCard1. Unlike the other methods, this one has no Try block,
    ''' so any exception goes to the caller.
    ''' </summary>
    Private Sub HideFieldCards()
        FieldCard1.Visible = False
        FieldCard2.Visible = False
        FieldCard3.Visible = False
        FieldCard4.Visible = False
        FieldCard5.Visible = False
        FieldCard6.Visible = False
        FieldCard7.Visible = False
        FieldCard8.Visible = False
        FieldCard9.Visible = False
        FieldCard10.Visible = False
        FieldCard11.Visible = False
        FieldCard12.Visible = False
        FieldCard13.Visible = False
        FieldCard14.Visible = False
        FieldCard15.Visible = False
        FieldCard16.Visible = False
        FieldCard17.Visible = False
        FieldCard18.Visible = False
        FieldCard19.Visible = False
        FieldCard20.Visible = False
        FieldCard21.Visible = False
        FieldCard22.Visible = False
        FieldCard23.Visible = False
        FieldCard24.Visible = False
        FieldCard25.Visible = False
        UpCard1.Visible = False
    End Sub
End Class
