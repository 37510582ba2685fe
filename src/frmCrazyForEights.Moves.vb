Partial Public Class frmCrazyForEights
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Handles a click on any of the three piles by trying to play the selected up-card onto it.
    ''' Legality is tested in a fixed order: a selected eight (wild), an eight already on the pile,
    ''' an empty pile, a matching rank, then a matching suit. Every legal branch copies the card's
    ''' image and tag onto the pile, clears the selection and refills the up-card slot. The move is
    ''' then scored, the move bar restarts, and the game ends if no move is left.
    ''' </summary>
    Private Sub Pile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pile3.Click, Pile2.Click, Pile1.Click

        Try
            ' Set only by a played eight or a rank match; when set, the pile's value label grows
            ' before scoring, so suit, empty-pile and eight-on-pile moves score at the current
            ' pile value.
            Dim bPlus50 As Boolean = False
            Dim SelectCard As PictureBox
            SelectCard = FindSelectedUpCard()
            ' With no highlighted up-card, or while paused, the click does nothing: no beep, no
            ' score and no timer reset.
            If SelectCard Is Nothing Or bGamePaused Then Exit Sub


            ' Check for if the upcard is an eight
            If Val(SelectCard.Tag) = 8 Then
                ' sender is typed Object, so Image, Tag, Left and Name are reached through late
                ' binding and the pile is updated in place.
                sender.image = SelectCard.Image
                sender.Tag = SelectCard.Tag
                ' Selection is tracked only by these visual settings, which FindSelectedUpCard
                ' reads back, so all three must be cleared or the slot would still count as
                ' selected.
                SelectCard.BorderStyle = BorderStyle.None 'stops selection
                SelectCard.BackColor = Color.Transparent
                SelectCard.Padding = New Padding(0) 'no padding = no selection for controls that don't have border
                ' CardNumber below 52 means the deck still has cards, so the next card is drawn
                ' into the emptied slot. UpdateDeckCards then hides one deck picture and counts
                ' the card as used.
                If GameDeck.CurrentCard.CardNumber < 52 Then
                    GameDeck.IncrementCard()
                    FlipACard(Deck0, Deck1, GameDeck, False)
                    SelectCard.Image = GameDeck.CurrentCard.CardImage
                    SelectCard.Tag = GameDeck.CurrentCard.CardValue
                    UpdateDeckCards()

                Else
                    ' With the deck exhausted the slot shows the empty image and gets an empty
                    ' tag, so Val reads it as 0 and it can never pass the eight test. Because
                    ' UpdateDeckCards is not called here, the used-card count is raised directly.
                    SelectCard.Image = My.Resources.PhydeauxEmpty
                    SelectCard.Refresh()
                    SelectCard.Tag = ""
                    intCardsUsed += 1
                    lblRemaining.Text = My.Resources.strCardsUsed & ": " & intCardsUsed.ToString
                    lblRemaining.Refresh()
                End If
                ' Centers the Wild label under the pile: for a pile at Left 100 and Width 70 and a
                ' label 40 wide, Left = 100 + 35 - 20 = 115. It sits 2 pixels below the pile and
                ' is hidden again on tmrWildTimer's first tick.
                lblWild.Left = sender.Left + sender.Width / 2 - lblWild.Width / 2
                lblWild.Top = sender.Top + sender.Height + 2
                lblWild.Visible = True
                tmrWildTimer.Enabled = True
                ' The image change is undone on tmrSmileyTimer's first tick.
                picDecorative1.Image = My.Resources.PhydeauxWithCards
                tmrSmileyTimer.Enabled = True
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_ChimeUp, 1)
                bPlus50 = True
                'look at the pile, if it's an eight. You can play either card.
            ElseIf Val(sender.tag) = 8 Then
                sender.image = SelectCard.Image
                sender.Tag = SelectCard.Tag
                SelectCard.BorderStyle = BorderStyle.None 'stops selection
                SelectCard.BackColor = Color.Transparent
                SelectCard.Padding = New Padding(0) 'no padding = no selection for controls that don't have border
                If GameDeck.CurrentCard.CardNumber < 52 Then
                    GameDeck.IncrementCard()
                    FlipACard(Deck0, Deck1, GameDeck, False)
                    SelectCard.Image = GameDeck.CurrentCard.CardImage
                    SelectCard.Tag = GameDeck.CurrentCard.CardValue
                    UpdateDeckCards()

                Else
                    SelectCard.Image = My.Resources.PhydeauxEmpty
                    SelectCard.Refresh()
                    SelectCard.Tag = ""
                    intCardsUsed += 1
                    lblRemaining.Text = My.Resources.strCardsUsed & ": " & intCardsUsed.ToString
                    lblRemaining.Refresh()
                End If
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_DealOne, 1)
            ElseIf sender.tag = "" Then
                sender.image = SelectCard.Image
                sender.Tag = SelectCard.Tag
                SelectCard.BorderStyle = BorderStyle.None 'stops selection
                SelectCard.BackColor = Color.Transparent
                SelectCard.Padding = New Padding(0) 'no padding = no selection for controls that don't have border
                If GameDeck.CurrentCard.CardNumber < 52 Then
                    GameDeck.IncrementCard()
                    FlipACard(Deck0, Deck1, GameDeck, False)
                    SelectCard.Image = GameDeck.CurrentCard.CardImage
                    SelectCard.Tag = GameDeck.CurrentCard.CardValue
                    UpdateDeckCards()

                Else
                    SelectCard.Image = My.Resources.PhydeauxEmpty
                    SelectCard.Refresh()
                    SelectCard.Tag = ""
                    intCardsUsed += 1
                    lblRemaining.Text = My.Resources.strCardsUsed & ": " & intCardsUsed.ToString
                    lblRemaining.Refresh()
                End If
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_DealOne, 1)
            ElseIf Val(SelectCard.Tag) = Val(sender.Tag) Then ' Matching numbers are legal moves
                sender.image = SelectCard.Image
                sender.Tag = SelectCard.Tag
                SelectCard.BorderStyle = BorderStyle.None 'stops selection
                SelectCard.BackColor = Color.Transparent
                SelectCard.Padding = New Padding(0) 'no padding = no selection for controls that don't have border
                If GameDeck.CurrentCard.CardNumber < 52 Then
                    GameDeck.IncrementCard()
                    FlipACard(Deck0, Deck1, GameDeck, False)
                    SelectCard.Image = GameDeck.CurrentCard.CardImage
                    SelectCard.Tag = GameDeck.CurrentCard.CardValue
                    UpdateDeckCards()

                Else
                    SelectCard.Image = My.Resources.PhydeauxEmpty
                    SelectCard.Refresh()
                    SelectCard.Tag = ""
                    intCardsUsed += 1
                    lblRemaining.Text = My.Resources.strCardsUsed & ": " & intCardsUsed.ToString
                    lblRemaining.Refresh()
                End If
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_DealOne, 1)
                bPlus50 = True
            ElseIf Strings.Right(SelectCard.Tag, 1) = Strings.Right(sender.Tag, 1) Then
                sender.image = SelectCard.Image
                sender.Tag = SelectCard.Tag
                SelectCard.BorderStyle = BorderStyle.None 'stops selection
                SelectCard.BackColor = Color.Transparent
                SelectCard.Padding = New Padding(0) 'no padding = no selection for controls that don't have border
                If GameDeck.CurrentCard.CardNumber < 52 Then
                    GameDeck.IncrementCard()
                    FlipACard(Deck0, Deck1, GameDeck, False)
                    SelectCard.Image = GameDeck.CurrentCard.CardImage
                    SelectCard.Tag = GameDeck.CurrentCard.CardValue
                    UpdateDeckCards()

                Else
                    SelectCard.Image = My.Resources.PhydeauxEmpty
                    SelectCard.Refresh()
                    SelectCard.Tag = ""
                    intCardsUsed += 1
                    lblRemaining.Text = My.Resources.strCardsUsed & ": " & intCardsUsed.ToString
                    lblRemaining.Refresh()
                End If
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_DealOne, 1)
            Else
                ' An illegal move only beeps when sounds are enabled. It exits before scoring, so
                ' the move bar keeps running.
                If g_bPlaySounds Then Beep()
                Exit Sub
            End If

            ' update and display the score
            Select Case sender.name
                ' Each pile has its own value label: Pile1 uses lbl500, Pile2 lbl200 and Pile3
                ' lbl100. For example, a rank match on Pile2 with lbl200 showing 200 raises it to
                ' 400; with a move timer value of 7 the score then grows by 400 * 7 = 2800.
                Case "Pile1"
                    If bPlus50 Then lbl500.Text = (Val(lbl500.Text) + 500).ToString
                    dScore = dScore + Val(lbl500.Text) * Val(lblMoveTimerValue.Text)
                Case "Pile2"
                    If bPlus50 Then lbl200.Text = (Val(lbl200.Text) + 200).ToString
                    dScore = dScore + Val(lbl200.Text) * Val(lblMoveTimerValue.Text)
                Case "Pile3"
                    If bPlus50 Then lbl100.Text = (Val(lbl100.Text) + 100).ToString
                    dScore = dScore + Val(lbl100.Text) * Val(lblMoveTimerValue.Text)
            End Select

            lblScore.Text = My.Resources.strCurrentScore & ": " & Format(dScore, "###,###,###")
            lblScore.Refresh()

            'accrue a bonus if the move was legal
            MoveBar.Value = MoveBar.Minimum

            'check to see if any moves are left to do
            If Not LegalMoveRemaining() And intCardsUsed <> 52 Then
                ' The game is stuck while cards remain, so both timers stop before the optional
                ' notice and the final scoring.
                tmrGameTimer.Enabled = False
                tmrMoveTimer.Enabled = False
                SelectCard.Refresh()
                ' The registry setting defaults to True. Ticking the dialog's check box stores
                ' False, and the notice is then skipped in later games.
                If GetSetting("ZalbeVan's Game Suite", "Crazy for Eights Warnings", "No Legal Moves Remain", True) Then
                    Dim frmCO As New frmCustomizedOptions
                    frmCO.lbInfo.Text = My.Resources.strThereAreNoLegalMovesRemaining
                    frmCO.ShowDialog()
                    If frmCO.chkDoNotShow.Checked Then
                        SaveSetting("ZalbeVan's Game Suite", "Crazy for Eights Warnings", "No Legal Moves Remain", False)
                    End If
                End If
                TakeScore()
            ElseIf intCardsUsed = 52 Then 'end the game 
                ' All 52 cards have been used, so the game ends even though no stuck notice is
                ' shown.
                TakeScore()
            End If
        Catch ex As Exception
            ' Any exception is logged and swallowed, so a move that fails partway leaves whatever
            ' changes were already made.
            oLogWriter.WriteLine("Error in Pile_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Counts remaining cards as 52 minus the current card number and hides the deck picture
    ''' numbered one higher. For example, card number 10 leaves 42, so Deck43 is hidden. Each
    ''' picture disappears in turn only if this runs exactly once after every IncrementCard. At 0
    ''' remaining, Deck1 is kept but shows the empty image. It also counts the drawn card as used
    ''' and scores the game when the count reaches 52.
    ''' </summary>
    Public Sub UpdateDeckCards()
        ' figures out how many cards are left in the deck, and updates the picture boxes accordingly

        Try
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
            ' Together with the exhausted-deck branch in Pile_Click, this makes every successful
            ' play add exactly one to intCardsUsed.
            intCardsUsed = intCardsUsed + 1
            lblRemaining.Text = My.Resources.strCardsUsed & ": " & intCardsUsed.ToString
            If intCardsUsed = 52 Then TakeScore()
        Catch ex As Exception
            oLogWriter.WriteLine("Error in UpdateDeckCards: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Blank tags mark empty slots: a blank pile accepts any card in Pile_Click and
    ''' Pile_MouseEnter, and counts as a remaining move in LegalMoveRemaining.
    ''' </summary>
    Private Sub ClearTags()
        UpCard1.Tag = ""
        UpCard2.Tag = ""
        UpCard3.Tag = ""
        UpCard4.Tag = ""
        UpCard5.Tag = ""
        Pile1.Tag = ""
        Pile2.Tag = ""
        Pile3.Tag = ""

    End Sub

    ''' <summary>
    ''' The selected up-card is the one drawn with a FixedSingle border, checked from UpCard1 to
    ''' UpCard5 so the first match wins. The result is Nothing when none is selected or an error is
    ''' logged.
    ''' </summary>
    Private Function FindSelectedUpCard() As PictureBox
        'look for the highlighted card
        FindSelectedUpCard = Nothing
        Try
            If UpCard1.BorderStyle = BorderStyle.FixedSingle Then
                FindSelectedUpCard = UpCard1
            ElseIf UpCard2.BorderStyle = BorderStyle.FixedSingle Then
                FindSelectedUpCard = UpCard2
            ElseIf UpCard3.BorderStyle = BorderStyle.FixedSingle Then
                FindSelectedUpCard = UpCard3
            ElseIf UpCard4.BorderStyle = BorderStyle.FixedSingle Then
                FindSelectedUpCard = UpCard4
            ElseIf UpCard5.BorderStyle = BorderStyle.FixedSingle Then
                FindSelectedUpCard = UpCard5
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in FindSelectedUpCard: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Function

    ''' <summary>
    ''' Mirrors Pile_Click's legality rules to pick a cursor: Hand for a legal drop, No for an
    ''' illegal one, Default when no up-card is selected. The pile tests come before the
    ''' selected-eight test here, but the set of accepted moves is the same.
    ''' </summary>
    Private Sub Pile_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pile1.MouseEnter, Pile2.MouseEnter, Pile3.MouseEnter
        Dim SelectCard As PictureBox
        Try
            SelectCard = FindSelectedUpCard()
            If SelectCard Is Nothing Then
                sender.Cursor = Cursors.Default
            ElseIf sender.tag = "" Then
                sender.Cursor = Cursors.Hand
            ElseIf Val(sender.tag) = 8 Then
                sender.Cursor = Cursors.Hand
            ElseIf Val(SelectCard.Tag) = 8 Then 'look at the pile, if it's an eight. You can play either card.
                sender.Cursor = Cursors.Hand
            ElseIf Val(SelectCard.Tag) = Val(sender.Tag) Then ' Matching numbers are legal moves
                sender.Cursor = Cursors.Hand
            ElseIf Strings.Right(SelectCard.Tag, 1) = Strings.Right(sender.Tag, 1) Then
                sender.Cursor = Cursors.Hand ' You may only guess on a Suit. To avoid two/dime problem. 
            Else
                sender.Cursor = Cursors.No
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in Pile_MouseEnter: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' The displayed multiplier is computed before the bar advances and falls as the bar fills. For
    ''' example, with Minimum 1 and Maximum 10, Value 1 shows 10 and Value 10 shows 1. A legal move
    ''' in Pile_Click resets the bar to Minimum, which restores the highest multiplier.
    ''' </summary>
    Private Sub tmrMoveTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrMoveTimer.Tick
        Try
            lblMoveTimerValue.Text = (MoveBar.Maximum - MoveBar.Value + MoveBar.Minimum).ToString

            If MoveBar.Value < MoveBar.Maximum Then
                ' Clamps the last step to Maximum, because a ProgressBar rejects a Value above its
                ' Maximum. Once the bar is full the multiplier stays at Minimum.
                If MoveBar.Value + MoveBar.Step < MoveBar.Maximum Then
                    MoveBar.Value = MoveBar.Value + MoveBar.Step
                Else
                    MoveBar.Value = MoveBar.Maximum
                End If
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in tmrMoveTimer_Tick: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Sub

    ''' <summary>
    ''' Starts as False and becomes True only just before an early exit, so an exception is logged
    ''' and reported as no legal move remaining. Once all 52 cards are used it is always False.
    ''' </summary>
    Private Function LegalMoveRemaining() As Boolean
        LegalMoveRemaining = False
        Try
            If intCardsUsed = 52 Then
                Exit Function
            End If
            ' Any empty pile accepts any card, so checking further is unnecessary.
            If Pile1.Tag = "" Or Pile2.Tag = "" Or Pile3.Tag = "" Then
                LegalMoveRemaining = True
                Exit Function
            End If 'If they had little to no Aces they might need too use all 52 cards

            ' Check for eights
            If Val(UpCard1.Tag) = 8 Or Val(UpCard2.Tag) = 8 Or Val(UpCard3.Tag) = 8 Or Val(UpCard4.Tag) = 8 Or Val(UpCard5.Tag) = 8 Then
                LegalMoveRemaining = True
                Exit Function
            End If
            ' An eight on a pile accepts any up-card.
            If Val(Pile1.Tag) = 8 Or Val(Pile2.Tag) = 8 Or Val(Pile3.Tag) = 8 Then
                LegalMoveRemaining = True
                Exit Function
            End If

            ' Every pile holds a card and there is no eight, so only rank or suit matches remain.
            ' Each up-card is tested against all three piles.
            If CheckUpCardForLegalMoves(UpCard1) Then
                LegalMoveRemaining = True
                Exit Function
            End If

            If CheckUpCardForLegalMoves(UpCard2) Then
                LegalMoveRemaining = True
                Exit Function
            End If

            If CheckUpCardForLegalMoves(UpCard3) Then
                LegalMoveRemaining = True
                Exit Function
            End If

            If CheckUpCardForLegalMoves(UpCard4) Then
                LegalMoveRemaining = True
                Exit Function
            End If

            If CheckUpCardForLegalMoves(UpCard5) Then
                LegalMoveRemaining = True
                Exit Function
            End If
            'If you made it to this point, you have no legal moves.

        Catch ex As Exception
            oLogWriter.WriteLine("Error in LegalMoveRemaining: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Function

    ''' <summary>
    ''' One-shot: restores the decorative image and disables itself, so it fires once per eight
    ''' played.
    ''' </summary>
    Private Sub tmrSmileyTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSmileyTimer.Tick
        picDecorative1.Image = My.Resources.PhydeauxWithOutCards
        tmrSmileyTimer.Enabled = False
    End Sub

    ''' <summary>
    ''' Reports whether this up-card matches any pile by rank (leading number read by Val) or by
    ''' suit (last tag character). It is reached only after LegalMoveRemaining has ruled out empty
    ''' piles and eights, so every pile holds a card.
    ''' </summary>
    Private Function CheckUpCardForLegalMoves(ByVal CurrentUpCard As PictureBox) As Boolean
        Try
            CheckUpCardForLegalMoves = False
            Dim EndLetter As String = Strings.Right(CurrentUpCard.Tag, 1)
            Dim intValue As Integer = Val(CurrentUpCard.Tag)

            If Val(Pile1.Tag) = intValue Or Val(Pile2.Tag) = intValue Or Val(Pile3.Tag) = intValue Then
                CheckUpCardForLegalMoves = True
                Exit Function
            End If
            'if we've made it this far....

            If Strings.Right(Pile1.Tag, 1) = EndLetter Or Strings.Right(Pile2.Tag, 1) = EndLetter Or Strings.Right(Pile3.Tag, 1) = EndLetter Then
                CheckUpCardForLegalMoves = True
                Exit Function
            End If

        Catch ex As Exception
            oLogWriter.WriteLine("Error in CheckUpCardForLegalMoves: " & ex.Message)
            oLogWriter.Flush()
        End Try

    End Function

    ''' <summary>
    ''' One-shot: hides the Wild label shown by Pile_Click and disables itself until the next eight
    ''' is played.
    ''' </summary>
    Private Sub tmrWildTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrWildTimer.Tick
        lblWild.Visible = False
        tmrWildTimer.Enabled = False
    End Sub

End Class
