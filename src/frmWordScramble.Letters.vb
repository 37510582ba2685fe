Option Strict Off
Option Explicit On

Imports CybeRix.Functions_Library

Partial Public Class frmWordScramble
	Inherits System.Windows.Forms.Form

#Region "Private Methods"
	''' <summary>
	''' Moves one logo by its own step sizes, then checks the bounds and flips its direction flags,
	''' so a logo can pass a bound by one step before it turns back. For example, with LogoLeft at
	''' 35, LogoXDiff at 10 and LogoMoveLeft set, LogoLeft becomes 25, which is at most 30, so the
	''' next call moves it right to 35. The stored LogoTop and LogoLeft are the reference positions,
	''' and the PictureBox is placed one further step along the same direction.
	''' </summary>
	Private Sub MoveSplashScreenObject(ByRef ObjectToMove As PictureBox, ByVal intObjectCounter As Integer)
		
		Try
			If objSplashScreenObject.LogoMoveUp(intObjectCounter) = True Then
				objSplashScreenObject.LogoTop(intObjectCounter) = objSplashScreenObject.LogoTop(intObjectCounter) - objSplashScreenObject.LogoYDiff(intObjectCounter)
				ObjectToMove.Top = objSplashScreenObject.LogoTop(intObjectCounter) - objSplashScreenObject.LogoYDiff(intObjectCounter)
			Else
				objSplashScreenObject.LogoTop(intObjectCounter) = objSplashScreenObject.LogoTop(intObjectCounter) + objSplashScreenObject.LogoYDiff(intObjectCounter)
				ObjectToMove.Top = objSplashScreenObject.LogoTop(intObjectCounter) + objSplashScreenObject.LogoYDiff(intObjectCounter)
			End If
			
			' Horizontal movement follows the same pattern as the vertical movement above, using
			' LogoMoveLeft and LogoXDiff for this logo's index.
			If objSplashScreenObject.LogoMoveLeft(intObjectCounter) = True Then
				objSplashScreenObject.LogoLeft(intObjectCounter) = objSplashScreenObject.LogoLeft(intObjectCounter) - objSplashScreenObject.LogoXDiff(intObjectCounter)
				ObjectToMove.Left = objSplashScreenObject.LogoLeft(intObjectCounter) - objSplashScreenObject.LogoXDiff(intObjectCounter)
			Else
				objSplashScreenObject.LogoLeft(intObjectCounter) = objSplashScreenObject.LogoLeft(intObjectCounter) + objSplashScreenObject.LogoXDiff(intObjectCounter)
				ObjectToMove.Left = objSplashScreenObject.LogoLeft(intObjectCounter) + objSplashScreenObject.LogoXDiff(intObjectCounter)
			End If
			
			' The horizontal band runs from 30 pixels in from the left edge to 30 pixels short of
			' cmdPlay. picBox1's width is used for every logo, so all logos are assumed to share
			' that size.
			If objSplashScreenObject.LogoLeft(intObjectCounter) <= 30 Then
				objSplashScreenObject.LogoMoveLeft(intObjectCounter) = False
			ElseIf objSplashScreenObject.LogoLeft(intObjectCounter) > cmdPlay.Left - 30 - picBox1.Width Then 
				objSplashScreenObject.LogoMoveLeft(intObjectCounter) = True
			End If
			
			' The vertical band starts 30 pixels below lblPartOf and ends 120 pixels above the
			' bottom of the form, again using picBox1's height for every logo.
			If objSplashScreenObject.LogoTop(intObjectCounter) <= lblPartOf.Top + lblPartOf.Height + 30 Then
				objSplashScreenObject.LogoMoveUp(intObjectCounter) = False
			ElseIf objSplashScreenObject.LogoTop(intObjectCounter) >= Me.Height - picBox1.Height - 120 Then 
				objSplashScreenObject.LogoMoveUp(intObjectCounter) = True
			End If
			
			' Invalidate asks the form to repaint so the new position shows.
			Me.Invalidate()
		Catch ex As Exception
			' Turning off the logo timer stops the animation after the first failure, so the same
			' error is logged only once.
			tmrLogoTimer.Enabled = False
			oLogWriter.WriteLine("Error in MoveSplashScreenObject: " & ex.Message)
			oLogWriter.Flush()
		End Try
		
	End Sub

#End Region

#Region "Control Events"
	''' <summary>
	''' One handler serves all 26 letter buttons. The letter comes from the button's caption, and
	''' its code minus Asc("A") gives its index in abtnLetterButtons, from 0 for A to 25 for Z. It
	''' runs in two modes: picking bonus letters, or revealing a letter in the phrase.
	''' </summary>
	Private Sub Letter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnA.Click, btnB.Click, btnC.Click, btnD.Click, btnE.Click, btnF.Click, btnG.Click, btnH.Click, btnI.Click, btnJ.Click, btnK.Click, btnL.Click, btnM.Click, btnN.Click, btnO.Click, btnP.Click, btnQ.Click, btnR.Click, btnS.Click, btnT.Click, btnU.Click, btnV.Click, btnW.Click, btnX.Click, btnY.Click, btnZ.Click
		Try
			Dim intLetterCounter As Integer
			' it contains the value of the pressed key
			Dim intLetterPressed As Integer
			Dim strGamePhrase As String
			
			' While the game is paused, clicks are ignored without changing any state.
			If bGamePaused Then Exit Sub
			
			'Put the current game phrase in upper case
			strGamePhrase = strCurrentGamePhrase.ToUpper
			
			'Set the position to start looking for the clicked letter
			intLetterCounter = 1
			
			' Find out which key was pressed
			intLetterPressed = Asc(sender.Text)
			
			'If we are currently selecting bonus letters
			If bSelectingBonusLetters = True Then
				If g_bPlaySounds Then
					MyAPI.sndPlaySound(Aud_Click, SND_ASYNC)
				End If
				
				' Y counts as a vowel here. After the one allowed vowel is picked,
				' EnableVowels(False) blocks the others. intArrayTracker has not been incremented
				' yet, so 5 minus intArrayTracker is the number of consonants still to choose. For
				' example, a vowel picked first (tracker 0) shows 5.
				If sender.Text = "A" Or sender.Text = "E" Or sender.Text = "I" Or sender.Text = "O" Or sender.Text = "U" Or sender.Text = "Y" Then
					intVowelSelected = intLetterPressed
					EnableVowels(False)
					lblInformation.Text = My.Resources.strSelect & " " & 5 - intArrayTracker & " " & My.Resources.strConsonantsAndNoVowels
					lblInformation.Visible = True
					lblMessage.Refresh()
				Else
					' After the fifth consonant, every consonant button is disabled. The ranges
					' 1–3, 5–7, 9–13, 15–19, 21–23 and index 25 skip indexes 0, 4, 8, 14, 20 and
					' 24 (A, E, I, O, U, Y), so only a vowel can still be picked.
					intConsonantsSelected = intConsonantsSelected + 1
					If intConsonantsSelected = 5 Then
						For intLetterCounter = 1 To 3
							abtnLetterButtons(intLetterCounter).Enabled = False
						Next intLetterCounter
						
						For intLetterCounter = 5 To 7
							abtnLetterButtons(intLetterCounter).Enabled = False
						Next intLetterCounter
						
						For intLetterCounter = 9 To 13
							abtnLetterButtons(intLetterCounter).Enabled = False
						Next intLetterCounter
						
						For intLetterCounter = 15 To 19
							abtnLetterButtons(intLetterCounter).Enabled = False
						Next intLetterCounter
						
						For intLetterCounter = 21 To 23
							abtnLetterButtons(intLetterCounter).Enabled = False
						Next intLetterCounter
						
						abtnLetterButtons(25).Enabled = False
					End If
					
					' When no vowel has been picked yet, one picked consonant means 4 minus
					' intArrayTracker are left. For example, a first consonant at tracker 0
					' prompts for 4 consonants and one vowel.
					If intVowelSelected = -1 Then
						lblInformation.Text = My.Resources.strSelect & " " & 4 - intArrayTracker & " " & My.Resources.strConsonantsAndOneVowel
					Else
						lblInformation.Text = My.Resources.strSelect & " " & 5 - intArrayTracker & " " & My.Resources.strConsonantsAndNoVowels
					End If
					lblMessage.Refresh()
				End If
				
				' The letter's character code is stored, not the letter itself, and later code
				' subtracts 65 (Asc("A")) from it to get back to the button index.
				astrBonusLetterArray(intArrayTracker) = (intLetterPressed)
				abtnLetterButtons(intLetterPressed - Asc("A")).Enabled = False
				intArrayTracker = intArrayTracker + 1
				
				' Six picks, five consonants and one vowel, complete the bonus set.
				If intArrayTracker = 6 Then
					lblInformation.Text = ""
					lblInformation.Visible = False
					lblInformation.Refresh()
					' This flag must be cleared before the replay loop below. Otherwise each
					' recursive Letter_Click call would be recorded as another bonus pick instead
					' of revealing the letter.
					bSelectingBonusLetters = False
					
					For intLetterCounter = 0 To intArrayTracker - 1
						' Each bonus letter is replayed through the normal reveal path, which
						' scores its matches. bSolving is only set further down, so these replays
						' also draw a new letter value after each letter, as ordinary guesses do.
						Letter_Click(abtnLetterButtons(CInt(astrBonusLetterArray(intLetterCounter) - 65)), New System.EventArgs())
						If bCompleted Then Exit Sub
					Next 
					
					' All buttons are turned back on first, and then the six bonus letters are
					' turned off again, so the player can pick from only the letters that have not
					' been used.
					For intLetterCounter = 0 To 25
						abtnLetterButtons(intLetterCounter).Enabled = True
					Next 
					
					For intLetterCounter = 0 To 5
						abtnLetterButtons(CInt(astrBonusLetterArray(intLetterCounter) - 65)).Enabled = False
					Next 
					
					If intVowelSelected <> -1 Then abtnLetterButtons(intVowelSelected - Asc("A")).Enabled = False
					
					lblInformation.Text = My.Resources.strAllLettersWorth & ": " & Format(lLetterValue, "###,###")
					lblInformation.Refresh()
					' This starts the solving phase. The guess counter is reset to 7 so it indexes
					' apicGuess from that slot, and intArrayTracker goes back to 0 for the next
					' bonus round.
					bSolving = True
					intGuessNumber = 7
					tmrGuessTimer.Enabled = True
					intArrayTracker = 0
				End If
				
				Exit Sub
			End If
			
			Me.Cursor = Cursors.WaitCursor
			
			' Was a letter pressed?
			If intLetterPressed >= Asc("A") And intLetterPressed <= Asc("Z") Then
				' strGamePhrase is already upper case. InStr is 1-based and returns 0 when the
				' letter is absent.
				intLetterCounter = InStr(intLetterCounter, UCase(strGamePhrase), Chr(intLetterPressed))
				
				' If intLetterCounter = 0 then the pressed key was not
				' found in the (remaining) phrase
				If intLetterCounter = 0 Then
					' During normal play, a miss marks the current guess picture and uses up one
					' guess. While solving, any miss ends the round at once by forcing
					' intGuessNumber to -1.
					If bSolving = False Then
						If g_bPlaySounds Then
							MyAPI.sndPlaySound(Aud_Click, SND_ASYNC)
						End If
						apicGuess(intGuessNumber).Image = My.Resources.SadSmiley
						apicGuess(intGuessNumber).Refresh()
						intGuessNumber = intGuessNumber - 1
					Else
						apicGuess(0).Image = My.Resources.SadSmiley
						apicGuess(0).Refresh()
						lblMessage.Text = ""
						intGuessNumber = -1
					End If
				Else
					If g_bPlaySounds Then
						MyAPI.sndPlaySound(Aud_Tone, SND_ASYNC)
					End If
					' bLetterFound drives the one-time vowel unlock in the loop below.
					bLetterFound = True
				End If
				
				' Disabling the button means the same letter cannot be played twice in a round.
				sender.Enabled = False
				
				' Now check for all the same letters and turn them on
				While intLetterCounter <> 0
					
					' Turn the label corresponding with the found letter on
					alblPhraseLabels(intLetterCounter - 1).Visible = True
					alblPhraseLabels(intLetterCounter - 1).Text = Chr(intLetterPressed)
					
					' Is the letter in the game phrase a second, third, etc. time?
					intLetterCounter = InStr(intLetterCounter + 1, strGamePhrase, Chr(intLetterPressed))
					UpDateScore(lLetterValue)
					
					' The vowels unlock only after the first correct letter outside solving, and
					' bVowelsUncovered makes this happen once.
					If bSolving = False And bLetterFound = True And bVowelsUncovered = False Then
						EnableVowels(True)
						bVowelsUncovered = True
					End If
				End While
				
			End If
			
			' GuessBar goes back to its minimum after every handled letter.
			GuessBar.Value = GuessBar.Minimum
			
			' If this is the last guess check the phrase and if it is complete
			If intGuessNumber = -1 Then
				Dim i As Integer
				For i = 0 To Len(strCurrentGamePhrase) - 1
					alblPhraseLabels(i).ForeColor = ColorTranslator.FromOle(&HFF)
					If alblPhraseLabels(i).Text <> " " Then
						alblPhraseLabels(i).Text = UCase(Mid(strCurrentGamePhrase, i + 1, 1))
						alblPhraseLabels(i).Visible = True
					End If
				Next 
				Me.Refresh()
				If g_bPlaySounds Then
					MyAPI.sndPlaySound(Aud_Slidedown, SND_ASYNC)
				End If
				' Sleep blocks the UI thread for two seconds while the sound plays asynchronously,
				' so the reveal stays on screen before the score is taken.
				MyAPI.Sleep(2000)
				
				Call TakeScore()
			ElseIf CheckForCompletePhrase = True Then 
				' The round is complete when CheckForCompletePhrase finds no visible empty label.
				' The completed-round counter goes up before the score is taken.
				bCompleted = True
				intCompletedRoundCount = intCompletedRoundCount + 1
				' Celebrate
				For intLetterCounter = 0 To Len(strCurrentGamePhrase) - 1
				Next 
				Me.Refresh()
				If g_bPlaySounds Then
					MyAPI.sndPlaySound(Aud_Applause, SND_ASYNC)
				End If
				MyAPI.Sleep(2000)
				
				Call TakeScore()
			End If
			
			' A new letter value is drawn only during normal guessing, so values shown during
			' bonus picking or solving stay fixed.
			If g_bPlayingAGame AndAlso bSolving = False And bSelectingBonusLetters = False Then Call SetLetterValue()
			
			Me.Cursor = Cursors.Default
		Catch ex As Exception
			' The cursor is restored on failure as well, so the wait cursor does not stay on
			' screen.
			Me.Cursor = Cursors.Default
			oLogWriter.WriteLine("Error in Letter_Click: " & ex.Message)
			oLogWriter.Flush()
		End Try
		
	End Sub

#End Region

#Region "Supporting Methods"
	''' <summary>
	''' The letter value is always a multiple of 250. For example, a random draw of 4 gives 1,000,
	''' shown as "1,000".
	''' </summary>
	Private Sub SetLetterValue()
		lLetterValue = GetRandomNumber(1, lMaximumValue, 0) * 250
		lblInformation.Text = My.Resources.strNextLetterIsWorth & ": " & Format(lLetterValue, "###,###")
		lblInformation.Visible = True
		lblInformation.Refresh()
	End Sub

	''' <summary>
	''' Checks the fixed 90 phrase labels, so that many labels must exist. Hidden labels are
	''' ignored, and any visible label with empty text means the phrase is not finished yet.
	''' </summary>
	Function CheckForCompletePhrase() As Boolean
		CheckForCompletePhrase = True
		Try
			Dim i As Integer
			For i = 0 To 89
				If alblPhraseLabels(i).Visible Then
					If alblPhraseLabels(i).Text = "" Then
						CheckForCompletePhrase = False
						Exit Function
					End If
				End If
				CheckForCompletePhrase = True
			Next 
		Catch ex As Exception
			oLogWriter.WriteLine("Error in CheckForCompletePhrase: " & ex.Message)
			oLogWriter.Flush()
		End Try
	End Function

    ''' <summary>
    ''' intPhraseType picks one of eight topics, and every case follows the same pattern: load the
    ''' topic's file into its array once, reshuffle when the cursor reaches the count or is -1, then
    ''' take the trimmed phrase at the cursor and advance. Any other type leaves strGamePhrase
    ''' unchanged.
    ''' </summary>
    Private Sub LoadPhrase(ByRef strGamePhrase As String)
        Try
            Dim strCurrentFilePath As String
            Select Case intPhraseType
                Case 8
                    grpPhrase.Text = My.Resources.strTopicBeforeAndAfter
                    strCurrentFilePath = strPhraseFilePath & strFileName_BeforeAndAfter
                    If bBeforeAndAfterArray_Is_Loaded = False Then
                        ' GetPhraseCount sets both the saved cursor and the line count, and
                        ' LoadPhraseArray then sizes the array from that count, so the calls must
                        ' run in this order.
                        Call GetPhraseCount(strCurrentFilePath, intCurrentBeforeAndAfterNumber, intBeforeAndAfterCount)
                        bBeforeAndAfterArray_Is_Loaded = LoadPhraseArray(strCurrentFilePath, aBeforeAndAfterArray, intBeforeAndAfterCount)
                    End If
                    ' For example, with 50 phrases and the cursor at 50, every phrase has been
                    ' used, so the array is reshuffled and play restarts at 0. A cursor of -1
                    ' means the file had no saved position, so the first use shuffles as well.
                    If intCurrentBeforeAndAfterNumber = intBeforeAndAfterCount Or intCurrentBeforeAndAfterNumber = -1 Then
                        Call ShuffleArray(aBeforeAndAfterArray)
                        intCurrentBeforeAndAfterNumber = 0
                    End If
                    strGamePhrase = Trim(aBeforeAndAfterArray(intCurrentBeforeAndAfterNumber))
                    intCurrentBeforeAndAfterNumber = intCurrentBeforeAndAfterNumber + 1
                Case 3
                    grpPhrase.Text = My.Resources.strTopicFamousPhrases
                    strCurrentFilePath = strPhraseFilePath & strFileName_FamousePhrases
                    If bFamousPhrasesArray_Is_Loaded = False Then
                        Call GetPhraseCount(strCurrentFilePath, intCurrentFamousPhrasesNumber, intFamousPhrasesCount)
                        bFamousPhrasesArray_Is_Loaded = LoadPhraseArray(strCurrentFilePath, aFamousPhrasesArray, intFamousPhrasesCount)
                    End If
                    If intCurrentFamousPhrasesNumber = intFamousPhrasesCount Or intCurrentFamousPhrasesNumber = -1 Then
                        Call ShuffleArray(aFamousPhrasesArray)
                        intCurrentFamousPhrasesNumber = 0
                    End If
                    strGamePhrase = Trim(aFamousPhrasesArray(intCurrentFamousPhrasesNumber))
                    intCurrentFamousPhrasesNumber = intCurrentFamousPhrasesNumber + 1
                Case 7
                    grpPhrase.Text = My.Resources.strTopicMiscellaneous
                    strCurrentFilePath = strPhraseFilePath & strFileName_Miscellaneous
                    If bMiscArray_Is_Loaded = False Then
                        Call GetPhraseCount(strCurrentFilePath, intCurrentMiscNumber, intMiscCount)
                        bMiscArray_Is_Loaded = LoadPhraseArray(strCurrentFilePath, aMiscArray, intMiscCount)
                    End If
                    If intCurrentMiscNumber = intMiscCount Or intCurrentMiscNumber = -1 Then
                        Call ShuffleArray(aMiscArray)
                        intCurrentMiscNumber = 0
                    End If
                    strGamePhrase = Trim(aMiscArray(intCurrentMiscNumber))
                    intCurrentMiscNumber = intCurrentMiscNumber + 1
                Case 4
                    grpPhrase.Text = My.Resources.strTopicMoviesAndTV
                    strCurrentFilePath = strPhraseFilePath & strFileName_MoviesAndTV
                    If bMoviesAndTVArray_Is_Loaded = False Then
                        Call GetPhraseCount(strCurrentFilePath, intCurrentMoviesAndTVNumber, intMoviesAndTVCount)
                        bMoviesAndTVArray_Is_Loaded = LoadPhraseArray(strCurrentFilePath, aMoviesAndTVArray, intMoviesAndTVCount)
                    End If
                    If intCurrentMoviesAndTVNumber = intMoviesAndTVCount Or intCurrentMoviesAndTVNumber = -1 Then
                        Call ShuffleArray(aMoviesAndTVArray)
                        intCurrentMoviesAndTVNumber = 0
                    End If
                    strGamePhrase = Trim(aMoviesAndTVArray(intCurrentMoviesAndTVNumber))
                    intCurrentMoviesAndTVNumber = intCurrentMoviesAndTVNumber + 1
                Case 1
                    grpPhrase.Text = My.Resources.strTopicMusic
                    strCurrentFilePath = strPhraseFilePath & strFileName_Music
                    If bMusicArray_Is_Loaded = False Then
                        Call GetPhraseCount(strCurrentFilePath, intCurrentMusicNumber, intMusicCount)
                        bMusicArray_Is_Loaded = LoadPhraseArray(strCurrentFilePath, aMusicArray, intMusicCount)
                    End If
                    If intCurrentMusicNumber = intMusicCount Or intCurrentMusicNumber = -1 Then
                        Call ShuffleArray(aMusicArray)
                        intCurrentMusicNumber = 0
                    End If
                    strGamePhrase = Trim(aMusicArray(intCurrentMusicNumber))
                    intCurrentMusicNumber = intCurrentMusicNumber + 1
                Case 5
                    grpPhrase.Text = My.Resources.strTopicPeopleAndNames
                    strCurrentFilePath = strPhraseFilePath & strFileName_PeopleAndNames
                    If bPeopleAndNamesArray_Is_Loaded = False Then
                        Call GetPhraseCount(strCurrentFilePath, intCurrentPeopleAndNamesNumber, intPeopleAndNamesCount)
                        bPeopleAndNamesArray_Is_Loaded = LoadPhraseArray(strCurrentFilePath, aPeopleAndNamesArray, intPeopleAndNamesCount)
                    End If
                    If intCurrentPeopleAndNamesNumber = intPeopleAndNamesCount Or intCurrentPeopleAndNamesNumber = -1 Then
                        Call ShuffleArray(aPeopleAndNamesArray)
                        intCurrentPeopleAndNamesNumber = 0
                    End If
                    strGamePhrase = Trim(aPeopleAndNamesArray(intCurrentPeopleAndNamesNumber))
                    intCurrentPeopleAndNamesNumber = intCurrentPeopleAndNamesNumber + 1
                Case 6
                    grpPhrase.Text = My.Resources.strTopicPlacesAndGeography
                    strCurrentFilePath = strPhraseFilePath & strFileName_Places
                    If bPlacesArray_Is_Loaded = False Then
                        Call GetPhraseCount(strCurrentFilePath, intCurrentPlacesNumber, intPlacesCount)
                        bPlacesArray_Is_Loaded = LoadPhraseArray(strCurrentFilePath, aPlacesArray, intPlacesCount)
                    End If
                    If intCurrentPlacesNumber = intPlacesCount Or intCurrentPlacesNumber = -1 Then
                        Call ShuffleArray(aPlacesArray)
                        intCurrentPlacesNumber = 0
                    End If
                    strGamePhrase = Trim(aPlacesArray(intCurrentPlacesNumber))
                    intCurrentPlacesNumber = intCurrentPlacesNumber + 1
                Case 2
                    grpPhrase.Text = My.Resources.strTopicSports
                    strCurrentFilePath = strPhraseFilePath & strFileName_Sports
                    If bSportsArray_Is_Loaded = False Then
                        Call GetPhraseCount(strCurrentFilePath, intCurrentSportsNumber, intSportsCount)
                        bSportsArray_Is_Loaded = LoadPhraseArray(strCurrentFilePath, aSportsArray, intSportsCount)
                    End If
                    If intCurrentSportsNumber = intSportsCount Or intCurrentSportsNumber = -1 Then
                        Call ShuffleArray(aSportsArray)
                        intCurrentSportsNumber = 0
                    End If
                    strGamePhrase = Trim(aSportsArray(intCurrentSportsNumber))
                    intCurrentSportsNumber = intCurrentSportsNumber + 1
            End Select
        Catch ex As Exception
            oLogWriter.WriteLine("Error in LoadPhrase: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Walks every slot and swaps it with a slot chosen by GetRandomNumber between 0 and UBound. It
    ''' returns False after logging any exception, which can leave the array partly shuffled.
    ''' </summary>
    Private Function ShuffleArray(ByRef ArrayName() As String) As Boolean
        ShuffleArray = True
        Try
            'Randomize the array elements
            Dim i As Integer
            Dim j As Integer
            Dim Temp As String
            ' Loop through the array items
            For i = 0 To UBound(ArrayName)
                ' Pick a random number between 0 and the last row
                j = GetRandomNumber(0, UBound(ArrayName), 0)
                ' Store random item
                Temp = ArrayName(i)
                ' Assign new value to current array item
                ArrayName(i) = ArrayName(j)
                ' Return originally random assigned value
                ArrayName(j) = Temp
            Next
        Catch ex As Exception
            ShuffleArray = False
            oLogWriter.WriteLine("Error in ShuffleArray: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Function

	''' <summary>
	''' Reads a phrase file with the VB file-number functions. If the first line starts with
	''' strCurrentPhrase, the number after "=" becomes the saved cursor, and every later line is
	''' counted as a phrase. For example, a header ending in "=12" followed by 40 lines gives cursor
	''' 12 and count 40. With no header, 40 lines give cursor -1 and count 40.
	''' </summary>
	Private Sub GetPhraseCount(ByVal strGameFile As String, ByRef intCurrentNumber As Integer, ByRef lCurrentCount As Integer)
		Dim strLineData As String
		Try
			Dim intFileNumber As Long
			intFileNumber = FreeFile()
			' The count is reset before the file is opened, so a failed open reports 0 phrases.
			lCurrentCount = 0
			FileOpen(intFileNumber, strGameFile, OpenMode.Input)
			strLineData = LineInput(intFileNumber)
			If Strings.Left(strLineData, Len(strCurrentPhrase)) = strCurrentPhrase Then
				' Val reads digits until the first non-numeric character and gives 0 if there are
				' none.
				intCurrentNumber = Val(Mid(strLineData, InStr(strLineData, "=", CompareMethod.Binary) + 1))
			Else
				intCurrentNumber = -1
				' Closing and reopening the file rewinds it, so the first line, which is not a
				' header, is counted as a phrase.
				FileClose(intFileNumber)
				FileOpen(intFileNumber, strGameFile, OpenMode.Input)
			End If
			
			While (Not EOF(intFileNumber))
				strLineData = LineInput(intFileNumber)
				lCurrentCount = lCurrentCount + 1
			End While
			FileClose(intFileNumber)
		Catch ex As Exception
			oLogWriter.WriteLine("Error in GetPhraseCount: " & ex.Message)
			oLogWriter.Flush()
		End Try
	End Sub

	''' <summary>
	''' Sizes the array with ReDim to the count from GetPhraseCount and fills it line by line. The
	''' header line is never stored: slot 0 gets the first phrase, whether or not a header precedes it.
	''' It returns False after logging any read or open failure.
	''' </summary>
	Private Function LoadPhraseArray(ByRef strGameFile As String, ByRef aArray() As String, ByRef lCurrentCount As Integer) As Boolean
		LoadPhraseArray = True
		Try
			Dim intFileNumber As Long
			intFileNumber = FreeFile()
			Dim lCounter As Integer = 0
			FileOpen(intFileNumber, strGameFile, OpenMode.Input)
			ReDim aArray(lCurrentCount - 1)
			Dim strInputLine As String
			strInputLine = LineInput(intFileNumber)
			If Strings.Left(strInputLine, Len(strCurrentPhrase)) = strCurrentPhrase Then strInputLine = LineInput(intFileNumber)
			aArray(lCounter) = strInputLine
			For lCounter = 1 To lCurrentCount - 1
				aArray(lCounter) = LineInput(intFileNumber)
				
			Next 
			FileClose(intFileNumber)
		Catch ex As Exception
			LoadPhraseArray = False
			oLogWriter.WriteLine("Error in LoadPhraseArray: " & ex.Message)
			oLogWriter.Flush()
		End Try
	End Function

#End Region
End Class
