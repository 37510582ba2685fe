Option Explicit On
Imports Functions_Library
Partial Public Class frmRushTo21
    Inherits System.Windows.Forms.Form

    'This sub is called when a different deck design gets choosen
    Private Sub UpdateDeckCardImage()

        ' Both this method and DealACard read GameDeck.CurrentDesignImage, so setting
        ' CurrentDesign first makes the 52 face-down deck boxes and any card dealt later show the
        ' same back. Deck0 and the up-card boxes are not touched here.
        Try

            'Make sure the deck knows the deck style
            GameDeck.CurrentDesign = g_intDeckType

            'Update the pictureboxes to show the current design
            Deck1.Image = GameDeck.CurrentDesignImage
            Deck2.Image = GameDeck.CurrentDesignImage
            Deck3.Image = GameDeck.CurrentDesignImage
            Deck4.Image = GameDeck.CurrentDesignImage
            Deck5.Image = GameDeck.CurrentDesignImage
            Deck6.Image = GameDeck.CurrentDesignImage
            Deck7.Image = GameDeck.CurrentDesignImage
            Deck8.Image = GameDeck.CurrentDesignImage
            Deck9.Image = GameDeck.CurrentDesignImage
            Deck10.Image = GameDeck.CurrentDesignImage
            Deck11.Image = GameDeck.CurrentDesignImage
            Deck12.Image = GameDeck.CurrentDesignImage
            Deck13.Image = GameDeck.CurrentDesignImage
            Deck14.Image = GameDeck.CurrentDesignImage
            Deck15.Image = GameDeck.CurrentDesignImage
            Deck16.Image = GameDeck.CurrentDesignImage
            Deck17.Image = GameDeck.CurrentDesignImage
            Deck18.Image = GameDeck.CurrentDesignImage
            Deck19.Image = GameDeck.CurrentDesignImage
            Deck20.Image = GameDeck.CurrentDesignImage
            Deck21.Image = GameDeck.CurrentDesignImage
            Deck22.Image = GameDeck.CurrentDesignImage
            Deck23.Image = GameDeck.CurrentDesignImage
            Deck24.Image = GameDeck.CurrentDesignImage
            Deck25.Image = GameDeck.CurrentDesignImage
            Deck26.Image = GameDeck.CurrentDesignImage
            Deck27.Image = GameDeck.CurrentDesignImage
            Deck28.Image = GameDeck.CurrentDesignImage
            Deck29.Image = GameDeck.CurrentDesignImage
            Deck30.Image = GameDeck.CurrentDesignImage
            Deck31.Image = GameDeck.CurrentDesignImage
            Deck32.Image = GameDeck.CurrentDesignImage
            Deck33.Image = GameDeck.CurrentDesignImage
            Deck34.Image = GameDeck.CurrentDesignImage
            Deck35.Image = GameDeck.CurrentDesignImage
            Deck36.Image = GameDeck.CurrentDesignImage
            Deck37.Image = GameDeck.CurrentDesignImage
            Deck38.Image = GameDeck.CurrentDesignImage
            Deck39.Image = GameDeck.CurrentDesignImage
            Deck40.Image = GameDeck.CurrentDesignImage
            Deck41.Image = GameDeck.CurrentDesignImage
            Deck42.Image = GameDeck.CurrentDesignImage
            Deck43.Image = GameDeck.CurrentDesignImage
            Deck44.Image = GameDeck.CurrentDesignImage
            Deck45.Image = GameDeck.CurrentDesignImage
            Deck46.Image = GameDeck.CurrentDesignImage
            Deck47.Image = GameDeck.CurrentDesignImage
            Deck48.Image = GameDeck.CurrentDesignImage
            Deck49.Image = GameDeck.CurrentDesignImage
            Deck50.Image = GameDeck.CurrentDesignImage
            Deck51.Image = GameDeck.CurrentDesignImage
            Deck52.Image = GameDeck.CurrentDesignImage
        Catch ex As Exception
            ' A failure is logged and flushed at once, and the method then returns normally.
            ' Because the boxes are assigned one by one, a failure partway leaves the earlier
            ' boxes with the new back and the later ones with the old back.
            oLogWriter.WriteLine("Error in UpdateCardDeckImage: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    'Clouds
    Private Sub mnuClouds_Click(sender As System.Object, e As System.EventArgs) Handles mnuClouds.Click
        ' Every design handler keeps the same order. It clears the checks, stores the design
        ' number in the shared g_intDeckType, repaints the backs, saves the number as text in the
        ' General section, and then checks its own item. The clicked item is therefore checked
        ' after the others have been cleared.
        ClearDeckMenuChecks()
        ' Clouds is design 1. The number saved below must be this same number, because it is the
        ' value read back in later sessions.
        g_intDeckType = 1
        'Update the images
        UpdateDeckCardImage()

        'Save to the registry
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(1))
        mnuClouds.Checked = True
    End Sub

    'Fishing
    Private Sub mnuFish_Click(sender As System.Object, e As System.EventArgs) Handles mnuFish.Click
        ClearDeckMenuChecks()
        ' Fishing is design 3. The numbers do not follow the order of the handlers: Turquoise, the
        ' last handler, is design 2.
        g_intDeckType = 3
        'Update the images
        UpdateDeckCardImage()

        'Save to the registry
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(3))
        mnuFish.Checked = True
    End Sub

    'Frog
    Private Sub mnuFrog_Click(sender As System.Object, e As System.EventArgs) Handles mnuFrog.Click
        ClearDeckMenuChecks()
        g_intDeckType = 4
        'Update the images
        UpdateDeckCardImage()

        'Save to the registry
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(4))
        mnuFrog.Checked = True
    End Sub

    'Pink Rose
    Private Sub mnuRose_Click(sender As System.Object, e As System.EventArgs) Handles mnuRose.Click
        ClearDeckMenuChecks()
        g_intDeckType = 5
        'Update the images
        UpdateDeckCardImage()

        'Save to the registry
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(5))
        mnuRose.Checked = True
    End Sub

    'Tropical beach
    Private Sub mnuIsland_Click(sender As System.Object, e As System.EventArgs) Handles mnuIsland.Click
        ClearDeckMenuChecks()
        g_intDeckType = 6
        'Update the images
        UpdateDeckCardImage()

        'Save to the registry
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(6))
        mnuIsland.Checked = True
    End Sub

    'BlueCheckers design.
    Private Sub mnuBlueCheckers_Click(sender As System.Object, e As System.EventArgs) Handles mnuBlueCheckers.Click
        ClearDeckMenuChecks()
        g_intDeckType = 7
        'Update the images
        UpdateDeckCardImage()

        'Save to the registry
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(7))
        mnuBlueCheckers.Checked = True
    End Sub

    'Hot Pink brick tile
    Private Sub mnuMagenta_Click(sender As System.Object, e As System.EventArgs) Handles mnuMagenta.Click
        ClearDeckMenuChecks()
        g_intDeckType = 8
        'Update the images
        UpdateDeckCardImage()

        'Save to the registry
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(8))
        mnuMagenta.Checked = True
    End Sub

    'Sand dune with twisted trees
    Private Sub mnuSandDune_Click(sender As System.Object, e As System.EventArgs) Handles mnuSandDune.Click
        ClearDeckMenuChecks()
        g_intDeckType = 9
        'Update the images
        UpdateDeckCardImage()

        'Save to the registry
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(9))
        mnuSandDune.Checked = True
    End Sub

    'Astronaut design
    Private Sub mnuAstronaut_Click(sender As System.Object, e As System.EventArgs) Handles mnuAstronaut.Click
        ClearDeckMenuChecks()
        ' The Astronaut design number comes from intDefaultTwentyOneTimer rather than a literal.
        ' The same constant is saved below, so the stored setting and g_intDeckType always match
        ' each other.
        g_intDeckType = intDefaultTwentyOneTimer
        'Update the images
        UpdateDeckCardImage()

        'Save to the registry
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(intDefaultTwentyOneTimer))
        mnuAstronaut.Checked = True
    End Sub

    'GoldenRod Color
    Private Sub mnuGoldenRod_Click(sender As System.Object, e As System.EventArgs) Handles mnuGoldenrod.Click
        ClearDeckMenuChecks()
        ' GoldenRod is design 11, and the same 11 is written to the saved setting.
        g_intDeckType = 11
        'Update the images
        UpdateDeckCardImage()

        'Save to the registry
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(11))
        mnuGoldenrod.Checked = True
    End Sub

    'Car
    Private Sub mnuCar_Click(sender As System.Object, e As System.EventArgs) Handles mnuCar.Click
        ClearDeckMenuChecks()
        g_intDeckType = 12
        'Update the images
        UpdateDeckCardImage()

        'Save to the registry
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(12))
        mnuCar.Checked = True
    End Sub

    'Turquoise pattern
    Private Sub TurquoisePatternToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles mnuTurquoise.Click
        ClearDeckMenuChecks()
        ' Turquoise is design 2. This handler is wired through Handles mnuTurquoise.Click,
        ' whatever its method name says.
        g_intDeckType = 2
        'Update the images
        UpdateDeckCardImage()

        'Save to the registry
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(2))
        mnuTurquoise.Checked = True
    End Sub

    'End the players game
    Private Function EndGame(sender As System.Object, e As System.EventArgs) As Boolean
        Try

            ' bWasPaused records whether the game was already paused before this call. On a
            ' declined prompt, only a pause made here is undone.
            Dim bWasPaused = False
            ' The result starts False and becomes True only when the player confirms. A declined
            ' prompt or an exception returns False, and cmdPlay_Click discards the value.
            EndGame = False

            If bGamePaused = False Then
                ' The pause button's handler runs with the original sender and arguments when
                ' bGamePaused is False, so the game is paused while the question box is open.
                cmdPause_Click(sender, e)
            Else
                bWasPaused = True
            End If

            'Stop any action with Phydeaux because the game is ending.
            tmrStartBlinkTimer.Enabled = False
            ' The blink timer is stopped first so its Tick cannot replace the frown image while
            ' the modal box is showing.
            picDecorative1.Image = My.Resources.PhydeauxFrown
            picDecorative1.Refresh()

            'Asks the player if they are sure they want to end thier current game.
            'The game may be over, but it may not be over.
            If MsgBox(My.Resources.strYouCurrentlyHaveGameInProgress, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Rush to 21") = MsgBoxResult.Yes Then

                'Hide the decks face up card
                HideUpCards()

                'Hide the deck cards
                ShowDeckCards(False)

                'Change to the correct captions
                cmdPlay.Text = My.Resources.strPlayCMD
                mnuPlay.Text = My.Resources.strPlayCMD
                ' After an end, the pause button and menu item read Replay and stay enabled, so
                ' the player can replay the game that just ended.
                mnuPause.Text = My.Resources.strReplayCMD
                cmdPause.Text = My.Resources.strReplayCMD

                cmdPause.Enabled = True
                mnuPause.Enabled = True

                cmdTakeScore.Enabled = True

                'Hide the hit and pass buttons
                cmdHit1.Visible = False
                cmdHit2.Visible = False
                cmdHit3.Visible = False
                cmdHit4.Visible = False
                cmdTakeScore.Visible = False
                cmdPass.Visible = False

                'Hide teh Bonus information
                lblTotal1.Visible = False
                lblTotal2.Visible = False
                lblTotal3.Visible = False
                lblTotal4.Visible = False
                lblBonus.Visible = False
                lblCardsUsed.Visible = False
                lbl21Count.Visible = False
                lblMScore.Visible = False
                lblUsed.Visible = False
                lblBonusS.Visible = False
                lblTwentyOnes.Visible = False
                lblTwentyOneTimer.Visible = False
                lblMultiplier.Visible = False
                TwentyOneBar.Visible = False

                'Hide the stacks and clear their tags
                HideStackCards(False)
                ' Tags are cleared after the stacks are hidden, so no stack slot keeps a card
                ' value from the finished game.
                ClearStackTags()

                'Allow saving and opening games
                mnuSaveFile.Enabled = True
                mnuOpenFile.Enabled = True
                'Set end game to True, because it worked.
                EndGame = True
                ' These three flags are reset together. With bReplay and bOpenedSavedGame both
                ' False, the next Play in cmdPlay_Click draws a fresh seed unless something sets
                ' one of them again.
                g_bPlayingAGame = False
                bOpenedSavedGame = False
                bReplay = False
                'Do this becasue the CTT may cover up the Bonus score,
                lblMessage.Visible = False
                lblTimeRemaining.Visible = False
                lblRound.Visible = False
                TimerBar.Visible = False
                picDecorative1.Visible = False

                'Update status
                statusMakeBonus.Text = My.Resources.strWelcomeTo & " Rush to 21"
                statusCardTotald.Text = My.Resources.strVisitTheWebSiteFenreRix
                statusTimerInfo.Text = ""
                ' Refresh repaints the status bar now instead of waiting for the message loop.
                StatusBar.Refresh()

                'Stop the timers
                tmrGameTimer.Enabled = False
                ' With both game timers off, no Tick can change the cleared board after this
                ' point.
                tmrTwentyOneTimer.Enabled = False

                ShowSplashScreen(True)

                ' PlayGame disabled mnuGameOptions for the length of the game, and this is where
                ' it is enabled again.
                mnuGameOptions.Enabled = True
                Refresh()

            Else
                'The timer needs to be put back on
                If bWasPaused = False And g_bPlayingAGame Then cmdPause_Click(sender, e)
                ' On a declined end, the blink timer and the normal Phydeaux image are restored,
                ' undoing what was set before the prompt. The pause is undone only if it was made
                ' here and a game is still in progress.
                tmrStartBlinkTimer.Enabled = True
                picDecorative1.Image = My.Resources.PhydeauxWithOutCards
                picDecorative1.Refresh()
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in EndGame: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Function

    'Hides the face down stacked cards and shows the empty place if desired
    Public Sub HideStackCards(ByVal ShowEmptyPlaceHolder As Boolean)
        ' With True, the first slot of each of the four stacks shows the empty image and stays
        ' visible. With False, that slot is hidden and keeps whatever image it had. Slots b to e
        ' are hidden in both cases.
        Try
            'Just set these settings and then use it to set the visiblity settings
            'Not all place holders need to be set

            If ShowEmptyPlaceHolder Then
                Stack1a.Image = My.Resources.PhydeauxEmpty
                Stack2a.Image = My.Resources.PhydeauxEmpty
                Stack3a.Image = My.Resources.PhydeauxEmpty
                Stack4a.Image = My.Resources.PhydeauxEmpty
            End If
            ' Visibility of the a slots follows the argument directly, which is why their image is
            ' swapped only when they will be shown.
            Stack1a.Visible = ShowEmptyPlaceHolder
            Stack2a.Visible = ShowEmptyPlaceHolder
            Stack3a.Visible = ShowEmptyPlaceHolder
            Stack4a.Visible = ShowEmptyPlaceHolder

            'Hide the rest of the face down cards on the stacks
            Stack1b.Visible = False
            Stack1c.Visible = False
            Stack1d.Visible = False
            Stack1e.Visible = False
            Stack2b.Visible = False
            Stack2c.Visible = False
            Stack2d.Visible = False
            Stack2e.Visible = False
            Stack3b.Visible = False
            Stack3c.Visible = False
            Stack3d.Visible = False
            Stack3e.Visible = False
            Stack4b.Visible = False
            Stack4c.Visible = False
            Stack4d.Visible = False
            Stack4e.Visible = False

        Catch ex As Exception
            oLogWriter.WriteLine("Error in HideStackCards: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    'Sets the tags of all Stack cards to ""
    Public Sub ClearStackTags()
        ' Four stacks of five slots, a to e, make twenty picture boxes. Each Tag becomes an empty
        ' string, not Nothing, so a string read of Tag on an empty slot gives "".
        Try

            Stack1a.Tag = ""
            Stack1b.Tag = ""
            Stack1c.Tag = ""
            Stack1d.Tag = ""
            Stack1e.Tag = ""

            Stack2a.Tag = ""
            Stack2b.Tag = ""
            Stack2c.Tag = ""
            Stack2d.Tag = ""
            Stack2e.Tag = ""

            Stack3a.Tag = ""
            Stack3b.Tag = ""
            Stack3c.Tag = ""
            Stack3d.Tag = ""
            Stack3e.Tag = ""

            Stack4a.Tag = ""
            Stack4b.Tag = ""
            Stack4c.Tag = ""
            Stack4d.Tag = ""
            Stack4e.Tag = ""

        Catch ex As Exception
            oLogWriter.WriteLine("Error in ClearStackards: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    'Shows or hides all the deck cards
    Private Sub ShowDeckCards(ByVal Show As Boolean)
        ' Only the 52 face-down deck boxes change; Deck0 and UpCard1 keep their state. EndGame
        ' therefore calls HideUpCards separately.
        Try

            Deck1.Visible = Show
            Deck2.Visible = Show
            Deck3.Visible = Show
            Deck4.Visible = Show
            Deck5.Visible = Show
            Deck6.Visible = Show
            Deck7.Visible = Show
            Deck8.Visible = Show
            Deck9.Visible = Show
            Deck10.Visible = Show
            Deck11.Visible = Show
            Deck12.Visible = Show
            Deck13.Visible = Show
            Deck14.Visible = Show
            Deck15.Visible = Show
            Deck16.Visible = Show
            Deck17.Visible = Show
            Deck18.Visible = Show
            Deck19.Visible = Show
            Deck20.Visible = Show
            Deck21.Visible = Show
            Deck22.Visible = Show
            Deck23.Visible = Show
            Deck24.Visible = Show
            Deck25.Visible = Show
            Deck26.Visible = Show
            Deck27.Visible = Show
            Deck28.Visible = Show
            Deck29.Visible = Show
            Deck30.Visible = Show
            Deck31.Visible = Show
            Deck32.Visible = Show
            Deck33.Visible = Show
            Deck34.Visible = Show
            Deck35.Visible = Show
            Deck36.Visible = Show
            Deck37.Visible = Show
            Deck38.Visible = Show
            Deck39.Visible = Show
            Deck40.Visible = Show
            Deck41.Visible = Show
            Deck42.Visible = Show
            Deck43.Visible = Show
            Deck44.Visible = Show
            Deck45.Visible = Show
            Deck46.Visible = Show
            Deck47.Visible = Show
            Deck48.Visible = Show
            Deck49.Visible = Show
            Deck50.Visible = Show
            Deck51.Visible = Show
            Deck52.Visible = Show
        Catch ex As Exception
            oLogWriter.WriteLine("Error in ShowDeckCards: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    'This code will handle the play button and menu item.
    'It starts a new game or ends the current one.
    Private Sub cmdPlay_Click(sender As Object, e As EventArgs) Handles cmdPlay.Click, mnuPlay.Click
        Try
            ' The caption chooses the branch. It is compared with the same resource string that
            ' EndGame writes back, and any other caption leads to EndGame.
            If cmdPlay.Text = My.Resources.strPlayCMD Then

                'When replaying make sure that all the cards deal the way the same way.
                If bReplay Or bOpenedSavedGame Then
                    ' Rnd with a negative argument reseeds VB's generator from that value. Reusing
                    ' the stored dRnd1Seed therefore makes every later Rnd call repeat the
                    ' sequence of the earlier game.
                    Rnd(dRnd1Seed)
                Else
                    ' A new seed is the negation of the next random value, so it is greater than
                    ' -1 and at most 0. For example, Rnd() returning 0.7055 stores -0.7055, and
                    ' Rnd(-0.7055) restarts the same sequence every time it is called.
                    dRnd1Seed = -Rnd()
                    Rnd(dRnd1Seed)
                End If

                PlayGame(sender, e)

            Else
                'End the gmae
                EndGame(sender, e)
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in cmdPlay_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    'This will play the game.
    Private Sub PlayGame(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            ' mnuGameOptions stays disabled from here until EndGame confirms an end.
            mnuGameOptions.Enabled = False
            ShowSplashScreen(False)
            Refresh()

            'Update that the game is being played
            g_bPlayingAGame = True

            lblScore.Text = My.Resources.strScore & ": 0"
            intRound = 0 'Use this as a control
            Refresh()

            'Set up the game deck and shors it. 
            GameDeck.CreateDeck(False)
            GameDeck.ShuffleDeck(0)

            'Set the score
            dScore = 0

            'Initilialize the round
            InitializeRound()
            ' The bonus target in the status text set after dealing uses all-optional digits. A
            ' target of 25000 shows as 25,000, and zero shows as an empty string.
            Deal()

            'Update the message
            statusMakeBonus.Text = My.Resources.strMakeXForBonus1 & " " & Format(dScoreforBonus, "#,###,###") & " " & My.Resources.strMakeXForBonus2

        Catch ex As Exception
            oLogWriter.WriteLine("Error in PlayGame: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    'Deals the deck and flips the first card.
    Private Sub Deal()
        ' Deal runs on the UI thread. It shows 52 boxes, each with its own sleep, then pauses 250
        ' ms before turning the first card, so the form takes no input during the deal.
        Try
            'Lets deal

            If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_Deal, 1)

            ' Boxes are shown from Deck1 to Deck52. Deck52, the last one shown, is the one hidden
            ' below when the up card appears.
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

            MyAPI.Sleep(250)

            'Flip a card to start the game
            If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_DealOne, 1)
            ' FlipACard gets Deck0, Deck1 and the shared GameDeck. The lines after it read
            ' GameDeck.CurrentCard, so the flip must come first for UpCard1 to show the turned
            ' card.
            FlipACard(Deck0, Deck1, GameDeck, False)
            UpCard1.Image = GameDeck.CurrentCard.CardImage
            ' The card value is kept in Tag as well as in intCurrentCardValue, so the up card's
            ' picture box carries its own value.
            UpCard1.Tag = GameDeck.CurrentCard.CardValue
            ' One deck box is hidden as the up card is shown, so the visible deck shrinks by one
            ' card.
            Deck52.Visible = False
            UpCard1.Visible = True
            ' Val reads the leading number of the value text and CInt converts it. "10" gives 10,
            ' and text with no leading digits gives 0.
            intCurrentCardValue = CInt(Val((GameDeck.CurrentCard.CardValue)))

        Catch ex As Exception
            oLogWriter.WriteLine("Error in Deal: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    'Shows a face down card in the deck.
    Private Sub DealACard(CardToDeal As PictureBox)
        Try
            ' The pause per card is intDefaultTwentyOneTimer milliseconds. A full deal sleeps 52
            ' times that value, plus the 250 ms in Deal.
            Dim intDelay As Integer = intDefaultTwentyOneTimer
            ' Each box takes the current back design, the same image that UpdateDeckCardImage
            ' paints.
            CardToDeal.Image = GameDeck.CurrentDesignImage
            CardToDeal.Visible = True
            ' Refresh paints the box at once. Without it, the blocking sleep would hold every
            ' repaint until the deal ended, and the cards would appear all together.
            CardToDeal.Refresh()
            MyAPI.Sleep(intDelay)
        Catch ex As Exception
            oLogWriter.WriteLine("Error in DealACard: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    'Allows the player to turn the sounds on or off.
    Private Sub mnuPlaySounds_Click(sender As Object, e As EventArgs) Handles mnuPlaySounds.Click
        Try

            ' The check mark decides the new state, and g_bPlaySounds always ends equal to it. The
            ' saved setting is CStr of the check, "True" or "False".
            If mnuPlaySounds.Checked Then
                mnuPlaySounds.Checked = False
                g_bPlaySounds = False
            Else
                mnuPlaySounds.Checked = True
                g_bPlaySounds = True
            End If

            'Save the choice to the registry
            SaveSetting("ZalbeVan's Game Suite", "General", "Play Sounds", CStr(mnuPlaySounds.Checked))

        Catch ex As Exception
            oLogWriter.WriteLine("Error in mnuPlaySounds_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    'This timer makes Phydeaux blink
    Private Sub tmrBlinkTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrStartBlinkTimer.Tick
        'Phydeaux closes his eyes.
        picDecorative1.Image = My.Resources.PhydeauxWithOutCardsBlink
        'Turn the timer that opens the eyes on.
        tmrEndBlinkTimer.Enabled = True
        'Wait a random time before the next blink
        tmrStartBlinkTimer.Interval = GetRandomNumber(2000, 10000, 0)
    End Sub

    'This timer turns PHydeaux's eyes on
    Private Sub tmrEndBlinkTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrEndBlinkTimer.Tick
        picDecorative1.Image = My.Resources.PhydeauxWithOutCards
        ' Disabling itself makes the end timer fire once per blink, and tmrBlinkTimer_Tick enables
        ' it again at the next blink.
        tmrEndBlinkTimer.Enabled = False
        ' The interval is reset to intDefaultCardsUsedPoints on each tick, so from the next blink
        ' on the eyes stay closed for that many milliseconds.
        tmrEndBlinkTimer.Interval = intDefaultCardsUsedPoints
    End Sub

    'Give the player the score so that the player does not have to take the score
    Private Sub GiveScore()

        ' GiveScore pays the 21 bonus and then the deck completion bonus, sleeping after each so
        ' its message can be read. It then returns Phydeaux to idle and restarts blinking.
        Try

            'A bust costs 100 points
            If bBusted Then
                dScore -= 100
                lblScore.Text = My.Resources.strScore & ": " & Format(dScore, "###,###,###")
            End If

            'Here if the handler is giving the bonus score for making a 21.

            If intTwentyOneCounter <> 0 Then
                lblBonus.ForeColor = Color.White
                lblBonusS.ForeColor = Color.White
                lblBonus.Refresh()
                lblBonusS.Refresh()

                ' The bonus is counter times multiplier. For example, intTwentyOneCounter 500 and
                ' intMultiplier 3 add 1,500 to dScore, and lblMessage shows the same product.
                dScore += intTwentyOneCounter * intMultiplier
                lblScore.Text = My.Resources.strScore & ": " & Format(dScore, "###,###,###")
                lblMessage.Text = My.Resources.strTwentyOneBonusScore & ": " & Format(intTwentyOneCounter * intMultiplier, "###,###").ToString
                'Give feed back on when making a bonus
                lblMessage.Visible = True
                lblMessage.Refresh()
                lblScore.Refresh()

                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_Tone, 1)

                ' The 2-second sleep blocks the UI thread. The Refresh calls above are what keep
                ' the score and message visible during it.
                MyAPI.Sleep(2000)

                ' Only the labels are reset here: intTwentyOneCounter keeps its value in this
                ' method, and lblMScore shows intTwentyOnePoints again.
                lblBonusS.Text = "0"
                lblMScore.Text = Format(intTwentyOnePoints, "###,###,###")
                lbl21Count.Text = "0"

                lblBonus.ForeColor = Color.White
                lblBonusS.ForeColor = Color.Lime
                lblBonus.Refresh()
                lblBonusS.Refresh()
                lbl21Count.Refresh()
                lblMScore.Refresh()

            End If

            ' Only a fully used deck earns this bonus; at 51 cards nothing is added. It is added
            ' after any 21 bonus above.
            If intCardsUsed = 52 Then
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_Applause, 1)
                dScore += dDeckCompletionPoints
                lblScore.Text = My.Resources.strScore & ": " & Format(dScore, "###,###,###")
                lblMessage.Text = My.Resources.strDeckCompletionBonus & ": " & Format(dDeckCompletionPoints, "###,###").ToString
                lblMessage.Visible = True
                lblMessage.Refresh()
                lblScore.Refresh()
                MyAPI.Sleep(3000)
            End If

            ' Each bonus step is skipped when its condition fails, but these lines always run. So
            ' whenever GiveScore finishes without an error, Phydeaux gets his idle image back and
            ' blinking restarts.
            picDecorative1.Image = My.Resources.PhydeauxWithOutCards
            tmrStartBlinkTimer.Enabled = True
            picDecorative1.Refresh()

        Catch ex As Exception
            oLogWriter.WriteLine("Error in GiveScore: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

End Class
