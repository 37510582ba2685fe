Imports CybeRix.Functions_Library

Partial Public Class frmFlipThree
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles a click on any card slot and moves through three states. Clicking the selected card
    ''' deselects it. Clicking an empty slot moves the selected card into it. Clicking a filled slot
    ''' either selects it or, if a card is already selected, stacks the selected card one slot lower
    ''' in that column. sender is used through late binding, so it must be a PictureBox with
    ''' BorderStyle, Tag, Name, Image and Padding. Only one card is expected to be selected at a
    ''' time, because FindSelectedCard returns the first match it finds.
    ''' </summary>
    Public Sub CardClick(sender As Object, e As EventArgs)
        Try

            Dim oTempPic As PictureBox

            ' A FixedSingle border is how the form marks the selected card. FindSelectedCard and
            ' UpCard_MouseEnter both read this same flag, so the border, Brown back color and
            ' Padding(5) must be set and cleared together.
            If sender.Borderstyle = BorderStyle.FixedSingle Then
                'deselect the card
                sender.Borderstyle = BorderStyle.None
                sender.BackColor = Color.Transparent
                sender.Padding = Nothing

                ' Deselecting plays the deal sound and falls through to the run, triple and
                ' all-filled checks below, like any other completed click.
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_DealOne, 1)
            ElseIf sender.tag = "" Then
                'this is an empty pile or an empty up card
                oTempPic = FindSelectedCard()
                ' Clicking an empty slot with nothing selected does nothing. It returns before the
                ' run, triple and all-filled checks.
                If oTempPic Is Nothing Then Exit Sub

                'clone the picturebox object
                sender.Image = oTempPic.Image
                ' No CheckForLegalMove is done on this path, so any selected card may be placed
                ' into any empty slot, including a pile or a column's a slot.
                sender.Tag = oTempPic.Tag

                ' The source is the flipped card, so instead of being cleared it is refilled from
                ' the deck.
                If oTempPic.Name = "UpCard1" Then
                    'this card was flipped and needs handled a different way
                    If GameDeck.CurrentCard.CardNumber = 52 Then
                        'This was the last flipped card so do not deal anymore
                        UpCard1.Image = My.Resources.PhydeauxEmpty
                        ' CardNumber 52 means the deck is used up. An empty Tag makes UpCard1
                        ' count as empty, and UpCard1_MouseDown then only beeps on it.
                        UpCard1.Tag = ""
                        UpCard1.BorderStyle = BorderStyle.None
                        UpCard1.BackColor = Color.Transparent
                        UpCard1.Padding = Nothing
                    Else
                        ' The deck moves forward first, so CurrentCard, which is read next, is the
                        ' newly flipped card. For example, CurrentCard 10 becomes 11 and UpCard1
                        ' shows card 11.
                        GameDeck.IncrementCard()
                        FlipACard(Deck0, Deck1, GameDeck, False)

                        UpCard1.Image = GameDeck.CurrentCard.CardImage
                        UpCard1.Tag = GameDeck.CurrentCard.CardValue
                        UpCard1.BorderStyle = BorderStyle.None
                        UpCard1.BackColor = Color.Transparent
                        UpCard1.Padding = Nothing

                        'Update the Deck appropriately
                        UpdateDeckCards()

                        ' Refresh repaints UpCard1 right away, before the rest of the click
                        ' handling finishes.
                        UpCard1.Refresh()
                    End If
                Else
                    'Clear the original card regardless if it is filled or not
                    oTempPic.Tag = ""

                    ' Slots ending in "a" and the three piles keep a visible empty placeholder so
                    ' they can still be clicked as targets. The b and c slots sit on top of the
                    ' column and are hidden when emptied, which shows the card beneath them again.
                    ' For example, moving the card out of UpCard3b hides it and leaves UpCard3a
                    ' showing.
                    If Strings.Right(oTempPic.Name, 1) = "a" Or oTempPic.Name = "Pile1" Or oTempPic.Name = "Pile2" _
                    Or oTempPic.Name = "Pile3" Then
                        'this is the one card that stays in unison with the lower cards
                        oTempPic.Image = My.Resources.PhydeauxEmpty
                    Else
                        'Clear the Image
                        oTempPic.Image = Nothing
                        oTempPic.Visible = False
                    End If

                    'remove the selected card
                    oTempPic.BorderStyle = BorderStyle.None
                    oTempPic.BackColor = Color.Transparent
                    oTempPic.Padding = Nothing
                End If

                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_DealOne, 1)
            ElseIf sender.tag <> "" Then

                ' Is another card already selected
                oTempPic = FindSelectedCard()
                ' With nothing selected, a filled slot becomes selected only if CheckForLegalMove
                ' accepts it. Otherwise the click beeps and stops. Since oTempPic is Nothing here,
                ' there is no other card to clear.
                If oTempPic Is Nothing Then
                    'This is to select the desired card
                    If Not CheckForLegalMove(sender) Then
                        If g_bPlaySounds Then Beep()
                        If oTempPic IsNot Nothing Then
                            oTempPic.BorderStyle = BorderStyle.None
                            oTempPic.BackColor = Color.Transparent
                            oTempPic.Padding = Nothing
                        End If
                        Exit Sub
                    End If

                    'Select the Card
                    sender.Borderstyle = BorderStyle.FixedSingle
                    sender.BackColor = Color.Brown
                    sender.Padding = New Padding(5)

                    ' Selecting a card ends the click after the run, triple and all-filled checks,
                    ' which cannot change anything until a card actually moves.
                    If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_DealOne, 1)
                Else
                    ' Something was already selected so try to move it to the target
                    If Not CheckForLegalMove(sender) Then
                        'This is a valid Selection originally but now must not be valid so do not move it
                        If g_bPlaySounds Then Beep()
                        If oTempPic IsNot Nothing Then
                            oTempPic.BorderStyle = BorderStyle.None
                            oTempPic.BackColor = Color.Transparent
                            oTempPic.Padding = Nothing
                        End If
                        Exit Sub
                    End If

                    ' Clone the Card appropriately if it is not going on one of the bottom 5 cards
                    If sender.name = "UpCard1a" Then
                        UpCard1b.BringToFront()
                        UpCard1b.Image = oTempPic.Image
                        UpCard1b.Tag = oTempPic.Tag
                        UpCard1b.Visible = True
                    ElseIf sender.name = "UpCard1b" Then
                        UpCard1c.BringToFront()
                        UpCard1c.Image = oTempPic.Image
                        UpCard1c.Tag = oTempPic.Tag
                        UpCard1c.Visible = True
                    ElseIf sender.name = "UpCard1c" Or sender.name = "UpCard2c" _
                    Or sender.name = "UpCard3c" Or sender.name = "UpCard4c" _
                    Or sender.name = "Pile1" Or sender.name = "Pile2" _
                    Or sender.name = "Pile3" Then
                        'A sound needs played for this case
                        If g_bPlaySounds Then Beep()
                        'This is a valid Selection originally but now must not be valid so do not move it
                        oTempPic.BorderStyle = BorderStyle.None
                        oTempPic.BackColor = Color.Transparent
                        oTempPic.Padding = Nothing
                        ' A c slot is the last place in its column, and piles accept cards only
                        ' while empty, so dropping onto a filled one of these is refused. The
                        ' selection is cleared and the click ends without a move.
                        Exit Sub
                    ElseIf sender.name = "UpCard2a" Then
                        UpCard2b.BringToFront()
                        UpCard2b.Image = oTempPic.Image
                        UpCard2b.Tag = oTempPic.Tag
                        UpCard2b.Visible = True
                    ElseIf sender.name = "UpCard2b" Then
                        UpCard2c.BringToFront()
                        UpCard2c.Image = oTempPic.Image
                        UpCard2c.Tag = oTempPic.Tag
                        UpCard2c.Visible = True
                    ElseIf sender.name = "UpCard3a" Then
                        UpCard3b.BringToFront()
                        UpCard3b.Image = oTempPic.Image
                        UpCard3b.Tag = oTempPic.Tag
                        UpCard3b.Visible = True
                    ElseIf sender.name = "UpCard3b" Then
                        UpCard3c.BringToFront()
                        UpCard3c.Image = oTempPic.Image
                        UpCard3c.Tag = oTempPic.Tag
                        UpCard3c.Visible = True
                    ElseIf sender.name = "UpCard4a" Then
                        UpCard4b.BringToFront()
                        UpCard4b.Image = oTempPic.Image
                        UpCard4b.Tag = oTempPic.Tag
                        UpCard4b.Visible = True
                    ElseIf sender.name = "UpCard4b" Then
                        UpCard4c.BringToFront()
                        UpCard4c.Image = oTempPic.Image
                        UpCard4c.Tag = oTempPic.Tag
                        UpCard4c.Visible = True
                    End If

                    ' Process the Card that was just copied
                    If oTempPic.Name = "UpCard1" Then
                        'this card was flipped and needs handled a different way
                        If GameDeck.CurrentCard.CardNumber = 52 Then
                            'This was the last flipped card so do not deal anymore
                            UpCard1.Image = My.Resources.PhydeauxEmpty
                            ' This is the same deck-exhausted handling as the empty-target path:
                            ' the flipped card's slot becomes an empty placeholder.
                            UpCard1.Tag = ""
                            UpCard1.BorderStyle = BorderStyle.None
                            UpCard1.BackColor = Color.Transparent
                            UpCard1.Padding = Nothing
                        Else
                            FlipACard(Deck0, Deck1, GameDeck, False)
                            GameDeck.IncrementCard()

                            UpCard1.Image = GameDeck.CurrentCard.CardImage
                            UpCard1.Tag = GameDeck.CurrentCard.CardValue
                            UpCard1.BorderStyle = BorderStyle.None
                            UpCard1.BackColor = Color.Transparent
                            UpCard1.Padding = Nothing

                            ' Update the Deck appropriately
                            UpdateDeckCards()
                            ' Both the card images and the remaining deck stack are redrawn before
                            ' the sound plays.
                            UpCard1.Refresh()
                        End If
                    Else
                        'Clear the original card regardless if it is filled or not
                        oTempPic.Tag = ""

                        ' The source slot is emptied under the same rule as the empty-target path.
                        ' Slots ending in a and the piles keep a placeholder, while b and c slots
                        ' are hidden.
                        If Strings.Right(oTempPic.Name, 1) = "a" Or oTempPic.Name = "Pile1" Or oTempPic.Name = "Pile2" _
                        Or oTempPic.Name = "Pile3" Then
                            'this is the one card that stays in unison with the lower cards
                            oTempPic.Image = My.Resources.PhydeauxEmpty
                        Else
                            'Clear the Image
                            oTempPic.Image = Nothing
                            oTempPic.Visible = False
                        End If

                        'remove the selected card
                        oTempPic.BorderStyle = BorderStyle.None
                        oTempPic.BackColor = Color.Transparent
                        oTempPic.Padding = Nothing

                        If oTempPic.Name = "UpCard1" Then
                            'this card was flipped and needs handled a different way
                            FlipACard(Deck0, Deck1, GameDeck, False)

                            GameDeck.IncrementCard()
                            UpCard1.Image = GameDeck.CurrentCard.CardImage
                            UpCard1.Tag = GameDeck.CurrentCard.CardValue
                            UpCard1.BorderStyle = BorderStyle.None
                            UpCard1.BackColor = Color.Transparent
                            UpCard1.Padding = Nothing

                            'Update the Deck appropriately
                            ShowPartialDeckCards()

                            UpCard1.Refresh()
                        End If
                    End If

                    If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_DealOne, 1)
                End If

            End If

            ' These checks run after every click that was not stopped early. This covers
            ' deselects, selections and moves, whether or not a card actually moved.
            CheckForRun()
            CheckForTriple()

            ' Once every pile and every column's bottom c slot holds a card, the round ends. The
            ' player is warned and the score is taken.
            If CheckForAllFilled() Then
                ' The setting is stored as the text of a Boolean through VB's GetSetting and
                ' SaveSetting. It defaults to True, so the warning shows until the player ticks
                ' the checkbox not to see it again.
                If GetSetting("ZalbeVan's Game Suite", "Flip Three Warnings", "No Legal Moves Remain", CStr(True)) Then
                    Using frmCustForm As New frmCustomizedOptions
                        frmCustForm.lbInfo.Text = My.Resources.strThereAreNoLegalMovesRemaining
                        frmCustForm.ShowDialog()
                        If frmCustForm.chkDoNotShow.Checked Then
                            SaveSetting("ZalbeVan's Game Suite", "Flip Three Warnings", "No Legal Moves Remain", CStr(False))
                        End If
                    End Using
                End If

                ' TakeScore runs whether or not the warning was shown.
                TakeScore()
            End If
        Catch ex As Exception
            ' Any error ends the click and writes one line to the log. Changes made before the
            ' error stay in place. Flushing at once keeps the line in the log even if the
            ' application closes soon after.
            oLogWriter.WriteLine("Error in CardClick: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' A round counts as filled only when all seven final slots have a non-empty Tag: the three
    ''' piles and the c slot of each of the four columns. The a and b slots are not checked.
    ''' </summary>
    Private Function CheckForAllFilled() As Boolean
        CheckForAllFilled = False

        If Pile1.Tag <> "" And Pile2.Tag <> "" And Pile3.Tag <> "" And UpCard1c.Tag <> "" And _
        UpCard2c.Tag <> "" And UpCard3c.Tag <> "" And UpCard4c.Tag <> "" Then
            CheckForAllFilled = True
        End If
    End Function

    ''' <summary>
    ''' Sets the pointer to show whether a slot can be clicked. While a card is selected, every slot
    ''' shows the hand, since any slot is a possible drop target. With nothing selected, only slots
    ''' that hold a card show the hand. While the game is paused, every slot shows the default
    ''' pointer.
    ''' </summary>
    Private Sub UpCard_MouseEnter(sender As Object, e As EventArgs) Handles Pile1.MouseEnter, Pile2.MouseEnter, Pile3.MouseEnter, UpCard1.MouseEnter, _
          UpCard1a.MouseEnter, UpCard2a.MouseEnter, UpCard3a.MouseEnter, UpCard4a.MouseEnter, _
         UpCard1b.MouseEnter, UpCard2b.MouseEnter, UpCard3b.MouseEnter, UpCard4b.MouseEnter, _
        UpCard1c.MouseEnter, UpCard2c.MouseEnter, UpCard3c.MouseEnter, UpCard4c.MouseEnter

        Dim oTempPic As PictureBox

        ' The selected card is looked up before the Try block; FindSelectedCard catches and logs
        ' its own errors.
        oTempPic = FindSelectedCard()

        Try
            If Not bGamePaused Then
                If oTempPic Is Nothing Then
                    If sender.Tag <> "" Then
                        sender.cursor = Cursors.Hand
                    Else
                        sender.cursor = Cursors.Default
                    End If
                Else
                    sender.cursor = Cursors.Hand
                End If
            Else
                ' Make the cursor default so they cannot manipulate anything
                sender.cursor = Cursors.Default
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in UpCard_MouseEnter: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Hides one picture from the drawn deck stack for each card flipped. It must be called once
    ''' after every IncrementCard, or a stale deck image stays visible.
    ''' </summary>
    Public Sub UpdateDeckCards()
        Try
            ' The count of cards left picks which deck image to hide. For example, CardNumber 1
            ' gives 51 and hides Deck52, CardNumber 30 gives 22 and hides Deck23, and CardNumber
            ' 52 gives 0 and swaps Deck1 for the empty placeholder. Values outside 0 to 51 match
            ' no case, and nothing changes.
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
                    ' Deck1 is the bottom of the stack. It is not hidden but shown empty, so the
                    ' deck position stays visible after the last card.
                    Deck1.Image = My.Resources.PhydeauxEmpty
            End Select
        Catch ex As Exception
            oLogWriter.WriteLine("Error in UpdateDeckCards: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Empties the Tag of every pile and column slot. Code here treats an empty Tag as an empty
    ''' slot, so afterward CheckForAllFilled returns False and every slot accepts a placed card.
    ''' UpCard1's Tag is left as it is.
    ''' </summary>
    Private Sub ClearTags()
        UpCard1a.Tag = ""
        UpCard2a.Tag = ""
        UpCard3a.Tag = ""
        UpCard4a.Tag = ""
        UpCard1b.Tag = ""
        UpCard2b.Tag = ""
        UpCard3b.Tag = ""
        UpCard4b.Tag = ""
        UpCard1c.Tag = ""
        UpCard2c.Tag = ""
        UpCard3c.Tag = ""
        UpCard4c.Tag = ""
        Pile1.Tag = ""
        Pile2.Tag = ""
        Pile3.Tag = ""
    End Sub

    ''' <summary>
    ''' Returns the first slot whose border is FixedSingle, checked in the order UpCard1, then
    ''' columns 1 to 4 from a to c, then the piles. It returns Nothing when no card is selected, or
    ''' when an error is logged.
    ''' </summary>
    Private Function FindSelectedCard() As PictureBox

        FindSelectedCard = Nothing

        Try
            If UpCard1.BorderStyle = BorderStyle.FixedSingle Then
                FindSelectedCard = UpCard1
            ElseIf UpCard1a.BorderStyle = BorderStyle.FixedSingle Then
                FindSelectedCard = UpCard1a
            ElseIf UpCard1b.BorderStyle = BorderStyle.FixedSingle Then
                FindSelectedCard = UpCard1b
            ElseIf UpCard1c.BorderStyle = BorderStyle.FixedSingle Then
                FindSelectedCard = UpCard1c
            ElseIf UpCard2a.BorderStyle = BorderStyle.FixedSingle Then
                FindSelectedCard = UpCard2a
            ElseIf UpCard2b.BorderStyle = BorderStyle.FixedSingle Then
                FindSelectedCard = UpCard2b
            ElseIf UpCard2c.BorderStyle = BorderStyle.FixedSingle Then
                FindSelectedCard = UpCard2c
            ElseIf UpCard3a.BorderStyle = BorderStyle.FixedSingle Then
                FindSelectedCard = UpCard3a
            ElseIf UpCard3b.BorderStyle = BorderStyle.FixedSingle Then
                FindSelectedCard = UpCard3b
            ElseIf UpCard3c.BorderStyle = BorderStyle.FixedSingle Then
                FindSelectedCard = UpCard3c
            ElseIf UpCard4a.BorderStyle = BorderStyle.FixedSingle Then
                FindSelectedCard = UpCard4a
            ElseIf UpCard4b.BorderStyle = BorderStyle.FixedSingle Then
                FindSelectedCard = UpCard4b
            ElseIf UpCard4c.BorderStyle = BorderStyle.FixedSingle Then
                FindSelectedCard = UpCard4c
            ElseIf Pile1.BorderStyle = BorderStyle.FixedSingle Then
                FindSelectedCard = Pile1
            ElseIf Pile2.BorderStyle = BorderStyle.FixedSingle Then
                FindSelectedCard = Pile2
            ElseIf Pile3.BorderStyle = BorderStyle.FixedSingle Then
                FindSelectedCard = Pile3
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in FindSelectedCard: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Function

    ''' <summary>
    ''' Pressing the flipped card toggles its selection. While the game is paused, the press is
    ''' ignored.
    ''' </summary>
    Private Sub UpCard1_MouseDown(sender As Object, e As MouseEventArgs) Handles UpCard1.MouseDown
        Try
            If bGamePaused Then Exit Sub

            If UpCard1.Tag = "" Then
                ' Clicked on an Empty Space
                If g_bPlaySounds Then Beep()
            Else
                ' bMouseIsDown is set to True here.
                bMouseIsDown = True
                ' All other selections are cleared first, so UpCard1 is the only selected card.
                ' This keeps FindSelectedCard's first-match result the same as the card the player
                ' chose.
                DeselectPileCards()
                DeselectUpCards()

                ' The toggle uses the same border, color and padding markers as CardClick, so a
                ' second press deselects the card.
                If UpCard1.BorderStyle = BorderStyle.None Then
                    UpCard1.BorderStyle = BorderStyle.FixedSingle
                    UpCard1.BackColor = Color.Brown
                    UpCard1.Padding = New Padding(5)
                Else
                    UpCard1.BorderStyle = BorderStyle.None
                    UpCard1.BackColor = Color.Transparent
                    UpCard1.Padding = Nothing
                End If

                ' The deal sound plays on both select and deselect, and only when sounds are
                ' enabled.
                If g_bPlaySounds Then MyAPI.sndPlaySound(Aud_DealOne, 1)
            End If
        Catch ex As Exception
            ' Errors are logged and flushed. Any selection change made before the error stays in
            ' place.
            oLogWriter.WriteLine("Error in UpCard1_MouseDown: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

End Class
