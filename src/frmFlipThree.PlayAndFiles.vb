Imports CybeRix.Functions_Library.MyAPI
Imports CybeRix.ConstantsAndObjects
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Drawing2D
Partial Public Class frmFlipThree
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows one face-down deck picture per card still left in the deck, based on
    ''' GameDeck.CurrentCard.CardNumber. Deck1 shows when the number is below 52, and each later
    ''' picture needs a number one lower, so 52 minus CardNumber pictures appear. For example,
    ''' CardNumber 40 passes every check down to Deck12 (40 &lt; 41) and fails at Deck13 (40 &lt;
    ''' 40), so 12 pictures show. Pictures are only ever switched on here and never hidden, so any
    ''' picture already visible stays visible.
    ''' </summary>
    Private Sub ShowPartialDeckCards()
        ' Routine to show the correct number of remaining cards in the deck.  Used when game is initially setup
        ' or if a saved game is restored
        Try
            If GameDeck.CurrentCard.CardNumber < 52 Then Deck1.Visible = True
            If GameDeck.CurrentCard.CardNumber < 51 Then Deck2.Visible = True
            If GameDeck.CurrentCard.CardNumber < 50 Then Deck3.Visible = True
            If GameDeck.CurrentCard.CardNumber < 49 Then Deck4.Visible = True
            If GameDeck.CurrentCard.CardNumber < 48 Then Deck5.Visible = True
            If GameDeck.CurrentCard.CardNumber < 47 Then Deck6.Visible = True
            If GameDeck.CurrentCard.CardNumber < 46 Then Deck7.Visible = True
            If GameDeck.CurrentCard.CardNumber < 45 Then Deck8.Visible = True
            If GameDeck.CurrentCard.CardNumber < 44 Then Deck9.Visible = True
            If GameDeck.CurrentCard.CardNumber < 43 Then Deck10.Visible = True
            If GameDeck.CurrentCard.CardNumber < 42 Then Deck11.Visible = True
            If GameDeck.CurrentCard.CardNumber < 41 Then Deck12.Visible = True
            If GameDeck.CurrentCard.CardNumber < 40 Then Deck13.Visible = True
            If GameDeck.CurrentCard.CardNumber < 39 Then Deck14.Visible = True
            If GameDeck.CurrentCard.CardNumber < 38 Then Deck15.Visible = True
            If GameDeck.CurrentCard.CardNumber < 37 Then Deck16.Visible = True
            If GameDeck.CurrentCard.CardNumber < 36 Then Deck17.Visible = True
            If GameDeck.CurrentCard.CardNumber < 35 Then Deck18.Visible = True
            If GameDeck.CurrentCard.CardNumber < 34 Then Deck19.Visible = True
            If GameDeck.CurrentCard.CardNumber < 33 Then Deck20.Visible = True
            If GameDeck.CurrentCard.CardNumber < 32 Then Deck21.Visible = True
            If GameDeck.CurrentCard.CardNumber < 31 Then Deck22.Visible = True
            If GameDeck.CurrentCard.CardNumber < 30 Then Deck23.Visible = True
            If GameDeck.CurrentCard.CardNumber < 29 Then Deck24.Visible = True
            If GameDeck.CurrentCard.CardNumber < 28 Then Deck25.Visible = True
            If GameDeck.CurrentCard.CardNumber < 27 Then Deck26.Visible = True
            If GameDeck.CurrentCard.CardNumber < 26 Then Deck27.Visible = True
            If GameDeck.CurrentCard.CardNumber < 25 Then Deck28.Visible = True
            If GameDeck.CurrentCard.CardNumber < 24 Then Deck29.Visible = True
            If GameDeck.CurrentCard.CardNumber < 23 Then Deck30.Visible = True
            If GameDeck.CurrentCard.CardNumber < 22 Then Deck31.Visible = True
            If GameDeck.CurrentCard.CardNumber < 21 Then Deck32.Visible = True
            If GameDeck.CurrentCard.CardNumber < 20 Then Deck33.Visible = True
            If GameDeck.CurrentCard.CardNumber < 19 Then Deck34.Visible = True
            If GameDeck.CurrentCard.CardNumber < 18 Then Deck35.Visible = True
            If GameDeck.CurrentCard.CardNumber < 17 Then Deck36.Visible = True
            If GameDeck.CurrentCard.CardNumber < 16 Then Deck37.Visible = True
            If GameDeck.CurrentCard.CardNumber < 15 Then Deck38.Visible = True
            If GameDeck.CurrentCard.CardNumber < 14 Then Deck39.Visible = True
            If GameDeck.CurrentCard.CardNumber < 13 Then Deck40.Visible = True
            If GameDeck.CurrentCard.CardNumber < 12 Then Deck41.Visible = True
            If GameDeck.CurrentCard.CardNumber < 11 Then Deck42.Visible = True
            If GameDeck.CurrentCard.CardNumber < 10 Then Deck43.Visible = True
            If GameDeck.CurrentCard.CardNumber < 9 Then Deck44.Visible = True
            If GameDeck.CurrentCard.CardNumber < 8 Then Deck45.Visible = True
            If GameDeck.CurrentCard.CardNumber < 7 Then Deck46.Visible = True
            If GameDeck.CurrentCard.CardNumber < 6 Then Deck47.Visible = True
            If GameDeck.CurrentCard.CardNumber < 5 Then Deck48.Visible = True
            If GameDeck.CurrentCard.CardNumber < 4 Then Deck49.Visible = True
            If GameDeck.CurrentCard.CardNumber < 3 Then Deck50.Visible = True
            If GameDeck.CurrentCard.CardNumber < 2 Then Deck51.Visible = True
            ' CardNumber 0 reaches this last check and makes all 52 pictures visible.
            If GameDeck.CurrentCard.CardNumber < 1 Then Deck52.Visible = True
        Catch ex As Exception
            ' Any error is logged and swallowed, so the pictures set before the failure stay shown
            ' and the caller carries on.
            oLogWriter.WriteLine("Error in ShowPartialDeckCards: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' Loads the three shuffle seeds of a saved game into dRnd1Seed, dRnd2Seed and dRnd3Seed and
    ''' sets bOpenedSavedGame. It does not start a game. cmdPlay_Click, PlayGame and TakeScore then
    ''' reuse these seeds instead of drawing new ones, so the same deals come back round by round.
    ''' </summary>
    Private Sub mnuOpenFile_Click(sender As Object, e As System.EventArgs) Handles mnuOpenFile.Click
        ' Routine to read a saved game from disk
        Dim myPath As String
        Dim inString As String = ""

        Try
            Dim myStream As IO.StreamReader

            '   Create the save directory if it isn't there already
            myPath = g_strAppPath & "Saved Games"
            ' Dir returns an empty string when the folder is missing, so the folder is created
            ' first and the dialog always opens in a real directory.
            If Dir(myPath, FileAttribute.Directory) = "" Then IO.Directory.CreateDirectory(myPath)

            ' FileName is cleared so that a dialog closed without a choice leaves it empty, and
            ' the check below then skips loading.
            dlgOpenFile.FileName = ""
            dlgOpenFile.Filter = "Flip Three Games (*.fp3)|*.fp3"
            dlgOpenFile.FilterIndex = 1
            dlgOpenFile.Title = My.Resources.strOpenSavedGame
            dlgOpenFile.InitialDirectory = myPath
            dlgOpenFile.Multiselect = False

            If dlgOpenFile.ShowDialog <> DialogResult.None And dlgOpenFile.FileName <> "" Then
                ' The whole file is read as one string and split on its first two commas. For
                ' example, "-0.5,-0.25,-0.75" gives dRnd1Seed -0.5, leaves "-0.25,-0.75", then
                ' gives dRnd2Seed -0.25. The rest, together with the line break written on save,
                ' goes to dRnd3Seed, the parse ignoring the trailing whitespace. With no comma, InStr returns 0
                ' and Left gets a length of -1, which throws. That error is caught and logged, and
                ' bOpenedSavedGame keeps its old value.
                myStream = New IO.StreamReader(dlgOpenFile.FileName)
                inString = myStream.ReadToEnd
                myStream.Close()
                dlgOpenFile.Dispose()
                'Parse the incoming String into the random seeds
                '   Get the first Random seed value from the String
                dRnd1Seed = Double.Parse(VB.Left(inString, InStr(inString, ",") - 1), Globalization.CultureInfo.InvariantCulture)
                '   Shave off the used portion of the in String
                inString = Mid(inString, InStr(inString, ",") + 1)
                '   Get the next Random seed value from the String
                dRnd2Seed = Double.Parse(VB.Left(inString, InStr(inString, ",") - 1), Globalization.CultureInfo.InvariantCulture)
                '   Shave off the used portion of the in String
                inString = Mid(inString, InStr(inString, ",") + 1)
                '   Get the last Random seed value from the String
                dRnd3Seed = Double.Parse(inString, Globalization.CultureInfo.InvariantCulture)

                ' This flag stays set until TakeScore ends the game. Until then every round start
                ' takes its seed from the loaded values.
                bOpenedSavedGame = True
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuOpenFile_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' The Exit menu item and the Exit button share this handler and simply close the form.
    ''' </summary>
    Private Sub cmdExit_Click(sender As System.Object, e As System.EventArgs) Handles mnuExit.Click, cmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes the current three seeds to disk as one comma-separated line, the same format
    ''' mnuOpenFile_Click parses. Seeds are only drawn when a round starts. If the bonus round was
    ''' never reached, dRnd3Seed still holds whatever value it had before, and that value is saved.
    ''' </summary>
    Private Sub mnuSaveFile_Click(sender As Object, e As System.EventArgs) Handles mnuSaveFile.Click
        ' Routine to save a game to disk
        Try
            Dim myPath As String
            Dim myStream As IO.StreamWriter

            '   Create the save directory if it isn't there already
            myPath = g_strAppPath & "Saved Games"
            If Dir(myPath, FileAttribute.Directory) = "" Then IO.Directory.CreateDirectory(myPath)

            dlgSaveFile.Filter = "Flip Three Games (*.fp3)|*.fp3"
            dlgSaveFile.FilterIndex = 1
            dlgSaveFile.Title = My.Resources.strSaveGame
            dlgSaveFile.InitialDirectory = myPath
            dlgSaveFile.FileName = ""
            ' The dialog result is not checked here. Whether anything is written depends only on
            ' FileName.
            dlgSaveFile.ShowDialog()

            ' Commit the game to disk
            If dlgSaveFile.FileName <> "" Then
                myPath = dlgSaveFile.FileName
                ' False overwrites an existing file rather than appending to it, so each file
                ' holds exactly one seed line.
                myStream = New IO.StreamWriter(myPath, False)
                myStream.WriteLine(dRnd1Seed.ToString(Globalization.CultureInfo.InvariantCulture) & "," & dRnd2Seed.ToString(Globalization.CultureInfo.InvariantCulture) & "," & dRnd3Seed.ToString(Globalization.CultureInfo.InvariantCulture))
                myStream.Flush()
                myStream.Close()
            End If

            ' The dialog is disposed whether or not a file was written.
            dlgSaveFile.Dispose()
        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuSaveFile_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' The Play button doubles as the end-game control. Its caption decides whether a press starts
    ''' a game or goes to EndGame.
    ''' </summary>
    Private Sub cmdPlay_Click(sender As System.Object, e As System.EventArgs) Handles mnuPlay.Click, cmdPlay.Click
        ' Routine to play the game
        Try
            If cmdPlay.Text = My.Resources.strPlayCMD Then
                ' If this is not a replay and we haven't open a saved game, seed the RND with a public seed.
                If bReplay = True Or bOpenedSavedGame = True Then
                    ' Rnd with a negative argument reseeds the generator from that value, so every
                    ' later Rnd() call, and so the shuffle, repeats for the same seed.
                    Rnd(dRnd1Seed)
                Else
                    ' -Rnd() gives a value in the range 0 down to just above -1. That suits the
                    ' negative seeding form above and is kept in dRnd1Seed so the game can be
                    ' saved or replayed.
                    dRnd1Seed = -Rnd()
                    Rnd(dRnd1Seed)
                End If
                ' For a fresh game, PlayGame draws and stores another seed, overwriting the one
                ' just made. The value kept for saving is therefore PlayGame's. On a replay or
                ' loaded game, both places seed with the same dRnd1Seed.
                PlayGame(sender, e)
            Else
                ' User wants to end the game... Ask if they really want to end the game
                EndGame(sender, e)
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in cmdPlay_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' Starts round 1 of a new game. It hides the splash screen, seeds the generator, sets the
    ''' playing flag and round counter, and builds and shuffles a new deck. It then zeroes the
    ''' score, prepares the round and deals. The seeding must come before ShuffleDeck for a saved or
    ''' replayed game to repeat its deal.
    ''' </summary>
    Private Sub PlayGame(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' (re) Initialize variables
            ' If this is not a replay, seed the RND with a public seed.

            mnuGameOptions.Enabled = False
            ' The splash screen is hidden and the form repainted before the deck work, so the
            ' board is already showing while cards are dealt.
            ShowSplashScreen(False)
            Me.Refresh()

            ' A replay or loaded game reuses the stored round-1 seed; otherwise a new one is drawn
            ' and stored.
            If bReplay = True Or bOpenedSavedGame = True Then
                Rnd(Me.dRnd1Seed)
            Else
                dRnd1Seed = -Rnd()
                Rnd(dRnd1Seed)
            End If
            ' Set Playing a Game flag
            g_bPlayingAGame = True
            ' Indicate nothing scored yet
            lblScore.Text = My.Resources.strScore & ": 0"
            ' Start at zero points for a new game (sure, I could separate the rounds from the games but what the heck)
            intRound = 1
            Me.Refresh()
            GameDeck.CreateDeck(False)
            GameDeck.ShuffleDeck(0)
            ' The score is zeroed only here. Later rounds keep adding to it, so the bonus check in
            ' TakeScore sees the total across rounds.
            Me.dScore = 0
            ' Start off the game with Round 1 stuff
            InitializeRound()
            ' Display score required for bonus round for this game
            statusMakeBonus.Text = My.Resources.strMakeXForBonus1 & " " & Format(dScoreforBonus, "#,###,###") & " " & My.Resources.strMakeXForBonus2
            ' Play the first round
            Deal()
        Catch ex As Exception
            oLogWriter.WriteLine("Error in PlayGame: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Places a card in each of the 52 deck pictures, turns the first card face up on UpCard1 and
    ''' starts the game clock. PlayGame and each later round start call it after shuffling.
    ''' </summary>
    Private Sub Deal()
        Try
            Cursor = Cursors.WaitCursor

            ' The deal sound is played once for the whole run of DealACard calls rather than once
            ' per card.
            If g_bPlaySounds Then sndPlaySound(Aud_Deal, 1)
            ' Deal out cards to the Upcards (Shuffle is enabled!)
            DealACard(Deck1)
            DealACard(Deck2)
            DealACard(Deck3)
            DealACard(Deck4)
            DealACard(Deck5)
            DealACard(Deck6)
            DealACard(Deck7)
            DealACard(Deck8)
            DealACard(Deck9)
            DealACard(Deck10)
            DealACard(Deck11)
            DealACard(Deck12)
            DealACard(Deck13)
            DealACard(Deck14)
            DealACard(Deck15)
            DealACard(Deck16)
            DealACard(Deck17)
            DealACard(Deck18)
            DealACard(Deck19)
            DealACard(Deck20)
            DealACard(Deck21)
            DealACard(Deck22)
            DealACard(Deck23)
            DealACard(Deck24)
            DealACard(Deck25)
            DealACard(Deck26)
            DealACard(Deck27)
            DealACard(Deck28)
            DealACard(Deck29)
            DealACard(Deck30)
            DealACard(Deck31)
            DealACard(Deck32)
            DealACard(Deck33)
            DealACard(Deck34)
            DealACard(Deck35)
            DealACard(Deck36)
            DealACard(Deck37)
            DealACard(Deck38)
            DealACard(Deck39)
            DealACard(Deck40)
            DealACard(Deck41)
            DealACard(Deck42)
            DealACard(Deck43)
            DealACard(Deck44)
            DealACard(Deck45)
            DealACard(Deck46)
            DealACard(Deck47)
            DealACard(Deck48)
            DealACard(Deck49)
            DealACard(Deck50)
            DealACard(Deck51)
            DealACard(Deck52)
            If g_bPlaySounds Then sndPlaySound(Aud_DealOne, 1)
            ' After the flip, GameDeck.CurrentCard is the card just turned over. Its image and
            ' value are copied onto UpCard1, and TakeScore later reads the Tag to test for deck
            ' completion.
            FlipACard(Deck0, Deck1, GameDeck, False)
            UpCard1.Image = GameDeck.CurrentCard.CardImage
            UpCard1.Tag = GameDeck.CurrentCard.CardValue
            ' One deck picture is hidden to match the card moved onto UpCard1.
            Deck52.Visible = False
            UpCard1.Visible = True
            UpCard1.Refresh()
            ' The clock starts only after every card is dealt, so dealing time is not charged to
            ' the player.
            tmrGameTimer.Enabled = True
            Cursor = Cursors.Default
        Catch ex As Exception
            ' The cursor is reset here too, so a failed deal does not leave the wait cursor
            ' showing.
            Cursor = Cursors.Default
            oLogWriter.WriteLine("Error in Deal: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Each tick advances the game clock and updates the countdown display, and calls TakeScore
    ''' when time runs out. Remaining time is intTimeLimit minus TimerBar.Value.
    ''' </summary>
    Private Sub tmrGameTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrGameTimer.Tick
        Try
            ' Static keeps the counter across ticks and games on this form. The bar moves only on
            ' even counts, so it advances once every two ticks while the colour below can change
            ' every tick.
            Static intCheck As Integer = 1
            If intCheck Mod 2 = 0 Then
                TimerBar.Value += 1
            End If
            intCheck += 1

            ' With intTimeLimit 120 and TimerBar.Value 100, the label reads 20 and the yellow
            ' branch is taken.
            lblTimeRemaining.Text = My.Resources.strTime & ": " & Int(intTimeLimit - TimerBar.Value).ToString
            Select Case intTimeLimit - TimerBar.Value
                ' Below 15 seconds the label swaps between red and white on each tick, making it
                ' blink. The tick sound plays only on the switch to red, and only while time
                ' remains.
                Case Is < 15
                    If lblTimeRemaining.ForeColor = Color.Red Then
                        lblTimeRemaining.ForeColor = Color.White
                    Else
                        lblTimeRemaining.ForeColor = Color.Red
                        If intTimeLimit - TimerBar.Value > 0 Then
                            If g_bPlaySounds Then
                                sndPlaySound(Aud_Tick, 1)
                            End If
                        End If
                    End If
                    statusTimerInfo.Text = My.Resources.strTimeisJustAboutGone
                Case 14
                    lblTimeRemaining.ForeColor = Color.Red
                    If g_bPlaySounds Then sndPlaySound(Aud_Tick, 1)
                ' From 15 to 30 seconds the label is yellow with a warning. Above 30 it is lime.
                Case Is <= 30
                    lblTimeRemaining.ForeColor = Color.Yellow
                    statusTimerInfo.Text = My.Resources.strBetterHurry
                Case Else
                    lblTimeRemaining.ForeColor = Color.Lime
            End Select
            ' Exactly zero left ends the round. TakeScore disables this timer first, so it is not
            ' entered again.
            If intTimeLimit - TimerBar.Value = 0 Then
                lblTimeRemaining.Text = My.Resources.strTime & ": 0"
                lblTimeRemaining.Refresh()
                TakeScore()
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in tmrGameTimer_Tick: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' Ends the current round, either when the clock hits zero or when called before then. It stops
    ''' the timers and clears leftover cards off the board. It adds the time and deck-completion
    ''' bonuses, then chooses round 2, the bonus round or game over. Each outcome either calls Deal
    ''' again or resets the form to its idle state.
    ''' </summary>
    Private Sub TakeScore()
        Try
            tmrGameTimer.Enabled = False
            Cursor = Cursors.WaitCursor
            tmrStartBlinkTimer.Enabled = False
            tmrEndBlinkTimer.Enabled = False
            picDecorative1.Image = My.Resources.PhydeauxEyesRight
            picDecorative1.Refresh()
            DeselectUpCards()
            ' First of all... scoring...  Check to see if they quit because of time.
            If TimerBar.Value = intTimeLimit Then
                tmrStartBlinkTimer.Enabled = False
                picDecorative1.Image = My.Resources.PhydeauxFrown

                picDecorative1.Refresh()
                lblMessage.Text = My.Resources.strTimesUp
                lblMessage.Visible = True
                lblMessage.Refresh()
                statusTimerInfo.Text = My.Resources.strTimeHasExpired
                If g_bPlaySounds Then
                    sndPlaySound(Aud_RoundOver, 1)
                End If
                picDecorative1.Image = My.Resources.PhydeauxWithOutCards

                picDecorative1.Refresh()
                tmrStartBlinkTimer.Enabled = True
                ' The pause holds the time-out message on screen before the board is cleared.
                Sleep(2000)
            End If
            ' Pocket all of the cards.
            If CheckForOrphanedCards(Pile1, True) Then Sleep(350)
            ' Leftovers are cleared from the piles first, then from the c row, b row and a row of
            ' each column. After each c or b card is removed, the card one row below is repainted
            ' so it shows at once.
            If CheckForOrphanedCards(Pile2, True) Then Sleep(350)
            If CheckForOrphanedCards(Pile3, True) Then Sleep(350)
            If CheckForOrphanedCards(UpCard1c, False) Then
                UpCard1b.Refresh()
                Sleep(350)
            End If
            If CheckForOrphanedCards(UpCard2c, False) Then
                UpCard2b.Refresh()
                Sleep(350)
            End If
            If CheckForOrphanedCards(UpCard3c, False) Then
                UpCard3b.Refresh()
                Sleep(350)
            End If
            If CheckForOrphanedCards(UpCard4c, False) Then
                UpCard4b.Refresh()
                Sleep(350)
            End If
            If CheckForOrphanedCards(UpCard1b, False) Then
                UpCard1a.Refresh()
                Sleep(350)
            End If
            If CheckForOrphanedCards(UpCard2b, False) Then
                UpCard2a.Refresh()
                Sleep(350)
            End If
            If CheckForOrphanedCards(UpCard3b, False) Then
                UpCard3a.Refresh()
                Sleep(350)
            End If
            If CheckForOrphanedCards(UpCard4b, False) Then
                UpCard4a.Refresh()
                Sleep(350)
            End If


            If CheckForOrphanedCards(UpCard1a, True) Then Sleep(350)
            If CheckForOrphanedCards(UpCard2a, True) Then Sleep(350)
            If CheckForOrphanedCards(UpCard3a, True) Then Sleep(350)
            If CheckForOrphanedCards(UpCard4a, True) Then Sleep(350)

            'Check for perfect game
            If TimerBar.Value <> TimerBar.Maximum Then
                ' The time bonus is the seconds left times intTimeRemainingPoints. For example, 30
                ' seconds at 100 points adds 3,000. It is skipped when the bar has reached its
                ' Maximum.
                Me.dScore = Me.dScore + ((intTimeLimit - TimerBar.Value) * intTimeRemainingPoints)
                lblMessage.Text = My.Resources.strTimeBonus & ": " & vbNewLine & Format((intTimeLimit - TimerBar.Value) * intTimeRemainingPoints, "#,###,###")
                lblMessage.Visible = True
                lblMessage.Refresh()
                lblScore.Text = My.Resources.strCurrentScore & ": " & Format(dScore, "###,###,###")
                lblScore.Refresh()
                If g_bPlaySounds Then
                    sndPlaySound(Aud_Tone, 1)
                End If
                Sleep(2000)
            End If
            ' An empty Tag on UpCard1 counts as the deck having been played through and earns the
            ' flat dDeckCompletionPoints bonus.
            If UpCard1.Tag = "" Then
                Me.dScore = Me.dScore + dDeckCompletionPoints
                lblMessage.Text = My.Resources.strDeckCompletionBonus & ": " & vbNewLine & Format(dDeckCompletionPoints, "#,###,###")
                lblMessage.Visible = True
                lblMessage.Refresh()
                lblScore.Text = My.Resources.strCurrentScore & ": " & Format(dScore, "###,###,###")
                lblScore.Refresh()
                If g_bPlaySounds Then
                    sndPlaySound(Aud_Applause, 1)
                End If
                Sleep(2000)
            End If
            ' The blink timer is switched back on here, after the scoring pauses.
            tmrStartBlinkTimer.Enabled = True
            tmrEndBlinkTimer.Enabled = False
            picDecorative1.Image = My.Resources.PhydeauxWithOutCards
            picDecorative1.Refresh()
            ' If we are beginning Round 2, do some more initialization
            intRound += 1
            ' The round counter has just been incremented, so 2 means round 1 has ended. Round 2
            ' always follows, whatever the score.
            If intRound = 2 Then
                ' Start of a New round. Show the animated Splashscreen and show a message for starting a new round.  
                Dim oNextRound As New frmNextRound
                lblMessage.Text = My.Resources.strPrepareforRound2

                lblMessage.Refresh()
                oNextRound.GameName = "Flip Three"
                oNextRound.ButtonText = My.Resources.strLetsPlayCMD
                oNextRound.Message = My.Resources.strPrepareforRound2
                oNextRound.ShowDialog()

                Me.Refresh()
                ' Round 2 seeds from dRnd2Seed the same way round 1 used dRnd1Seed, so loaded and
                ' replayed games repeat this deal as well.
                If Me.bReplay = True Or bOpenedSavedGame = True Then
                    Rnd(Me.dRnd2Seed)
                Else
                    dRnd2Seed = -Rnd()
                    Rnd(dRnd2Seed)
                End If
                ' No CreateDeck here: the existing deck is reshuffled after the new seed is set.
                InitializeRound()
                GameDeck.ShuffleDeck(0)
                Deal()
            ElseIf dScore >= dScoreforBonus And intRound = 3 Then
                ' The bonus round is entered only after round 2 (counter 3) with a total at least
                ' dScoreforBonus. For example, a target of 50,000 and a score of 52,000 qualify.
                ' After the bonus round the counter becomes 4, so the game ends next time.
                Dim oNextRound As New frmNextRound
                lblMessage.Text = My.Resources.strPrepareforBonusRound
                lblMessage.Refresh()
                oNextRound.GameName = "Flip Three"
                oNextRound.ButtonText = My.Resources.strLetsPlayCMD
                oNextRound.Message = My.Resources.strPrepareforBonusRound
                oNextRound.ShowDialog()

                If Me.bReplay = True Or bOpenedSavedGame = True Then
                    Rnd(Me.dRnd3Seed)
                Else
                    dRnd3Seed = -Rnd()
                    Rnd(dRnd3Seed)
                End If
                InitializeRound()
                GameDeck.ShuffleDeck(0)
                Deal()
            Else
                ' Game over. The replay and loaded-game flags are cleared so the next Play draws
                ' fresh seeds. The finished game's seeds stay in memory, so saving now stores that
                ' game.
                g_bPlayingAGame = False
                bOpenedSavedGame = False
                bReplay = False
                Me.cmdPause.Enabled = False
                Me.mnuPause.Enabled = False
                Me.cmdTakeScore.Enabled = False
                Me.mnuSaveFile.Enabled = True
                Me.mnuOpenFile.Enabled = True
                lblMessage.Text = My.Resources.strGameOver
                lblMessage.Refresh()

                ' When the score qualifies, the high-score label is refreshed from the top table
                ' entry and the high-score form is shown. Otherwise the game-over message stays up
                ' for a pause.
                If CheckForHighScore(dScore, CheckForDefaultSettings) Then
                    lblHighScore.Text = My.Resources.strHighScore & ": " & VB.Format(HighScores.Score(0), "#,###,###")
                    Dim frmScores As New frmHighScores()
                    frmScores.DefaultScoreValue = "Player, 4/3/2016, 100"
                    frmScores.CurrentGameName = "Flip Three"
                    frmScores.ShowDialog()
                Else
                    Sleep(2000)
                End If
                ' The board is hidden and the pause controls are relabelled as Replay, returning
                ' the form to its idle state before the splash screen comes back.
                HideUpCards()
                ShowDeckCards(False)
                lblRound.Visible = False
                lblRemaining.Visible = False
                lblTriples.Visible = False
                lblFlush.Visible = False
                lblRuns.Visible = False
                lblTimeRemaining.Visible = False
                cmdPlay.Text = My.Resources.strPlayCMD
                mnuPlay.Text = My.Resources.strPlayCMD
                mnuPause.Text = My.Resources.strReplayCMD
                cmdPause.Text = My.Resources.strReplayCMD
                cmdPause.Enabled = True
                mnuPause.Enabled = True
                lblMessage.Visible = False
                TimerBar.Visible = False
                Me.Refresh()
                picDecorative1.Visible = False
                ShowSplashScreen(True)
                mnuGameOptions.Enabled = True
            End If
            ' The status text is cleared after all three outcomes, including after a new round has
            ' been dealt.
            statusTimerInfo.Text = ""
            StatusBar.Refresh()
            Cursor = Cursors.Default
        Catch ex As Exception
            ' The cursor is reset in the error path as well, so a failed round change does not
            ' leave the wait cursor showing.
            Cursor = Cursors.Default
            oLogWriter.WriteLine("Error in TakeScore: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

End Class
