Option Explicit On

Imports System.Drawing.Text

Imports Microsoft.Office.Interop.Outlook

Imports Microsoft.VisualBasic.ControlChars
Imports System.Runtime.Serialization.Formatters.Binary

Partial Public Class frmTriplePeaks
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks for legal play at card passed in
    ''' </summary>
    ''' <param name="sender">Card value to check</param>
    ''' <returns>True if the card is a legal move, false if not</returns>
    ''' <remarks>Only call once an Upcard is in place (beginning of game)</remarks>
    Private Function CheckForLegalMove(ByVal sender As Object) As Boolean
        ' Defaults to True, so any card that passes every covering test is playable. That includes
        ' FieldCard1 to FieldCard10, which have no test at all. Each blocked branch overwrites the
        ' result with False and leaves at once.
        CheckForLegalMove = True

        ' Each FieldCard tested below is covered by the two cards named in its branch, and it
        ' opens only once both of those are hidden. For example, FieldCard12 stays blocked while
        ' FieldCard2 or FieldCard3 is still visible. Only Visible is tested, so a played card must
        ' be hidden for the cards it covered to open; sender.name is resolved late-bound on
        ' whatever control raised the event.
        Try
            'First, check to make sure the card has cards under it. 
            'These tests will never allow the center bottom card to be played before the first
            'Upcard is chosen 
            If sender.name = "FieldCard26" Then
                'Row 6 Card 2
                If FieldCard20.Visible Or FieldCard21.Visible Then
                    ' Either cover still showing blocks this peak top, so a peak cannot be cleared
                    ' until both its supporting cards are gone.
                    CheckForLegalMove = False
                    Exit Function
                End If

            ElseIf sender.name = "FieldCard27" Then
                'Row 6 Card 4
                If FieldCard22.Visible Or FieldCard23.Visible Then
                    ' FieldCard27 rests on FieldCard22 and FieldCard23, the middle pair of the row
                    ' beneath the tops.
                    CheckForLegalMove = False
                    Exit Function
                End If

            ElseIf sender.name = "FieldCard28" Then
                'Row 6 Card 6
                If FieldCard24.Visible Or FieldCard25.Visible Then
                    CheckForLegalMove = False
                    Exit Function
                End If

            ElseIf sender.name = "FieldCard20" Then
                'Row 5 Card 1
                If FieldCard11.Visible Or FieldCard12.Visible Then
                    ' FieldCard20 to FieldCard25 each rest on two neighbouring cards of the
                    ' FieldCard11 to FieldCard19 row. A neighbour such as FieldCard12 supports
                    ' both FieldCard20 and FieldCard21, so one play there can help open two cards.
                    CheckForLegalMove = False
                    Exit Function
                End If
            ElseIf sender.name = "FieldCard21" Then
                'Row 5 Card 2
                If FieldCard12.Visible Or FieldCard13.Visible Then
                    CheckForLegalMove = False
                    Exit Function
                End If
            ElseIf sender.name = "FieldCard22" Then
                'Row 5 Card 3
                If FieldCard14.Visible Or FieldCard15.Visible Then
                    CheckForLegalMove = False
                    Exit Function
                End If
            ElseIf sender.name = "FieldCard23" Then
                'Row 5 Card 4
                If FieldCard15.Visible Or FieldCard16.Visible Then
                    CheckForLegalMove = False
                    Exit Function
                End If
            ElseIf sender.name = "FieldCard24" Then
                'Row 5 Card 5
                If FieldCard17.Visible Or FieldCard18.Visible Then
                    CheckForLegalMove = False
                    Exit Function
                End If
            ElseIf sender.name = "FieldCard25" Then
                'Row 5 Card 6
                If FieldCard18.Visible Or FieldCard19.Visible Then
                    CheckForLegalMove = False
                    Exit Function
                End If
            ElseIf sender.name = "FieldCard11" Then
                'Row 4 Card 1
                If FieldCard1.Visible Or FieldCard2.Visible Then
                    ' The FieldCard11 to FieldCard19 row rests on FieldCard1 to FieldCard10, with
                    ' card n covered by cards n-10 and n-9, so FieldCard15 waits on FieldCard5 and
                    ' FieldCard6.
                    CheckForLegalMove = False
                    Exit Function
                End If
            ElseIf sender.name = "FieldCard12" Then
                'Row 4 Card 2
                If FieldCard2.Visible Or FieldCard3.Visible Then
                    CheckForLegalMove = False
                    Exit Function
                End If
            ElseIf sender.name = "FieldCard13" Then
                'Row 4 Card 3
                If FieldCard3.Visible Or FieldCard4.Visible Then
                    CheckForLegalMove = False
                    Exit Function
                End If
            ElseIf sender.name = "FieldCard14" Then
                'Row 4 Card 4
                If FieldCard4.Visible Or FieldCard5.Visible Then
                    CheckForLegalMove = False
                    Exit Function
                End If
            ElseIf sender.name = "FieldCard15" Then
                'Row 4 Card 5
                If FieldCard5.Visible Or FieldCard6.Visible Then
                    CheckForLegalMove = False
                    Exit Function
                End If
            ElseIf sender.name = "FieldCard16" Then
                'Row 4 Card 6
                If FieldCard6.Visible Or FieldCard7.Visible Then
                    CheckForLegalMove = False
                    Exit Function
                End If
            ElseIf sender.name = "FieldCard17" Then
                'Row 4 Card 7
                If FieldCard7.Visible Or FieldCard8.Visible Then
                    CheckForLegalMove = False
                    Exit Function
                End If
            ElseIf sender.name = "FieldCard18" Then
                'Row 4 Card 8
                If FieldCard8.Visible Or FieldCard9.Visible Then
                    CheckForLegalMove = False
                    Exit Function
                End If
            ElseIf sender.name = "FieldCard19" Then
                'Row 4 Card 9
                If FieldCard9.Visible Or FieldCard10.Visible Then
                    CheckForLegalMove = False
                    Exit Function
                End If
            Else
                ' Only reached for names not listed above. UpCard1 is refused while its Tag holds
                ' no card value, and any other name, including the bottom-row cards, keeps the
                ' True result.
                If sender.name = "UpCard1" And UpCard1.Tag = "" Then
                    CheckForLegalMove = False
                    Exit Function
                End If
            End If

        Catch Ex As Exception
            ' A failure inside the checks is only logged, and the function then returns True, so
            ' the click goes on to the rank test.
            oLogWriter.WriteLine("Error in CheckForLegalMove: " & Ex.Message)
            oLogWriter.Flush()
        End Try

    End Function

    ''' <summary>
    ''' Turns over 1 card.
    ''' </summary>
    ''' <remarks> This procedure deals a card.
    ''' </remarks>
    Private Sub DealADeckCard()
        ' Flips the top stock image onto the up-card spot before the deck pointer moves. The
        ' parentheses pass each argument as an expression, so FlipACard cannot reassign Deck0,
        ' Deck1 or GameDeck even if its parameters are ByRef.
        FlipACard((Deck0), (Deck1), (GameDeck), True)

        'Increment the pointer
        GameDeck.IncrementCard()
        'Set the Upcard image to the current card

        UpCard1.Image = GameDeck.CurrentCard.CardImage
        ' The Tag carries the rank that FieldCard_Click compares with Val, so image and Tag are
        ' set together from the same CurrentCard, after IncrementCard has advanced it.
        UpCard1.Tag = GameDeck.CurrentCard.CardValue
        'Set the deck image(s) accordingly
        UpdateDeckCards()
        'Turn on the next card
        UpCard1.Visible = True
        ' Cards left in the stock are 52 minus the current card's position, so after the 30th card
        ' is dealt this shows 22; UpdateDeckCards uses the same number, so the label and the stack
        ' images agree.
        lblRemaining.Text = My.Resources.strCards & ": " & CStr(52 - CInt(GameDeck.CurrentCard.CardNumber))
        ' Repaints at once rather than waiting for the message loop, so the new up card shows
        ' before any following work.
        UpCard1.Refresh()

    End Sub


    ''' <summary>
    ''' This is the method that gets called when the user clicks  
    ''' a card. It brings up the legal cards.
    ''' </summary>
    ''' <param name="sender">Card clicked</param>
    ''' <param name="e">Not used</param>
    ''' <remarks></remarks>
    Private Sub FieldCard_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FieldCard1.Click,
        FieldCard2.Click, FieldCard3.Click, FieldCard4.Click, FieldCard5.Click,
        FieldCard6.Click, FieldCard7.Click, FieldCard8.Click, FieldCard9.Click, FieldCard10.Click,
        FieldCard11.Click, FieldCard12.Click, FieldCard13.Click, FieldCard14.Click, FieldCard15.Click, FieldCard16.Click,
        FieldCard17.Click, FieldCard18.Click, FieldCard19.Click, FieldCard20.Click, FieldCard21.Click, FieldCard22.Click, FieldCard23.Click,
        FieldCard24.Click, FieldCard25.Click, FieldCard26.Click, FieldCard27.Click, FieldCard28.Click
        ' A play is accepted in two stages. CheckForLegalMove decides whether the card is
        ' uncovered, then the rank test decides whether it may follow the up card. Either failure
        ' beeps when sounds are on and changes nothing.
        Try
            'If the move is legal

            If bGamePaused Or Not CheckForLegalMove(sender) Then
                If g_bPlaySounds Then
                    Beep()
                End If

                Exit Sub
            End If

            'If they're opposite, then play the move
            If (Val(UpCard1.Tag) = (Val(sender.tag) + 1)) Or (Val(UpCard1.Tag) = (Val(sender.tag) - 1)) Or (Val(UpCard1.Tag) = 13 And Val(sender.Tag) = 1) Or (Val(UpCard1.Tag) = 1 And Val(sender.tag) = 13) Then

                ' Ranks must differ by one, with King (13) and Ace (1) counting as adjacent. On an
                ' up card of 12 both 11 and 13 play, and on 13 both 12 and 1 play. FieldCard26 to
                ' FieldCard28 are the three peak tops: taking one announces that peak and starts
                ' the blink timer, while other cards only replace the up card.
                If sender.name = "FieldCard26" Then
                    If g_bPlaySounds Then
                        MyAPI.sndPlaySound(Aud_ChimeUp, 1)
                    End If
                    'Move the card
                    UpCard1.Tag = sender.Tag
                    ' Value and image both move from the field card to UpCard1, making the played
                    ' card the new up card that the next play is compared with.
                    UpCard1.Image = sender.Image
                    'Reset the fieldcard
                    sender.tag = ""
                    ' Hiding the card is what opens the cards it covered, since CheckForLegalMove
                    ' tests only Visible.
                    sender.Visible = False
                    sender.Refresh()
                    'Announce it in the label
                    lblPeak1Complete.Text = My.Resources.strPeak1Complete
                    'center it on the card
                    'New Formula is Start + (ControlCenter / 2) - (Width/2)
                    lblPeak1Complete.Left = sender.left + (sender.width / 2) - (lblPeak1Complete.Width / 2)
                    lblPeak1Complete.Visible = True
                    lblPeak1Complete.Refresh()
                    'set the picdecorative to the 'smiley' face
                    picDecorative1.Image = My.Resources.PhydeauxWithCards

                    ' The interval is set before the timer is enabled, so the new period applies
                    ' from its first tick.
                    tmrEndBlinkTimer.Interval = intDefaultTimeRemainingPoints
                    tmrEndBlinkTimer.Enabled = True

                ElseIf sender.name = "FieldCard27" Then
                    If g_bPlaySounds Then
                        MyAPI.sndPlaySound(Aud_ChimeUp, 1)
                    End If
                    'Move the card
                    UpCard1.Tag = sender.Tag
                    UpCard1.Image = sender.Image
                    'Reset the fieldcard
                    sender.tag = ""
                    sender.Visible = False
                    sender.Refresh()
                    'Announce it in the label
                    lblPeak2Complete.Text = My.Resources.strPeak2Complete
                    'center it on the card
                    'New Formula is Start + (ControlCenter / 2) - (Width/2)
                    lblPeak2Complete.Left = sender.left + (sender.width / 2) - (lblPeak2Complete.Width / 2)
                    ' Same steps as the first peak, but the second peak's label is shown and
                    ' centred over FieldCard27.
                    lblPeak2Complete.Visible = True
                    lblPeak2Complete.Refresh()
                    'set the picdecorative to the 'smiley' face
                    picDecorative1.Image = My.Resources.PhydeauxWithCards

                    tmrEndBlinkTimer.Interval = intDefaultTimeRemainingPoints
                    tmrEndBlinkTimer.Enabled = True
                ElseIf sender.name = "FieldCard28" Then
                    If g_bPlaySounds Then
                        MyAPI.sndPlaySound(Aud_ChimeUp, 1)
                    End If
                    'Move the card
                    UpCard1.Tag = sender.Tag
                    UpCard1.Image = sender.Image
                    'Reset the fieldcard
                    sender.tag = ""
                    sender.Visible = False
                    sender.Refresh()
                    'Announce it in the label
                    lblPeak3Complete.Text = My.Resources.strPeak3Complete
                    'center it on the card
                    'New Formula is Start + (ControlCenter / 2) - (Width/2)
                    lblPeak3Complete.Left = sender.left + (sender.width / 2) - (lblPeak3Complete.Width / 2)
                    lblPeak3Complete.Visible = True
                    lblPeak3Complete.Refresh()
                    'set the picdecorative to the 'smiley' face
                    picDecorative1.Image = My.Resources.PhydeauxWithCards

                    tmrEndBlinkTimer.Interval = intDefaultTimeRemainingPoints
                    tmrEndBlinkTimer.Enabled = True
                Else
                    ' Non-peak cards play the deal sound and only move value and image; they are
                    ' cleared and hidden further down, after UpdateUpcards runs.
                    If g_bPlaySounds Then
                        MyAPI.sndPlaySound(Aud_DealOne, 1)
                    End If
                    'Move the next card here
                    UpCard1.Tag = sender.Tag
                    UpCard1.Image = sender.Image
                End If
                'Increment
                intCurrentUpCardCount += 1
                'Refresh Upcard value
                UpdateUpcards()
                ' Clears and hides the played card on every branch. For peak tops this repeats
                ' what their branch already did; for other cards it is the only place they leave
                ' the field.
                sender.tag = ""
                sender.Visible = False
                'add the label for 'score'
                Me.Controls.Add(lblScoreLabel)

                'Make it autosized.
                lblScoreLabel.AutoSize = True
                ' Shows the points this card earns, read before intNextCardPoints is raised at the
                ' end of this branch.
                lblScoreLabel.Text = intNextCardPoints.ToString

                'aim it at the picBox 'sender'
                'New Formula is Start + (ControlCenter / 2) - (Width/2)
                lblScoreLabel.Left = sender.left + (sender.width / 2) - (lblScoreLabel.Width / 2)
                ' Centres the floating score label on the card and sets it 20 pixels above the
                ' card's bottom edge. With a card at Left 100 and width 70 and a label 30 wide,
                ' Left becomes 100 + 35 - 15 = 120.
                lblScoreLabel.Top = sender.top + (sender.Height) - 20


                ' Styling is applied on every play because the same lblScoreLabel is reused and
                ' added to Controls each time.
                lblScoreLabel.BorderStyle = BorderStyle.FixedSingle
                lblScoreLabel.BackColor = Color.MistyRose
                lblScoreLabel.ForeColor = Color.Purple
                'Bring it to the front, and turn it on
                lblScoreLabel.BringToFront()
                lblScoreLabel.Visible = True
                'Turn ON the tmrScoringLabelTimer after turning it off.
                tmrScoringLabelTimer.Enabled = False
                tmrScoringLabelTimer.Enabled = True
                ' The score grows by the same value the label showed; the # placeholders group
                ' thousands, so 12345 shows as 12,345.
                dScore += intNextCardPoints
                lblScore.Text = My.Resources.strCurrentScore & ": " & Format(dScore, "###,###,###")
                lblScore.Refresh()
                ' Every successful play lengthens the current run shown beside the score.
                intRunCounter += 1
                lblCurrentRun.Text = My.Resources.strCurrentRun & ": " & intRunCounter.ToString

                ' Each card in a run is worth intCardPoints more than the one before. If both
                ' values are 10, three plays score 10, 20 and 30, a total of 60.
                intNextCardPoints = intNextCardPoints + intCardPoints
                ' The label shows what the next card in this run will earn.
                lblNextCardValue.Text = My.Resources.strNextCardValue & ": " & intNextCardPoints.ToString

                'If the field is complete then they can take their score.
                If CompletedField() Then
                    ' Once CompletedField reports the field cleared, the run is banked through the
                    ' same TakeScore the button calls.
                    TakeScore()

                End If
            Else
                'bad move, even though it was legal
                If g_bPlaySounds Then
                    ' The card is uncovered but not adjacent in rank to the up card, so nothing
                    ' moves.
                    Beep()
                End If
            End If

        Catch Ex As Exception
            ' Errors are logged and flushed, and the click ends without rethrowing.
            oLogWriter.WriteLine("Error in CardClick: " & Ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' Determines if the current mouse enter control would
    ''' be a legal move
    ''' </summary>
    ''' <param name="sender">Card in question</param>
    ''' <param name="e">Not used</param>
    ''' <remarks>Calls the generic CheckForLegalMove
    ''' function</remarks>
    Private Sub FieldCard_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles FieldCard1.MouseEnter,
        FieldCard2.MouseEnter, FieldCard3.MouseEnter, FieldCard4.MouseEnter, FieldCard5.MouseEnter,
        FieldCard6.MouseEnter, FieldCard7.MouseEnter, FieldCard8.MouseEnter, FieldCard9.MouseEnter, FieldCard10.MouseEnter,
        FieldCard11.MouseEnter, FieldCard12.MouseEnter, FieldCard13.MouseEnter, FieldCard14.MouseEnter, FieldCard15.MouseEnter, FieldCard16.MouseEnter,
        FieldCard17.MouseEnter, FieldCard18.MouseEnter, FieldCard19.MouseEnter, FieldCard20.MouseEnter, FieldCard21.MouseEnter,
        FieldCard22.MouseEnter, FieldCard23.MouseEnter, FieldCard24.MouseEnter, FieldCard25.MouseEnter, FieldCard26.MouseEnter,
        FieldCard27.MouseEnter, FieldCard28.MouseEnter

        ' Uses the same covering test as the click, so the hand cursor appears only over uncovered
        ' cards. Rank is not checked, so a card showing the hand may still be refused when
        ' clicked.
        Try
            ' While paused the cursor is not updated at all.
            If bGamePaused Then
                Exit Sub
            End If

            'See if it's legal
            If CheckForLegalMove(sender) Then
                'It is, use the 'hand' cursor
                sender.cursor = Cursors.Hand
            Else
                'Not legal, use default cursor
                sender.cursor = Cursors.Default
            End If

        Catch Ex As Exception
            oLogWriter.WriteLine("Error in FieldCard_MouseEnter: " & Ex.Message)
            oLogWriter.Flush()
        End Try

    End Sub

    ''' <summary>
    ''' Determines which card to turn off on the deck
    ''' </summary>
    ''' <remarks>Uses values 1-52, 52 representing the 
    ''' first card dealt</remarks>
    Sub UpdateDeckCards()

        'set Up the deck appropriately
        Try
            ' The case value is the number of cards left in the stock, and each deal hides one
            ' stack image counting down from Deck52. The first deal leaves 51 and hides Deck52;
            ' the 51st leaves 1 and hides Deck2. Deck1 is never hidden: at 0 its image becomes the
            ' empty-deck picture instead. A value outside 0 to 51 matches no case and changes
            ' nothing.
            Select Case (52 - CInt(GameDeck.CurrentCard.CardNumber))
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
                    ' Deck1 stays visible as the empty deck spot, and Refresh repaints it at once.
                    Deck1.Image = My.Resources.PhydeauxEmpty
                    Deck1.Refresh()
            End Select
        Catch Ex As Exception
            oLogWriter.WriteLine("Error in UpdateDeckCards: " & Ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Clears the tags on all field cards
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ClearTags()
        ' The Tags hold each field card's rank as read by FieldCard_Click, so clearing them leaves
        ' no old values for a new deal. Visibility is not touched here.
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
        FieldCard24.Tag = ""
        FieldCard25.Tag = ""
        FieldCard26.Tag = ""
        FieldCard27.Tag = ""
        FieldCard28.Tag = ""
    End Sub

    ''' <summary>
    ''' Resets the face back to the good face after being a 
    ''' good dealer (after the burst of face given when the run is taken)
    ''' </summary>
    ''' <param name="sender">Not used</param>
    ''' <param name="e">Not used</param>
    Private Sub tmrSmileyTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrSmileyTimer.Tick
        ' Restores the resting face, then disables itself, so the timer acts once each time it is
        ' started.
        picDecorative1.Image = My.Resources.PhydeauxWithOutCards
        tmrSmileyTimer.Enabled = False
    End Sub

    ''' <summary>
    ''' Allows the player to take their score after each round marking
    ''' the end of a run and adding points to their score.
    ''' </summary>
    ''' <param name="sender">Not used</param>
    ''' <param name="e">Not used</param>
    Private Sub cmdTakeScore_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdTakeScore.Click
        ' Banks the run on request, through the same TakeScore that is called when the field is
        ' cleared.
        TakeScore()
    End Sub

End Class
