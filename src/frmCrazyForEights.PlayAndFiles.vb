Imports Microsoft.VisualBasic.Interaction
Imports System.Math
Imports System.IO
Imports System.Globalization
Imports System.Threading

Partial Public Class frmCrazyForEights
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Each deck-style handler runs in the same order: clear every deck menu check, set
    ''' g_intDeckType, redraw the deck card, store the choice, then check its own item. This leaves
    ''' exactly one style item checked.
    ''' </summary>
    Private Sub mnuGoldenRod_Click(sender As Object, e As EventArgs) Handles mnuGoldenRod.Click
        'Change the suites to golden rod.
        ClearDeckMenuChecks()

        g_intDeckType = 11
        UpdateDeckCardImage()
        ' SaveSetting writes the style number to the General section under the suite's application
        ' name, so the same deck is read back in later sessions. The stored value here is 11.
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(11))
        mnuGoldenRod.Checked = True

    End Sub

    Private Sub mnuCar_Click(sender As Object, e As EventArgs) Handles mnuCar.Click
        'Change the suites to cars.
        ClearDeckMenuChecks()

        ' Style number 12 goes into g_intDeckType and is also written to the settings store below.
        ' The two values must match, or the next session would start with a different deck from
        ' the one shown now.
        g_intDeckType = 12
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(12))
        mnuCar.Checked = True

    End Sub

    Private Sub TurquoisePatternToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles mnuTurquoise.Click
        'Change the suites to turquoise.
        ClearDeckMenuChecks()

        ' Turquoise is style number 2, and that same number is stored two lines later.
        g_intDeckType = 2
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(2))
        mnuTurquoise.Checked = True

    End Sub

    ''' <summary>
    ''' Runs for every close, including the Exit button and Exit menu. During a game, EndGame
    ''' decides whether the close goes ahead; if it returns False, the close is cancelled and
    ''' nothing is saved. Otherwise the 50 high scores are written to keys "High Score 0" to "High
    ''' Score 49", each value being name, date and score joined by commas. Trim strips the leading
    ''' space that Str gives non-negative numbers, so the key reads "High Score 7" rather than "High
    ''' Score  7".
    ''' </summary>
    Private Sub frmCrazyForEights_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) _
    Handles Me.FormClosing

        'Save high score list, and window size for next time.
        'Also prompt the user if they really want to quit the game if
        'a game is in progress.

        Dim intHSCounter As Integer

        ' All settings are written inside one Try, so an exception from any single write skips
        ' every write after it. The error is only logged, and the form still closes.
        Try

            ' g_bPlayingAGame is set by PlayGame, so the EndGame prompt only appears once a game
            ' has actually started.
            If g_bPlayingAGame Then
                If Not EndGame(sender, e) Then
                    'Cancel the close
                    e.Cancel = True
                    ' Returning here skips every save below, so cancelling a close leaves the
                    ' stored high scores and options as they were.
                    Return
                End If
            End If

            'Save the latest high scores
            For intHSCounter = 0 To 49
                'Concatenate the name, date and score with a comma delimiter
                'and then save the whole string as the nth high score
                SaveSetting("ZalbeVan's Game Suite", "Crazy for Eights High Scores",
                    "High Score " & Trim(Str(intHSCounter)),
                    CStr(HighScores.PlayerName(intHSCounter)) & "," & CStr(HighScores.ScoreDate(intHSCounter)) &
                        "," & CStr(HighScores.Score(intHSCounter)))
            Next

            'Window size
            SaveSetting("ZalbeVan's Game Suite", "Window Size", "Crazy for Eights Width", CStr(Me.Width))
            ' The form's current outer Width and Height are saved so the window can open at the
            ' same size next session.
            SaveSetting("ZalbeVan's Game Suite", "Window Size", "Crazy for Eights Height", CStr(Me.Height))

            'Save playcount
            SaveSetting("ZalbeVan's Game Suite", "Stats", "Crazy for Eights Playcount", CStr(intPlayCount + 1))

            'Let's also save the timer values and timer status
            SaveSetting("ZalbeVan's Game Suite", "Crazy for Eights Options", "High Move Timer Limit", CStr(intHighMoveTimerValue))
            ' The play count above is stored as intPlayCount + 1, so each completed close adds
            ' exactly one, however many games were played. The move timer's high and low limits
            ' are saved next to the overall time limit.
            SaveSetting("ZalbeVan's Game Suite", "Crazy for Eights Options", "Low Move Timer Limit", CStr(intLowMoveTimerValue))
            SaveSetting("ZalbeVan's Game Suite", "Crazy for Eights Options", "Time Limit", CStr(intTimeLimit))

            'save the bonus settings
            SaveSetting("ZalbeVan's Game Suite", "Crazy for Eights Options", "Time Remaining Bonus", CStr(intTimeRemainingPoints))
            ' The bonus threshold and deck completion points are Double values, written with CStr
            ' in the current culture's number format.
            SaveSetting("ZalbeVan's Game Suite", "Crazy for Eights Options", "Score For Bonus", CStr(dScoreforBonus))
            SaveSetting("ZalbeVan's Game Suite", "Crazy for Eights Options", "Deck Completion Bonus", CStr(dDeckCompletionPoints))

            'save the tip number
            SaveSetting("ZalbeVan's Game Suite", "Crazy for Eights Tips", "Tip Number", CStr(intTipNumber))

            ' This line is reached only if every write above succeeded. If it is missing from the
            ' log, the error line from the handler below appears instead.
            oLogWriter.WriteLine("Closing " & Me.Text & " dialog")
            oLogWriter.Flush()

        Catch ex As Exception

            ' The exception message is flushed at once, so it survives even if the process ends
            ' right after the close.
            oLogWriter.WriteLine("Error in frmCrazyForEights_FormClosing: " & ex.Message)
            oLogWriter.Flush()

        End Try

    End Sub

    ''' <summary>
    ''' Shows face-down deck pictures as a stacked background, based on how far the deck has been
    ''' dealt. Each picture has its own threshold: Deck1 appears when CardNumber is below 52, and
    ''' Deck52 only when it is below 1. For example, with CardNumber 5, Deck47 (threshold 6) is
    ''' shown while Deck48 (threshold 5) is left as it was. Pictures are only ever made visible
    ''' here, never hidden, so any picture already showing stays showing.
    ''' </summary>
    Private Sub ShowPartialDeckCards()
        ' If reading CurrentCard or setting a picture fails, the rest of the pictures keep their
        ' current state and the error is only logged.
        Try
            'This subroutine shows an entire deck of face down
            'cards, which makes for a good loading/playing background.

            If GameDeck.CurrentCard.CardNumber < 52 Then
                Deck1.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 51 Then
                Deck2.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 50 Then
                Deck3.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 49 Then
                Deck4.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 48 Then
                Deck5.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 47 Then
                Deck6.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 46 Then
                Deck7.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 45 Then
                Deck8.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 44 Then
                Deck9.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 43 Then
                Deck10.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 42 Then
                Deck11.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 41 Then
                Deck12.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 40 Then
                Deck13.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 39 Then
                Deck14.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 38 Then
                Deck15.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 37 Then
                Deck16.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 36 Then
                Deck17.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 35 Then
                Deck18.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 34 Then
                Deck19.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 33 Then
                Deck20.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 32 Then
                Deck21.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 31 Then
                Deck22.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 30 Then
                Deck23.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 29 Then
                Deck24.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 28 Then
                Deck25.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 27 Then
                Deck26.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 26 Then
                Deck27.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 25 Then
                Deck28.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 24 Then
                Deck29.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 23 Then
                Deck30.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 22 Then
                Deck31.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 21 Then
                Deck32.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 20 Then
                Deck33.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 19 Then
                Deck34.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 18 Then
                Deck35.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 17 Then
                Deck36.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 16 Then
                Deck37.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 15 Then
                Deck38.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 14 Then
                Deck39.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 13 Then
                Deck40.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 12 Then
                Deck41.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 11 Then
                Deck42.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 10 Then
                Deck43.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 9 Then
                Deck44.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 8 Then
                Deck45.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 7 Then
                Deck46.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 6 Then
                Deck47.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 5 Then
                Deck48.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 4 Then
                Deck49.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 3 Then
                Deck50.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 2 Then
                Deck51.Visible = True
            End If
            If GameDeck.CurrentCard.CardNumber < 1 Then
                Deck52.Visible = True
            End If

        Catch ex As Exception

            oLogWriter.WriteLine("Error in ShowPartialDeckCards: " & ex.Message)
            oLogWriter.Flush()

        End Try

    End Sub

    ''' <summary>
    ''' Reads a saved .cf8 file and restores the three Rnd seeds from it so the same deal can be
    ''' played again. It does not start the game. Instead it sets bOpenedSavedGame, so the next Play
    ''' reuses dRnd1Seed rather than making a new seed.
    ''' </summary>
    Private Sub mnuOpenFile_Click(sender As Object, e As EventArgs) Handles mnuOpenFile.Click
        Dim strFileContents As String = ""
        Dim streamReaderToReadSavedGame As StreamReader
        Dim strSaveFolder As String

        Try

            ' g_strAppPath is joined directly to the folder name, so it must already end with a
            ' path separator for the folder to sit inside the application folder.
            strSaveFolder = g_strAppPath & "Saved Games"

            'Check to see if the folder exists
            If Dir(strSaveFolder, FileAttribute.Directory) = "" Then
                'folder doesn't exist, so create it
                Directory.CreateDirectory(strSaveFolder)
            End If

            ' Clearing FileName first means a name left over from an earlier use cannot pass the
            ' non-empty check below as if it were a new selection.
            dlgOpenFile.FileName = ""
            dlgOpenFile.Filter = "Crazy for Eights Games (*.cf8)|*.cf8"
            dlgOpenFile.FilterIndex = 1
            dlgOpenFile.Title = My.Resources.strOpenSavedGame
            dlgOpenFile.InitialDirectory = strSaveFolder
            dlgOpenFile.Multiselect = False
            If CBool(dlgOpenFile.ShowDialog()) And dlgOpenFile.FileName <> "" Then
                streamReaderToReadSavedGame = New StreamReader(dlgOpenFile.FileName)
                strFileContents = streamReaderToReadSavedGame.ReadToEnd
                streamReaderToReadSavedGame.Close()
                ' ReadToEnd takes the whole file, including the line break that
                ' mnuSaveFile_Click's WriteLine appended after the third seed.
                dlgOpenFile.Dispose()

                'Parse and assign the RND seeds
                dRnd1Seed = Double.Parse(Strings.Left(strFileContents, InStr(strFileContents, ",") - 1), CultureInfo.InvariantCulture)
                ' The file holds one line, "seed1,seed2,seed3". The text before the first comma
                ' becomes dRnd1Seed and the rest is kept; for example, "-0.5,0.25,0.75" leaves
                ' "0.25,0.75". If no comma is found, InStr returns 0 and Left gets a length of -1
                ' and throws, so a malformed file is only logged.
                strFileContents = Mid(strFileContents, InStr(strFileContents, ",") + 1)

                dRnd2Seed = Double.Parse(Strings.Left(strFileContents, InStr(strFileContents, ",") - 1), CultureInfo.InvariantCulture)
                ' After this second cut only the third value remains, still followed by the saved
                ' line break.
                strFileContents = Mid(strFileContents, InStr(strFileContents, ",") + 1)

                dRnd3Seed = Double.Parse(strFileContents, CultureInfo.InvariantCulture)

                ' The flag is set last, only once all three seeds have parsed. A failure partway
                ' through can leave dRnd1Seed or dRnd2Seed already overwritten while the flag
                ' stays as it was.
                bOpenedSavedGame = True

            End If

        Catch ex As Exception

            oLogWriter.WriteLine("Error in mnuOpenFile_Click: " & ex.Message)
            oLogWriter.Flush()

        End Try


    End Sub

    ''' <summary>
    ''' Me.Close goes through frmCrazyForEights_FormClosing, so during a game the user may still be
    ''' asked through EndGame, and the close may be cancelled there.
    ''' </summary>
    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles mnuExit.Click, cmdExit.Click
        'Finally, close the form 
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes the current three Rnd seeds to a .cf8 file, in the same comma-separated order that
    ''' mnuOpenFile_Click parses them. No cards, score or round are stored; a reopened game rebuilds
    ''' its deal only from the seeds.
    ''' </summary>
    Private Sub mnuSaveFile_Click(sender As Object, e As EventArgs) Handles mnuSaveFile.Click
        'This routine prompts the user to save a game so that it can be played again
        'This definitely makes testing newly-changed code less painful!
        Dim strLine As String
        Dim outfile As StreamWriter
        Dim strFile As String
        Dim strSaveFolder As String

        Try

            ' Uses the same Saved Games folder as opening. The folder is created on demand so the
            ' dialog's initial directory exists.
            strSaveFolder = g_strAppPath & "Saved Games"

            'Check to see if the folder exists
            If Dir(strSaveFolder, FileAttribute.Directory) = "" Then
                'folder doesn't exist, so create it
                Directory.CreateDirectory(strSaveFolder)
            End If

            dlgSaveFile.Filter = "Crazy for Eights Games (*.cf8)|*.cf8"
            dlgSaveFile.FilterIndex = 1
            dlgSaveFile.Title = My.Resources.strSaveGame
            dlgSaveFile.InitialDirectory = strSaveFolder
            If dlgSaveFile.ShowDialog() <> DialogResult.OK Then dlgSaveFile.FileName = ""

            ' An empty FileName, as after a cancel, is treated as nothing chosen, and no file is written.
            If dlgSaveFile.FileName <> "" Then

                ' The StreamWriter is opened with append set to False, so choosing an existing
                ' file replaces its contents.
                strFile = dlgSaveFile.FileName

                'write the saved game file
                outfile = New StreamWriter(strFile, False)

                'Format the RND seeds
                strLine = dRnd1Seed.ToString(CultureInfo.InvariantCulture) & "," & dRnd2Seed.ToString(CultureInfo.InvariantCulture) & "," & dRnd3Seed.ToString(CultureInfo.InvariantCulture)
                ' For seeds -0.5, 0.25 and 0.75 the line is "-0.5,0.25,0.75". The order must stay
                ' in step with the parse in mnuOpenFile_Click.
                outfile.WriteLine(strLine)

                outfile.Flush()
                outfile.Close()

            End If

            dlgSaveFile.Dispose()

        Catch ex As Exception

            oLogWriter.WriteLine("Error in mnuSaveFile_Click: " & ex.Message)
            oLogWriter.Flush()

        End Try

    End Sub

    ''' <summary>
    ''' One handler serves both the Play button and the Play menu, and the button's caption acts as
    ''' the game state. When the caption is the play text, a game starts; otherwise the same click
    ''' ends the current game.
    ''' </summary>
    Private Sub cmdPlay_Click(sender As Object, e As EventArgs) Handles mnuPlay.Click, cmdPlay.Click
        Try

            If cmdPlay.Text = My.Resources.strPlayCMD Then
                'If we're replaying or playing a previously saved game, re-use the stored seed.
                If bReplay Or bOpenedSavedGame Then
                    ' Rnd with a negative argument reseeds the generator from that number, so
                    ' passing the stored dRnd1Seed repeats the earlier random sequence.
                    Rnd(dRnd1Seed)
                Else
                    'generate a new seed by passing a negative number to Rnd
                    dRnd1Seed = -Rnd()
                    ' -Rnd() gives a value greater than -1 and at most 0. It is kept in dRnd1Seed
                    ' so the game can later be saved or replayed with it.
                    Rnd(dRnd1Seed)
                End If

                PlayGame(sender, e)
            Else
                ' EndGame's Boolean result is ignored here; it only matters when the form is
                ' closing.
                EndGame(sender, e)
            End If

        Catch ex As Exception

            oLogWriter.WriteLine("Error in cmdPlay_Click: " & ex.Message)
            oLogWriter.Flush()

        End Try

    End Sub

    ''' <summary>
    ''' Starts a game: hides the splash screen, reseeds Rnd, resets the score and round, builds and
    ''' shuffles GameDeck, prepares the round, then deals. This reseed runs after the one in
    ''' cmdPlay_Click, so the seed it leaves in dRnd1Seed is the one in place when the deck is
    ''' created and shuffled, and the one mnuSaveFile_Click writes.
    ''' </summary>
    Private Sub PlayGame(ByVal sender As Object, ByVal e As System.EventArgs)
        'Do all the screen settings, flips and document settings for
        'starting a game

        Try

            'disable the options menu and unload the splash screen
            mnuGameOptions.Enabled = False

            ' The options menu stays disabled for the whole game, so options cannot be changed
            ' while playing. The refresh paints the board before the slower work below.
            ShowSplashScreen(False)
            Me.Refresh()

            'If we're replaying or playing an previously saved game, re-use the stored seed.
            If bReplay Or bOpenedSavedGame Then
                Rnd(dRnd1Seed)
            Else
                'This is a new game, so generate a new seed by passing
                'a negative number to Rnd
                dRnd1Seed = -Rnd()
                ' For a new game, the stored seed is replaced here a second time, overwriting the
                ' one cmdPlay_Click just made.
                Rnd(dRnd1Seed)
            End If

            'Set the step for the move timer, so we can tick it down to zero.
            'The timer bar is 40 pixels wide
            MoveBar.Step = Max(1, CInt((intHighMoveTimerValue - intLowMoveTimerValue) / 40))

            ' The move bar's step, set just above, spreads the move timer's range over 40 pixels.
            ' With a high limit of 100 and a low limit of 20 it is CInt(80 / 40) = 2. CInt rounds
            ' halves to even; Max keeps the step at least 1. The playing flag set
            ' here is what makes a later close ask EndGame first.
            g_bPlayingAGame = True

            lblScore.Text = My.Resources.strScore & ": 0"

            ' The round counter restarts at 1 for every game, before InitializeRound runs.
            intRound = 1

            Me.Refresh()

            'Create the deck and shuffle
            GameDeck.CreateDeck(False)

            GameDeck.ShuffleDeck(0)

            ' The score is reset after the shuffle but before InitializeRound and Deal, so nothing
            ' dealt in this game adds to the previous game's total.
            dScore = 0

            'Initialize round
            InitializeRound()

            'Show the bonus target
            statusMakeBonus.Text = My.Resources.strMakeXForBonus1 & " " &
                Format(dScoreforBonus, "#,###,###") & " " & My.Resources.strMakeXForBonus2

            'Deal out the cards
            Deal()


        Catch ex As Exception

            oLogWriter.WriteLine("Error in PlayGame: " & ex.Message)
            oLogWriter.Flush()

        End Try

    End Sub

    ''' <summary>
    ''' Deals the board. It first passes every background deck picture through DealACard, then turns
    ''' up five cards into UpCard1 to UpCard5, hiding one stacked deck picture for each. Only after
    ''' that does it start the game and move timers, so no time runs while the deal is being
    ''' animated.
    ''' </summary>
    Private Sub Deal()
        'Deal out the cards onto the canvas

        Try

            'Set the cursor to the wait cursor
            Me.Cursor = Cursors.WaitCursor

            'The card deal sound effect
            If g_bPlaySounds Then Functions_Library.MyAPI.sndPlaySound(Aud_Deal, 1)

            'Now flip the cards - five cards
            'Do not flip the deck card

            'First, deal out the cards from the deck
            DealACard(Deck1)
            ' Deck1 through Deck52 are passed in order, one call per picture.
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

            'deal first card
            If g_bPlaySounds Then Functions_Library.MyAPI.sndPlaySound(Aud_DealOne, 1)
            ' The first card is shown without calling IncrementCard, so it uses the deck's current
            ' card as left by shuffling and InitializeRound. Each later card advances the deck
            ' first.
            Functions_Library.FlipACard(Deck0, Deck1, GameDeck, False)
            UpCard1.Image = GameDeck.CurrentCard.CardImage
            ' Tag holds the card's value next to its image, so the value can be read back from the
            ' control itself.
            UpCard1.Tag = GameDeck.CurrentCard.CardValue
            ' Pictures are hidden from Deck52 downward (52, 51, 50, 49, 48), so the stacked
            ' background shrinks by one picture for each card dealt.
            Deck52.Visible = False
            UpCard1.Visible = True
            UpCard1.Refresh()
            ' Refresh paints the card before Sleep blocks the UI thread for 250 ms, so the cards
            ' appear one at a time rather than all at once.
            Functions_Library.MyAPI.Sleep(250)

            'deal somebody a card
            If g_bPlaySounds Then Functions_Library.MyAPI.sndPlaySound(Aud_DealOne, 1)
            GameDeck.IncrementCard()
            Functions_Library.FlipACard(Deck0, Deck1, GameDeck, False)
            UpCard2.Image = GameDeck.CurrentCard.CardImage
            UpCard2.Tag = GameDeck.CurrentCard.CardValue
            Deck51.Visible = False
            UpCard2.Visible = True
            UpCard2.Refresh()
            Functions_Library.MyAPI.Sleep(250)

            'deal somebody a card
            If g_bPlaySounds Then Functions_Library.MyAPI.sndPlaySound(Aud_DealOne, 1)
            GameDeck.IncrementCard()
            Functions_Library.FlipACard(Deck0, Deck1, GameDeck, False)
            UpCard3.Image = GameDeck.CurrentCard.CardImage
            UpCard3.Tag = GameDeck.CurrentCard.CardValue
            Deck50.Visible = False
            UpCard3.Visible = True
            UpCard3.Refresh()
            Functions_Library.MyAPI.Sleep(250)

            'deal somebody a card
            If g_bPlaySounds Then Functions_Library.MyAPI.sndPlaySound(Aud_DealOne, 1)
            GameDeck.IncrementCard()
            Functions_Library.FlipACard(Deck0, Deck1, GameDeck, False)
            UpCard4.Image = GameDeck.CurrentCard.CardImage
            UpCard4.Tag = GameDeck.CurrentCard.CardValue
            Deck49.Visible = False
            UpCard4.Visible = True
            UpCard4.Refresh()
            Functions_Library.MyAPI.Sleep(250)

            'deal us a card
            If g_bPlaySounds Then Functions_Library.MyAPI.sndPlaySound(Aud_DealOne, 1)
            GameDeck.IncrementCard()
            Functions_Library.FlipACard(Deck0, Deck1, GameDeck, False)
            UpCard5.Image = GameDeck.CurrentCard.CardImage
            UpCard5.Tag = GameDeck.CurrentCard.CardValue
            Deck48.Visible = False
            UpCard5.Visible = True
            UpCard5.Refresh()
            Functions_Library.MyAPI.Sleep(250)

            'start playing timers
            tmrGameTimer.Enabled = True
            ' Both timers start only after all five cards are out. If an exception occurs during
            ' the deal they are never started, and the cursor is restored in the handler below.
            tmrMoveTimer.Enabled = True

            'Set the cursor back to the default cursor
            Me.Cursor = Cursors.Default

        Catch ex As Exception

            'Set the cursor back to the default cursor
            Me.Cursor = Cursors.Default

            oLogWriter.WriteLine("Error in Deal: " & ex.Message)
            oLogWriter.Flush()

        End Try


    End Sub

    ''' <summary>
    ''' Runs the game clock. TimerBar counts elapsed units, and the time left is intTimeLimit minus
    ''' its value. The static bFlicker keeps counting across ticks, and the bar advances only when
    ''' bFlicker is even, which is every second tick; the colour logic runs on every tick. For
    ''' example, with a limit of 120 and a bar value of 100, 20 is left and the label turns yellow.
    ''' Below 15, the label alternates red and white each tick, with a tick sound on the red phase
    ''' while time remains.
    ''' </summary>
    Private Sub tmrGameTimer_Tick(sender As Object, e As EventArgs) Handles tmrGameTimer.Tick
        'This timer is used to increment the total time.

        Static bFlicker As Integer = 1

        Try

            'Flicker the time remaining indicator only once per second
            If bFlicker Mod 2 = 0 Then TimerBar.Value += 1
            ' bFlicker starts at 1, so the first tick does not advance the bar and the second one
            ' does.
            bFlicker += 1

            'Display the time remaining
            lblTimeRemaining.Text = My.Resources.strTime & ": " & Int((intTimeLimit - TimerBar.Value)).ToString

            ' With 15 to 30 left the label is yellow and the hurry message shows; with more than
            ' 30 left it is lime.
            Select Case intTimeLimit - TimerBar.Value
                Case Is < 15
                    If lblTimeRemaining.ForeColor = Color.Red Then
                        lblTimeRemaining.ForeColor = Color.White
                    Else
                        lblTimeRemaining.ForeColor = Color.Red

                        'Play a tick sound if there's more than one second left and we're playing sounds
                        If (intTimeLimit - TimerBar.Value) > 0 AndAlso g_bPlaySounds Then
                            Functions_Library.MyAPI.sndPlaySound(Aud_Tick, 1)
                        End If

                    End If
                    statusTimerInfo.Text = My.Resources.strTimeisJustAboutGone

                Case 14
                    lblTimeRemaining.ForeColor = Color.Red

                    'Play a tick sound if we're playing sounds
                    If g_bPlaySounds Then
                        Functions_Library.MyAPI.sndPlaySound(Aud_Tick, 1)
                    End If


                Case Is <= 30
                    lblTimeRemaining.ForeColor = Color.Yellow
                    statusTimerInfo.Text = My.Resources.strBetterHurry

                Case Else
                    lblTimeRemaining.ForeColor = Color.Lime

            End Select

            ' When the bar reaches the limit, the label is forced to 0 and painted at once, before
            ' TakeScore runs, so the final reading is visible while scoring happens.
            If (intTimeLimit - TimerBar.Value) = 0 Then
                'When the time has gone, then it's game over! Manually update the time indicator
                lblTimeRemaining.Text = My.Resources.strTime & ": 0"
                lblTimeRemaining.Refresh()

                TakeScore()

            End If

        Catch ex As Exception

            oLogWriter.WriteLine("Error in tmrGameTimer_Tick: " & ex.Message)
            oLogWriter.Flush()

        End Try

    End Sub

End Class
