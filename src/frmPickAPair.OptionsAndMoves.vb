Imports System.IO
Imports System.Reflection
Imports CybeRix.Functions_Library
Imports CybeRix.ConstantsAndObjects

Partial Public Class frmPickAPair
    Inherits System.Windows.Forms.Form

    ' Sets starting variable values
    ''' <summary>
    ''' Handed to the options dialog and read back from it, so these scoring fields always keep the
    ''' last accepted options.
    ''' </summary>
    Private intTimeLimit As Integer
    Private intPairPoints As Integer
    Private intRunPoints As Integer
    Private intTimeRemainingPoints As Integer
    Private dFieldCompletionBonus As Double
    Private intCardRemainingPoints As Integer
    ''' <summary>
    ''' Read before the options dialog opens, so the handler knows whether it has to pause play
    ''' itself.
    ''' </summary>
    Private bGamePaused As Boolean

    ''' <summary>
    ''' Pauses a running game, shows the options dialog with the current values, and applies the new
    ''' values only on OK. It then shows the custom or default scoring notice and resumes play only
    ''' if it did the pausing. The notice step also runs when the dialog is cancelled, since
    ''' CheckForDefaultSettings is called either way.
    ''' </summary>
    Private Sub mnuGameOptions_Click(sender As Object, e As EventArgs) Handles mnuGameOptions.Click
        ' Saves the pause state from before this handler changes it, so a game the player had
        ' already paused stays paused after the dialog closes.
        Dim bPause As Boolean = bGamePaused

        ' Create a new form
        Dim PickAPairOptionsForm As New frmPickAPairOptions

        ' Any exception in here, for example from the TimerBar update, skips all the later steps,
        ' including the resume call. The game then stays paused and the error is only logged.
        Try

            ' Check if the game is in progress.
            If g_bPlayingAGame = True And bGamePaused = False Then

                ' Pause the game by calling the cmdPause_Click handler passing Sender and e.
                cmdPause_Click(sender, e)
            End If

            ' Sets the options values to the current values in the control.
            PickAPairOptionsForm.TimeLimit = intTimeLimit
            ' The dialog is seeded through its properties, but the accepted values are read back
            ' from its combo box text below.
            PickAPairOptionsForm.PairPoints = intPairPoints
            PickAPairOptionsForm.RunPoints = intRunPoints
            PickAPairOptionsForm.TimeRemainingPoints = intTimeRemainingPoints
            PickAPairOptionsForm.ScoreForBonus = dScoreforBonus
            PickAPairOptionsForm.FieldCompletionBonus = dFieldCompletionBonus
            PickAPairOptionsForm.CardRemainingPoints = intCardRemainingPoints

            'Start the new form.
            If PickAPairOptionsForm.ShowDialog = Windows.Forms.DialogResult.OK Then

                ' Set current scoring options to the new options.
                intTimeLimit = Val(PickAPairOptionsForm.cboTimeLimitScore.Text)
                ' Val reads only the leading numeric part of the text, so text that does not start
                ' with a number gives 0. It does not treat a comma as part of a number, so "1,000"
                ' gives 1. The Double result is converted implicitly when assigned to the Integer
                ' fields.
                dFieldCompletionBonus = Val(PickAPairOptionsForm.cboFieldCompletion.Text)
                intRunPoints = Val(PickAPairOptionsForm.cboRunPoints.Text)
                intPairPoints = Val(PickAPairOptionsForm.cboPairPoints.Text)
                intTimeRemainingPoints = Val(PickAPairOptionsForm.cboTimeRemaining.Text)
                dScoreforBonus = Val(PickAPairOptionsForm.cboScoreForBonus.Text)
                ' No range checks are applied after these assignments, so a zero or negative value
                ' from the dialog reaches TimerBar.Maximum and the bonus label as it is.
                intCardRemainingPoints = Val(PickAPairOptionsForm.cboCardsRemaining.Text)

                ' Set timer limit
                TimerBar.Maximum = intTimeLimit

                ' Update the bonus display
                statusMakeBonus.Text = My.Resources.strMakeXForBonus1 & " " & Format(dScoreforBonus, "#,###,###") & " " & My.Resources.strMakeXForBonus2
            End If

            ' This code is merely to address the unneeded - but helpful messages about the selection of settings.
            If Not (CheckForDefaultSettings) Then

                ' Custom scoring options selected - let player know they've gone custom - unless the message has been turned off.
                If CBool(GetSetting("ZalbeVan's Game Suite", "Pick a Pair Warnings", "Custom Scoring On", CStr(True))) Then

                    ' Create a new message form
                    Dim MessageForm As New frmCustomizedOptions

                    ' Set the informational text
                    MessageForm.lbInfo.Text = My.Resources.strWarningCustomOptions

                    ' Show the custom options menu.
                    MessageForm.ShowDialog()

                    ' Check if player doesn't want to see the message again.
                    If MessageForm.chkDoNotShow.Checked Then

                        ' Save the message to the registry
                        SaveSetting("ZalbeVan's Game Suite", "Pick a Pair Warnings", "Custom Scoring On", CStr(False))
                    End If
                    MessageForm.Dispose()
                End If
            Else

                ' If the options are set to default, play this code, unless the registry entry requests that the messsage not be played
                If CBool(GetSetting("ZalbeVan's Game Suite", "Pick a Pair Warnings", "Custom Scoring Off", CStr(True))) Then

                    ' Create a new message form
                    Dim MessageForm As New frmCustomizedOptions

                    ' Set the informational text
                    MessageForm.lbInfo.Text = My.Resources.strGameOptionsAreNowSetToDefault

                    ' Show the custom options menu.
                    MessageForm.ShowDialog()

                    ' Check if player doesn't want to see the message again
                    If MessageForm.chkDoNotShow.Checked Then

                        ' Save the message to the registry
                        SaveSetting("ZalbeVan's Game Suite", "Pick a Pair Warnings", "Custom Scoring Off", CStr(False))
                    End If
                    MessageForm.Dispose()
                End If
            End If

            ' Check if the game is in progress.
            If g_bPlayingAGame = True And bPause = False Then

                ' Resume the game by calling the cmdPause_Click handler passing Sender and e.
                cmdPause_Click(sender, e)
            End If
        Catch ex As Exception

            ' Add error to log file.
            oLogWriter.WriteLine("Error in mnuGameOptions_Click: " & ex.Message)
            ' Flushing right after each write puts the entry in the log at once, even if the
            ' program ends soon after.
            oLogWriter.Flush()
        Finally
            PickAPairOptionsForm.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Removes the selection highlight from the up card and every field card by returning border,
    ''' back colour and padding to their plain values. It makes no change to images, tags or
    ''' visibility.
    ''' </summary>
    Private Sub DeselectUpCards()


        ' This sub de-selects all the picturebox objects.
        Try

            'Code cards to the correct source and value
            UpCard1.BorderStyle = BorderStyle.None
            ' A transparent back colour, together with zero padding below, leaves no visible frame
            ' around the card image.
            UpCard1.BackColor = Color.Transparent
            ' A new Padding has all four sides set to zero.
            UpCard1.Padding = New Padding()

            ' Field
            FieldCard1.BorderStyle = BorderStyle.None
            FieldCard1.BackColor = Color.Transparent
            FieldCard1.Padding = New Padding()

            FieldCard2.BorderStyle = BorderStyle.None
            FieldCard2.BackColor = Color.Transparent
            FieldCard2.Padding = New Padding()

            FieldCard3.BorderStyle = BorderStyle.None
            FieldCard3.BackColor = Color.Transparent
            FieldCard3.Padding = New Padding()

            FieldCard4.BorderStyle = BorderStyle.None
            FieldCard4.BackColor = Color.Transparent
            FieldCard4.Padding = New Padding()

            FieldCard5.BorderStyle = BorderStyle.None
            FieldCard5.BackColor = Color.Transparent
            FieldCard5.Padding = New Padding()

            FieldCard6.BorderStyle = BorderStyle.None
            FieldCard6.BackColor = Color.Transparent
            FieldCard6.Padding = New Padding()

            FieldCard7.BorderStyle = BorderStyle.None
            FieldCard7.BackColor = Color.Transparent
            FieldCard7.Padding = New Padding()

            FieldCard8.BorderStyle = BorderStyle.None
            FieldCard8.BackColor = Color.Transparent
            FieldCard8.Padding = New Padding()

            FieldCard9.BorderStyle = BorderStyle.None
            FieldCard9.BackColor = Color.Transparent
            FieldCard9.Padding = New Padding()

            FieldCard10.BorderStyle = BorderStyle.None
            FieldCard10.BackColor = Color.Transparent
            FieldCard10.Padding = New Padding()

            FieldCard11.BorderStyle = BorderStyle.None
            FieldCard11.BackColor = Color.Transparent
            FieldCard11.Padding = New Padding()

            FieldCard12.BorderStyle = BorderStyle.None
            FieldCard12.BackColor = Color.Transparent
            FieldCard12.Padding = New Padding()

            FieldCard13.BorderStyle = BorderStyle.None
            FieldCard13.BackColor = Color.Transparent
            FieldCard13.Padding = New Padding()

            FieldCard14.BorderStyle = BorderStyle.None
            FieldCard14.BackColor = Color.Transparent
            FieldCard14.Padding = New Padding()

            FieldCard15.BorderStyle = BorderStyle.None
            FieldCard15.BackColor = Color.Transparent
            FieldCard15.Padding = New Padding()

            FieldCard16.BorderStyle = BorderStyle.None
            FieldCard16.BackColor = Color.Transparent
            FieldCard16.Padding = New Padding()

            FieldCard17.BorderStyle = BorderStyle.None
            FieldCard17.BackColor = Color.Transparent
            FieldCard17.Padding = New Padding()

            FieldCard18.BorderStyle = BorderStyle.None
            FieldCard18.BackColor = Color.Transparent
            FieldCard18.Padding = New Padding()

            FieldCard19.BorderStyle = BorderStyle.None
            FieldCard19.BackColor = Color.Transparent
            FieldCard19.Padding = New Padding()

            FieldCard20.BorderStyle = BorderStyle.None
            FieldCard20.BackColor = Color.Transparent
            FieldCard20.Padding = New Padding()

            FieldCard21.BorderStyle = BorderStyle.None
            FieldCard21.BackColor = Color.Transparent
            FieldCard21.Padding = New Padding()

            FieldCard22.BorderStyle = BorderStyle.None
            FieldCard22.BackColor = Color.Transparent
            FieldCard22.Padding = New Padding()

            FieldCard23.BorderStyle = BorderStyle.None
            FieldCard23.BackColor = Color.Transparent
            FieldCard23.Padding = New Padding()
        Catch ex As Exception

            ' Add error to log file.
            oLogWriter.WriteLine("Error in DeselectUpCards: " & ex.Message)
            ' If one card throws, the cards after it in the list keep their highlight, because the
            ' whole reset stops at the first failure.
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Decides whether the clicked card may be picked, using the sender's name to find which cards
    ''' overlap it. A field card is blocked while any overlapping card in the next row is still
    ''' visible. Because the result starts as True, any name not listed is allowed, and so is any
    ''' call that throws, such as a sender with no name member.
    ''' </summary>
    Private Function CheckForLegalMove(sender As Object) As Boolean
        ' Starting at True means only the blocked cases below have to set the result.
        CheckForLegalMove = True

        ' This function checks to see if there is a card directly below
        ' the card clicked by the player. If there is, the move is illegal.
        Try

            ' The sender is late bound, so .name is looked up at run time, and the case labels
            ' must match the control names exactly.
            With sender
                Select Case .name

                    ' Card # 5 - Board 1
                    Case "FieldCard1"
                        ' Cards at the ends of a five-card row are covered by only one card of the
                        ' four-card row below, so they check one card instead of two.
                        If FieldCard6.Visible Then CheckForLegalMove = False

                        ' Card # 6 - Board 1
                    Case "FieldCard2"
                        ' For example, FieldCard2 stays blocked until both FieldCard6 and
                        ' FieldCard7 are hidden. If either one is still visible, the result is
                        ' False.
                        If (FieldCard6.Visible Or FieldCard7.Visible) Then CheckForLegalMove = False

                        ' Card # 7 - Board 1
                    Case "FieldCard3"
                        If (FieldCard7.Visible Or FieldCard8.Visible) Then CheckForLegalMove = False

                        ' Card # 8 - Board 1
                    Case "FieldCard4"
                        If (FieldCard8.Visible Or FieldCard9.Visible) Then CheckForLegalMove = False

                        ' Card # 9 - Board 1
                    Case "FieldCard5"
                        If FieldCard9.Visible Then CheckForLegalMove = False

                        ' Card # 4 - Board 1
                    Case "FieldCard6"
                        ' Cards in a four-card row are each covered by two neighbours in the
                        ' five-card row below, so FieldCard6 waits on FieldCard10 and FieldCard11.
                        If (FieldCard10.Visible Or FieldCard11.Visible) Then CheckForLegalMove = False

                        ' Card # 5 - Board 1
                    Case "FieldCard7"
                        If (FieldCard11.Visible Or FieldCard12.Visible) Then CheckForLegalMove = False

                        ' Card # 6 - Board 1
                    Case "FieldCard8"
                        If (FieldCard12.Visible Or FieldCard13.Visible) Then CheckForLegalMove = False

                        ' Card # 7 - Board 1
                    Case "FieldCard9"
                        If (FieldCard13.Visible Or FieldCard14.Visible) Then CheckForLegalMove = False

                        ' Card # 3 - Board 1
                    Case "FieldCard10"
                        ' This is the left end of the third row, which starts at FieldCard10 and
                        ' therefore has only FieldCard15 below it.
                        If FieldCard15.Visible Then CheckForLegalMove = False

                        ' Card # 4 - Board 1
                    Case "FieldCard11"
                        If (FieldCard15.Visible Or FieldCard16.Visible) Then CheckForLegalMove = False

                        ' Card # 5 - Board 1
                    Case "FieldCard12"
                        If (FieldCard16.Visible Or FieldCard17.Visible) Then CheckForLegalMove = False

                        ' Card # 6 - Board 1
                    Case "FieldCard13"
                        If (FieldCard17.Visible Or FieldCard18.Visible) Then CheckForLegalMove = False

                        ' Card # 7 - Board 1
                    Case "FieldCard14"
                        ' This is the right end of the third row, so only FieldCard18 can cover
                        ' it.
                        If FieldCard18.Visible Then CheckForLegalMove = False

                        ' Card # 2 - Board 1
                    Case "FieldCard15"
                        ' The last row, FieldCard19 to FieldCard23, has no case of its own. Those
                        ' cards fall to Case Else, which always leaves them legal.
                        If (FieldCard19.Visible Or FieldCard20.Visible) Then CheckForLegalMove = False

                        ' Card # 3 - Board 1
                    Case "FieldCard16"
                        If (FieldCard20.Visible Or FieldCard21.Visible) Then CheckForLegalMove = False

                        ' Card # 4 - Board 1
                    Case "FieldCard17"
                        If (FieldCard21.Visible Or FieldCard22.Visible) Then CheckForLegalMove = False

                        ' Card # 5 - Board 1
                    Case "FieldCard18"
                        If (FieldCard22.Visible Or FieldCard23.Visible) Then CheckForLegalMove = False

                        ' Card # 1 - Board 1 (Timing is important, so cards must be removed AFTER Field Card moves are cleared
                    Case Else
                        ' UpCard1 is refused only while its Tag is blank, which means no deck card
                        ' value has been assigned to it by DealADeckCard. Deck0, Deck1 and any
                        ' other name fall through and stay legal. Because And does not
                        ' short-circuit, both conditions are evaluated.
                        If .name = "UpCard1" And UpCard1.Tag = "" Then CheckForLegalMove = False
                End Select
            End With
        Catch ex As Exception

            ' Add error to log file.
            oLogWriter.WriteLine("Error in CheckForLegalMove: " & ex.Message)
            ' On failure the result keeps its starting True, so an error allows the move instead
            ' of refusing it.
            oLogWriter.Flush()
        End Try
    End Function

    ''' <summary>
    ''' Flips the top deck card and makes the new current card the up card, then refreshes the deck
    ''' display and the remaining-cards count. The order matters: IncrementCard runs before
    ''' CurrentCard is read, so UpCard1 gets the card current after the increment. This method has
    ''' no error handling of its own, so an exception here, for example from an exhausted deck,
    ''' passes to the caller.
    ''' </summary>
    Private Sub DealADeckCard()

        ' This subroutine calls other subroutines to flip the top deck card and display to the player.

        ' Calls the FlipACard function from the functions library
        FlipACard(Deck0, Deck1, GameDeck, True)

        ' Increment the current deck card by 1
        GameDeck.IncrementCard()

        ' Assign the value and image of the top deck card to the field and value of the UpCard picturebox
        UpCard1.Image = CType(GameDeck.CurrentCard.CardImage, Image)
        ' The Tag is what CheckForLegalMove tests, so it has to be set before the card is made
        ' visible and can be clicked. The count shown in lblRemaining is worked out as 52 minus
        ' CurrentCard.CardNumber, so card number 10 gives a count of 42.
        UpCard1.Tag = GameDeck.CurrentCard.CardValue

        ' Calls the UpdateDeckCards subroutine also in this module to complete processing
        UpdateDeckCards()

        ' Make the card visible
        UpCard1.Visible = True

        ' Update the Cards remaining label
        lblRemaining.Text = My.Resources.strCards & ": " & (52 - GameDeck.CurrentCard.CardNumber).ToString

        ' Refresh the current card
        UpCard1.Refresh()
    End Sub


End Class
