Partial Public Class frmGoForElevens
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles one clearing pass. It scores every selected card and hides cleared field cards. It
    ''' refills and deselects the up card, then refreshes the score and the up card's value, and
    ''' finally tests for the end of the game. Selection is read only from each box's BorderStyle,
    ''' so a card is scored once per pass and never again after it has been reset.
    ''' </summary>
    Private Sub ClearCards()
        Try
            ' Only direct children of the form are visited. A card placed inside a container
            ' control would be skipped.
            For Each ctrlControl As Control In Me.Controls
                If TypeOf ctrlControl Is PictureBox Then
                    Dim ctrlCurrentPictureBox As PictureBox = ctrlControl

                    ' Upper-casing the name makes the match independent of how the designer cased
                    ' it.
                    Select Case ctrlCurrentPictureBox.Name.ToUpper
                        ' The three deck boxes are never selectable targets, so they are passed
                        ' over.
                        Case "DECK1"
                        Case "DECK2"
                        Case "DECK3"
                        Case "UPCARD1"
                            If ctrlCurrentPictureBox.BorderStyle <> BorderStyle.None Then
                                ' This uses the value priced at the end of the previous pass.
                                ' Field cards cleared earlier in this same loop do not change what
                                ' the up card earns now.
                                intScore += intUpCardValue
                                ctrlCurrentPictureBox.Tag = ""
                                ' The holding stack is drained before any new card is drawn from
                                ' the deck.
                                If intCurrentUpCardCount > 0 Then
                                    UpCard1.Image = UpCardStack(intCurrentUpCardCount).CardImage
                                    UpCard1.Tag = UpCardStack(intCurrentUpCardCount).CardValue
                                    ' The slot is blanked so the stack never holds a stale copy of
                                    ' the card now showing.
                                    UpCardStack(intCurrentUpCardCount).CardValue = ""
                                    UpCardStack(intCurrentUpCardCount).CardImage = Nothing
                                    intCurrentUpCardCount -= 1
                                    UpdateUpcards()
                                ElseIf GameDeck.CurrentCard.CardNumber < 52 Then
                                    ' The deck is advanced first, so CurrentCard now names the
                                    ' card being shown.
                                    GameDeck.IncrementCard()
                                    UpCard1.Image = GameDeck.CurrentCard.CardImage
                                    UpCard1.Tag = GameDeck.CurrentCard.CardValue

                                    ' Here the box is UpCard1 itself, so these three lines repeat
                                    ' the reset done below for all branches.
                                    ctrlCurrentPictureBox.BorderStyle = BorderStyle.None
                                    ctrlCurrentPictureBox.BackColor = Color.Transparent
                                    ctrlCurrentPictureBox.Padding = New Padding(0)
                                ElseIf intCurrentUpCardCount = 0 And GameDeck.CurrentCard.CardNumber = 52 Then
                                    ' With both sources used up, GameDeck(0)'s image is shown. The
                                    ' Tag keeps the empty string set above.
                                    UpCard1.Image = GameDeck(0).CardImage
                                End If
                                ' Deselection runs in every branch, even when nothing new is
                                ' shown. Without it, the next pass would score the up card again.
                                UpCard1.BorderStyle = BorderStyle.None
                                UpCard1.BackColor = Color.Transparent
                                UpCard1.Padding = New Padding(0)
                            End If
                        ' The single top card, FIELDCARD1, is worth 600. Each lower tier is worth
                        ' 100 less: 2–5 score 500, 6–10 score 400, 11–16 score 300, 17–20 score
                        ' 200, and 21–22 score 100.
                        Case "FIELDCARD1"
                            If ctrlCurrentPictureBox.BorderStyle <> BorderStyle.None Then
                                ' ClearCard runs first so the box is hidden and deselected before
                                ' its label is placed over it.
                                ClearCard(ctrlCurrentPictureBox)

                                intScore += 600
                                lblCardScore1.Text = "600"
                                ' The label is centred on the card. For a card with Left 100 and
                                ' Width 72 and a label 30 wide, 100 + 36 - 15 gives 121. The
                                ' Double result of / is rounded to an Integer on assignment.
                                lblCardScore1.Left = ctrlCurrentPictureBox.Left + ctrlCurrentPictureBox.Width / 2 - lblCardScore1.Width / 2
                                ' The label's top sits three quarters of the way down the card.
                                ' For Top 200 and Height 96, that is 200 + 72 = 272, so the label
                                ' overlaps the lower part of the hidden card.
                                lblCardScore1.Top = ctrlCurrentPictureBox.Top + 3 * ctrlCurrentPictureBox.Height / 4
                                lblCardScore1.Visible = True
                                ' Many cards can be cleared in one pass. The timer cannot tick
                                ' until this loop returns to the message loop, so all their labels
                                ' appear together.
                                ShowCardScore()
                            End If
                        ' FIELDCARD2 opens the 500 tier, so it takes lblCardScore1, the same label
                        ' as FIELDCARD1.
                        Case "FIELDCARD2"
                            If ctrlCurrentPictureBox.BorderStyle <> BorderStyle.None Then
                                ClearCard(ctrlCurrentPictureBox)

                                intScore += 500
                                lblCardScore1.Text = "500"
                                lblCardScore1.Left = ctrlCurrentPictureBox.Left + ctrlCurrentPictureBox.Width / 2 - lblCardScore1.Width / 2
                                lblCardScore1.Top = ctrlCurrentPictureBox.Top + 3 * ctrlCurrentPictureBox.Height / 4
                                lblCardScore1.Visible = True
                                ShowCardScore()
                            End If
                        ' Second card of the 500 tier, so it uses lblCardScore2.
                        Case "FIELDCARD3"
                            If ctrlCurrentPictureBox.BorderStyle <> BorderStyle.None Then
                                ClearCard(ctrlCurrentPictureBox)

                                intScore += 500
                                lblCardScore2.Text = "500"
                                lblCardScore2.Left = ctrlCurrentPictureBox.Left + ctrlCurrentPictureBox.Width / 2 - lblCardScore2.Width / 2
                                lblCardScore2.Top = ctrlCurrentPictureBox.Top + 3 * ctrlCurrentPictureBox.Height / 4
                                lblCardScore2.Visible = True
                                ShowCardScore()
                            End If
                        Case "FIELDCARD4"
                            If ctrlCurrentPictureBox.BorderStyle <> BorderStyle.None Then
                                ClearCard(ctrlCurrentPictureBox)

                                intScore += 500
                                lblCardScore3.Text = "500"
                                lblCardScore3.Left = ctrlCurrentPictureBox.Left + ctrlCurrentPictureBox.Width / 2 - lblCardScore3.Width / 2
                                lblCardScore3.Top = ctrlCurrentPictureBox.Top + 3 * ctrlCurrentPictureBox.Height / 4
                                lblCardScore3.Visible = True
                                ShowCardScore()
                            End If
                        Case "FIELDCARD5"
                            If ctrlCurrentPictureBox.BorderStyle <> BorderStyle.None Then
                                ClearCard(ctrlCurrentPictureBox)

                                intScore += 500
                                lblCardScore4.Text = "500"
                                lblCardScore4.Left = ctrlCurrentPictureBox.Left + ctrlCurrentPictureBox.Width / 2 - lblCardScore4.Width / 2
                                lblCardScore4.Top = ctrlCurrentPictureBox.Top + 3 * ctrlCurrentPictureBox.Height / 4
                                lblCardScore4.Visible = True
                                ShowCardScore()
                            End If
                        ' FIELDCARD6 opens the 400 tier. Cards 6 to 10 use labels 1 to 5 in order.
                        Case "FIELDCARD6"
                            If ctrlCurrentPictureBox.BorderStyle <> BorderStyle.None Then
                                ClearCard(ctrlCurrentPictureBox)

                                intScore += 400
                                lblCardScore1.Text = "400"
                                lblCardScore1.Left = ctrlCurrentPictureBox.Left + ctrlCurrentPictureBox.Width / 2 - lblCardScore1.Width / 2
                                lblCardScore1.Top = ctrlCurrentPictureBox.Top + 3 * ctrlCurrentPictureBox.Height / 4
                                lblCardScore1.Visible = True
                                ShowCardScore()
                            End If
                        Case "FIELDCARD7"
                            If ctrlCurrentPictureBox.BorderStyle <> BorderStyle.None Then
                                ClearCard(ctrlCurrentPictureBox)

                                intScore += 400
                                lblCardScore2.Text = "400"
                                lblCardScore2.Left = ctrlCurrentPictureBox.Left + ctrlCurrentPictureBox.Width / 2 - lblCardScore2.Width / 2
                                lblCardScore2.Top = ctrlCurrentPictureBox.Top + 3 * ctrlCurrentPictureBox.Height / 4
                                lblCardScore2.Visible = True
                                ShowCardScore()
                            End If
                        Case "FIELDCARD8"
                            If ctrlCurrentPictureBox.BorderStyle <> BorderStyle.None Then
                                ClearCard(ctrlCurrentPictureBox)

                                intScore += 400
                                lblCardScore3.Text = "400"
                                lblCardScore3.Left = ctrlCurrentPictureBox.Left + ctrlCurrentPictureBox.Width / 2 - lblCardScore3.Width / 2
                                lblCardScore3.Top = ctrlCurrentPictureBox.Top + 3 * ctrlCurrentPictureBox.Height / 4
                                lblCardScore3.Visible = True
                                ShowCardScore()
                            End If
                        Case "FIELDCARD9"
                            If ctrlCurrentPictureBox.BorderStyle <> BorderStyle.None Then
                                ClearCard(ctrlCurrentPictureBox)

                                intScore += 400
                                lblCardScore4.Text = "400"
                                lblCardScore4.Left = ctrlCurrentPictureBox.Left + ctrlCurrentPictureBox.Width / 2 - lblCardScore4.Width / 2
                                lblCardScore4.Top = ctrlCurrentPictureBox.Top + 3 * ctrlCurrentPictureBox.Height / 4
                                lblCardScore4.Visible = True
                                ShowCardScore()
                            End If
                        ' Fifth card of its tier, which is why it is the first here to use
                        ' lblCardScore5.
                        Case "FIELDCARD10"
                            If ctrlCurrentPictureBox.BorderStyle <> BorderStyle.None Then
                                ClearCard(ctrlCurrentPictureBox)

                                intScore += 400
                                lblCardScore5.Text = "400"
                                lblCardScore5.Left = ctrlCurrentPictureBox.Left + ctrlCurrentPictureBox.Width / 2 - lblCardScore5.Width / 2
                                lblCardScore5.Top = ctrlCurrentPictureBox.Top + 3 * ctrlCurrentPictureBox.Height / 4
                                lblCardScore5.Visible = True
                                ShowCardScore()
                            End If
                        ' FIELDCARD11 opens the 300 tier. Cards 11 to 16 use labels 1 to 6.
                        Case "FIELDCARD11"
                            If ctrlCurrentPictureBox.BorderStyle <> BorderStyle.None Then
                                ClearCard(ctrlCurrentPictureBox)

                                intScore += 300
                                lblCardScore1.Text = "300"
                                lblCardScore1.Left = ctrlCurrentPictureBox.Left + ctrlCurrentPictureBox.Width / 2 - lblCardScore1.Width / 2
                                lblCardScore1.Top = ctrlCurrentPictureBox.Top + 3 * ctrlCurrentPictureBox.Height / 4
                                lblCardScore1.Visible = True
                                ShowCardScore()
                            End If
                        Case "FIELDCARD12"
                            If ctrlCurrentPictureBox.BorderStyle <> BorderStyle.None Then
                                ClearCard(ctrlCurrentPictureBox)

                                intScore += 300
                                lblCardScore2.Text = "300"
                                lblCardScore2.Left = ctrlCurrentPictureBox.Left + ctrlCurrentPictureBox.Width / 2 - lblCardScore2.Width / 2
                                lblCardScore2.Top = ctrlCurrentPictureBox.Top + 3 * ctrlCurrentPictureBox.Height / 4
                                lblCardScore2.Visible = True
                                ShowCardScore()
                            End If
                        Case "FIELDCARD13"
                            If ctrlCurrentPictureBox.BorderStyle <> BorderStyle.None Then
                                ClearCard(ctrlCurrentPictureBox)

                                intScore += 300
                                lblCardScore3.Text = "300"
                                lblCardScore3.Left = ctrlCurrentPictureBox.Left + ctrlCurrentPictureBox.Width / 2 - lblCardScore3.Width / 2
                                lblCardScore3.Top = ctrlCurrentPictureBox.Top + 3 * ctrlCurrentPictureBox.Height / 4
                                lblCardScore3.Visible = True
                                ShowCardScore()
                            End If
                        Case "FIELDCARD14"
                            If ctrlCurrentPictureBox.BorderStyle <> BorderStyle.None Then
                                ClearCard(ctrlCurrentPictureBox)

                                intScore += 300
                                lblCardScore4.Text = "300"
                                lblCardScore4.Left = ctrlCurrentPictureBox.Left + ctrlCurrentPictureBox.Width / 2 - lblCardScore4.Width / 2
                                lblCardScore4.Top = ctrlCurrentPictureBox.Top + 3 * ctrlCurrentPictureBox.Height / 4
                                lblCardScore4.Visible = True
                                ShowCardScore()
                            End If
                        Case "FIELDCARD15"
                            If ctrlCurrentPictureBox.BorderStyle <> BorderStyle.None Then
                                ClearCard(ctrlCurrentPictureBox)

                                intScore += 300
                                lblCardScore5.Text = "300"
                                lblCardScore5.Left = ctrlCurrentPictureBox.Left + ctrlCurrentPictureBox.Width / 2 - lblCardScore5.Width / 2
                                lblCardScore5.Top = ctrlCurrentPictureBox.Top + 3 * ctrlCurrentPictureBox.Height / 4
                                lblCardScore5.Visible = True
                                ShowCardScore()
                            End If
                        ' Sixth card of the widest tier, and the only card that uses
                        ' lblCardScore6.
                        Case "FIELDCARD16"
                            If ctrlCurrentPictureBox.BorderStyle <> BorderStyle.None Then
                                ClearCard(ctrlCurrentPictureBox)

                                intScore += 300
                                lblCardScore6.Text = "300"
                                lblCardScore6.Left = ctrlCurrentPictureBox.Left + ctrlCurrentPictureBox.Width / 2 - lblCardScore6.Width / 2
                                lblCardScore6.Top = ctrlCurrentPictureBox.Top + 3 * ctrlCurrentPictureBox.Height / 4
                                lblCardScore6.Visible = True
                                ShowCardScore()
                            End If
                        ' FIELDCARD17 opens the 200 tier. Cards 17 to 20 use labels 1 to 4.
                        Case "FIELDCARD17"
                            If ctrlCurrentPictureBox.BorderStyle <> BorderStyle.None Then
                                ClearCard(ctrlCurrentPictureBox)

                                intScore += 200
                                lblCardScore1.Text = "200"
                                lblCardScore1.Left = ctrlCurrentPictureBox.Left + ctrlCurrentPictureBox.Width / 2 - lblCardScore1.Width / 2
                                lblCardScore1.Top = ctrlCurrentPictureBox.Top + 3 * ctrlCurrentPictureBox.Height / 4
                                lblCardScore1.Visible = True
                                ShowCardScore()
                            End If
                        Case "FIELDCARD18"
                            If ctrlCurrentPictureBox.BorderStyle <> BorderStyle.None Then
                                ClearCard(ctrlCurrentPictureBox)

                                intScore += 200
                                lblCardScore2.Text = "200"
                                lblCardScore2.Left = ctrlCurrentPictureBox.Left + ctrlCurrentPictureBox.Width / 2 - lblCardScore2.Width / 2
                                lblCardScore2.Top = ctrlCurrentPictureBox.Top + 3 * ctrlCurrentPictureBox.Height / 4
                                lblCardScore2.Visible = True
                                ShowCardScore()
                            End If
                        Case "FIELDCARD19"
                            If ctrlCurrentPictureBox.BorderStyle <> BorderStyle.None Then
                                ClearCard(ctrlCurrentPictureBox)

                                intScore += 200
                                lblCardScore3.Text = "200"
                                lblCardScore3.Left = ctrlCurrentPictureBox.Left + ctrlCurrentPictureBox.Width / 2 - lblCardScore3.Width / 2
                                lblCardScore3.Top = ctrlCurrentPictureBox.Top + 3 * ctrlCurrentPictureBox.Height / 4
                                lblCardScore3.Visible = True
                                ShowCardScore()
                            End If
                        Case "FIELDCARD20"
                            If ctrlCurrentPictureBox.BorderStyle <> BorderStyle.None Then
                                ClearCard(ctrlCurrentPictureBox)

                                intScore += 200
                                lblCardScore4.Text = "200"
                                lblCardScore4.Left = ctrlCurrentPictureBox.Left + ctrlCurrentPictureBox.Width / 2 - lblCardScore4.Width / 2
                                lblCardScore4.Top = ctrlCurrentPictureBox.Top + 3 * ctrlCurrentPictureBox.Height / 4
                                lblCardScore4.Visible = True
                                ShowCardScore()
                            End If
                        ' Bottom tier.
                        Case "FIELDCARD21"
                            If ctrlCurrentPictureBox.BorderStyle <> BorderStyle.None Then
                                ClearCard(ctrlCurrentPictureBox)

                                intScore += 100
                                lblCardScore1.Text = "100"
                                lblCardScore1.Left = ctrlCurrentPictureBox.Left + ctrlCurrentPictureBox.Width / 2 - lblCardScore1.Width / 2
                                lblCardScore1.Top = ctrlCurrentPictureBox.Top + 3 * ctrlCurrentPictureBox.Height / 4
                                lblCardScore1.Visible = True
                                ShowCardScore()
                            End If
                        Case "FIELDCARD22"
                            If ctrlCurrentPictureBox.BorderStyle <> BorderStyle.None Then
                                ClearCard(ctrlCurrentPictureBox)

                                intScore += 100
                                lblCardScore2.Text = "100"
                                lblCardScore2.Left = ctrlCurrentPictureBox.Left + ctrlCurrentPictureBox.Width / 2 - lblCardScore2.Width / 2
                                lblCardScore2.Top = ctrlCurrentPictureBox.Top + 3 * ctrlCurrentPictureBox.Height / 4
                                lblCardScore2.Visible = True
                                ShowCardScore()
                            End If
                    End Select
                End If
            Next

            ' Called once, after every addition in the loop, so the shown total covers the whole
            ' pass.
            UpdateScore()

            ' The field cards cleared above may have emptied a higher tier. The up card is
            ' re-priced now so its next clear pays the new value, and the tooltip matches.
            UpdateUpCardValue()

            ' This repeats the end-of-deck image for the case where the deck's current card number
            ' has gone past 52 and the holding stack is empty.
            If intCurrentUpCardCount = 0 And GameDeck.CurrentCard.CardNumber > 52 Then
                UpCard1.Image = GameDeck(0).CardImage
            End If

            ' The completion test runs last, after cards, score and up-card value are all up to
            ' date.
            If CheckForCompletion() Then
                TakeScore()
            End If
        Catch ex As Exception
            ' Any error is logged and flushed at once, then swallowed. Cards hidden and points
            ' added before the failure stay as they are.
            oLogWriter.WriteLine("Error in ClearCards: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' Prices the up card by asking FindEmptyFieldCard for a field box and mapping that box's name
    ''' to its tier's points. It sets both intUpCardValue and the tooltip, and ClearCards relies on
    ''' the value on its next pass.
    ''' </summary>
    Private Sub UpdateUpCardValue()
        Dim UpCardValuePictureBox As PictureBox = Nothing
        Try
            ' Clears every tip this ToolTip holds, so UpCard1 ends up with exactly one hint.
            ToolTip1.RemoveAll()
            ' FindEmptyFieldCard fills the box through its ByRef argument only when it returns
            ' True. For example, a returned FIELDCARD12 falls in the 300 case and sets
            ' intUpCardValue to 300.
            If FindEmptyFieldCard(UpCardValuePictureBox) Then
                Select Case UpCardValuePictureBox.Name.ToUpper
                    ' These tier groupings must match the per-card points awarded in ClearCards,
                    ' or the tooltip would promise a different value than the one scored.
                    Case "FIELDCARD21", "FIELDCARD22"
                        ToolTip1.SetToolTip(UpCard1, "100 " & My.Resources.strPoints)
                        intUpCardValue = 100
                    Case "FIELDCARD17", "FIELDCARD18", "FIELDCARD19", "FIELDCARD20"
                        ToolTip1.SetToolTip(UpCard1, "200 " & My.Resources.strPoints)
                        intUpCardValue = 200
                    Case "FIELDCARD11", "FIELDCARD12", "FIELDCARD13", "FIELDCARD14", "FIELDCARD15", "FIELDCARD16"
                        ToolTip1.SetToolTip(UpCard1, "300 " & My.Resources.strPoints)
                        intUpCardValue = 300
                    Case "FIELDCARD6", "FIELDCARD7", "FIELDCARD8", "FIELDCARD9", "FIELDCARD10"
                        ToolTip1.SetToolTip(UpCard1, "400 " & My.Resources.strPoints)
                        intUpCardValue = 400
                    Case "FIELDCARD2", "FIELDCARD3", "FIELDCARD4", "FIELDCARD5"
                        ToolTip1.SetToolTip(UpCard1, "500 " & My.Resources.strPoints)
                        intUpCardValue = 500
                    Case "FIELDCARD1"
                        ToolTip1.SetToolTip(UpCard1, "600 " & My.Resources.strPoints)
                        intUpCardValue = 600
                End Select
            Else
                ' When no field box is found, the hint reads 0 points and the up card scores 0.
                ToolTip1.SetToolTip(UpCard1, "0 " & My.Resources.strPoints)
                intUpCardValue = 0
            End If
        Catch ex As Exception
            ' Errors are logged and swallowed, so a failure can leave the tooltip removed while
            ' intUpCardValue keeps its old value.
            oLogWriter.WriteLine("Error in UpdateUpCardValue: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' Empties one card box and puts it back into the unselected state. ClearCards treats that
    ''' state as already handled on later passes.
    ''' </summary>
    Public Sub ClearCard(ctrlCurrentPictureBox As PictureBox)
        Try
            ' An empty Tag marks the box as holding no card value.
            ctrlCurrentPictureBox.Tag = ""
            ctrlCurrentPictureBox.Image = Nothing
            ctrlCurrentPictureBox.Visible = False
            ' Forces an immediate repaint so the card disappears before the score label is drawn
            ' over its place.
            ctrlCurrentPictureBox.Refresh()
            ' Clearing the border removes the selection mark, so the BorderStyle test in
            ' ClearCards will not score this box again.
            ctrlCurrentPictureBox.BorderStyle = BorderStyle.None
            ctrlCurrentPictureBox.BackColor = Color.Transparent
            ctrlCurrentPictureBox.Padding = New Padding(0)
        Catch ex As Exception
            ' A failure part-way can leave the box hidden but still marked as selected. ClearCards
            ' continues with its own scoring regardless.
            oLogWriter.WriteLine("Error in ClearCard: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' Only starts tmrCardScoreTimer. Calling it again while the timer is already running sets
    ''' Enabled to True once more.
    ''' </summary>
    Public Sub ShowCardScore()
        tmrCardScoreTimer.Enabled = True
    End Sub
End Class
