Partial Public Class frmGoForElevens
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each click on a playable field card is judged by the total it would make: under eleven
    ''' toggles the card's selection, exactly eleven scores and clears, and over eleven restarts the
    ''' selection with this card alone. After any playable click, the remaining-card and deck
    ''' displays are refreshed. A blocked card only beeps.
    ''' </summary>
    Private Sub FieldCardClick(sender As Object, e As System.EventArgs) Handles FieldCard19.Click, FieldCard9.Click, FieldCard8.Click, FieldCard7.Click, FieldCard6.Click, FieldCard5.Click, FieldCard4.Click, FieldCard3.Click, FieldCard22.Click, FieldCard21.Click, FieldCard20.Click, FieldCard18.Click, FieldCard17.Click, FieldCard16.Click, FieldCard15.Click, FieldCard14.Click, FieldCard13.Click, FieldCard12.Click, FieldCard11.Click, FieldCard10.Click, FieldCard1.Click, FieldCard2.Click
        Try
            If bGamePaused = True Then
                'if the game is paused, do nothing
                Exit Sub
            End If

            ' The sender arrives as Object and is passed to a PictureBox parameter. Its
            ' BorderStyle, Tag and Padding are also reached late-bound below, so these calls
            ' depend on the sender really being one of the handled PictureBoxes.
            If CardIsPlayable(sender) = True Then 'Verify that the card is playable
                Dim CardNumber As Integer = TotalCards() 'Find the card number being played

                ' The border doubles as the selection flag: FixedSingle means selected and None
                ' means not. The clicked card's Tag value is added only when it is not yet
                ' selected, so clicking a selected card tests the TotalCards result alone. Val
                ' turns a Tag that is not numeric into 0.
                If sender.Borderstyle = BorderStyle.None Then 'Add any extra tags
                    CardNumber = CardNumber + Val(sender.Tag)
                End If

                ' Example: TotalCards gives 4. An unselected card tagged "5" makes 9 and becomes
                ' selected, one tagged "7" makes 11 and scores, and one tagged "9" makes 13 and
                ' falls to Case Else. Zero and negative totals also take the first branch.
                Select Case CardNumber
                    Case Is < 11 'Card is worth ten or less
                        If sender.Borderstyle = BorderStyle.FixedSingle Then ' Card is already selected

                            ' This undoes the three-part selected look set in the Else branch
                            ' below. Assigning Nothing to the Padding structure gives zero padding
                            ' on every side.
                            sender.Borderstyle = BorderStyle.None 'Set the background to clear
                            sender.BackColor = Color.Transparent
                            sender.Padding = Nothing

                            If g_bPlaySounds = True Then
                                Functions_Library.MyAPI.sndPlaySound(Aud_DealOne, 1)
                            End If
                        Else
                            sender.Borderstyle = BorderStyle.FixedSingle
                            sender.BackColor = Color.Brown
                            sender.Padding = New Padding(5)

                            If g_bPlaySounds = True Then
                                Functions_Library.MyAPI.sndPlaySound(Aud_DealOne, 1)
                            End If
                        End If

                    ' Reaching exactly eleven starts the game timer, adds to the elevens count,
                    ' clears the field, plays the tone and shows the smiley. A repeat of this case
                    ' enables the already running timers again.
                    Case 11 ' Card is worth eleven

                        tmrGameTimer.Enabled = True
                        ' The clicked card gets the same FixedSingle border the other branches use
                        ' for a selection before ClearCards runs. Its background is transparent
                        ' rather than brown.
                        sender.Borderstyle = BorderStyle.FixedSingle
                        sender.BackColor = Color.Transparent
                        sender.Padding = New Padding(5)

                        ' UpdateElevensCount runs before ClearCards, so it sees the field with the
                        ' scoring selection still in place.
                        UpdateElevensCount()
                        ClearCards() 'Clear all cards from the field

                        If g_bPlaySounds = True Then
                            Functions_Library.MyAPI.sndPlaySound(Aud_Tone, 1)
                        End If

                        'show the Happy Smiley
                        picDecorative1.Image = My.Resources.PhydeauxWithCards
                        tmrSmileyTimer.Enabled = True

                    ' Over eleven, the earlier picks cannot be kept. Example: selected cards
                    ' totalling 8 plus a card tagged "6" give 14, so every other selection is
                    ' dropped and only the clicked card stays selected.
                    Case Else
                        ' Other selections are cleared first, so the brown selected look applied
                        ' next ends up on the clicked card alone.
                        UnSelectCards()  'Clear all other selections
                        sender.Borderstyle = BorderStyle.FixedSingle
                        sender.BackColor = Color.Brown
                        sender.Padding = New Padding(5)
                        If g_bPlaySounds = True Then
                            Functions_Library.MyAPI.sndPlaySound(Aud_DealOne, 1)
                        End If
                End Select
                ' Both displays refresh after every playable click, in every branch.
                ' UpdateDeckCards changes at most one image per call.
                UpdateCardsRemaining()
                UpdateDeckCards()
            Else
                ' A card blocked by CardIsPlayable gets only a beep, and only when sounds are on.
                ' Its selection and all counters stay as they were.
                If g_bPlaySounds = True Then
                    Beep()
                End If
            End If
        Catch ex As Exception
            ' Each error is flushed right away, so the log line is written even if the program
            ' ends soon after.
            oLogWriter.WriteLine("Error in FieldCardClick: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' The undealt stack is drawn from the count still left, 52 minus the current card's
    ''' CardNumber. With n left, the image Deck(28 - n) is hidden, for n from 1 to 27.
    ''' </summary>
    Public Sub UpdateDeckCards()
        Try
            ' Example: CardNumber 50 leaves 2, so Deck26 is hidden; CardNumber 25 leaves 27, so
            ' Deck1 is hidden. A count above 27 or below 0 matches no case and changes nothing.
            ' Earlier images stay hidden only if a call was made at each step of the count.
            Select Case 52 - GameDeck.CurrentCard.CardNumber
                ' With no cards left, Deck28 stays visible and shows the face of GameDeck(0)
                ' instead of being hidden.
                Case 0
                    Deck28.Image = GameDeck(0).CardImage
                Case 1
                    Deck27.Visible = False
                Case 2
                    Deck26.Visible = False
                Case 3
                    Deck25.Visible = False
                Case 4
                    Deck24.Visible = False
                Case 5
                    Deck23.Visible = False
                Case 6
                    Deck22.Visible = False
                Case 7
                    Deck21.Visible = False
                Case 8
                    Deck20.Visible = False
                Case 9
                    Deck19.Visible = False
                Case 10
                    Deck18.Visible = False
                Case 11
                    Deck17.Visible = False
                Case 12
                    Deck16.Visible = False
                Case 13
                    Deck15.Visible = False
                Case 14
                    Deck14.Visible = False
                Case 15
                    Deck13.Visible = False
                Case 16
                    Deck12.Visible = False
                Case 17
                    Deck11.Visible = False
                Case 18
                    Deck10.Visible = False
                Case 19
                    Deck9.Visible = False
                Case 20
                    Deck8.Visible = False
                Case 21
                    Deck7.Visible = False
                Case 22
                    Deck6.Visible = False
                Case 23
                    Deck5.Visible = False
                Case 24
                    Deck4.Visible = False
                Case 25
                    Deck3.Visible = False
                Case 26
                    Deck2.Visible = False
                Case 27
                    Deck1.Visible = False
            End Select
        Catch ex As Exception
            oLogWriter.WriteLine("Error in UpdateDeckCards: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Scans FieldCard1 to FieldCard22 in numeric order and stops at the first hidden one. Through
    ''' the ByRef parameter it hands back that control and returns True. If every field card is
    ''' visible, it returns False and leaves the passed reference untouched.
    ''' </summary>
    Private Function FindEmptyFieldCard(ByRef ctrlPictureBox As PictureBox) As Boolean
        Try
            ' Starting from False means the result stays False both when no hidden card is found
            ' and when the scan throws.
            FindEmptyFieldCard = False

            If FieldCard1.Visible = False Then
                'set the result equal to True and return a reference to the control
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard1
            ElseIf FieldCard2.Visible = False Then
                'set the result equal to True and return a reference to the control
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard2
            ElseIf FieldCard3.Visible = False Then
                'set the result equal to True and return a reference to the control
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard3
            ElseIf FieldCard4.Visible = False Then
                'set the result equal to True and return a reference to the control
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard4
            ElseIf FieldCard5.Visible = False Then
                'set the result equal to True and return a reference to the control
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard5
            ElseIf FieldCard6.Visible = False Then
                'set the result equal to True and return a reference to the control
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard6
            ElseIf FieldCard7.Visible = False Then
                'set the result equal to True and return a reference to the control
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard7
            ElseIf FieldCard8.Visible = False Then
                'set the result equal to True and return a reference to the control
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard8
            ElseIf FieldCard9.Visible = False Then
                'set the result equal to True and return a reference to the control
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard9
            ElseIf FieldCard10.Visible = False Then
                'set the result equal to True and return a reference to the control
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard10
            ElseIf FieldCard11.Visible = False Then
                'set the result equal to True and return a reference to the control
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard11
            ElseIf FieldCard12.Visible = False Then
                'set the result equal to True and return a reference to the control
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard12
            ElseIf FieldCard13.Visible = False Then
                'set the result equal to True and return a reference to the control
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard13
            ElseIf FieldCard14.Visible = False Then
                'set the result equal to True and return a reference to the control
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard14
            ElseIf FieldCard15.Visible = False Then
                'set the result equal to True and return a reference to the control
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard15
            ElseIf FieldCard16.Visible = False Then
                'set the result equal to True and return a reference to the control
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard16
            ElseIf FieldCard17.Visible = False Then
                'set the result equal to True and return a reference to the control
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard17
            ElseIf FieldCard18.Visible = False Then
                'set the result equal to True and return a reference to the control
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard18
            ElseIf FieldCard19.Visible = False Then
                'set the result equal to True and return a reference to the control
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard19
            ElseIf FieldCard20.Visible = False Then
                'set the result equal to True and return a reference to the control
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard20
            ElseIf FieldCard21.Visible = False Then
                'set the result equal to True and return a reference to the control
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard21
            ElseIf FieldCard22.Visible = False Then
                'set the result equal to True and return a reference to the control
                FindEmptyFieldCard = True
                ctrlPictureBox = FieldCard22
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in FindEmptyFieldCard: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Function

    ''' <summary>
    ''' A field card is covered while any of the cards named for it here is still visible. Cards
    ''' with no case, which are FieldCard8, FieldCard21, FieldCard22 and any other name, are always
    ''' playable.
    ''' </summary>
    Private Function CardIsPlayable(ctrlPictureBox As PictureBox) As Boolean
        Try
            ' The default is True, so a card only becomes unplayable through a matching case. If
            ' reading the name throws, for example on a Nothing argument, the error is logged and
            ' True is returned.
            CardIsPlayable = True
            ' ToUpper makes the match ignore the letter case of the control name, so the designer
            ' names must equal these upper-case strings apart from case.
            Select Case ctrlPictureBox.Name.ToUpper
                Case "FIELDCARD1"
                    If FieldCard3.Visible = True Or FieldCard4.Visible = True Then
                        CardIsPlayable = False
                    End If
                Case "FIELDCARD2"
                    If FieldCard6.Visible = True Or FieldCard7.Visible = True Then
                        CardIsPlayable = False
                    End If
                Case "FIELDCARD3"
                    ' Example: FieldCard3 stays blocked until both FieldCard13 and FieldCard8 are
                    ' hidden. Hiding only FieldCard8 still leaves it unplayable.
                    If FieldCard13.Visible = True Or FieldCard8.Visible = True Then
                        CardIsPlayable = False
                    End If
                Case "FIELDCARD4"
                    If FieldCard8.Visible = True Or FieldCard14.Visible = True Then
                        CardIsPlayable = False
                    End If
                Case "FIELDCARD5"
                    If FieldCard9.Visible = True Or FieldCard10.Visible = True Then
                        CardIsPlayable = False
                    End If
                Case "FIELDCARD6"
                    If FieldCard11.Visible = True Or FieldCard12.Visible = True Then
                        CardIsPlayable = False
                    End If
                Case "FIELDCARD7"
                    If FieldCard12.Visible = True Or FieldCard13.Visible = True Then
                        CardIsPlayable = False
                    End If
                Case "FIELDCARD9"
                    If FieldCard14.Visible = True Or FieldCard15.Visible = True Then
                        CardIsPlayable = False
                    End If
                Case "FIELDCARD10"
                    If FieldCard15.Visible = True Or FieldCard16.Visible = True Then
                        CardIsPlayable = False
                    End If
                Case "FIELDCARD11"
                    ' FieldCard11, 13, 14, 16, 17, 18, 19 and 20 each depend on a single blocking
                    ' card. Several of them share one blocker, such as FieldCard21 for both 17 and
                    ' 18.
                    If FieldCard17.Visible = True Then
                        CardIsPlayable = False
                    End If
                Case "FIELDCARD12"
                    If FieldCard17.Visible = True Or FieldCard18.Visible = True Then
                        CardIsPlayable = False
                    End If
                Case "FIELDCARD13"
                    If FieldCard18.Visible = True Then
                        CardIsPlayable = False
                    End If
                Case "FIELDCARD14"
                    If FieldCard19.Visible = True Then
                        CardIsPlayable = False
                    End If
                Case "FIELDCARD15"
                    If FieldCard19.Visible = True Or FieldCard20.Visible = True Then
                        CardIsPlayable = False
                    End If
                Case "FIELDCARD16"
                    If FieldCard20.Visible = True Then
                        CardIsPlayable = False
                    End If
                Case "FIELDCARD17"
                    If FieldCard21.Visible = True Then
                        CardIsPlayable = False
                    End If
                Case "FIELDCARD18"
                    If FieldCard21.Visible = True Then
                        CardIsPlayable = False
                    End If
                Case "FIELDCARD19"
                    If FieldCard22.Visible = True Then
                        CardIsPlayable = False
                    End If
                Case "FIELDCARD20"
                    If FieldCard22.Visible = True Then
                        CardIsPlayable = False
                    End If
                ' UpCard1 is unplayable when its Tag compares equal to an empty string. Because
                ' Tag is an Object compared late-bound, a Tag of Nothing also compares equal.
                Case "UPCARD1"
                    If UpCard1.Tag = "" Then
                        CardIsPlayable = False
                    End If
            End Select
        Catch ex As Exception
            oLogWriter.WriteLine("Error in CardIsPlayable: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Function

    ''' <summary>
    ''' Completion is judged only by FieldCard1, FieldCard2 and FieldCard5. Every other field card
    ''' is ignored, and an exception yields False.
    ''' </summary>
    Private Function CheckForCompletion() As Boolean
        Try
            CheckForCompletion = False
            ' All three must be hidden; a single one still visible keeps the result False. And
            ' evaluates all three tests, but reading Visible has no side effects here.
            If FieldCard1.Visible = False And FieldCard2.Visible = False And FieldCard5.Visible = False Then
                CheckForCompletion = True
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in CheckForCompletion: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Function
End Class
