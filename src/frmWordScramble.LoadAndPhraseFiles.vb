Imports CybeRix.ConstantsAndObjects
Imports CybeRix.Functions_Library

Partial Public Class frmWordScramble
    Inherits System.Windows.Forms.Form

#Region "Events"

    ''' <summary>
    ''' Writes back only the categories whose _Is_Loaded flag is set, and Load clears all eight
    ''' flags, so a list never loaded this session is never rewritten. SavePhraseDataFile catches
    ''' and logs its own errors, so one failed file does not stop the later ones; this Try only sees
    ''' errors raised outside those calls.
    ''' </summary>
    Private Sub frmWordScramble_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Try

            'Make sure to save any customized phrases
            If bBeforeAndAfterArray_Is_Loaded Then SavePhraseDataFile(aBeforeAndAfterArray, strFileName_BeforeAndAfter, intCurrentBeforeAndAfterNumber)
            If bFamousPhrasesArray_Is_Loaded Then SavePhraseDataFile(aFamousPhrasesArray, strFileName_FamousePhrases, intCurrentFamousPhrasesNumber)
            If bMoviesAndTVArray_Is_Loaded Then SavePhraseDataFile(aMoviesAndTVArray, strFileName_MoviesAndTV, intCurrentMoviesAndTVNumber)
            If bMusicArray_Is_Loaded Then SavePhraseDataFile(aMusicArray, strFileName_Music, intCurrentMusicNumber)
            If bPeopleAndNamesArray_Is_Loaded Then SavePhraseDataFile(aPeopleAndNamesArray, strFileName_PeopleAndNames, intCurrentPeopleAndNamesNumber)
            If bPlacesArray_Is_Loaded Then SavePhraseDataFile(aPlacesArray, strFileName_Places, intCurrentPlacesNumber)
            If bSportsArray_Is_Loaded Then SavePhraseDataFile(aSportsArray, strFileName_Sports, intCurrentSportsNumber)
            If bMiscArray_Is_Loaded Then SavePhraseDataFile(aMiscArray, strFileName_Miscellaneous, intCurrentMiscNumber)

        Catch excep As Exception
            oLogWriter.WriteLine("Error in frmWordScramble_FormClosed: " & excep.Message)
            oLogWriter.Flush()
        End Try

    End Sub

#End Region

#Region "Utility Routines"

    ''' <summary>
    ''' Builds the whole file text in memory and writes it with one Print, opening in Output
    ''' mode so any earlier file of that name is replaced. The first line is CURRENT_PHRASE_NUMBER=
    ''' plus intCurrentNumber, for example 17 gives CURRENT_PHRASE_NUMBER=17, followed by one phrase
    ''' per line. The array is only read here, even though it is passed ByRef.
    ''' </summary>
    Private Sub SavePhraseDataFile(ByRef aPhraseArray() As String, strFileName As String, intCurrentNumber As Integer)

        Try

            Dim iFileNum As Long
            Dim i As Integer

            ' FreeFile hands back an unused VB file number; it is held as Long and narrowed with
            ' CInt for each file call.
            iFileNum = FreeFile()

            Dim strOutput As String = "CURRENT_PHRASE_NUMBER=" & intCurrentNumber & vbCrLf

            'Write the phrases array to a file.  The first line of the file must be the last used phrase number.
            For i = 0 To UBound(aPhraseArray)

                ' Blank and whitespace-only entries are dropped and kept phrases are lowercased,
                ' so {"Hot Dog", "  ", "Cat"} writes hot dog and cat. An empty array has UBound
                ' -1, so only the header line is written.
                If Trim(aPhraseArray(i)) <> "" Then strOutput &= LCase(aPhraseArray(i)) & vbCrLf

            Next

            'Save the file
            FileOpen(CInt(iFileNum), strPhraseFilePath & strFileName, OpenMode.Output)
            ' The file opened above is found through strPhraseFilePath, which Load sets to the app
            ' path plus Phrases\, so saving depends on Load having run first.
            Print(CInt(iFileNum), strOutput)
            FileClose(CInt(iFileNum))

        Catch excep As Exception
            ' Any failure, such as a missing Phrases folder or a Nothing array making UBound
            ' throw, is logged with its message only, and the method returns without further
            ' action.
            oLogWriter.WriteLine("Error in SavePhraseDataFile " & excep.Message)
            oLogWriter.Flush()
        End Try

    End Sub

#End Region

#Region "Form Load"

    ''' <summary>
    ''' Order matters here: options must be read before TimerBar.Maximum and SetPhraseType use them,
    ''' the loaded flags must be cleared before a close can test them, and the splash arrays must be
    ''' sized before ShowSplashScreen indexes them. Every GetSetting result passes through CInt,
    ''' CLng or CBool, so a stored value that cannot convert throws, is logged below, and skips the
    ''' rest of this method.
    ''' </summary>
    Private Sub frmWordScramble_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            Me.Text = "Word Scramble"

            Me.Icon = My.Resources.Phydeaux

            'Show the wait cursor
            Cursor = Cursors.WaitCursor

            'First log this
            oLogWriter.WriteLine("Opening " & Me.Text & " dialog")
            oLogWriter.Flush()

            ' Set the menu name
            cmdPlay.Text = My.Resources.strPlayCMD
            cmdPause.Text = My.Resources.strPauseCMD
            cmdSolveIt.Text = My.Resources.strSolveItCMD
            cmdExit.Text = My.Resources.strExitCMD

            'Load the high score table
            LoadHighScores("Word Scramble", "ZalbeVan, 4/3/2016, 100")

            'Set the high score test
            lblHighScore.Text = My.Resources.strHighScore & ": " & Format(HighScores.Score(0), "#,###,###")

            'Get the number of times this game has been played
            intPlayCount = CInt(GetSetting("ZalbeVan's Game Suite", "Stats", "Word Scramble Playcount", CStr(1)))

            'Do we play sounds?
            mnuPlaySounds.Checked = CBool(GetSetting("ZalbeVan's Game Suite", "General", "Play Sounds", CStr(True)))

            'Load the global variable
            g_bPlaySounds = mnuPlaySounds.Checked

            'Get current settings
            intTimeLimit = CInt(GetSetting("ZalbeVan's Game Suite", "Word Scramble Options", "Time Limit", CStr(intDefaultTimeLimit)))
            intTimeBonus = CInt(GetSetting("ZalbeVan's Game Suite", "Word Scramble Options", "Time Bonus", CStr(intDefaultTimeBonus)))
            intGuessValue = CInt(GetSetting("ZalbeVan's Game Suite", "Word Scramble Options", "Guess Value", CStr(intDefaultGuessValue)))
            lPhraseCompletionBonus = CLng(GetSetting("ZalbeVan's Game Suite", "Word Scramble Options", "Phrase Completion Bonus", CStr(lDefaultPhraseCompletionBonus)))
            lScoreRequiredForBonus = CLng(GetSetting("ZalbeVan's Game Suite", "Word Scramble Options", "Score Needed For Bonus", CStr(lDefaultScoreRequiredForBonus)))
            ' Phrase type defaults to 9, which SetPhraseType shows as the Random menu entry.
            intPhraseType = CInt(GetSetting("ZalbeVan's Game Suite", "Word Scramble Options", "Phrase Type", CStr(9)))

            'Set Timer Bar maximum
            TimerBar.Maximum = intTimeLimit

            'Set window size
            Me.Width = CInt(GetSetting("ZalbeVan's Game Suite", "Window Size", "Word Scramble Width", CStr(808)))
            ' Width and height default to 808 by 604 when no size has been saved.
            Me.Height = CInt(GetSetting("ZalbeVan's Game Suite", "Window Size", "Word Scramble Height", CStr(604)))

            'Set global flags
            g_bPlayingAGame = False
            bOpenedSavedGame = False
            bReplay = False

            'Seed the random numbers
            dRnd1Seed = -[Rnd]()
            ' Rnd returns a value in [0, 1), so each stored seed lies in (-1, 0].
            dRnd2Seed = -[Rnd]()
            dRnd3Seed = -[Rnd]()

            'Load the label array
            LoadLabelArray()

            'Load the button array
            LoadButtonArray()

            'Load the picture array
            LoadPictureBoxArray()

            'Set the menu names
            mnuBeforeAndAfter.Text = My.Resources.strMnuBeforeAndAfter
            mnuFamousPhrases.Text = My.Resources.strMnuFamousPhrases
            mnuMisc.Text = My.Resources.strMnuMiscellaneous
            mnuMusic.Text = My.Resources.strMnuMusic
            mnuPeopleAndNames.Text = My.Resources.strMnuPeopleAndNames
            mnuPlaces.Text = My.Resources.strMnuPlaces
            mnuRandom.Text = My.Resources.strMnuRandom
            mnuSports.Text = My.Resources.strMnuSports
            mnuTVAndMovies.Text = My.Resources.strMnuTVAndMovies

            'Get the file path
            strPhraseFilePath = g_strAppPath & "Phrases\"

            'Initialize these to false
            bBeforeAndAfterArray_Is_Loaded = False
            ' All eight flags start False here; FormClosed saves a list only if its flag has since
            ' been set True.
            bFamousPhrasesArray_Is_Loaded = False
            bMiscArray_Is_Loaded = False
            bMusicArray_Is_Loaded = False
            bPeopleAndNamesArray_Is_Loaded = False
            bPlacesArray_Is_Loaded = False
            bSportsArray_Is_Loaded = False
            bMoviesAndTVArray_Is_Loaded = False

            'Set the phrase type menu
            SetPhraseType()

            ' The tip counter defaults to 1; ShowSplashScreen uses it to pick the tip text and
            ' advances it.
            intTipNumber = CInt(GetSetting("ZalbeVan's Game Suite", "Word Scramble Tips", "Tip Number", CStr(1)))

            picDecorative1.Image = My.Resources.PhydeauxWithOutCards

            statusMakeBonus.Text = My.Resources.strWelcomeTo & " Word Scramble"
            statusCardTotald.Text = My.Resources.strVisitTheWebSiteFenreRix
            statusTimerInfo.Text = ""

            lblZalbeVanPresents.Text = My.Resources.strZalbeVanGamesPresents
            lblPartOf.Text = My.Resources.strPartOf & " ZalbeVan's Game Suite " & My.Resources.strVersion & " 9.1"
            lblTimeRemaining.Text = My.Resources.strTime & ": 0"

            ' Registered users get the plain title and no registration menu. Otherwise the play
            ' count across all games decides between a trial title and an expired title that also
            ' disables both Play controls.
            If g_bRegisteredUser Then
                lblGameName.Text = "Word Scramble"

                'Make sure the register menu item is not visible
                mnuRegistration.Visible = False

            Else
                'Check to see if the allotted number of trial plays have been exceeded
                If GetPlayCountOfAllGames() > intDefaultTimeLimit Then
                    lblGameName.Text = "Word Scramble - " & My.Resources.strExpired & " " & My.Resources.strTrialEdition
                    lblPartOf.Text = My.Resources.strPleaseSeeRegistrationUnderHelpMenu

                    cmdPlay.Enabled = False
                    mnuPlay.Enabled = False
                Else
                    lblGameName.Text = "Word Scramble - " & My.Resources.strTrialEdition
                End If
            End If

            lblGameTip.Text = My.Resources.strTip

            'Set the splash screen object
            With objSplashScreenObject
                ' LogoNumber 12 with these ReDims gives arrays indexed 0 to 12: one slot for each
                ' of picBox1 to picBox12, plus index 0, which ShowSplashScreen randomizes but
                ' never positions.
                .LogoNumber = 12
                ReDim .LogoLeft(.LogoNumber)
                ReDim .LogoMoveLeft(.LogoNumber)
                ReDim .LogoMoveUp(.LogoNumber)
                ReDim .LogoTop(.LogoNumber)
                ReDim .LogoXDiff(.LogoNumber)
                ReDim .LogoYDiff(.LogoNumber)
            End With


            ' Starts the logo timer and shows the splash controls, so this call must follow the
            ' ReDim block above.
            ShowSplashScreen(True)

            'Now show the customized warning
            If Not CheckForDefaultSettings() AndAlso CBool(GetSetting("ZalbeVan's Game Suite", "Word Scramble Warnings", "Custom Scoring On", CStr(True))) Then
                ' The warning appears only when some scoring option differs from its default and
                ' the stored flag, True unless changed, still asks for it.
                Dim ofrmCustomizedOptions As New frmCustomizedOptions

                ofrmCustomizedOptions.lbInfo.Text = My.Resources.strWarningCustomOptions

                ofrmCustomizedOptions.ShowDialog()

                ' Ticking the checkbox stores False, so later loads skip the warning even while
                ' custom scoring stays on.
                If ofrmCustomizedOptions.chkDoNotShow.Checked Then SaveSetting("ZalbeVan's Game Suite", "Word Scramble Warnings", "Custom Scoring On", CStr(False))
                ofrmCustomizedOptions.Dispose()

            End If

            'Set the cursor back to the default cursor
            Cursor = Cursors.Default

        Catch excep As Exception
            oLogWriter.WriteLine("Error in frmWordScramble_Load: " & excep.Message)
            oLogWriter.Flush()
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Clears every topic check first, then maps intPhraseType to a menu entry: 1 Music, 2 Sports,
    ''' 3 Famous Phrases, 4 TV and Movies, 5 People and Names, 6 Places, 7 Misc, 8 Before and After,
    ''' 9 Random. Any other value leaves every topic unchecked.
    ''' </summary>
    Private Sub SetPhraseType()

        ClearPhraseTypeChecks()

        Select Case intPhraseType

            Case 8
                mnuBeforeAndAfter.Checked = True
            Case 3
                mnuFamousPhrases.Checked = True
            Case 7
                mnuMisc.Checked = True
            Case 4
                mnuTVAndMovies.Checked = True
            Case 1
                mnuMusic.Checked = True
            Case 5
                mnuPeopleAndNames.Checked = True
            Case 6
                mnuPlaces.Checked = True
            Case 9
                mnuRandom.Checked = True
            Case 2
                mnuSports.Checked = True
            Case Else
                'Take no action

        End Select

    End Sub

    ''' <summary>
    ''' Unchecks all nine topic entries; SetPhraseType relies on this so an earlier choice is not
    ''' left checked beside the new one.
    ''' </summary>
    Private Sub ClearPhraseTypeChecks()

        mnuBeforeAndAfter.Checked = False
        mnuFamousPhrases.Checked = False
        mnuMisc.Checked = False
        mnuTVAndMovies.Checked = False
        mnuMusic.Checked = False
        mnuPeopleAndNames.Checked = False
        mnuPlaces.Checked = False
        mnuRandom.Checked = False
        mnuSports.Checked = False

    End Sub

    ''' <summary>
    ''' With Show True it starts tmrLogoTimer, gives each logo a random direction and step, records
    ''' the logo positions, shows the splash labels and advances the tip. With Show False it stops
    ''' the timer and hides them, still refreshing the positions and tip text but leaving the tip
    ''' number alone.
    ''' </summary>
    Private Sub ShowSplashScreen(Show As Boolean)

        Try

            tmrLogoTimer.Enabled = Show

            If Show Then
                With objSplashScreenObject
                    For iSplashIndex = 0 To .LogoNumber
                        ' Int(2 * Rnd()) is 0 or 1, so each direction flag is True about half the
                        ' time. Int(5 * Rnd()) + 1 gives a step of 1 to 5; for example, Rnd 0.73
                        ' gives Int(3.65) + 1 = 4.
                        .LogoMoveLeft(iSplashIndex) = Int(2 * [Rnd]()) = 0
                        .LogoMoveUp(iSplashIndex) = Int(2 * [Rnd]()) = 0
                        .LogoXDiff(iSplashIndex) = CInt(Int(5 * [Rnd]()) + 1)
                        .LogoYDiff(iSplashIndex) = CInt(Int(5 * [Rnd]()) + 1)
                    Next iSplashIndex
                End With
            End If

            'The left and top information has to be set after the next wave for some strange reason
            objSplashScreenObject.LogoLeft(1) = picBox1.Left
            objSplashScreenObject.LogoTop(1) = picBox1.Top
            objSplashScreenObject.LogoLeft(2) = picBox2.Left
            objSplashScreenObject.LogoTop(2) = picBox2.Top
            objSplashScreenObject.LogoLeft(3) = picBox3.Left
            objSplashScreenObject.LogoTop(3) = picBox3.Top
            objSplashScreenObject.LogoLeft(4) = picBox4.Left
            objSplashScreenObject.LogoTop(4) = picBox4.Top
            objSplashScreenObject.LogoLeft(5) = picBox5.Left
            objSplashScreenObject.LogoTop(5) = picBox5.Top
            objSplashScreenObject.LogoLeft(6) = picBox6.Left
            objSplashScreenObject.LogoTop(6) = picBox6.Top
            objSplashScreenObject.LogoLeft(7) = picBox7.Left
            objSplashScreenObject.LogoTop(7) = picBox7.Top
            objSplashScreenObject.LogoLeft(8) = picBox8.Left
            objSplashScreenObject.LogoTop(8) = picBox8.Top
            objSplashScreenObject.LogoLeft(9) = picBox9.Left
            objSplashScreenObject.LogoTop(9) = picBox9.Top
            objSplashScreenObject.LogoLeft(10) = picBox10.Left
            objSplashScreenObject.LogoTop(10) = picBox10.Top
            objSplashScreenObject.LogoLeft(11) = picBox11.Left
            objSplashScreenObject.LogoTop(11) = picBox11.Top
            objSplashScreenObject.LogoLeft(12) = picBox12.Left
            objSplashScreenObject.LogoTop(12) = picBox12.Top

            ' Every splash piece uses the same flag, so they always appear and disappear together.
            picBox1.Visible = Show
            picBox2.Visible = Show
            picBox3.Visible = Show
            picBox4.Visible = Show
            picBox5.Visible = Show
            picBox6.Visible = Show
            picBox7.Visible = Show
            picBox8.Visible = Show
            picBox9.Visible = Show
            picBox10.Visible = Show
            picBox11.Visible = Show
            picBox12.Visible = Show
            lblZalbeVanPresents.Visible = Show
            lblGameName.Visible = Show
            lblPartOf.Visible = Show
            lblGameTip.Visible = Show
            lblTip.Visible = Show

            ' Tips 0 to 18 have fixed text; any other number shows the scoring tip and resets the
            ' counter to 0.
            Select Case intTipNumber

                Case 0
                    lblTip.Text = "All punctuation is automatically displayed in Word Scramble"
                Case 1
                    lblTip.Text = "Visit the High Score Web Site to gauge your skill against others"
                Case 2
                    lblTip.Text = "You can modify the phrases in Word Scramble - look under the Help menu"
                Case 3
                    lblTip.Text = "There are 6 phrase topics to choose from under the 'Options' menu"
                Case 4
                    lblTip.Text = "You can narrow the game to any 1 topic, or pick from 1 of 6 topics at random"
                Case 5
                    lblTip.Text = "Open saved games by choosing the 'Open' command from the 'Game' menu"
                Case 6
                    lblTip.Text = "Only scores achieved with default settings may be published to the web"
                Case 7
                    lblTip.Text = "You can submit your score to be published on the web site"
                Case 8
                    lblTip.Text = "Updates to the Game Suite are free to registered users"
                Case 9
                    lblTip.Text = "Select 'Rules' from the 'Help' menu for details on scoring"
                Case 10
                    lblTip.Text = "Wealth is not his that has it, but his who enjoys it"
                Case 11
                    lblTip.Text = "You cannot choose a vowel until you have succesfully selected a consonant"
                Case 12
                    lblTip.Text = "You can turn sounds on or off from the 'Options' menu"
                Case 13
                    lblTip.Text = "You can replay the last game by choosing the 'Replay' button"
                Case 14
                    lblTip.Text = "You can sort the High Score table by any one of the column headers"
                Case 15
                    lblTip.Text = "A day without sunshine is night"
                Case 16
                    lblTip.Text = "The value of a letter is selected randomly"
                Case 17
                    lblTip.Text = "Choose 'Save' from the 'Game' menu to save the current game"
                Case 18
                    lblTip.Text = "Compete with your friends by using the Replay option"
                Case Else
                    lblTip.Text = "You can modify the way the game is scored from the 'Options' menu"
                    ' With Show True the reset 0 is then raised to 1, so after tip 18 the order
                    ' runs 19 (the scoring tip) and then 1. Tip 0 appears only when the counter
                    ' already holds 0 on entry.
                    intTipNumber = 0

            End Select

            If Show = True Then intTipNumber += 1

        Catch excep As Exception
            oLogWriter.WriteLine("Error in ShowSplashScreen: " & excep.Message)
            oLogWriter.Flush()
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when all five scoring options match; the first mismatch returns False.
    ''' Time limit, time bonus and guess value are compared with their default constants, and the
    ''' two long values with fixed literals. If an error is raised after the result is set to True,
    ''' it is logged and the function still returns True.
    ''' </summary>
    Private Function CheckForDefaultSettings() As Boolean

        Try

            CheckForDefaultSettings = True

            If intTimeLimit <> intDefaultTimeLimit Then Return False

            If intTimeBonus <> intDefaultTimeBonus Then Return False

            If intGuessValue <> intDefaultGuessValue Then Return False

            If lPhraseCompletionBonus <> 30000 Then Return False

            If lScoreRequiredForBonus <> 250000 Then Return False

        Catch excep As Exception
            oLogWriter.WriteLine("Error in CheckForDefaultSettings: " & excep.Message)
            oLogWriter.Flush()
        End Try

    End Function

#End Region

End Class
