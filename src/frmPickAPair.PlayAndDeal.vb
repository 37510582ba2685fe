Partial Public Class frmPickAPair
    Inherits System.Windows.Forms.Form
    '********************************************************************************************************
    '*                   FORM: PickAPair                                                                    *
    '*                   -------------------                                                                *
    '* DESCRIPTION:                                                                                         *
    '*                       --------------------                                                           *
    '* This game begins with the computer shuffling the deck and laying down 23 cards to start.  The object*
    '* of the game is to remove as many cards as possible by looking for pairs of cards.  Two cards in the *
    '* same column are eligible to be removed from the playing field if a larger card follows either of    *
    '* them in the same column.  If two cards can be removed, the cards column on the right moves over     *
    '* and becomes adjacent to the column on the left.  When this moving of columns occurs, a wave of       *
    '* columns results that varies in height depending on the location of the two columns removed.  The     *
    '* game continues until there are no more cards to deal and all the field cards are processed.  The     *
    '* object is to remove as many cards as possible before the deck is exhausted.  When the deck is       *
    '* exhausted, the game ends.                                                                            *
    '*                                                                                                      *
    '* VERSION INFORMATION:                                                                                 *
    '*                                                                                                      *
    '*   Ver 1.1 - Initial Release                                                                          *
    '*   Ver 1.2 - Added Undo capability                                                                    *
    '*   Ver 2.7 - Added Card Backs, 2 Card back styles, requires new NT grfx_lib                           *
    '*                                                                                                      *
    '********************************************************************************************************
    ' Game deck
    ' Game Variables
    Dim intRound As Integer
    ''' <summary>
    ''' When this or bOpenedSavedGame is True, both cmdPlay_Click and PlayGame pass the stored
    ''' dRnd1Seed to Rnd instead of drawing a new one, so the random sequence starts over exactly as
    ''' before.
    ''' </summary>
    Dim bReplay As Boolean
    ''' <summary>
    ''' Has the same effect on seeding as bReplay; the test is an Or, so either flag alone is
    ''' enough.
    ''' </summary>
    Dim bOpenedSavedGame As Boolean
    ''' <summary>
    ''' Holds the value last passed to Rnd as a seed; when drawn here it is -Rnd(), so it lies
    ''' between -1 and 0, and a negative argument makes Rnd restart its sequence from that seed.
    ''' </summary>
    Dim dRnd1Seed As Double
    ''' <summary>
    ''' Reset to 0 by PlayGame at the start of every game, before InitializeRound and the deal.
    ''' </summary>
    Dim dScore As Double
    ''' <summary>
    ''' Shown in the status bar by PlayGame through the format "#,###,###", so a value of 25000
    ''' reads as 25,000.
    ''' </summary>
    Dim dScoreforBonus As Double

    ''' <summary>
    ''' Makes the deck pictures match the undealt cards, using the deck's current card number as the
    ''' count of cards already drawn. DeckN is turned on when that number is below 53 minus N; with
    ''' 30 drawn, Deck1 through Deck22 pass (30 &lt; 31) and Deck23 onward fail (30 &lt; 30),
    ''' matching 52 - 30 = 22 remaining. The sub only ever sets Visible to True, so it never hides a
    ''' picture.
    ''' </summary>
    Private Sub ShowPartialDeckCards()

        ' Show the cards still left in the partial deck
        ' -----------------------------------------------
        Try

            ' Show the empty deck when all cards are dealt
            If GameDeck.CurrentCard.CardNumber = 52 Then
                ' At 52 every card has been drawn, so the bottom picture switches to the
                ' empty-deck image; none of the tests below pass in that case, so no other picture
                ' is turned on.
                Deck1.Image = My.Resources.PhydeauxEmpty
            End If
            ' Each following test is one lower than the last and turns on the next picture up the
            ' stack; the tests are independent, so every one that passes applies in the same call.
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
                ' Only a card number below 1, meaning nothing drawn yet, shows the full stack of
                ' 52.
                Deck52.Visible = True
            End If
        Catch ex As Exception
            ' Any failure is written to the shared log and flushed at once; pictures already set
            ' before the error keep their new state.
            oLogWriter.WriteLine("Error in ShowPartialDeckCards: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Sub

    ''' <summary>
    ''' Both the Exit button and the Exit menu item are routed here; closing the form runs its
    ''' normal closing events.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click, mnuExit.Click

        ' Exit Game
        Me.Close()

    End Sub

    ''' <summary>
    ''' The Play button and the Play menu item share this handler, so either one starts or ends a
    ''' game, chosen by the button's current text.
    ''' </summary>
    Private Sub cmdPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlay.Click, mnuPlay.Click

        ' Start and Stop the game
        Try
            ' Test to see if play button has "Play" or "Pause"
            If cmdPlay.Text = My.Resources.strPlayCMD Then
                ' Initialize the random number generator
                If bReplay Or bOpenedSavedGame Then
                    ' Because a negative seed makes Rnd restart the same sequence, a replay or an
                    ' opened saved game reuses the stored seed rather than drawing a new one.
                    Rnd(dRnd1Seed)
                Else
                    ' Rnd() is at least 0 and below 1, so the negated value lies in (-1, 0];
                    ' storing it lets a later replay seed Rnd with the same number.
                    dRnd1Seed = -Rnd()
                    Rnd(dRnd1Seed)
                End If
                ' PlayGame applies the same seeding rule again, so on a new game it draws and
                ' stores another seed, which replaces this one.
                PlayGame(sender, e)
            Else
                ' Any button text other than the Play string is taken to mean that a game is
                ' running.
                EndGame(sender, e)
            End If
        Catch ex As Exception
            ' Errors from starting or ending a game are logged with the method name and not raised
            ' further.
            oLogWriter.WriteLine("Error in cmdPlay_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Sub

    ''' <summary>
    ''' Sets up a game in a fixed order: lock the options menu, hide the splash screen, seed Rnd,
    ''' mark a game as in play, clear score and round, build and shuffle a fresh deck, run
    ''' InitializeRound, show the bonus target and then call Deal. The deck must be built before
    ''' Deal, because Deal and DealFieldCard read the deck's current card; sender and e are not used
    ''' in the body.
    ''' </summary>
    Private Sub PlayGame(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Setup a new game
        Try

            ' Set play options
            mnuGameOptions.Enabled = False

            ' The splash screen is hidden first, so the refresh that follows paints an empty table
            ' before the slow deal begins.
            ShowSplashScreen(False)

            ' Show the empty screen
            Me.Refresh()
            ' Initialize the random number generator
            If bReplay Or bOpenedSavedGame Then
                ' Uses the same rule as cmdPlay_Click: replays and opened saved games reuse
                ' dRnd1Seed, and otherwise a new negative seed is drawn and kept.
                Rnd(dRnd1Seed)
            Else
                dRnd1Seed = -Rnd()
                Rnd(dRnd1Seed)
            End If

            ' Set the playing game flag
            g_bPlayingAGame = True
            ' Initialize Score and Round
            ' --------------------------
            lblScore.Text = My.Resources.strScore & ": 0"
            ' Every game starts at round 1.
            intRound = 1
            ' This allows all the objects to get loaded before the updates.
            Me.Refresh()

            ' Build the game decks
            ' --------------------------
            GameDeck.CreateDeck(False)
            ' The deck is created and shuffled before Deal, whose deck, face-up and field pictures
            ' all come from this deck.
            GameDeck.ShuffleDeck(0)

            ' Initialize the score
            dScore = 0

            ' Setup round
            InitializeRound()

            ' Built after InitializeRound, so it shows the bonus target that call leaves in
            ' dScoreforBonus; the format groups thousands, so 150000 appears as 150,000.
            statusMakeBonus.Text = My.Resources.strMakeXForBonus1 & " " & Format(dScoreforBonus, "#,###,###") & " " & My.Resources.strMakeXForBonus2

            ' Deal the cards to start the game
            Deal()

        Catch ex As Exception
            ' Failures are logged with the method name and flushed at once.
            oLogWriter.WriteLine("Error in PlayGame: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Sub

    ''' <summary>
    ''' Lays out a new hand in a fixed order: 52 face-down deck pictures, then the first card turned
    ''' face up onto UpCard1, then 23 field cards, and only then the game timer. A wait cursor
    ''' covers the whole deal and is restored both at the end and in the error path.
    ''' </summary>
    Private Sub Deal()

        ' Deal a new hand
        Try
            ' Turn on wait cursor
            Me.Cursor = Cursors.WaitCursor

            'Prepare for play
            ' Deal Sound
            If g_bPlaySounds Then
                ' The deal sound plays only when sounds are turned on.
                MyAPI.sndPlaySound(Aud_Deal, 1)
            End If

            ' Deal the deck cards face down
            DealACard(Deck1)
            ' Deck pictures are dealt from Deck1 up to Deck52; Deck52 is the first picture hidden
            ' as cards are drawn, and Deck1 is the last.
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

            'NOTE: Order is important to allow the image to be inteligently interpreted.

            ' Note: Tag is value, Image is the picture of the card

            ' Deal Sound
            If g_bPlaySounds Then
                ' A second, single-card sound marks the switch from the face-down deck to the
                ' face-up cards.
                MyAPI.sndPlaySound(Aud_DealOne, 1)
            End If

            'Deal first card. faceup
            FlipACard(Deck0, Deck1, GameDeck, False)
            ' After FlipACard the face-up card takes the deck's current card, with the picture in
            ' Image and the card value in Tag, as the note above describes.
            UpCard1.Image = GameDeck.CurrentCard.CardImage
            UpCard1.Tag = GameDeck.CurrentCard.CardValue


            ' One card has now left the deck, so the top deck picture is hidden to keep one
            ' picture for each undealt card.
            Deck52.Visible = False
            UpCard1.Visible = True
            ' Repaints at once, because the field deal that follows pauses between cards without
            ' returning to the message loop, so changes would not show otherwise.
            UpCard1.Refresh()
            Me.Refresh()

            'Deal 23 cards to the field face up
            DealFieldCard(FieldCard1)

            ' Deal 2nd card face up
            DealFieldCard(FieldCard2)

            ' Deal 3rd card face up
            DealFieldCard(FieldCard3)

            ' Deal 4th card face up
            DealFieldCard(FieldCard4)

            ' Deal 5th card face up
            DealFieldCard(FieldCard5)

            ' Deal 6th card face up
            DealFieldCard(FieldCard6)

            ' Deal 7th card face up
            DealFieldCard(FieldCard7)

            ' Deal 8th card face up
            DealFieldCard(FieldCard8)

            ' Deal 9th card face up
            DealFieldCard(FieldCard9)

            ' Deal 10th card face up
            DealFieldCard(FieldCard10)

            ' Deal 11th card face up
            DealFieldCard(FieldCard11)

            ' Deal 12th card face up
            DealFieldCard(FieldCard12)

            ' Deal 13th card face up
            DealFieldCard(FieldCard13)

            ' Deal 14th card face up
            DealFieldCard(FieldCard14)

            ' Deal 15th card face up
            DealFieldCard(FieldCard15)

            ' Deal 16th card face up
            DealFieldCard(FieldCard16)

            ' Deal 17th card face up
            DealFieldCard(FieldCard17)

            ' Deal 18th card face up
            DealFieldCard(FieldCard18)

            ' Deal 19th card face up
            DealFieldCard(FieldCard19)

            ' Deal 20th card face up
            DealFieldCard(FieldCard20)

            ' Deal 21st card face up
            DealFieldCard(FieldCard21)

            ' Deal 22nd card face up
            DealFieldCard(FieldCard22)

            ' Deal 23rd card face up
            DealFieldCard(FieldCard23)

            ' Start the game timer
            tmrGameTimer.Enabled = True

            ' Restore the cursor
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' The cursor is restored here too, so an error partway through the deal does not leave
            ' the wait cursor on; the game timer stays off in that case.
            Me.Cursor = Cursors.Default
            oLogWriter.WriteLine("Error in Deal: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Sub

    ''' <summary>
    ''' Draws the next card from the deck onto the given picture. It advances the deck, copies the
    ''' card's picture and value, brings the picture to the front, shows it, updates the deck
    ''' pictures and the remaining count, sometimes plays a sound and then pauses. Deal calls it
    ''' once for each field position, so each game takes 23 cards from the deck this way.
    ''' </summary>
    Private Sub DealFieldCard(ByVal CardToDeal As PictureBox)

        ' Static variable to keep track of numbers
        Static intCardCounter As Integer = 1

        ' Deal a card to the field
        intCardCounter = intCardCounter + 1

        ' Increment the Deck Card
        GameDeck.IncrementCard()

        ' Set the overall card to be dealt with image
        CardToDeal.Image = GameDeck.CurrentCard.CardImage
        ' Image and Tag both come from the card the deck points to now, so IncrementCard must run
        ' first or the previous card would be copied again.
        CardToDeal.Tag = GameDeck.CurrentCard.CardValue

        ' Bring the newly played card to the front of the display
        CardToDeal.BringToFront()

        ' Turn the card image on
        CardToDeal.Visible = True
        ' Refresh paints the card right away, because the caller keeps the thread busy until the
        ' whole deal is done.
        CardToDeal.Refresh()

        ' Update the deck card image
        UpdateDeckCards()

        ' Change the remaining card figure in the upper left corner
        lblRemaining.Text = My.Resources.strCards & ": " _
            & (52 - (GameDeck.CurrentCard.CardNumber)).ToString

        ' The label is repainted directly for the same reason; for example, a current card number
        ' of 24 shows 28 cards left.
        lblRemaining.Refresh()

        ' Deal Sound
        If g_bPlaySounds Then
            ' The Static counter starts at 1 and is raised before this test, so in the first game
            ' the calls give 2 through 24 and the sound plays on the 2nd, 5th, 8th and every third
            ' call up to the 23rd; the counter is never reset, so the next deal starts at 25 and
            ' the pattern shifts.
            If intCardCounter Mod 3 = 0 Then
                MyAPI.sndPlaySound(Aud_DealOne, 1)
            End If
        End If
        ' Delay for better dealing
        MyAPI.Sleep(75)

    End Sub

    ''' <summary>
    ''' Each card-back handler follows the same order: clear every check mark, set g_intDeckType to
    ''' its number, redraw the backs with UpdateDeckCardImage, save the same number and check its
    ''' own item. The numbers are Clouds 1, Turquoise 2, Fish 3, Frog 4, Rose 5, Island 6, Blue
    ''' Checkers 7, Magenta 8, Sand Dune 9, Astronaut 10, Golden Rod 11 and Car 12.
    ''' </summary>
    Private Sub mnuClouds_Click(sender As Object, e As EventArgs) Handles mnuClouds.Click
        ' Change card deck to clouds card back
        ClearDeckMenuChecks()
        g_intDeckType = 1
        UpdateDeckCardImage()
        ' SaveSetting writes the number to the per-user Visual Basic settings area of the
        ' registry, under section General and key Deck Style, so a later session can restore it;
        ' the saved number must match g_intDeckType above, or the restored back would differ.
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", 1)
        ' The item is checked last, after ClearDeckMenuChecks has run, so exactly one item is left
        ' checked.
        mnuClouds.Checked = True
    End Sub

    Private Sub mnuFish_Click(sender As Object, e As EventArgs) Handles mnuFish.Click
        ' Change card deck to fish card back
        ClearDeckMenuChecks()
        ' Type 3 is both applied and saved; the two numbers must stay the same.
        g_intDeckType = 3
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", 3)
        mnuFish.Checked = True
    End Sub

    Private Sub mnuFrog_Click(sender As Object, e As EventArgs) Handles mnuFrog.Click
        ' Change card deck to frog
        ClearDeckMenuChecks()
        g_intDeckType = 4
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", 4)
        mnuFrog.Checked = True
    End Sub

    Private Sub mnuRose_Click(sender As Object, e As EventArgs) Handles mnuRose.Click
        ' Change card deck to rose
        ClearDeckMenuChecks()
        ' Rose is type 5, and that number is saved unchanged below.
        g_intDeckType = 5
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", 5)
        mnuRose.Checked = True
    End Sub

    Private Sub mnuIsland_Click(sender As Object, e As EventArgs) Handles mnuIsland.Click
        ' Change card deck to island
        ClearDeckMenuChecks()
        g_intDeckType = 6
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", 6)
        mnuIsland.Checked = True
    End Sub

    Private Sub mnuBlueCheckers_Click(sender As Object, e As EventArgs) Handles mnuBlueCheckers.Click
        ' Change card deck to blue checkers
        ClearDeckMenuChecks()
        g_intDeckType = 7
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", 7)
        mnuBlueCheckers.Checked = True
    End Sub

    Private Sub mnuMagenta_Click(sender As Object, e As EventArgs) Handles mnuMagenta.Click
        ' Change card deck type to magenta
        ClearDeckMenuChecks()
        ' Magenta is type 8; UpdateDeckCardImage reads the new value, so the assignment must come
        ' before that call.
        g_intDeckType = 8
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", 8)
        mnuMagenta.Checked = True
    End Sub

    Private Sub mnuSandDune_Click(sender As Object, e As EventArgs) Handles mnuSandDune.Click
        ' Change card deck type to sand dune
        ClearDeckMenuChecks()
        g_intDeckType = 9
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", 9)
        mnuSandDune.Checked = True
    End Sub

    Private Sub mnuAstronaut_Click(sender As Object, e As EventArgs) Handles mnuAstronaut.Click
        ' Change card deck type to astronaut
        ClearDeckMenuChecks()
        ' Astronaut is type 10, and the saved value below uses the same number.
        g_intDeckType = 10
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", 10)
        mnuAstronaut.Checked = True
    End Sub

    Private Sub mnuGoldenRod_Click(sender As Object, e As EventArgs) Handles mnuGoldenRod.Click
        ' Change card deck type to golden rod
        ClearDeckMenuChecks()
        g_intDeckType = 11
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", 11)
        mnuGoldenRod.Checked = True
    End Sub

    Private Sub mnuCar_Click(sender As Object, e As EventArgs) Handles mnuCar.Click
        ' Change card deck type to car
        ClearDeckMenuChecks()
        ' Car is type 12, the highest number used by these handlers.
        g_intDeckType = 12
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", 12)
        mnuCar.Checked = True
    End Sub

    ''' <summary>
    ''' The Handles clause ties this method to mnuTurquoise, whatever the method is called; it sets
    ''' type 2.
    ''' </summary>
    Private Sub TurquoisePatternToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTurquoise.Click
        ' Change card deck to turquoise card back
        ClearDeckMenuChecks()
        g_intDeckType = 2
        UpdateDeckCardImage()
        SaveSetting("ZalbeVan's Game Suite", "General", "Deck Style", 2)
        mnuTurquoise.Checked = True
    End Sub

End Class
