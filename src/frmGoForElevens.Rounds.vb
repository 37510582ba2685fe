Option Explicit On

Imports CybeRix.Functions_Library
Imports CybeRix.ConstantsAndObjects
Imports CybeRix.GameDeck
Partial Public Class frmGoForElevens
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts a game when the Play button shows the Play caption and otherwise routes to EndGame.
    ''' The set-up order matters: the seed is set before CreateDeck and ShuffleDeck, and
    ''' CurrentDesign is set before Deal because Deal paints the stock with CurrentDesignImage.
    ''' </summary>
    Private Sub PlayGame(ByVal sender As Object, ByVal e As EventArgs)

        Try

            ' The button's caption is the only record of which state it is in. InitializeRound
            ' changes it to the End Game caption, and EndGame changes it back to Play.
            If cmdPlay.Text = My.Resources.strPlayCMD Then

                ' A replay or a reopened game reuses the stored dRnd1Seed, so the Rnd sequence
                ' after this point repeats the one the earlier game had.
                If bReplay Or bOpenedSavedGame Then
                    Rnd(dRnd1Seed)
                Else
                    ' -Rnd() gives a negative value. A negative argument makes VB's Rnd reseed
                    ' from that value, so storing it lets a later replay rebuild the same
                    ' sequence.
                    dRnd1Seed = -Rnd()
                    Rnd(dRnd1Seed)
                End If

                ' The splash screen is hidden and the form repainted before the status text
                ' changes and the deal starts.
                ShowSplashScreen(False)
                Me.Refresh()

                ' The "#,###,###" format puts in group separators, so 12500 shows as "12,500".
                statusMakeBonus.Text = My.Resources.strMakeXForBonus1 & " " & _
                    Format$(lScoreforBonus, "#,###,###") & " " & _
                    My.Resources.strMakeXForBonus2

                statusCardTotal.Text = My.Resources.strClickOnExposedCards


                'set the state of the game to playing
                g_bPlayingAGame = True

                'create a new deck
                GameDeck.CreateDeck(True)

                'shuffle the deck
                GameDeck.ShuffleDeck(0)

                'initialized current round
                intRound = 1
                lblRound.Text = My.Resources.strRound & ": 1"

                'initialized current score
                intScore = 0
                lblScore.Text = My.Resources.strCurrentScore & ": 0"

                'hook up current deck design 
                GameDeck.CurrentDesign = g_intDeckType

                ' EndGame leaves this button captioned as Replay, so a new game puts the Take
                ' Score caption back.
                cmdTakeScore.Text = My.Resources.strTakeScoreCMD

                'disable menu items
                mnuSaveFile.Enabled = False
                ' Open and options stay disabled while a game runs. EndGame enables them again
                ' only when the player confirms ending the game.
                mnuOpenFile.Enabled = False
                mnuGameOptions.Enabled = False

                'set up screen
                Deal()

                'initialize score information
                InitializeRound()
            Else
                ' The same sender and e are passed on, so EndGame can hand them to cmdPause_Click.
                EndGame(sender, e)
            End If

        Catch ex As Exception
            ' Errors are logged and swallowed, so a failure part-way leaves whatever state was
            ' already set.
            oLogWriter.WriteLine("Error in PlayGame: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the player confirms ending the game. On No, play goes back to the
    ''' paused or unpaused state it had before the prompt.
    ''' </summary>
    Public Function EndGame(ByVal sender As Object, ByVal e As EventArgs) As Boolean
        Dim bIsPaused As Boolean

        Try

            bIsPaused = False
            EndGame = False

            ' bIsPaused records whether the player had paused the game before this method did. The
            ' No branch uses it to decide whether to call cmdPause_Click again.
            If Not bGamePaused Then
                'pause game
                cmdPause_Click(sender, e)
            Else
                bIsPaused = True
            End If


            ' While the question is on screen, the blinking stops and the decorative picture shows
            ' the frown image. The No branch puts both back.
            tmrStartBlinkTimer.Enabled = False
            picDecorative1.Image = My.Resources.PhydeauxFrown
            picDecorative1.Refresh()

            If MsgBox(My.Resources.strYouCurrentlyHaveGameInProgress, _
                    vbQuestion + vbYesNo, "Go 4 Elevens") = vbYes Then

                'clear current score info
                ShowFieldCards(False)
                ' UpCard1 is not covered by ShowUpCards, so it is hidden separately on the next
                ' line.
                ShowUpCards(False)

                UpCard1.Visible = False

                ShowDeckCards(False)

                tmrGameTimer.Enabled = False

                ' The Play caption is restored so that PlayGame's caption test starts a new game
                ' next time.
                cmdPlay.Text = My.Resources.strPlayCMD
                mnuPlay.Text = My.Resources.strPlayCMD

                'reset commands so that Take score is the replay command
                cmdTakeScore.Text = My.Resources.strReplayCMD
                cmdTakeScore.Enabled = True
                cmdPause.Enabled = False
                mnuPause.Enabled = False

                'enable menu items
                mnuSaveFile.Enabled = True
                mnuOpenFile.Enabled = True

                EndGame = True

                g_bPlayingAGame = False

                ' Both flags are cleared, so the next PlayGame draws a fresh seed unless one of
                ' them is set again first.
                bOpenedSavedGame = False

                bReplay = False

                cmdPause.Text = My.Resources.strPauseCMD
                mnuPause.Text = My.Resources.strPauseCMD

                lblCardTotal.Visible = False
                lblRemaining.Visible = False
                lblTimeRemaining.Visible = False
                lblElevens.Visible = False
                lblRound.Visible = False

                TimerBar.Visible = False
                picDecorative1.Visible = False

                statusMakeBonus.Text = My.Resources.strWelcomeTo & " Go 4 Elevens"
                statusCardTotal.Text = My.Resources.strVisitTheWebSiteFenreRix
                statusTimerInfo.Text = ""
                StatusStrip1.Refresh()

                ShowSplashScreen(True)

                'enable menu items
                mnuGameOptions.Enabled = True
                Refresh()

            Else

                ' The game is resumed only if this method paused it and a game is still in
                ' progress.
                If Not bIsPaused And g_bPlayingAGame Then
                    cmdPause_Click(sender, e)
                End If

                tmrStartBlinkTimer.Enabled = True
                picDecorative1.Image = My.Resources.PhydeauxWithOutCards
                picDecorative1.Refresh()

            End If


        Catch ex As Exception
            oLogWriter.WriteLine("Error in EndGame: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Function

    ''' <summary>
    ''' Resets the labels, counters and buttons for a new round after Deal has placed the cards. It
    ''' also clears bGamePaused, which EndGame reads to decide whether to pause first.
    ''' </summary>
    Private Sub InitializeRound()

        Try
            'initialized current card total
            lblCardTotal.Text = My.Resources.strCardTotal & vbNewLine & "0"


            'initialize time
            lblTimeRemaining.Text = My.Resources.strTime & ": " & intTimeLimit.ToString

            'initialized current elevens
            lblElevens.Text = My.Resources.strElevens & ": 0"

            'initialized cards remaining
            lblRemaining.Text = My.Resources.strCards & ": 28"


            'Make items visible
            lblCardTotal.Visible = True
            lblRemaining.Visible = True
            lblTimeRemaining.ForeColor = Color.Lime
            lblTimeRemaining.Visible = True
            lblElevens.Visible = True
            lblRound.Visible = True
            lblScore.Visible = True
            lblHighScore.Visible = True

            ' Tooltips are set each round because InitializeRound runs at the start of every game.
            SetToolTips()

            'set the commands
            cmdTakeScore.Enabled = True
            cmdPause.Enabled = True

            mnuPause.Enabled = True
            ' From here on, the Play button and menu item end the game instead of starting one.
            cmdPlay.Text = My.Resources.strEndGameCMD
            mnuPlay.Text = My.Resources.strEndGameCMD

            ShowFieldCards(True)

            'Initialize the timer
            TimerBar.Visible = True
            ' The per-round counters start at zero. UpdateElevensCount counts up from intElevens.
            intCurrentUpCardCount = 0
            intUpCardValue = 0
            intElevens = 0
            ' Only the extra up-card boxes are hidden here. UpCard1 stays visible because Deal has
            ' already placed a card in it.
            ShowUpCards(False)

            'set up the cards remaining to play
            UpdateCardsRemaining()

            TimerBar.Value = 0

            tmrStartBlinkTimer.Enabled = True
            bGamePaused = False

            picDecorative1.Image = My.Resources.PhydeauxWithOutCards
            picDecorative1.Visible = True

        Catch ex As Exception
            oLogWriter.WriteLine("Error in InitializeRound: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' The tooltips show a point figure for each field position, from 600 for FieldCard1 down to
    ''' 100 for FieldCard21 and FieldCard22, and 0 for UpCard1. These are display text only; nothing
    ''' here changes intScore.
    ''' </summary>
    Private Sub SetToolTips()
        Try
            ToolTip1.SetToolTip(FieldCard1, "600 " + My.Resources.strPoints)
            ToolTip1.SetToolTip(FieldCard2, "500 " + My.Resources.strPoints)
            ToolTip1.SetToolTip(FieldCard3, "500 " + My.Resources.strPoints)
            ToolTip1.SetToolTip(FieldCard4, "500 " + My.Resources.strPoints)
            ToolTip1.SetToolTip(FieldCard5, "500 " + My.Resources.strPoints)
            ToolTip1.SetToolTip(FieldCard6, "400 " + My.Resources.strPoints)
            ToolTip1.SetToolTip(FieldCard7, "400 " + My.Resources.strPoints)
            ToolTip1.SetToolTip(FieldCard8, "400 " + My.Resources.strPoints)
            ToolTip1.SetToolTip(FieldCard9, "400 " + My.Resources.strPoints)
            ToolTip1.SetToolTip(FieldCard10, "400 " + My.Resources.strPoints)
            ToolTip1.SetToolTip(FieldCard11, "300 " + My.Resources.strPoints)
            ToolTip1.SetToolTip(FieldCard12, "300 " + My.Resources.strPoints)
            ToolTip1.SetToolTip(FieldCard13, "300 " + My.Resources.strPoints)
            ToolTip1.SetToolTip(FieldCard14, "300 " + My.Resources.strPoints)
            ToolTip1.SetToolTip(FieldCard15, "300 " + My.Resources.strPoints)
            ToolTip1.SetToolTip(FieldCard16, "300 " + My.Resources.strPoints)
            ToolTip1.SetToolTip(FieldCard17, "200 " + My.Resources.strPoints)
            ToolTip1.SetToolTip(FieldCard18, "200 " + My.Resources.strPoints)
            ToolTip1.SetToolTip(FieldCard19, "200 " + My.Resources.strPoints)
            ToolTip1.SetToolTip(FieldCard20, "200 " + My.Resources.strPoints)
            ToolTip1.SetToolTip(FieldCard21, "100 " + My.Resources.strPoints)
            ToolTip1.SetToolTip(FieldCard22, "100 " + My.Resources.strPoints)
            ToolTip1.SetToolTip(UpCard1, "0 " + My.Resources.strPoints)
        Catch ex As Exception
            oLogWriter.WriteLine("Error in SetToolTips: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Shows 52 minus CurrentCard.CardNumber, so the figure follows how far the deal has moved
    ''' through the deck. For example, a CardNumber of 24 shows 52 - 24 = 28.
    ''' </summary>
    Private Sub UpdateCardsRemaining()
        Try
            lblRemaining.Text = My.Resources.strCards & ": " & (52 - GameDeck.CurrentCard.CardNumber).ToString
        Catch ex As Exception
            oLogWriter.WriteLine("Error in UpdateCardsRemaining: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Each call counts one more eleven, so it must be called exactly once per eleven made.
    ''' </summary>
    Private Sub UpdateElevensCount()
        Try
            'calculate the current elevens score
            intElevens = intElevens + 1
            lblElevens.Text = My.Resources.strElevens & ": " & intElevens.ToString
        Catch ex As Exception
            oLogWriter.WriteLine("Error in UpdateElevensCount: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Format$ with "#,###,###" has no required digit, so a score of 0 would format as an empty
    ''' string. That is why zero gets its own branch, and why PlayGame writes ": 0" literally.
    ''' </summary>
    Private Sub UpdateScore()
        Try

            'calculate the current score
            If intScore = 0 Then
                lblScore.Text = My.Resources.strCurrentScore & ": 0"
            Else
                lblScore.Text = My.Resources.strCurrentScore & ": " & Format$(intScore, "#,###,###")
            End If
            ' Refresh repaints the label at once instead of waiting for the message loop.
            lblScore.Refresh()

        Catch ex As Exception
            oLogWriter.WriteLine("Error in UpdateScore: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Deals in the order of the form's Controls collection, not in the order of the numbers in the
    ''' names. Rearranging the controls therefore changes which box gets which card for the same
    ''' seed. Only direct children of the form are visited.
    ''' </summary>
    Private Sub Deal()
        Try

            Dim obj As Control
            Dim objPicBox As PictureBox

            'unselect all the current cards
            UnSelectCards()

            'make the sound of cards being dealt
            If g_bPlaySounds Then
                MyAPI.sndPlaySound(Aud_Deal, 1)
            End If

            'deal the cards to game board
            For Each obj In Controls

                If TypeOf obj Is PictureBox Then

                    objPicBox = CType(obj, PictureBox)
                    ' Names are upper-cased, so the match ignores case in the designer names.
                    Select Case objPicBox.Name.ToUpper
                        Case "DECK1", "DECK2", "DECK3", "DECK4", "DECK5", _
                            "DECK6", "DECK7", "DECK8", "DECK9", "DECK10", _
                            "DECK11", "DECK12", "DECK13", "DECK14", "DECK15", _
                            "DECK16", "DECK17", "DECK18", "DECK19", "DECK20", _
                            "DECK21", "DECK22", "DECK23", "DECK24", "DECK25", _
                            "DECK26", "DECK27", "DECK28"

                            ' Stock boxes show only the card back and do not use up deck cards.
                            objPicBox.Visible = True
                            objPicBox.Image = GameDeck.CurrentDesignImage

                        Case "UPCARD1", "FIELDCARD1", "FIELDCARD2", "FIELDCARD3", _
                                "FIELDCARD4", "FIELDCARD5", _
                                "FIELDCARD6", "FIELDCARD7", "FIELDCARD8", "FIELDCARD9", _
                                "FIELDCARD10", "FIELDCARD11", "FIELDCARD12", _
                                "FIELDCARD13", "FIELDCARD14", "FIELDCARD15", "FIELDCARD16", _
                                "FIELDCARD17", "FIELDCARD18", "FIELDCARD19", "FIELDCARD20", _
                                "FIELDCARD21", "FIELDCARD22"

                            ' Each face-up box takes the current card's image, and Tag keeps its
                            ' value. IncrementCard then moves to the next card, so every face-up
                            ' box gets a different card.
                            objPicBox.Image = GameDeck.CurrentCard.CardImage
                            objPicBox.Tag = GameDeck.CurrentCard.CardValue
                            objPicBox.Visible = True

                            'increment the current card
                            GameDeck.IncrementCard()


                            ' The 25 ms pause and the immediate repaint make the cards appear one
                            ' at a time. This blocks the UI thread for about 23 × 25 ms.
                            MyAPI.Sleep(25)
                            objPicBox.Refresh()


                    End Select

                End If


            Next
            ' The last dealt card stays the current one, so the next draw shows the card after it.
            GameDeck.DecrementCard()

        Catch ex As Exception
            oLogWriter.WriteLine("Error in Deal: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Shows or hides Upcard2 through Upcard29 together. UpCard1 is handled separately by its
    ''' callers.
    ''' </summary>
    Private Sub ShowUpCards(ByVal ShowMe As Boolean)
        Try
            Upcard2.Visible = ShowMe
            Upcard3.Visible = ShowMe
            Upcard4.Visible = ShowMe
            Upcard5.Visible = ShowMe
            Upcard6.Visible = ShowMe
            Upcard7.Visible = ShowMe
            Upcard8.Visible = ShowMe
            Upcard9.Visible = ShowMe
            Upcard10.Visible = ShowMe
            Upcard11.Visible = ShowMe
            Upcard12.Visible = ShowMe
            Upcard13.Visible = ShowMe
            Upcard14.Visible = ShowMe
            Upcard15.Visible = ShowMe
            Upcard16.Visible = ShowMe
            Upcard17.Visible = ShowMe
            Upcard18.Visible = ShowMe
            Upcard19.Visible = ShowMe
            Upcard20.Visible = ShowMe
            Upcard21.Visible = ShowMe
            Upcard22.Visible = ShowMe
            Upcard23.Visible = ShowMe
            Upcard24.Visible = ShowMe
            Upcard25.Visible = ShowMe
            Upcard26.Visible = ShowMe
            Upcard27.Visible = ShowMe
            Upcard28.Visible = ShowMe
            Upcard29.Visible = ShowMe
        Catch ex As Exception
            oLogWriter.WriteLine("Error in ShowUpCards: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

End Class
