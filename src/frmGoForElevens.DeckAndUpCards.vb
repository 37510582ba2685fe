Imports Microsoft.Win32
Imports Microsoft.Office.Interop

Partial Public Class frmGoForElevens
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the Visible flag of the 28 deck pictures, Deck1 through Deck28, in one call. Deck0 is
    ''' not part of this group.
    ''' </summary>
    Private Sub ShowDeckCards(ShowMe As Boolean)
        Try
            Deck1.Visible = ShowMe
            Deck2.Visible = ShowMe
            Deck3.Visible = ShowMe
            Deck4.Visible = ShowMe
            Deck5.Visible = ShowMe
            Deck6.Visible = ShowMe
            Deck7.Visible = ShowMe
            Deck8.Visible = ShowMe
            Deck9.Visible = ShowMe
            Deck10.Visible = ShowMe
            Deck11.Visible = ShowMe
            Deck12.Visible = ShowMe
            Deck13.Visible = ShowMe
            Deck14.Visible = ShowMe
            Deck15.Visible = ShowMe
            Deck16.Visible = ShowMe
            Deck17.Visible = ShowMe
            Deck18.Visible = ShowMe
            Deck19.Visible = ShowMe
            Deck20.Visible = ShowMe
            Deck21.Visible = ShowMe
            Deck22.Visible = ShowMe
            Deck23.Visible = ShowMe
            Deck24.Visible = ShowMe
            Deck25.Visible = ShowMe
            Deck26.Visible = ShowMe
            Deck27.Visible = ShowMe
            Deck28.Visible = ShowMe
        Catch ex As Exception
            oLogWriter.WriteLine("Error in ShowDeckCards: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' Shows or hides all 22 field slots together. Slots that are only hidden keep their Image and
    ''' Tag.
    ''' </summary>
    Private Sub ShowFieldCards(ShowMe As Boolean)
        Try
            FieldCard1.Visible = ShowMe
            FieldCard2.Visible = ShowMe
            FieldCard3.Visible = ShowMe
            FieldCard4.Visible = ShowMe
            FieldCard5.Visible = ShowMe
            FieldCard6.Visible = ShowMe
            FieldCard7.Visible = ShowMe
            FieldCard8.Visible = ShowMe
            FieldCard9.Visible = ShowMe
            FieldCard10.Visible = ShowMe
            FieldCard11.Visible = ShowMe
            FieldCard12.Visible = ShowMe
            FieldCard13.Visible = ShowMe
            FieldCard14.Visible = ShowMe
            FieldCard15.Visible = ShowMe
            FieldCard16.Visible = ShowMe
            FieldCard17.Visible = ShowMe
            FieldCard18.Visible = ShowMe
            FieldCard19.Visible = ShowMe
            FieldCard20.Visible = ShowMe
            FieldCard21.Visible = ShowMe
            FieldCard22.Visible = ShowMe
        Catch ex As Exception
            oLogWriter.WriteLine("Error in ShowFieldCards: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' One handler serves all 22 field cards. It gives the hand cursor only to a card that
    ''' CardIsPlayable accepts while the game is not paused, and the default cursor in every other
    ''' case.
    ''' </summary>
    Private Sub FieldCard_MouseEnter(sender As Object, e As EventArgs) Handles FieldCard1.MouseEnter, FieldCard2.MouseEnter, FieldCard3.MouseEnter,
        FieldCard4.MouseEnter, FieldCard5.MouseEnter, FieldCard6.MouseEnter, FieldCard7.MouseEnter, FieldCard8.MouseEnter, FieldCard9.MouseEnter, FieldCard10.MouseEnter,
        FieldCard11.MouseEnter, FieldCard12.MouseEnter, FieldCard13.MouseEnter, FieldCard14.MouseEnter, FieldCard15.MouseEnter, FieldCard16.MouseEnter, FieldCard17.MouseEnter,
        FieldCard18.MouseEnter, FieldCard19.MouseEnter, FieldCard20.MouseEnter, FieldCard21.MouseEnter, FieldCard22.MouseEnter
        Try
            ' VB's And does not short-circuit, so CardIsPlayable is evaluated even while the game
            ' is paused. The cursor property is then set through late binding on the Object
            ' sender.
            If CardIsPlayable(CType(sender, PictureBox)) And Not bGamePaused Then
                sender.cursor = Cursors.Hand
            Else
                sender.cursor = Cursors.Default
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in FieldCard_MouseEnter: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' Only the top deck picture, Deck28, is wired to this handler.
    ''' </summary>
    Private Sub Deck_MouseEnter(sender As Object, e As EventArgs) Handles Deck28.MouseEnter
        Try
            ' The hand appears only while the current card number is below 52. Any number of 52 or
            ' more leaves the default cursor.
            If GameDeck.CurrentCard.CardNumber < 52 And Not bGamePaused Then
                sender.cursor = Cursors.Hand
            Else
                Deck28.Cursor = Cursors.Default
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in Deck_MouseEnter: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' An empty Tag on UpCard1 means no value sits on the up-card. The default cursor is then kept,
    ''' just as it is while paused.
    ''' </summary>
    Private Sub Upcard_MouseEnter(sender As Object, e As EventArgs) Handles UpCard1.MouseEnter
        Try
            If UpCard1.Tag = "" Or bGamePaused = True Then
                sender.cursor = Cursors.Default
            Else
                If bGamePaused = False Then
                    sender.Cursor = Cursors.Hand
                End If
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in Upcard_MouseEnter: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' Windows Forms raises Click before MouseUp. So by the time this runs, the click handlers have
    ''' already changed the selection, and the total shown matches it. Field cards, UpCard1 and
    ''' Deck1 all route here.
    ''' </summary>
    Private Sub Process_MouseUp(sender As Object, e As MouseEventArgs) Handles FieldCard1.MouseUp, FieldCard2.MouseUp, FieldCard3.MouseUp,
        FieldCard4.MouseUp, FieldCard5.MouseUp, FieldCard6.MouseUp, FieldCard7.MouseUp, FieldCard8.MouseUp, FieldCard9.MouseUp, FieldCard10.MouseUp,
        FieldCard11.MouseUp, FieldCard12.MouseUp, FieldCard13.MouseUp, FieldCard14.MouseUp, FieldCard15.MouseUp, FieldCard16.MouseUp, FieldCard17.MouseUp,
        FieldCard18.MouseUp, FieldCard19.MouseUp, FieldCard20.MouseUp, FieldCard21.MouseUp, FieldCard22.MouseUp, UpCard1.MouseUp, Deck1.MouseUp
        UpdateCardTotal()
    End Sub
    ''' <summary>
    ''' Rebuilds the total label from scratch every time, instead of adjusting it by a delta. A
    ''' missed click therefore cannot leave a stale sum.
    ''' </summary>
    Private Sub UpdateCardTotal()
        Try
            Dim TempTotal As Integer
            TempTotal = TotalCards()
            ' The resource caption goes on the first line and the number on the second. For
            ' example, a total of 7 shows as the caption, a line break, then 7.
            lblCardTotal.Text = My.Resources.strCardTotal & Microsoft.VisualBasic.vbCrLf & TempTotal.ToString
        Catch ex As Exception
            oLogWriter.WriteLine("Error in UpdateCardTotal: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' Draws the next card. Before it does, the current up-card is moved either into the first
    ''' empty field slot, with a penalty, or onto the up-card pile.
    ''' </summary>
    Private Sub DeckCardClick(sender As Object, e As EventArgs) Handles Deck28.Click
        Try
            Dim EmptyCard As PictureBox = Nothing
            Dim CardName As String
            If bGamePaused = True Then Exit Sub
            ' A card number of 52 means the deck is used up. The click only beeps (when sounds are
            ' on) and changes nothing.
            If GameDeck.CurrentCard.CardNumber = 52 Then
                If g_bPlaySounds = True Then
                    Beep()
                End If
                Exit Sub
            Else
                ' Any partial selection is dropped before the draw. A half-built total therefore
                ' never carries over to the new up-card.
                UnSelectCards()
                If g_bPlaySounds = True Then
                    MyAPI.sndPlaySound(Aud_DealOne, 1)
                End If
                ' FindEmptyFieldCard returns True and fills EmptyCard by reference when a field
                ' slot is open. In that case the up-card fills the gap instead of going to the
                ' pile.
                If FindEmptyFieldCard(EmptyCard) = True Then
                    CardName = EmptyCard.Name.ToUpper
                    ' The penalty grows as the slot number falls: 21 and 22 are the cheapest, then
                    ' 17 to 20, 11 to 16, 6 to 10, 2 to 5, and slot 1 costs the most. Names are
                    ' compared in upper case because CardName was upper-cased above.
                    Select Case CardName
                        Case "FIELDCARD21", "FIELDCARD22"
                            intScore -= 100
                            lblCardScore7.Text = "-100"
                        Case "FIELDCARD17", "FIELDCARD18", "FIELDCARD19", "FIELDCARD20"
                            intScore -= 200
                            lblCardScore7.Text = "-200"
                        Case "FIELDCARD11", "FIELDCARD12", "FIELDCARD13", "FIELDCARD14", "FIELDCARD15", "FIELDCARD16"
                            intScore -= 300
                            lblCardScore7.Text = "-300"
                        Case "FIELDCARD6", "FIELDCARD7", "FIELDCARD8", "FIELDCARD9", "FIELDCARD10"
                            intScore -= 400
                            lblCardScore7.Text = "-400"
                        Case "FIELDCARD2", "FIELDCARD3", "FIELDCARD4", "FIELDCARD5"
                            intScore -= 500
                            lblCardScore7.Text = "-500"
                        Case "FIELDCARD1"
                            intScore -= 600
                            lblCardScore7.Text = "-600"
                    End Select
                    ' Centers the penalty label under the empty slot. For a slot with Left 100 and
                    ' Width 80 and a label 40 wide: 100 + 40 - 20 = 120.
                    lblCardScore7.Left = (EmptyCard.Left + (EmptyCard.Width / 2)) - (lblCardScore7.Width / 2)
                    ' Places the label 10 pixels below the bottom edge of the slot.
                    lblCardScore7.Top = (EmptyCard.Top + EmptyCard.Height) + 10
                    lblCardScore7.Visible = True
                    ShowCardScore()
                    UpdateScore()
                    ' Clearing the border leaves the newly placed card unselected, because
                    ' BorderStyle.FixedSingle is what marks a selected card elsewhere in this
                    ' form.
                    EmptyCard.BorderStyle = BorderStyle.None
                    ' Image and Tag are copied from UpCard1 before UpCard1 is reloaded below.
                    ' Reversing the order would place the next card instead of the current one.
                    EmptyCard.Image = UpCard1.Image
                    EmptyCard.Tag = UpCard1.Tag
                    EmptyCard.Visible = True
                Else
                    ' The count goes up before the store. The first card pushed therefore lands at
                    ' UpCardStack(1), and that count is what UpdateUpcards uses to pick the pile
                    ' picture.
                    intCurrentUpCardCount += 1
                    UpCardStack(intCurrentUpCardCount).CardImage = UpCard1.Image
                    UpCardStack(intCurrentUpCardCount).CardValue = UpCard1.Tag
                    UpdateUpcards()
                End If
                ' The order matters: flip the deck picture, advance the deck, then load UpCard1
                ' from the new current card. After that, the deck images, the remaining count and
                ' the up-card value display are refreshed.
                FlipACard(Deck0, Deck28, GameDeck, True)
                GameDeck.IncrementCard()
                UpCard1.Image = GameDeck.CurrentCard.CardImage
                UpCard1.Tag = GameDeck.CurrentCard.CardValue
                UpdateDeckCards()
                UpdateCardsRemaining()
                UpdateUpCardValue()
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in DeckCardClick: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' Gives pile slots Upcard2 to Upcard29 the deck's BlackCardImage. UpCard1 is left untouched
    ''' because it holds the live up-card.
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
            Upcard29.Image = GameDeck.BlackCardImage
        Catch ex As Exception
            oLogWriter.WriteLine("Error in LoadUpCards: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' Reveals one more pile picture for the current pile count and hides the one after it. For a
    ''' count of 3, Upcard4 is shown and Upcard5 is hidden.
    ''' </summary>
    Private Sub UpdateUpcards()
        Try
            ' Count n shows slot n+1 and hides slot n+2. The last case, 28, has no slot to hide.
            ' Counts outside 0 to 28 match no case and change nothing.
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
                    Upcard29.Visible = False
                Case 28
                    Upcard29.Visible = True
            End Select
        Catch ex As Exception
            oLogWriter.WriteLine("Error in UpdateUpCards: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' Handles a click on the up-card. If the card is playable it is toggled into or out of the
    ''' selection, scored as an eleven, or made the start of a new selection, depending on the total
    ''' that would result.
    ''' </summary>
    Private Sub UpCardClick(sender As Object, e As EventArgs) Handles UpCard1.Click
        Try
            If bGamePaused = True Then Exit Sub
            ' A card that is not playable only beeps when sounds are on. The selection stays as it
            ' was.
            If CardIsPlayable(CType(sender, PictureBox)) = True Then
                Dim TempTotal As Integer
                TempTotal = TotalCards()
                ' A card without a border is not yet selected, so its value is added to see what
                ' the total would become if it were selected. Val of an empty Tag gives 0.
                If sender.Borderstyle = BorderStyle.None Then
                    TempTotal += Val(sender.Tag)
                End If
                ' Example: with 4 already selected, an unselected 7 makes 11 and scores. An
                ' unselected 9 makes 13 and goes to the over-eleven branch instead.
                Select Case TempTotal
                    Case Is < 11
                        ' Below eleven, the click toggles this card. A selected card loses its
                        ' border, colour and padding. An unselected one gets the brown bordered
                        ' look with 5 pixels of padding.
                        If sender.Borderstyle = BorderStyle.FixedSingle Then
                            sender.Borderstyle = BorderStyle.None
                            sender.BackColor = Color.Transparent
                            sender.Padding = Nothing
                            If g_bPlaySounds = True Then
                                MyAPI.sndPlaySound(Aud_DealOne, 1)
                            End If
                        Else
                            sender.Borderstyle = BorderStyle.FixedSingle
                            sender.BackColor = Color.Brown
                            sender.Padding = New Padding(5) '5 pixel padding on each edge
                            If g_bPlaySounds = True Then
                                MyAPI.sndPlaySound(Aud_DealOne, 1)
                            End If
                        End If
                    Case 11
                        ' Enabling a timer that is already running has no effect. The game timer
                        ' is therefore started by the first eleven and then left running.
                        tmrGameTimer.Enabled = True
                        ' The clicked card is given the selected border before the eleven is
                        ' counted and cleared. It is then in the same state as the cards chosen
                        ' earlier.
                        sender.Borderstyle = BorderStyle.FixedSingle
                        UpdateElevensCount()
                        ClearCards()
                        If g_bPlaySounds = True Then
                            MyAPI.sndPlaySound(Aud_Tone, 1)
                        End If
                        ' Swaps in the celebration picture and starts tmrSmileyTimer alongside it.
                        picDecorative1.Image = My.Resources.PhydeauxWithCards
                        tmrSmileyTimer.Enabled = True
                    ' Over eleven, all current selections are dropped, and this card alone is
                    ' marked selected as the start of a new attempt.
                    Case Is > 11
                        UnSelectCards()
                        sender.Borderstyle = BorderStyle.FixedSingle
                        sender.BackColor = Color.Brown
                        sender.Padding = New Padding(5) '5 pixel padding on each edge
                        If g_bPlaySounds = True Then
                            MyAPI.sndPlaySound(Aud_DealOne, 1)
                        End If
                End Select
                ' Runs after every playable click, whatever the total. The remaining-count and
                ' deck displays then match the new state of the cards.
                UpdateCardsRemaining()
                UpdateDeckCards()
            Else
                If g_bPlaySounds = True Then
                    Beep()
                End If
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in UpCardClick: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
End Class
