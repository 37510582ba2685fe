Option Explicit On

Imports Functions_Library.MyAPI

Partial Public Class frmWordScramble
	Inherits System.Windows.Forms.Form

	Private Sub tmrGuessTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) _
	Handles tmrGuessTimer.Tick
		Try
			'------------------------------------------------------------------------
			'Increment the guessbar value if you haven't reached the guest time allotment.
			'If you reached the time limit, then guess number zero.
			'------------------------------------------------------------------------
			If GuessBar.Value < GuessBar.Maximum Then
				' One unit per tick, so a turn lasts one tick per unit of bar range plus the tick
				' that spends it. For example, Minimum 0 and Maximum 10 fill the bar in 10 ticks,
				' and the 11th tick spends the turn.
				GuessBar.Value = GuessBar.Value + 1
			Else
				' Spending a turn needs a guess to spare. With the last guess, intRound at 3 or
				' bSolving True, a full bar goes straight to the reveal branch below.
				If bSolving = False And intRound < 3 And intGuessNumber > 0 Then
					'--------------------------------------------------------------------
					'Display a sad face above the last space bar remaining.
					'Clear the bar and reduce the guess number by 1.
					'--------------------------------------------------------------------
					apicGuess.Item(intGuessNumber).Image = My.Resources.SadSmiley
					' The sad face is placed before decrementing, so the mark lands on the turn
					' just lost and the next expiry marks the picture one index lower.
					intGuessNumber = intGuessNumber - 1
					' Restarting at Minimum begins the next turn's full countdown.
					GuessBar.Value = GuessBar.Minimum
					If g_bPlaySounds = True Then _
					sndPlaySound(Aud_Tick, 1)
				Else
					Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
					intGuessNumber = -1
					lblMessage.Text = ""
					lblMessage.Visible = False
					' Stopping the timer prevents further ticks from re-entering this branch, so
					' the reveal and TakeScore run once.
					tmrGuessTimer.Enabled = False
					' Label indexes are 0-based but Mid is 1-based, hence i + 1. For example, i =
					' 0 reads the phrase's first character into the first label.
					For i As Short = 0 To Len(strCurrentGamePhrase) - 1
						alblPhraseLabels.Item(i).ForeColor = _
						Color.Red
						' Labels holding a single space mark gaps between words and are left as
						' they are. Every other label gets its letter in upper case.
						If alblPhraseLabels.Item(i).Text <> " " Then
							'--------------------------------------------------------------------
							'Leave this new line in place. This makes any letters of the phrase
							'Appear with blank space above them which did not get hilighted by the echo effect.
							'--------------------------------------------------------------------
							alblPhraseLabels.Item(i).Text = UCase(Mid(strCurrentGamePhrase, i + 1, 1))
							alblPhraseLabels.Item(i).Visible = True
						End If
					Next i
					' Repainting here makes the red letters visible before the blocking pause that
					' follows.
					Me.Refresh()
                    If g_bPlaySounds = True Then
                        sndPlaySound(Aud_Applause, 1)
                    End If
					Call Sleep(2000)

					'--------------------------------------------------------------------
					'Call the score routine (do not penalize scoring based on guess)
					'--------------------------------------------------------------------
					Call TakeScore()
				End If
			End If
		Catch ex As Exception
			oLogWriter.WriteLine("Error in tmrGuessTimer_Tick: " & ex.Message)
			oLogWriter.Flush()

		End Try
	End Sub

	''' <summary>
	''' Shared by every category menu item. sender is typed as Object, so its Checked and Text
	''' members are resolved late, at run time.
	''' </summary>
	Private Sub mnuPhrases_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
		Handles mnuFamousPhrases.Click, mnuMisc.Click, mnuMusic.Click, mnuPeopleAndNames.Click,
		mnuPlaces.Click, mnuRandom.Click, mnuSports.Click, mnuTVAndMovies.Click, mnuBeforeAndAfter.Click
		Try
			'-----------------------------------------------------------------------------
			'Set the low level value for phrase type based on the menu option clicked.
			'-----------------------------------------------------------------------------
			ClearPhraseTypeChecks()
			With sender
				.Checked = True
				' Matching is by caption against the resource strings, with no Case Else. A
				' caption that matches none of them leaves intPhraseType at its previous value.
				Select Case .Text
					Case My.Resources.strMnuBeforeAndAfter
						intPhraseType = 8
					Case My.Resources.strMnuFamousPhrases
						intPhraseType = 3
					Case My.Resources.strMnuMiscellaneous
						intPhraseType = 7
					Case My.Resources.strMnuMusic
						intPhraseType = 1
					Case My.Resources.strMnuPeopleAndNames
						intPhraseType = 5
					Case My.Resources.strMnuPlaces
						intPhraseType = 6
					Case My.Resources.strMnuRandom
						intPhraseType = 9
					Case My.Resources.strMnuSports
						intPhraseType = 2
					Case My.Resources.strMnuTVAndMovies
						intPhraseType = 4
				End Select
			End With
		Catch ex As Exception
			oLogWriter.WriteLine("Error in mnuPhrases_Click: " & ex.Message)
			oLogWriter.Flush()

		End Try
	End Sub

	Private Sub mnuHowToModfyThePhrases_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
	Handles mnuHowToModfyThePhrases.Click
		'------------------------------------------------------------------------
		'Store wether we were playing or not for later resume
		'If were playing pause the game
		'------------------------------------------------------------------------
		Dim bWasPaused As Boolean = bGamePaused
		' bGamePaused is captured before the possible pause call, so the resume decision reflects
		' the state from before the dialog opened.
		Dim rule As New frmRules()
		Try
			' The pause handler is called only for a game that is running and not already paused.
			If (g_bPlayingAGame = True And bGamePaused = False) Then
				Call cmdPause_Click(sender, e)
			End If
			rule.GameName = "Word ScrambleModifyPhrases"
				rule.GameRules = "There is a collection of text files which contain the phrases used in Word Scramble. The location of these files depends on what operating system you are using. If you are running Windows XP or older, these files are located under the Game Suite installation folder (by default C:\Program Files\ZalbeVanGames\ZenmeTo Game Suite) in a directory named 'Phrases'." & vbCrLf & vbCrLf & "If you are running Windows Vista or Windows 7 then the files will be located under the 'Users' folder and can easily located by issuing a search of that directory for the specific file you want to modify." & vbCrLf & vbCrLf & "The file name and its associated topic are listed below:" & vbCrLf & vbCrLf & vbTab _
				 & "Before and after.Dat" & vbTab & My.Resources.strTopicBeforeAndAfter & vbCrLf & vbTab _
				 & "Famous phrases.Dat" & vbTab & My.Resources.strTopicFamousPhrases & vbCrLf & vbTab _
				 & "Miscellaneous.Dat" & vbTab & vbTab & My.Resources.strTopicMiscellaneous & vbCrLf & vbTab _
				 & "Movies and television.Dat" & vbTab & My.Resources.strTopicMoviesAndTV & vbCrLf & vbTab _
				 & "Music.Dat" & vbTab & vbTab & My.Resources.strTopicMusic & vbCrLf & vbTab _
				 & "People and names.Dat" & vbTab & My.Resources.strTopicPeopleAndNames & vbCrLf & vbTab _
				 & "Places.Dat" & vbTab & vbTab & My.Resources.strTopicPlacesAndGeography & vbCrLf & vbTab _
				 & "Sports.Dat" & vbTab & vbTab & My.Resources.strTopicSports & vbCrLf & vbCrLf _
				 & "These files may be opened in any text editor (such as Notepad) and modified to add new words. " _
				 & "If you choose to modify these files it is recommended that you not change the first line. " _
				 & "The first line of these files will look like:" & vbCrLf & vbCrLf _
				 & "CURRENT_PHRASE_NUMBER=n" & vbCrLf & vbCrLf _
				 & "where ‘n’ is an integer representing the current phrase to be used by the game. " _
				 & "The phrases are put into a random order when the game is first played. " _
				 & "If you remove this line the phrases will be reshuffled and " _
				 & "the game will begin with the first entry on next use. " _
				 & "This could cause phrases that you have recently played to be reused prematurely."
			rule.Width = 600
			' ShowDialog blocks until the dialog closes, so the resume check below runs only
			' afterwards.
			rule.ShowDialog()
			'---------------------------------------------------------------------
			'Pause until the form is closed by clicking the red X button.
			'---------------------------------------------------------------------
			If (g_bPlayingAGame = True And bWasPaused = False) Then
				Call cmdPause_Click(sender, e)
			End If
		Catch ex As Exception
			oLogWriter.WriteLine("Error in mnuRules_Click: " & ex.Message)
			oLogWriter.Flush()
		Finally
			rule.Dispose()
		End Try

	End Sub

End Class
