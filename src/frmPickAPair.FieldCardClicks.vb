Imports CybeRix.ConstantsAndObjects
Imports CybeRix.Functions_Library
Imports CybeRix.Functions_Library.MyAPI

Partial Public Class frmPickAPair
    Inherits Form

    ''' <summary>
    ''' Shared click handler for all 23 field cards and the face-up deck card UpCard1, so either
    ''' kind can be picked. Selection state lives on the controls themselves: a FixedSingle border
    ''' with brown backing and 5-pixel padding marks the selected card, and each card's Tag holds
    ''' its rank as text that Val turns into a number for comparison. A second click either undoes
    ''' the selection, removes a matching pair or run, or moves the selection to the new card.
    ''' </summary>
    Private Sub FieldCard_Click(sender As Object, e As EventArgs) Handles FieldCard1.Click, FieldCard2.Click, FieldCard3.Click, FieldCard4.Click, FieldCard5.Click, FieldCard6.Click, FieldCard7.Click, FieldCard8.Click, FieldCard9.Click, FieldCard10.Click, FieldCard11.Click, FieldCard12.Click, FieldCard13.Click, FieldCard14.Click, FieldCard15.Click, FieldCard16.Click, FieldCard17.Click, FieldCard18.Click, FieldCard19.Click, FieldCard20.Click, FieldCard21.Click, FieldCard22.Click, FieldCard23.Click, UpCard1.Click

        ' Any exception in the move logic is logged and swallowed, so a failed click leaves the
        ' board as it stood at the point of failure instead of closing the form.
        Try
            'is this a legal move?
            If Not CheckForLegalMove(sender) Then
                If g_bPlaySounds Then
                    Beep()
                End If
                Exit Sub
            End If

            'only if game not paused
            If bGamePaused Then Exit Sub

            ' Clicking the card that already has the selection border undoes the selection. The
            ' three properties reset here are the same three set when selecting, and they must
            ' stay in step because FindSelectedCard looks only at BorderStyle.
            If sender.Borderstyle = BorderStyle.FixedSingle Then
                'deselect this card
                sender.Borderstyle = BorderStyle.None
                sender.BackColor = Color.Transparent
                ' A Padding made with no arguments is zero on every side, which removes the
                ' 5-pixel frame of a selection.
                sender.Padding = New Padding
                If g_bPlaySounds Then
                    'play deselect sound
                    sndPlaySound(Aud_DealOne, 1)
                End If
            Else
                'select this card
                'Was a prior card selected?
                Dim pic As PictureBox = FindSelectedCard()

                If pic Is Nothing Then
                    'No card was previously selected
                    'select this card
                    sender.BorderStyle = BorderStyle.FixedSingle
                    sender.BackColor = Color.Brown
                    ' The padding lets the brown backing show around the picture as a frame.
                    sender.Padding = New Padding(5, 5, 5, 5)
                    If g_bPlaySounds Then
                        'play select sound
                        sndPlaySound(Aud_DealOne, 1)
                    End If

                Else
                    'Does first selected card pair with this card?
                    If Val(pic.Tag) = Val(sender.Tag) Then
                        If g_bPlaySounds Then
                            sndPlaySound(Aud_ChimeUp, 1)
                        End If

                        ' The mascot switches to its holding-cards picture, and tmrSmileyTimer's
                        ' tick swaps it back and stops itself, so this is a one-shot reaction to
                        ' each pair.
                        picDecorative1.Image = My.Resources.PhydeauxWithCards
                        tmrSmileyTimer.Enabled = True

                        'clear the tag of both cards
                        pic.Tag = ""

                        'hide this card
                        If pic.Name <> "UpCard1" Then
                            pic.Visible = False
                        End If

                        'remove highlights
                        pic.BorderStyle = BorderStyle.None
                        pic.BackColor = Color.Transparent
                        pic.Padding = New Padding

                        'clear anchor card
                        sender.Tag = ""

                        'hide this card
                        If sender.Name <> "UpCard1" Then
                            sender.Visible = False
                        End If

                        'remove highlights
                        sender.Borderstyle = BorderStyle.None
                        sender.BackColor = Color.Transparent
                        sender.Padding = New Padding

                        ' Pairs and runs are counted separately, and each label shows its own
                        ' running total.
                        intPairCounter += 1
                        lblPairs.Text = My.Resources.strPairs & ": " & intPairCounter.ToString

                        ' An empty UpCard1 tag here means the face-up card was one of the two just
                        ' removed, so the slot must be refilled.
                        If UpCard1.Tag = "" Then
                            ' Spare cards come back first, last in first out. With three spares
                            ' the count drops to 2, UpCardStack(2) moves into UpCard1, and
                            ' UpdateUpcards then shows Upcard3 and hides Upcard4.
                            If intCurrentUpCardCount > 0 Then
                                intCurrentUpCardCount -= 1
                                UpCard1.Image = UpCardStack(intCurrentUpCardCount).CardImage
                                UpCard1.Tag = UpCardStack(intCurrentUpCardCount).CardValue
                                ' The vacated stack slot is blanked so it no longer holds the card
                                ' now shown in UpCard1.
                                UpCardStack(intCurrentUpCardCount).CardValue = ""
                                UpCardStack(intCurrentUpCardCount).CardImage = Nothing
                                UpdateUpcards()
                            Else
                                ' A CardNumber of 52 means every deck card has been dealt, so the
                                ' slot shows the empty-pile picture and keeps its empty tag.
                                If GameDeck.CurrentCard.CardNumber = 52 Then
                                    UpCard1.Image = My.Resources.PhydeauxEmpty
                                Else
                                    DealADeckCard()
                                End If
                            End If
                        End If
                        'have all cards been cleared from the field
                        If CompletedField() Then
                            TakeScore()
                        End If
                    ElseIf Val(pic.Tag) = Val(sender.Tag) + 1 _
                        Or Val(pic.Tag) = Val(sender.Tag) - 1 Or
                        (Val(pic.Tag) = 13 And Val(sender.Tag) = 1) Or
                        (Val(pic.Tag) = 1 And Val(sender.Tag) = 13) Then

                        ' The run path repeats the pair path step for step. It differs only in its
                        ' sound, the missing mascot reaction and the counter it raises, so a
                        ' change to how cards are removed or how UpCard1 is refilled must be made
                        ' in both.
                        If g_bPlaySounds Then
                            sndPlaySound(Aud_Tone, 1)
                        End If

                        'clear the tag of both cards
                        pic.Tag = ""

                        'hide this card
                        If pic.Name <> "UpCard1" Then
                            pic.Visible = False
                        End If

                        'remove highlights
                        pic.BorderStyle = BorderStyle.None
                        pic.BackColor = Color.Transparent
                        pic.Padding = New Padding

                        'clear anchor card
                        sender.Tag = ""

                        'hide this card
                        If sender.Name <> "UpCard1" Then
                            sender.Visible = False
                        End If

                        'remove highlights
                        sender.Borderstyle = BorderStyle.None
                        sender.BackColor = Color.Transparent
                        sender.Padding = New Padding

                        intRunCounter += 1
                        lblRuns.Text = My.Resources.strRuns & ": " & intRunCounter.ToString

                        ' The refill order is the same as for pairs: spare stack first, then the
                        ' empty-pile picture if the deck is used up, otherwise a fresh deck card.
                        If UpCard1.Tag = "" Then
                            If intCurrentUpCardCount > 0 Then
                                intCurrentUpCardCount -= 1
                                UpCard1.Image = UpCardStack(intCurrentUpCardCount).CardImage
                                UpCard1.Tag = UpCardStack(intCurrentUpCardCount).CardValue
                                UpCardStack(intCurrentUpCardCount).CardValue = ""
                                UpCardStack(intCurrentUpCardCount).CardImage = Nothing
                                UpdateUpcards()
                            Else
                                If GameDeck.CurrentCard.CardNumber = 52 Then
                                    UpCard1.Image = My.Resources.PhydeauxEmpty
                                Else
                                    DealADeckCard()
                                End If
                            End If
                        End If
                        'have all cards been cleared from the field
                        If CompletedField() Then
                            TakeScore()
                        End If
                    Else
                        'No pair or run was possible, so make this the new anchor point
                        If g_bPlaySounds Then
                            'play deselect sound
                            sndPlaySound(Aud_DealOne, 1)
                        End If
                        ' DeselectUpCards runs first, and then the clicked card takes the
                        ' selection border, backing and padding.
                        DeselectUpCards()
                        sender.BorderStyle = BorderStyle.FixedSingle
                        sender.BackColor = Color.Brown
                        sender.Padding = New Padding(5, 5, 5, 5)
                        ' When UpCard1 holds no card and the deck still has cards, a new one is
                        ' dealt so the face-up slot is not left empty.
                        If GameDeck.CurrentCard.CardNumber < 52 AndAlso Upcard1.Tag = "" Then
                            DealADeckCard()
                        End If
                    End If
                End If

            End If
        Catch ex As Exception
            ' The log line and flush repeat in every handler of the form. Flushing at once keeps
            ' the entry from waiting in the writer's buffer.
            oLogWriter.WriteLine("Error in CardClick: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Shrinks the drawn deck pile by one picture to match the cards left. Cards left is 52 minus
    ''' CardNumber, and the control numbered one above that count is hidden: with CardNumber 10
    ''' there are 42 left, so Deck43 is hidden. Each call hides only one control, so it has to run
    ''' once per card dealt for the pile to stay in step. When nothing is left, Deck1 stays visible
    ''' with the empty-pile picture, so clicks still reach Deck1_Click, which beeps.
    ''' </summary>
    Public Sub UpdateDeckCards()
        Try
            ' A remaining count outside 0 to 51 matches no case and changes nothing.
            Select Case 52 - GameDeck.CurrentCard.CardNumber
                Case 51
                    Deck52.Visible = False
                Case 50
                    Deck51.Visible = False
                Case 49
                    Deck50.Visible = False
                Case 48
                    Deck49.Visible = False
                Case 47
                    Deck48.Visible = False
                Case 46
                    Deck47.Visible = False
                Case 45
                    Deck46.Visible = False
                Case 44
                    Deck45.Visible = False
                Case 43
                    Deck44.Visible = False
                Case 42
                    Deck43.Visible = False
                Case 41
                    Deck42.Visible = False
                Case 40
                    Deck41.Visible = False
                Case 39
                    Deck40.Visible = False
                Case 38
                    Deck39.Visible = False
                Case 37
                    Deck38.Visible = False
                Case 36
                    Deck37.Visible = False
                Case 35
                    Deck36.Visible = False
                Case 34
                    Deck35.Visible = False
                Case 33
                    Deck34.Visible = False
                Case 32
                    Deck33.Visible = False
                Case 31
                    Deck32.Visible = False
                Case 30
                    Deck31.Visible = False
                Case 29
                    Deck30.Visible = False
                Case 28
                    Deck29.Visible = False
                Case 27
                    Deck28.Visible = False
                Case 26
                    Deck27.Visible = False
                Case 25
                    Deck26.Visible = False
                Case 24
                    Deck25.Visible = False
                Case 23
                    Deck24.Visible = False
                Case 22
                    Deck23.Visible = False
                Case 21
                    Deck22.Visible = False
                Case 20
                    Deck21.Visible = False
                Case 19
                    Deck20.Visible = False
                Case 18
                    Deck19.Visible = False
                Case 17
                    Deck18.Visible = False
                Case 16
                    Deck17.Visible = False
                Case 15
                    Deck16.Visible = False
                Case 14
                    Deck15.Visible = False
                Case 13
                    Deck14.Visible = False
                Case 12
                    Deck13.Visible = False
                Case 11
                    Deck12.Visible = False
                Case 10
                    Deck11.Visible = False
                Case 9
                    Deck10.Visible = False
                Case 8
                    Deck9.Visible = False
                Case 7
                    Deck8.Visible = False
                Case 6
                    Deck7.Visible = False
                Case 5
                    Deck6.Visible = False
                Case 4
                    Deck5.Visible = False
                Case 3
                    Deck4.Visible = False
                Case 2
                    Deck3.Visible = False
                Case 1
                    Deck2.Visible = False
                Case 0
                    Deck1.Image = My.Resources.PhydeauxEmpty
            End Select
        Catch ex As Exception
            oLogWriter.WriteLine("Error in UpdateDeckCards: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Sub

    ''' <summary>
    ''' Blanks the rank tags of the field controls listed here, so no old rank takes part in a pair
    ''' or run comparison.
    ''' </summary>
    Private Sub ClearTags()
        FieldCard1.Tag = ""
        FieldCard2.Tag = ""
        FieldCard3.Tag = ""
        FieldCard4.Tag = ""
        FieldCard5.Tag = ""
        FieldCard6.Tag = ""
        FieldCard7.Tag = ""
        FieldCard8.Tag = ""
        FieldCard9.Tag = ""
        FieldCard10.Tag = ""
        FieldCard11.Tag = ""
        FieldCard12.Tag = ""
        FieldCard13.Tag = ""
        FieldCard14.Tag = ""
        FieldCard15.Tag = ""
        FieldCard16.Tag = ""
        FieldCard17.Tag = ""
        FieldCard18.Tag = ""
        FieldCard19.Tag = ""
        FieldCard20.Tag = ""
        FieldCard21.Tag = ""
        FieldCard22.Tag = ""
        FieldCard23.Tag = ""
    End Sub

    ''' <summary>
    ''' The scan order decides which card wins if more than one has the border: UpCard1 first, then
    ''' FieldCard1 to FieldCard23. The result is Nothing when no card is selected, and the click
    ''' handler takes that to mean this click starts a new selection.
    ''' </summary>
    Private Function FindSelectedCard() As PictureBox

        Dim pic As PictureBox = Nothing
        Try

            If UpCard1.BorderStyle = BorderStyle.FixedSingle Then
                pic = UpCard1
            ElseIf FieldCard1.BorderStyle = BorderStyle.FixedSingle Then
                pic = FieldCard1
            ElseIf FieldCard2.BorderStyle = BorderStyle.FixedSingle Then
                pic = FieldCard2
            ElseIf FieldCard3.BorderStyle = BorderStyle.FixedSingle Then
                pic = FieldCard3
            ElseIf FieldCard4.BorderStyle = BorderStyle.FixedSingle Then
                pic = FieldCard4
            ElseIf FieldCard5.BorderStyle = BorderStyle.FixedSingle Then
                pic = FieldCard5
            ElseIf FieldCard6.BorderStyle = BorderStyle.FixedSingle Then
                pic = FieldCard6
            ElseIf FieldCard7.BorderStyle = BorderStyle.FixedSingle Then
                pic = FieldCard7
            ElseIf FieldCard8.BorderStyle = BorderStyle.FixedSingle Then
                pic = FieldCard8
            ElseIf FieldCard9.BorderStyle = BorderStyle.FixedSingle Then
                pic = FieldCard9
            ElseIf FieldCard10.BorderStyle = BorderStyle.FixedSingle Then
                pic = FieldCard10
            ElseIf FieldCard11.BorderStyle = BorderStyle.FixedSingle Then
                pic = FieldCard11
            ElseIf FieldCard12.BorderStyle = BorderStyle.FixedSingle Then
                pic = FieldCard12
            ElseIf FieldCard13.BorderStyle = BorderStyle.FixedSingle Then
                pic = FieldCard13
            ElseIf FieldCard14.BorderStyle = BorderStyle.FixedSingle Then
                pic = FieldCard14
            ElseIf FieldCard15.BorderStyle = BorderStyle.FixedSingle Then
                pic = FieldCard15
            ElseIf FieldCard16.BorderStyle = BorderStyle.FixedSingle Then
                pic = FieldCard16
            ElseIf FieldCard17.BorderStyle = BorderStyle.FixedSingle Then
                pic = FieldCard17
            ElseIf FieldCard18.BorderStyle = BorderStyle.FixedSingle Then
                pic = FieldCard18
            ElseIf FieldCard19.BorderStyle = BorderStyle.FixedSingle Then
                pic = FieldCard19
            ElseIf FieldCard20.BorderStyle = BorderStyle.FixedSingle Then
                pic = FieldCard20
            ElseIf FieldCard21.BorderStyle = BorderStyle.FixedSingle Then
                pic = FieldCard21
            ElseIf FieldCard22.BorderStyle = BorderStyle.FixedSingle Then
                pic = FieldCard22
            ElseIf FieldCard23.BorderStyle = BorderStyle.FixedSingle Then
                pic = FieldCard23
            End If

        Catch ex As Exception
            ' After an exception the function still returns whatever pic held, which is Nothing if
            ' the failure came before any match.
            oLogWriter.WriteLine("Error in FindSelectedCard: " & ex.Message)
            oLogWriter.Flush()
        End Try
        Return pic
    End Function

    ''' <summary>
    ''' Ends the mascot's reaction to a pair by restoring its normal picture and disabling the
    ''' timer, so it fires only once per pair.
    ''' </summary>
    Private Sub tmrSmileyTimer_Tick(sender As Object, e As EventArgs) Handles tmrSmileyTimer.Tick
        picDecorative1.Image = My.Resources.PhydeauxWithOutCards
        tmrSmileyTimer.Enabled = False
    End Sub

    ''' <summary>
    ''' Lets the player end the round and score it on demand, using the same TakeScore that the
    ''' click handler calls when the field is cleared.
    ''' </summary>
    Private Sub cmdTakeScore_Click(sender As Object, e As EventArgs) Handles cmdTakeScore.Click
        TakeScore()
    End Sub

    ''' <summary>
    ''' Minimizing an unpaused game pauses it by calling the pause button handler directly. The
    ''' g_bPlayingAGame and bGamePaused tests keep this from happening when no game is running or
    ''' the game is already paused.
    ''' </summary>
    Private Sub frmPickAPair_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        If Me.WindowState = FormWindowState.Minimized And g_bPlayingAGame And Not bGamePaused Then
            'pause game
            cmdPause_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Clicking the deck plays the current face-up card into an empty field slot found by
    ''' FindEmptyFieldCard, or onto the spare stack when none is found. It then deals a fresh card
    ''' into UpCard1.
    ''' </summary>
    Private Sub Deck1_Click(sender As Object, e As EventArgs) Handles Deck1.Click
        ' pic is handed to FindEmptyFieldCard, and the copy below writes into whatever control pic
        ' refers to after that call.
        Dim pic As New PictureBox

        If Not bGamePaused Then
            'deal a card onto the field
            DeselectUpCards()
            ' CardNumber 52 marks a used-up deck, the same test the click handler uses before
            ' refilling UpCard1.
            If GameDeck.CurrentCard.CardNumber = 52 Then
                'deck is empty
                If g_bPlaySounds Then
                    Beep()
                End If
            Else
                If g_bPlaySounds Then
                    sndPlaySound(Aud_DealOne, 1)
                End If
                'show remaining cards
                lblRemaining.Text = My.Resources.strCards & ": " & (52 - GameDeck.CurrentCard.CardNumber).ToString
                lblRemaining.Refresh()
                If FindEmptyFieldCard(pic) Then
                    pic.Image = UpCard1.Image
                    pic.Tag = UpCard1.Tag
                    pic.Visible = True
                Else
                    ' The spare stack fills from index 0 upward: the card goes into the slot at
                    ' the current count and the count then rises. With two spares it lands in
                    ' UpCardStack(2), the count becomes 3, and UpdateUpcards shows Upcard4 and
                    ' hides Upcard5.
                    UpCardStack(intCurrentUpCardCount).CardImage = UpCard1.Image
                    UpCardStack(intCurrentUpCardCount).CardValue = UpCard1.Tag
                    intCurrentUpCardCount += 1
                    UpdateUpcards()
                End If
                'show next deck card
                DealADeckCard()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Gives every spare-stack placeholder, Upcard2 to Upcard28, GameDeck's BlackCardImage.
    ''' Visibility is left alone, since UpdateUpcards controls which placeholders are shown.
    ''' </summary>
    Private Sub LoadUpCards()
        Try
            Upcard2.Image = GameDeck.BlackCardImage
            Upcard3.Image = GameDeck.BlackCardImage
            Upcard4.Image = GameDeck.BlackCardImage
            Upcard5.Image = GameDeck.BlackCardImage
            Upcard6.Image = GameDeck.BlackCardImage
            Upcard7.Image = GameDeck.BlackCardImage
            Upcard8.Image = GameDeck.BlackCardImage
            Upcard9.Image = GameDeck.BlackCardImage
            Upcard10.Image = GameDeck.BlackCardImage
            Upcard11.Image = GameDeck.BlackCardImage
            Upcard12.Image = GameDeck.BlackCardImage
            Upcard13.Image = GameDeck.BlackCardImage
            Upcard14.Image = GameDeck.BlackCardImage
            Upcard15.Image = GameDeck.BlackCardImage
            Upcard16.Image = GameDeck.BlackCardImage
            Upcard17.Image = GameDeck.BlackCardImage
            Upcard18.Image = GameDeck.BlackCardImage
            Upcard19.Image = GameDeck.BlackCardImage
            Upcard20.Image = GameDeck.BlackCardImage
            Upcard21.Image = GameDeck.BlackCardImage
            Upcard22.Image = GameDeck.BlackCardImage
            Upcard23.Image = GameDeck.BlackCardImage
            Upcard24.Image = GameDeck.BlackCardImage
            Upcard25.Image = GameDeck.BlackCardImage
            Upcard26.Image = GameDeck.BlackCardImage
            Upcard27.Image = GameDeck.BlackCardImage
            Upcard28.Image = GameDeck.BlackCardImage
        Catch ex As Exception
            oLogWriter.WriteLine("Error in LoadUpCards: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Shows or hides spare-stack placeholders to match intCurrentUpCardCount. For a count of n,
    ''' Upcard(n+1) is made visible and Upcard(n+2) hidden, so Upcard2 to Upcard(n+1) end up shown
    ''' while the count moves one step at a time. A count of 0 shows UpCard1 and hides Upcard2. Only
    ''' two controls change per call, so the method must run after every single push or pop. Case 27
    ''' only shows Upcard28, the last placeholder.
    ''' </summary>
    Private Sub UpdateUpcards()
        Try
            Select Case intCurrentUpCardCount
                Case 0
                    UpCard1.Visible = True
                    Upcard2.Visible = False
                Case 1
                    Upcard2.Visible = True
                    Upcard3.Visible = False
                Case 2
                    Upcard3.Visible = True
                    Upcard4.Visible = False
                Case 3
                    Upcard4.Visible = True
                    Upcard5.Visible = False
                Case 4
                    Upcard5.Visible = True
                    Upcard6.Visible = False
                Case 5
                    Upcard6.Visible = True
                    Upcard7.Visible = False
                Case 6
                    Upcard7.Visible = True
                    Upcard8.Visible = False
                Case 7
                    Upcard8.Visible = True
                    Upcard9.Visible = False
                Case 8
                    Upcard9.Visible = True
                    Upcard10.Visible = False
                Case 9
                    Upcard10.Visible = True
                    Upcard11.Visible = False
                Case 10
                    Upcard11.Visible = True
                    Upcard12.Visible = False
                Case 11
                    Upcard12.Visible = True
                    Upcard13.Visible = False
                Case 12
                    Upcard13.Visible = True
                    Upcard14.Visible = False
                Case 13
                    Upcard14.Visible = True
                    Upcard15.Visible = False
                Case 14
                    Upcard15.Visible = True
                    Upcard16.Visible = False
                Case 15
                    Upcard16.Visible = True
                    Upcard17.Visible = False
                Case 16
                    Upcard17.Visible = True
                    Upcard18.Visible = False
                Case 17
                    Upcard18.Visible = True
                    Upcard19.Visible = False
                Case 18
                    Upcard19.Visible = True
                    Upcard20.Visible = False
                Case 19
                    Upcard20.Visible = True
                    Upcard21.Visible = False
                Case 20
                    Upcard21.Visible = True
                    Upcard22.Visible = False
                Case 21
                    Upcard22.Visible = True
                    Upcard23.Visible = False
                Case 22
                    Upcard23.Visible = True
                    Upcard24.Visible = False
                Case 23
                    Upcard24.Visible = True
                    Upcard25.Visible = False
                Case 24
                    Upcard25.Visible = True
                    Upcard26.Visible = False
                Case 25
                    Upcard26.Visible = True
                    Upcard27.Visible = False
                Case 26
                    Upcard27.Visible = True
                    Upcard28.Visible = False
                Case 27
                    Upcard28.Visible = True
            End Select
        Catch ex As Exception
            oLogWriter.WriteLine("Error in UpdateUpCards: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Starts a blink by showing the blink picture and enabling tmrEndBlinkTimer to end it. The
    ''' next start interval is then drawn through GetRandomNumber with 2000 and
    ''' dDefaultFieldCompletionBonus as its arguments, so blinks come at irregular times.
    ''' </summary>
    Private Sub tmrBlinkTimer_Tick(sender As Object, e As EventArgs) Handles tmrStartBlinkTimer.Tick
        picDecorative1.Image = My.Resources.PhydeauxWithOutCardsBlink
        tmrEndBlinkTimer.Enabled = True
        'set random time for Start Blink Timer
        tmrStartBlinkTimer.Interval = CInt(GetRandomNumber(2000, dDefaultFieldCompletionBonus, 0))
    End Sub

    ''' <summary>
    ''' Ends the blink by restoring the plain mascot picture and disabling itself, so each start
    ''' tick gives exactly one blink. Its interval is reset from intDefaultTimeRemainingPoints,
    ''' which sets how long the next blink lasts.
    ''' </summary>
    Private Sub tmrEndBlinkTimer_Tick(sender As Object, e As EventArgs) Handles tmrEndBlinkTimer.Tick
        picDecorative1.Image = My.Resources.PhydeauxWithOutCards
        tmrEndBlinkTimer.Enabled = False
        tmrEndBlinkTimer.Interval = intDefaultTimeRemainingPoints
    End Sub

    ''' <summary>
    ''' Animates the splash screen. Each tick moves the five splash pictures through
    ''' MoveSplashScreenObject, each with its own index from 1 to 5.
    ''' </summary>
    Private Sub tmrLogoTimer_Tick(sender As Object, e As EventArgs) Handles tmrLogoTimer.Tick
        Try
            MoveSplashScreenObject(picSplashScreen1, 1)
            MoveSplashScreenObject(picSplashScreen2, 2)
            MoveSplashScreenObject(picSplashScreen3, 3)
            MoveSplashScreenObject(picSplashScreen4, 4)
            MoveSplashScreenObject(picSplashScreen5, 5)
        Catch ex As Exception
            oLogWriter.WriteLine("Error in tmrLogoTimer_Tick: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
End Class
