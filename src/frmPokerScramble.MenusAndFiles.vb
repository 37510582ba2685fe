Imports System.IO
Imports System.Globalization
Partial Public Class frmPokerScramble
	Inherits System.Windows.Forms.Form

	Private Sub mnuSaveFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
	  Handles mnuSaveFile.Click
		Try
			Dim strPath As String
			Dim frmWrite As StreamWriter

			' Saved games are kept in a folder under the application path. The folder is created
			' on first use so the dialog always has an existing directory to start in.
			strPath = g_strAppPath & "Saved Games"
			If Dir(strPath, vbDirectory) = "" Then
				Directory.CreateDirectory(strPath)
			End If
			dlgSaveFile.Filter = "Poker Scramble Games (*.pos)|*.pos"
			dlgSaveFile.FilterIndex = 1
			dlgSaveFile.Title = My.Resources.strSaveGame
			dlgSaveFile.InitialDirectory = strPath
			' A file is written only when the dialog is confirmed and holds a file name.
			If dlgSaveFile.ShowDialog() = System.Windows.Forms.DialogResult.OK AndAlso dlgSaveFile.FileName <> "" Then
				strPath = dlgSaveFile.FileName
				'Open file for writing
				frmWrite = New StreamWriter(strPath, False)
				' Write Seed information
				frmWrite.WriteLine(dRnd1Seed.ToString(CultureInfo.InvariantCulture) & "," & dRnd2Seed.ToString(CultureInfo.InvariantCulture) & "," & dRnd3Seed.ToString(CultureInfo.InvariantCulture))
				' The writer is flushed and closed before the dialog is disposed, so the single
				' seed record reaches disk. For seeds 0.25, 0.5 and 0.75 the line reads
				' 0.25,0.5,0.75.
				frmWrite.Flush()
				frmWrite.Close()
			End If
			dlgSaveFile.Dispose()
		Catch ex As Exception
			' Errors are only logged, and the user sees no message.
			oLogWriter.WriteLine("Error in mnuSaveFile_Click: " & ex.Message)
			oLogWriter.Flush()
		End Try

	End Sub
	Private Sub mnuOpenFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
	  Handles mnuOpenFile.Click
		Dim strPath As String
		Dim strLine As String
		Dim frmRead As StreamReader
		Dim intDialogResponse As Integer

		strLine = ""
		Try
			strPath = g_strAppPath & "Saved Games"
			If Dir(strPath, vbDirectory) = "" Then
				Directory.CreateDirectory(strPath)
			End If
			' Cleared first so that a name from an earlier use of the dialog is not picked up
			' again.
			dlgOpenFile.FileName = ""
			dlgOpenFile.Filter = "Poker Scramble Games (*.pos)|*.pos"
			dlgOpenFile.FilterIndex = 1
			dlgOpenFile.Title = My.Resources.strOpenSavedGame
			dlgOpenFile.InitialDirectory = strPath
			dlgOpenFile.Multiselect = False
			intDialogResponse = CInt(dlgOpenFile.ShowDialog())
			If intDialogResponse <> 0 And CStr(dlgOpenFile.FileName) <> "" Then
				'Open file for reading
				frmRead = New StreamReader(CStr(dlgOpenFile.FileName))
				' The whole file is read as one string, so any text after the third value becomes
				' part of seed 3.
				strLine = frmRead.ReadToEnd
				frmRead.Close()
				dlgOpenFile.Dispose()
				' Text before the first comma becomes seed 1, and the string is then cut just
				' after that comma. The same is done for seed 2, and whatever remains becomes seed
				' 3. For 0.25,0.5,0.75 this gives 0.25, 0.5 and 0.75. If there is no comma, InStr
				' returns 0 and Left gets a length of -1, so it throws and the error is logged.
				dRnd1Seed = Double.Parse(Strings.Left(strLine, InStr(strLine, ",") - 1), CultureInfo.InvariantCulture)
				strLine = Mid(strLine, InStr(strLine, ",") + 1)
				dRnd2Seed = Double.Parse(Strings.Left(strLine, InStr(strLine, ",") - 1), CultureInfo.InvariantCulture)
				strLine = Mid(strLine, InStr(strLine, ",") + 1)
				dRnd3Seed = Double.Parse(strLine, CultureInfo.InvariantCulture)
				' Reached only when all three conversions succeed. A failure part way leaves the
				' earlier seeds already overwritten and this flag unchanged.
				bOpenedSavedGame = True
			End If
		Catch ex As Exception
			oLogWriter.WriteLine("Error in mnuOpenFile_Click: " & ex.Message)
			oLogWriter.Flush()
		End Try
	End Sub

	Private Sub mnuViewHighScores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
	  Handles mnuViewHighScores.Click
		Dim bOldGameState As Boolean
		Dim frmHighScore As frmHighScores

		' The paused state is captured before pausing. After the dialog closes, cmdPause_Click
		' runs a second time only if a game was running and had not already been paused, so a game
		' the player paused stays paused.
		bOldGameState = bGamePaused
		frmHighScore = New frmHighScores()
		Try
			If g_bPlayingAGame And Not bGamePaused Then
				cmdPause_Click(sender, e)
			End If
			' The default entry handed to the high score form for this game.
			frmHighScore.DefaultScoreValue = "ZalbeVan, 4/3/2016, 100"
			frmHighScore.CurrentGameName = "Poker Scramble"
			frmHighScore.ShowDialog()
			If g_bPlayingAGame And Not bOldGameState Then
				cmdPause_Click(sender, e)
			End If
		Catch ex As Exception
			oLogWriter.WriteLine("Error in mnuViewHighScores_Click: " & ex.Message)
			oLogWriter.Flush()
		End Try
	End Sub

	Private Sub mnuVisitTheHighScoreWebSite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
	  Handles mnuVisitTheHighScoreWebSite.Click
		Dim bOldGameState As Boolean

		bOldGameState = bGamePaused
		Try
			If g_bPlayingAGame And Not bGamePaused Then
				cmdPause_Click(sender, e)
			End If
			' A running game is paused before the page opens, and no second pause call follows in
			' this handler.
			OpenWebAddress("http://zalbevan.example/High%20Scores.htm")
		Catch ex As Exception
			oLogWriter.WriteLine("Error in mnuVisitTheHighScoreWebSite_Click: " & ex.Message)
			oLogWriter.Flush()
		End Try
	End Sub

	Private Sub mnuRegistration_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
	  Handles mnuRegistration.Click
		Dim bOldGameState As Boolean
		Dim frmRegister As frmRegistration

		bOldGameState = bGamePaused
		frmRegister = New frmRegistration()
		Try
			If g_bPlayingAGame And Not bGamePaused Then
				cmdPause_Click(sender, e)
			End If
			frmRegister.ShowDialog()
			If g_bPlayingAGame And Not bOldGameState Then
				cmdPause_Click(sender, e)
			End If
			' Once the registration dialog reports a registered user, play is enabled from both
			' the button and the menu, and the title labels are filled in.
			If g_bRegisteredUser Then
				cmdPlay.Enabled = True
				mnuPlay.Enabled = True
				lblGameName.Text = "Poker Scramble"
				lblPartOf.Text = My.Resources.strPartOf & " ZalbeVan's Game Suite " & My.Resources.strVersion & " 9.1"
			End If
		Catch ex As Exception
			oLogWriter.WriteLine("Error in mnuRegistration_Click: " & ex.Message)
			oLogWriter.Flush()
		End Try

	End Sub


	Private Sub mnuRules_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
	  Handles mnuRules.Click
		Dim bOldGameState As Boolean
		Dim frmRule As frmRules

		bOldGameState = bGamePaused
		frmRule = New frmRules()
		Try
			If g_bPlayingAGame And Not bGamePaused Then
				cmdPause_Click(sender, e)
			End If
			frmRule.GameName = "Poker Scramble"
			' The text is rebuilt on every open, so the time limit, bonus threshold, overwrite
			' count and skip count it shows are the values held at that moment.
			frmRule.GameRules = "As with most games, the object of Poker Scramble is to attain " & _
			  "the highest number of points possible. The game consists of two rounds, each lasting " & _
			  CStr(intTimeLimit) & " seconds. If you earn more than " & Format(dScoreforBonus, "###,###") & _
			  " points in these rounds you are awarded an additional bonus round." & vbCrLf & vbCrLf & _
			  "To earn points in this game you must create 10 poker hands by placing cards from the deck " & _
			  "into the provided columns and rows. The goal is for each row, and each column, to form " & _
			  "a complete 5 card poker hand once they are populated with cards." & vbCrLf & vbCrLf & _
			  "Once a card has been played it may not be moved, however, you are allowed to replace " & _
			  "(over-write) " & Format(intAllowedOverwrites, "###,###") & " cards per round. You may also " & _
			  "pass on any " & Format(intCardSkipsAllowed, "###,###") & " cards coming off the deck. Each " & _
			  "deck card must be played before the next deck card is shown." & vbCrLf & vbCrLf & _
			  "The 10 poker hands are awarded points as described below:" & vbCrLf & vbCrLf & _
			  vbTab & "One Pair = 50" & vbCrLf & _
			  vbTab & "Two Pair = 70" & vbCrLf & _
			  vbTab & "Three of a kind = 80" & vbCrLf & _
			  vbTab & "Straight = 90" & vbCrLf & _
			  vbTab & "Flush = 100" & vbCrLf & _
			  vbTab & "Full House = 200" & vbCrLf & _
			  vbTab & "Four of a kind = 300" & vbCrLf & _
			  vbTab & "Straight Flush = 400" & vbCrLf & _
			  vbTab & "Royal Flush = 500" & vbCrLf & vbCrLf & _
			  "At the end of each round, the total value of all 10 hands is multiplied by the number of " & _
			  "seconds remaing in the round. It is therefore essential to complete each round as quickly " & _
			  "as possible! If time expires before all hands have been completed you forfeit the round (0 points)." & vbCrLf & vbCrLf & _
			  "You may end the round at any time by selecting the Take Score command button. The round " & _
			  "is automatically ended when you have populated all 25 card positions and used all " & _
			  "available card over-writes." & vbCrLf & vbCrLf & _
			  "While each round is played, the current number of points earned is displayed at the bottom " & _
			  "right of the game board. Remember...because your score is so dependent on the amount " & _
			  "of time remaining, you must be quick!" & vbCrLf & vbCrLf & _
			  "When you register your copy, you will have unlimited access to all features in all " & _
			  "games, as well as free Game Suite upgrades for life. See the " & _
			  "'Registration...' command under the 'Help' menu for more information (this menu item " & _
			  "does not appear in the registered version)." & vbCrLf & vbCrLf & _
			  "Good luck and have fun!" & vbCrLf & vbCrLf
			' The rules dialog is set to a width of 600 before it is shown.
			frmRule.Width = 600
			frmRule.ShowDialog()
			If g_bPlayingAGame And Not bOldGameState Then
				cmdPause_Click(sender, e)
			End If
		Catch ex As Exception
			oLogWriter.WriteLine("Error in mnuRules_Click: " & ex.Message)
			oLogWriter.Flush()
		End Try

	End Sub
	Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
	  Handles mnuAbout.Click
		Dim frmAbout As New frmAboutBox
		Dim bOldGameState As Boolean

		bOldGameState = bGamePaused
		Try
			If g_bPlayingAGame And Not bGamePaused Then
				cmdPause_Click(sender, e)
			End If
			frmAbout.GameName = "Poker Scramble"
			' The about box is given the current play count before it is shown.
			frmAbout.PlayCount = intPlayCount
			frmAbout.ShowDialog()
			If g_bPlayingAGame And Not bOldGameState Then
				cmdPause_Click(sender, e)
			End If
		Catch ex As Exception
			oLogWriter.WriteLine("Error in mnuAbout_Click: " & ex.Message)
			oLogWriter.Flush()
		Finally
			frmAbout.Dispose()
		End Try
	End Sub
	Private Function CompletedField() As Boolean
		Try
			' The result starts as False, so an exception raised during the check returns False.
			' The 25 tags are joined with And rather than AndAlso, so every tag is read. One empty
			' Tag makes the field incomplete.
			CompletedField = False
			If _
			  FieldCard1.Tag <> "" And _
			  FieldCard2.Tag <> "" And _
			  FieldCard3.Tag <> "" And _
			  FieldCard4.Tag <> "" And _
			  FieldCard5.Tag <> "" And _
			  FieldCard6.Tag <> "" And _
			  FieldCard7.Tag <> "" And _
			  FieldCard8.Tag <> "" And _
			  FieldCard9.Tag <> "" And _
			  FieldCard10.Tag <> "" And _
			  FieldCard11.Tag <> "" And _
			  FieldCard12.Tag <> "" And _
			  FieldCard13.Tag <> "" And _
			  FieldCard14.Tag <> "" And _
			  FieldCard15.Tag <> "" And _
			  FieldCard16.Tag <> "" And _
			  FieldCard17.Tag <> "" And _
			  FieldCard18.Tag <> "" And _
			  FieldCard19.Tag <> "" And _
			  FieldCard20.Tag <> "" And _
			  FieldCard21.Tag <> "" And _
			  FieldCard22.Tag <> "" And _
			  FieldCard23.Tag <> "" And _
			  FieldCard24.Tag <> "" And _
			  FieldCard25.Tag <> "" Then
				CompletedField = True
			End If
		Catch ex As Exception
			oLogWriter.WriteLine("Error in CompletedField: " & ex.Message)
			oLogWriter.Flush()
		End Try
	End Function

	Private Sub FieldCard_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) _
	  Handles FieldCard1.MouseEnter, FieldCard2.MouseEnter, FieldCard3.MouseEnter, _
	  FieldCard4.MouseEnter, FieldCard5.MouseEnter
	End Sub


	Private Sub Deck1_Click(ByVal sender As Object, ByVal e As EventArgs) _
	  Handles Deck1.Click
		Try
			' Clicks are ignored while the game is paused.
			If bGamePaused Then
				Exit Sub
			End If
			' A CardNumber of 52 means the last card has already been dealt. Below that, 52 minus
			' CardNumber is the number of cards left, so 30 shows 22.
			If GameDeck.CurrentCard.CardNumber = 52 Then
				' We have already shown all deck cards
				If g_bPlaySounds Then
					Beep()
				End If
				Exit Sub
			End If
			lblRemaining.Text = My.Resources.strCards & ": " & CStr(52 - GameDeck.CurrentCard.CardNumber)
			lblRemaining.Refresh()
			' Any sender other than Deck1 is treated as a field picture box. It takes the up
			' card's image and its Tag, which holds the card value. Reading sender.name and
			' setting sender.Image depend on late binding.
			If sender.name <> "Deck1" Then
				' Show Upcard instead of deck card
				If g_bPlaySounds Then
					MyAPI.sndPlaySound(Aud_DealOne, 1)
				End If
				sender.Image = UpCard1.Image
				sender.Tag = UpCard1.Tag
			Else
				' ok, user clicked on the deck1 - bump the upcard and deal a deck card
				' check for available passes
				If intCardsPassed = intCardSkipsAllowed Then
					' user has exceeded their pass allotment - ignore the click
					If g_bPlaySounds Then
						Beep()
					End If
					Exit Sub
				End If
				intCardsPassed = intCardsPassed + 1
				If intCardsPassed = intCardSkipsAllowed Then
					lblSkipped.ForeColor = Color.White
				End If
				lblSkipped.Text = My.Resources.strPassesRemaining & ": " & CStr(intCardSkipsAllowed - intCardsPassed)
				' put upcard in array
				If g_bPlaySounds Then
					MyAPI.sndPlaySound(Aud_DealOne, 1)
				End If
				' The current up card is pushed onto UpCardStack before a new one is dealt.
				' Because passing stops at the allowance, the indices written run from 0 to
				' intCardSkipsAllowed - 1.
				UpCardStack(intCurrentUpCardCount).CardImage = CType(UpCard1.Image, Bitmap)
				UpCardStack(intCurrentUpCardCount).CardValue = CStr(UpCard1.Tag)
				intCurrentUpCardCount = intCurrentUpCardCount + 1
				UpdateUpcards()
			End If

			' Both branches end here, dealing the next deck card to replace the up card that was
			' just placed or passed.
			DealADeckCard()
		Catch ex As Exception
			oLogWriter.WriteLine("Error in Deck1_Click: " & ex.Message)
			oLogWriter.Flush()
		End Try

	End Sub


	Private Sub frmPokerScramble_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
		' Each column label is centred over the matching card in the top row. For a card with Left
		' 100 and Width 71 and a label 20 wide, the result is 100 + 35.5 - 10 = 125.5, which CInt
		' rounds to 126.
		lblCol1.Left = CInt(FieldCard1.Left + (FieldCard1.Width / 2) - (lblCol1.Width / 2))
		lblCol2.Left = CInt(FieldCard2.Left + (FieldCard2.Width / 2) - (lblCol2.Width / 2))
		lblCol3.Left = CInt(FieldCard3.Left + (FieldCard3.Width / 2) - (lblCol3.Width / 2))
		lblCol4.Left = CInt(FieldCard4.Left + (FieldCard4.Width / 2) - (lblCol4.Width / 2))
		lblCol5.Left = CInt(FieldCard5.Left + (FieldCard5.Width / 2) - (lblCol5.Width / 2))
	End Sub
	Public Sub CheckCards(ByVal PlayCard() As String, ByVal Rows As Boolean)
		' Reads the 25 values in array order as five consecutive hands of five. Rows is passed
		' through to CheckHand unchanged, so the caller decides whether the array is laid out by
		' rows or by columns.
		Dim Cards(4) As String

		Try
			Dim X1 As Integer
			Dim intIndex As Integer = 0
			Dim X2 As Integer
			Dim intHandIndex As Integer = 1

			For X1 = 0 To 24
				' An empty position is sent as "0", so that CheckHand always receives five
				' entries.
				If PlayCard(X1) = "" Then
					Cards(intIndex) = "0"
				Else
					Cards(intIndex) = Trim(PlayCard(X1))
				End If
				intIndex = intIndex + 1
				' After every fifth card, at positions 4, 9, 14, 19 and 24, the hand goes to
				' CheckHand with its number (1 to 5). The buffer is then blanked and filled again
				' from slot 0.
				If X1 = 4 Or X1 = 9 Or X1 = 14 Or X1 = 19 Or X1 = 24 Then
					CheckHand(Cards, intHandIndex, Rows)
					' Start new hand
					For X2 = 0 To 4
						Cards(X2) = ""
					Next
					intHandIndex = intHandIndex + 1
					intIndex = 0
				End If
			Next
		Catch ex As Exception
			' An exception stops the remaining hands from being checked and is only logged.
			oLogWriter.WriteLine("Error in CheckCards: " & ex.Message)
			oLogWriter.Flush()
		End Try

	End Sub


End Class
