Imports System.IO
Imports System.Globalization
Imports CybeRix.ConstantsAndObjects
Imports CybeRix.Functions_Library

Partial Public Class frmBoxE
    Inherits Form

    ''' <summary>
    ''' Reads a saved game file holding thirty comma-separated values into dRnd1Seed through
    ''' dRnd30Seed and sets bOpenedSavedGame. It only loads these values and sets the flag; it does
    ''' not rebuild the board or start play itself.
    ''' </summary>
    Private Sub mnuOpenFile_Click(sender As Object, e As EventArgs) Handles mnuOpenFile.Click

        Dim strData As String
        Dim strDataLine As String = ""

        Try
            ' g_strAppPath is joined directly to the folder name, so it must already end with a
            ' path separator.
            strData = g_strAppPath & "Saved Games"

            ' Dir with the Directory attribute returns an empty string when the folder is missing,
            ' so the folder is created before the dialog is pointed at it.
            If Dir(strData, FileAttribute.Directory) = "" Then Directory.CreateDirectory(strData)

            ' Clearing FileName first means a cancelled dialog leaves it empty, and the FileName
            ' test below then skips the read.
            dlgOpenFile.FileName = ""
            ' The filter is a description and pattern pair separated by a bar, so only .box files
            ' are listed.
            dlgOpenFile.Filter = "Box E Games (*.box)" & "|*.box"
            dlgOpenFile.FilterIndex = 1
            dlgOpenFile.Title = My.Resources.strOpenSavedGame
            dlgOpenFile.InitialDirectory = strData
            dlgOpenFile.Multiselect = False

            If dlgOpenFile.ShowDialog <> DialogResult.None And dlgOpenFile.FileName <> "" Then

                ' The whole file is read as one string and then split in place below.
                Dim objReader As New IO.StreamReader(dlgOpenFile.FileName)
                strDataLine = objReader.ReadToEnd()
                objReader.Close()
                dlgOpenFile.Dispose()

                ' Each pair of lines takes the text before the first comma into the next seed,
                ' converting it to that seed's type, then drops everything up to and including
                ' that comma. For example, "0.5,0.25,..." gives dRnd1Seed "0.5" and leaves
                ' "0.25,...". If no comma is left, InStr returns 0, Left is asked for length -1
                ' and throws. The Catch below then logs the error, and any seeds already assigned
                ' keep their new values.
                dRnd1Seed = Double.Parse(Strings.Left(strDataLine, InStr(strDataLine, ",") - 1), CultureInfo.InvariantCulture)
                strDataLine = Mid(strDataLine, InStr(strDataLine, ",") + 1)
                dRnd2Seed = Double.Parse(Strings.Left(strDataLine, InStr(strDataLine, ",") - 1), CultureInfo.InvariantCulture)
                strDataLine = Mid(strDataLine, InStr(strDataLine, ",") + 1)
                dRnd3Seed = Double.Parse(Strings.Left(strDataLine, InStr(strDataLine, ",") - 1), CultureInfo.InvariantCulture)
                strDataLine = Mid(strDataLine, InStr(strDataLine, ",") + 1)
                dRnd4Seed = Double.Parse(Strings.Left(strDataLine, InStr(strDataLine, ",") - 1), CultureInfo.InvariantCulture)
                strDataLine = Mid(strDataLine, InStr(strDataLine, ",") + 1)
                dRnd5Seed = Double.Parse(Strings.Left(strDataLine, InStr(strDataLine, ",") - 1), CultureInfo.InvariantCulture)
                strDataLine = Mid(strDataLine, InStr(strDataLine, ",") + 1)
                dRnd6Seed = Double.Parse(Strings.Left(strDataLine, InStr(strDataLine, ",") - 1), CultureInfo.InvariantCulture)
                strDataLine = Mid(strDataLine, InStr(strDataLine, ",") + 1)
                dRnd7Seed = Double.Parse(Strings.Left(strDataLine, InStr(strDataLine, ",") - 1), CultureInfo.InvariantCulture)
                strDataLine = Mid(strDataLine, InStr(strDataLine, ",") + 1)
                dRnd8Seed = Double.Parse(Strings.Left(strDataLine, InStr(strDataLine, ",") - 1), CultureInfo.InvariantCulture)
                strDataLine = Mid(strDataLine, InStr(strDataLine, ",") + 1)
                dRnd9Seed = Double.Parse(Strings.Left(strDataLine, InStr(strDataLine, ",") - 1), CultureInfo.InvariantCulture)
                strDataLine = Mid(strDataLine, InStr(strDataLine, ",") + 1)
                dRnd10Seed = Double.Parse(Strings.Left(strDataLine, InStr(strDataLine, ",") - 1), CultureInfo.InvariantCulture)
                strDataLine = Mid(strDataLine, InStr(strDataLine, ",") + 1)
                dRnd11Seed = Double.Parse(Strings.Left(strDataLine, InStr(strDataLine, ",") - 1), CultureInfo.InvariantCulture)
                strDataLine = Mid(strDataLine, InStr(strDataLine, ",") + 1)
                dRnd12Seed = Double.Parse(Strings.Left(strDataLine, InStr(strDataLine, ",") - 1), CultureInfo.InvariantCulture)
                strDataLine = Mid(strDataLine, InStr(strDataLine, ",") + 1)
                dRnd13Seed = Double.Parse(Strings.Left(strDataLine, InStr(strDataLine, ",") - 1), CultureInfo.InvariantCulture)
                strDataLine = Mid(strDataLine, InStr(strDataLine, ",") + 1)
                dRnd14Seed = Double.Parse(Strings.Left(strDataLine, InStr(strDataLine, ",") - 1), CultureInfo.InvariantCulture)
                strDataLine = Mid(strDataLine, InStr(strDataLine, ",") + 1)
                dRnd15Seed = Double.Parse(Strings.Left(strDataLine, InStr(strDataLine, ",") - 1), CultureInfo.InvariantCulture)
                strDataLine = Mid(strDataLine, InStr(strDataLine, ",") + 1)
                dRnd16Seed = Double.Parse(Strings.Left(strDataLine, InStr(strDataLine, ",") - 1), CultureInfo.InvariantCulture)
                strDataLine = Mid(strDataLine, InStr(strDataLine, ",") + 1)
                dRnd17Seed = Double.Parse(Strings.Left(strDataLine, InStr(strDataLine, ",") - 1), CultureInfo.InvariantCulture)
                strDataLine = Mid(strDataLine, InStr(strDataLine, ",") + 1)
                dRnd18Seed = Double.Parse(Strings.Left(strDataLine, InStr(strDataLine, ",") - 1), CultureInfo.InvariantCulture)
                strDataLine = Mid(strDataLine, InStr(strDataLine, ",") + 1)
                dRnd19Seed = Double.Parse(Strings.Left(strDataLine, InStr(strDataLine, ",") - 1), CultureInfo.InvariantCulture)
                strDataLine = Mid(strDataLine, InStr(strDataLine, ",") + 1)
                dRnd20Seed = Double.Parse(Strings.Left(strDataLine, InStr(strDataLine, ",") - 1), CultureInfo.InvariantCulture)
                strDataLine = Mid(strDataLine, InStr(strDataLine, ",") + 1)
                dRnd21Seed = Double.Parse(Strings.Left(strDataLine, InStr(strDataLine, ",") - 1), CultureInfo.InvariantCulture)
                strDataLine = Mid(strDataLine, InStr(strDataLine, ",") + 1)
                dRnd22Seed = Double.Parse(Strings.Left(strDataLine, InStr(strDataLine, ",") - 1), CultureInfo.InvariantCulture)
                strDataLine = Mid(strDataLine, InStr(strDataLine, ",") + 1)
                dRnd23Seed = Double.Parse(Strings.Left(strDataLine, InStr(strDataLine, ",") - 1), CultureInfo.InvariantCulture)
                strDataLine = Mid(strDataLine, InStr(strDataLine, ",") + 1)
                dRnd24Seed = Double.Parse(Strings.Left(strDataLine, InStr(strDataLine, ",") - 1), CultureInfo.InvariantCulture)
                strDataLine = Mid(strDataLine, InStr(strDataLine, ",") + 1)
                dRnd25Seed = Double.Parse(Strings.Left(strDataLine, InStr(strDataLine, ",") - 1), CultureInfo.InvariantCulture)
                strDataLine = Mid(strDataLine, InStr(strDataLine, ",") + 1)
                dRnd26Seed = Double.Parse(Strings.Left(strDataLine, InStr(strDataLine, ",") - 1), CultureInfo.InvariantCulture)
                strDataLine = Mid(strDataLine, InStr(strDataLine, ",") + 1)
                dRnd27Seed = Double.Parse(Strings.Left(strDataLine, InStr(strDataLine, ",") - 1), CultureInfo.InvariantCulture)
                strDataLine = Mid(strDataLine, InStr(strDataLine, ",") + 1)
                dRnd28Seed = Double.Parse(Strings.Left(strDataLine, InStr(strDataLine, ",") - 1), CultureInfo.InvariantCulture)
                strDataLine = Mid(strDataLine, InStr(strDataLine, ",") + 1)
                dRnd29Seed = Double.Parse(Strings.Left(strDataLine, InStr(strDataLine, ",") - 1), CultureInfo.InvariantCulture)
                strDataLine = Mid(strDataLine, InStr(strDataLine, ",") + 1)
                ' The thirtieth value takes all remaining text without searching for a comma, so
                ' anything after the twenty-ninth comma, including further commas, ends up here.
                dRnd30Seed = Double.Parse(strDataLine, CultureInfo.InvariantCulture)
                ' The flag is set only after all thirty values are assigned, so a parse failure
                ' part way through never sets it.
                bOpenedSavedGame = True

            End If 'dlgOpenFile.ShowDialog <> DialogResult.None And dlgOpenFile.FileName <> ""

        Catch ex As Exception

            ' Errors are only logged, not shown to the player. Flushing after each line writes the
            ' entry out immediately.
            oLogWriter.WriteLine("Error in mnuOpenFile_Click: " & ex.Message)
            oLogWriter.Flush()

        End Try

    End Sub

    ''' <summary>
    ''' Shows the high score dialog modally, pausing a running game around it. cmdPause_Click is
    ''' called once to pause and again to resume, so it is used as a toggle.
    ''' </summary>
    Private Sub mnuViewHighScores_Click(sender As Object, e As EventArgs) Handles mnuViewHighScores.Click

        ' The pause state is captured before cmdPause_Click can change bGamePaused, so the code
        ' after the dialog knows whether the player had already paused.
        Dim x As Boolean = bGamePaused
        Dim dlgHighScores As New frmHighScores

        Try

            ' Pausing happens only for a running game that is not already paused; calling
            ' cmdPause_Click on a paused game would resume it instead.
            If g_bPlayingAGame = True And bGamePaused = False Then

                cmdPause_Click(sender, e)

            End If 'g_bPlayingAGame = True And bGamePaused = False

            ' The dialog receives a three-field comma-separated default entry and the game name
            ' before it is shown.
            dlgHighScores.DefaultScoreValue = "ZalbeVan, 4/3/2016, 100"
            dlgHighScores.CurrentGameName = "Box E"
            dlgHighScores.ShowDialog()

            'Resume the game play if it was not paused before the dialog was shown.
            If g_bPlayingAGame = True And x = False Then cmdPause_Click(sender, e)

        Catch ex As Exception

            ' A failure is logged and the method simply returns, so the game keeps whatever pause
            ' state it had reached.
            oLogWriter.WriteLine("Error in mnuViewHighScores_Click: " & ex.Message)
            oLogWriter.Flush()

        End Try

    End Sub

    ''' <summary>
    ''' Pauses a running game and opens the high score web page.
    ''' </summary>
    Private Sub mnuVisitTheHighScoreWebSite_Click(sender As Object, e As EventArgs) Handles mnuVisitTheHighScoreWebSite.Click

        Dim x As Boolean = bGamePaused

        Try

            ' The same running-and-not-paused test as the other menu handlers, so an already
            ' paused game is not toggled.
            If g_bPlayingAGame = True And bGamePaused = False Then

                cmdPause_Click(sender, e)

            End If 'g_bPlayingAGame = True And bGamePaused = False

            OpenWebAddress("http://highscores.example/High%20Scores.htm")

        Catch ex As Exception

            oLogWriter.WriteLine("Error in mnuVisitTheHighScoreWebSite_Click: " & ex.Message)
            oLogWriter.Flush()

        End Try

    End Sub

    ''' <summary>
    ''' Shows the registration dialog with play paused, then unlocks the play controls if the dialog
    ''' left the user registered.
    ''' </summary>
    Private Sub mnuRegistration_Click(sender As Object, e As EventArgs) Handles mnuRegistration.Click

        Dim x As Boolean = bGamePaused
        Dim frmRegistrationDialog As New frmRegistration

        Try

            If g_bPlayingAGame = True And bGamePaused = False Then

                cmdPause_Click(sender, e)

            End If 'g_bPlayingAGame = True And bGamePaused = False

            'Show the user the Registration form.
            frmRegistrationDialog.ShowDialog()

            'Resume the game play if it was not paused before the dialog was shown.
            If g_bPlayingAGame = True And x = False Then cmdPause_Click(sender, e)

            ' g_bRegisteredUser is read after the dialog closes, so a registration made in the
            ' dialog enables play straight away.
            If g_bRegisteredUser Then

                cmdPlay.Enabled = True
                mnuPlay.Enabled = True
                lblGameName.Text = "Box E"
                ' The suite caption is assembled from resource strings so that it follows the
                ' current language resources.
                lblPartOf.Text = My.Resources.strPartOf & " ZalbeVan's Game Suite " & My.Resources.strVersion & " 9.1"

            End If 'g_bRegisteredUser

        Catch ex As Exception

            oLogWriter.WriteLine("Error in mnuRegistration_Click: " & ex.Message)
            oLogWriter.Flush()

        End Try

    End Sub

    ''' <summary>
    ''' Builds the rules text from the current game settings, appends the box-shifting description
    ''' that matches bDropBoxes, and shows it modally with play paused.
    ''' </summary>
    Private Sub mnuRules_Click(sender As Object, e As EventArgs) Handles mnuRules.Click

        Dim x As Boolean = bGamePaused
        Dim dlgRules As New frmRules

        Try

            If g_bPlayingAGame = True And bGamePaused = False Then

                cmdPause_Click(sender, e)

            End If 'g_bPlayingAGame = True And bGamePaused = False

            ' The game name and the rule text are both set on the dialog before it is shown.
            dlgRules.GameName = "Box E"
            ' The numbers in the text come from live settings (group size, time limit, round
            ' target, jumbles, column bonus, colour and column growth), so the rules match the
            ' current options. The "###,###" format gives 25,000 for 25000, but gives an empty
            ' string for 0.
            dlgRules.GameRules = "As with most games, the object of Box E is to attain the highest number of points possible. The game " _
                & "begins with a grid of colored boxes. Points are earned by removing boxes from the playing field by clicking on them with " _
                & "the mouse. Boxes may be removed when they have 2 or more adjoining boxes of the same color (for a total of " _
                & intGroupSize & " boxes). Adjoining is defined as Up, Down, Left or Right, not diagonal. Groups of boxes which are " _
                & "eligible for removal are highlighted when the mouse pointer is moved over them. The points awarded for removing boxes " _
                & "increases exponentially with the number of boxes removed. The algorithm is: " _
                & "Boxes removed squared X 50. So for example, if you remove a group of 3 boxes, the points awarded will be 3 X 3 X 50 = " _
                & "4,500. Likewise, if you remove a group of 7 boxes, the points awarded will be 7 X 7 X 50 = 24,500. Obviously, removing larger " _
                & "groups of boxes reaps greater rewards." _
                & vbCrLf & vbCrLf _
                & "Each round lasts " & intTimeLimit & " seconds. There is no limit to the number of rounds you can play. To progress the next round " _
                & "you must earn a minimum of " & Format(dScoreForNextRound, "###,###") & " points in the current round." _
                & vbCrLf & vbCrLf _
                & "If you run out of legal moves you may 'Jumble' the boxes. A jumble will randomly recolor all remaining boxes in the playing field. " _
                & "You are allowed " & intJumblesAllowed.ToString & " 'Jumble(s)' per round. You can choose to have Box E 'auto-jumble' the playing " _
                & "field when no legal moves remain." _
                & vbCrLf & vbCrLf _
                & "There are other ways to make points as well. Each time you clear a column of boxes you are awarded an additional " _
                & Format(intClearAColumnPoints, "###,###") & " points. If you have exhausted all box selections, click on the 'Take Score' command and you will be awarded " _
                & "100 points for each second remaining in the round. The Time Bonus is added to the round score before determining if you qualify for the " _
                & "next round." _
                & vbCrLf & vbCrLf _
                & "Additional rules:" _
                & vbCrLf & vbCrLf _
                & " * The number of colors used to create the grid will increase every " & intAddAColor.ToString & " Rounds." _
                & vbCrLf _
                & " * The number of columns increases by " & intAddAColumn.ToString & " each round." _
                & vbCrLf _
                & " * The number of rounds you play is limited only limited by your score. Remember, you must earn " _
                & Format(dScoreForNextRound, "###,###") & " points to move on to the next round." _
                & vbCrLf _
                & " * If there are no 'Jumbles' remaining, and there are no legal moves available, the round automatically ends " _
                & "and your score will be tallied." _
                & vbCrLf & vbCrLf _
                & "Strategy:" _
                & vbCrLf & _
                "Knowing how the boxes shift when a box is removed is important. With this information you can determine what the board will look like after " _
                & "a specific group of boxes is removed. You may choose how Boxes shift in the Game Options dialog. Currently, Box E will shift boxes " _
                & "as follows: "

            ' Only the shifting paragraph differs between the two branches; both then append the
            ' same registration and closing text.
            If bDropBoxes Then

                dlgRules.GameRules = dlgRules.GameRules _
                & "When a box is removed from the board, any boxes above it will drop down to take its place. Once all boxes in a column have been removed, any populated " _
                & "columns to the left will slide to the right to take its place. Attempt to remove boxes in such a manner as to leave large groups of like " _
                & "colored boxes together. This is easier said than done!" _
                & vbCrLf & vbCrLf _
                & "When you register your copy, you will have unlimited access to all features in all games, as well as free Game Suite upgrades for life. " _
                & "See the 'Registration...' command under the 'Help' menu for more information (this menu item does not appear in the registered version)." _
                & vbCrLf & vbCrLf _
                & "Good luck and have fun!" _
                & vbCrLf & vbCrLf

            Else

                dlgRules.GameRules = dlgRules.GameRules _
                & "When a box is removed from the board, any boxes above it will drop down to take its place, then, any spaces in unpopulated columns are filled " _
                & "by sliding available boxes to the right. Attempt to remove boxes in such a manner as to leave large groups of like " _
                & "colored boxes together. This is easier said than done!" _
                & vbCrLf & vbCrLf _
                & "When you register your copy, you will have unlimited access " _
                & "to all features in all games, as well as free Game Suite upgrades for life. See the 'Registration...' command under the 'Help' menu for more information " _
                & "(this menu item does not appear in the registered version)." _
                & vbCrLf & vbCrLf _
                & "Good luck and have fun!" _
                & vbCrLf & vbCrLf

            End If

            ' The width is set before ShowDialog so the long text is laid out in the wider window.
            dlgRules.Width = 600
            dlgRules.ShowDialog()

            'Start the game play if it was paused when the user selected 'Rules...'.
            If g_bPlayingAGame = True And x = False Then cmdPause_Click(sender, e)

        Catch ex As Exception

            oLogWriter.WriteLine("Error in mnuRules_Click: " & ex.Message)
            oLogWriter.Flush()

        End Try

    End Sub

    ''' <summary>
    ''' Shows the about box with the game name and play count, pausing a running game while it is
    ''' open.
    ''' </summary>
    Private Sub mnuAbout_Click(sender As Object, e As EventArgs) Handles mnuAbout.Click

        Dim dlgAbout As New frmAboutBox
        Dim x As Boolean = bGamePaused

        Try

            If g_bPlayingAGame = True And bGamePaused = False Then

                'Block game settings until dlgAbout is closed.
                cmdPause_Click(sender, e)

            End If 'g_bPlayingAGame = True And bGamePaused = False

            'Show dlgAbout.
            dlgAbout.GameName = "Box E"
            ' intPlayCount is passed in so the about box can display it.
            dlgAbout.PlayCount = intPlayCount
            dlgAbout.ShowDialog()

            ' x holds the pause state from before the dialog, so play resumes only if the player
            ' had not paused it.
            If g_bPlayingAGame = True And x = False Then

                'Resume play if game was not previously paused.
                cmdPause_Click(sender, e)

            End If 'g_bPlayingAGame = True And x = False

        Catch ex As Exception

            oLogWriter.WriteLine("Error in mnuAbout_Click: " & ex.Message)
            oLogWriter.Flush()

        Finally
            dlgAbout.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Handles a click on the board. It turns the click point into a grid cell, removes the
    ''' matching group through objGameBoard and adds its points. It then repaints the changed area
    ''' and loops until moves are available again, either by jumbling or by ending the round.
    ''' Finally it refreshes the grid and group value labels.
    ''' </summary>
    Private Sub PlayingSurface_MouseDown(sender As Object, e As MouseEventArgs) Handles PlayingSurface.MouseDown

        Dim objBoxData As New clsBox
        Dim box As Rectangle
        Dim lReturn As Integer

        Try

            ' The box size is read from the board on every click because the hit test below
            ' depends on it.
            intBoxSize = objGameBoard.BoxSize

            If g_bPlayingAGame = True Then

                ' Each cell occupies box size plus spacing, and Int floors the quotient. For
                ' example, with a size of 30 and spacing of 2, e.X = 100 gives 100 / 32 = 3.125,
                ' which is column 3. A click in the gap after a box maps to that box.
                Dim x As Integer = Int(e.X / (intBoxSize + intSpacing))
                Dim y As Integer = Int(e.Y / (intBoxSize + intSpacing))

                ' Clicking an empty cell returns before the wait cursor is set and before the
                ' labels are updated, so nothing changes.
                If objGameBoard.aBoxArray(x, y).IsEmpty Then Exit Sub

                Me.Cursor = Cursors.WaitCursor
                ' The returned value is treated as the points earned; zero means no group was
                ' removed, so no score is added.
                lReturn = objGameBoard.RemoveGroup(x, y, PlayingSurface, box)

                If lReturn <> 0 Then

                    'Update the form's numeric controls.
                    Call UpDateScore(lReturn)

                    ' When the round target has been met, the colour check makes the chime play
                    ' only on the click where the label is still DarkOrange. The label then turns
                    ' Lime, so later clicks stay silent.
                    If dPointsForNextRound = 0 Then

                        'Play a chime if sounds are enabled and the target was just reached.
                        If g_bPlaySounds And lblScoreForNextRound.ForeColor = Color.DarkOrange Then

                            MyAPI.sndPlaySound(Aud_ChimeUp, 1)

                        End If 'g_bPlaySounds And lblScoreForNextRound.ForeColor = Color.DarkOrange

                        'Show that the user can take the score.
                        lblScoreForNextRound.ForeColor = Color.Lime

                    End If 'dPointsForNextRound = 0

                End If 'lReturn <> 0

                ' Called after every removal attempt, whether or not anything was removed.
                objGameBoard.LooseAllBoxes()

                'Update the affected area of PlayingSurface.

                box.Height = box.Bottom + 20
                ' Height was already set from the old Bottom before Y is zeroed, so the region
                ' runs from the top of the surface to 20 pixels below the old rectangle. For
                ' example, Y 40 and Height 60 give Bottom 100, Height 120 and Y 0.
                box.Y = 0
                box.Width = box.Right + 20
                ' Width was already set from the old Right in the same way, so the repaint covers
                ' everything from the left edge to 20 pixels past the changed area.
                box.X = 0
                PlayingSurface.Invalidate(box)

                'Check if moves remain.

                Do While objGameBoard.MovesRemaining = False
                    'Take Score if no moves remain (unless auto-jumble is selected).

                    If bAutoJumble = True And intJumblesTaken < intJumblesAllowed And objGameBoard.PercentCleared <> 100 And objGameBoard.BoxesRemaining >= intGroupSize Then

                        'Jumble.
                        lblInfo.Text = My.Resources.strAutoJumbleTaken
                        ' Auto-jumble is used only while the board is not fully cleared and enough
                        ' boxes remain to form a group.
                        lblInfo.Visible = True
                        lblInfo.Refresh()
                        ' The timer is switched on along with the auto-jumble message.
                        tmrAutoJumble.Enabled = True
                        ' This branch does not reset MovesRemaining, so the loop repeats until the
                        ' board reports that moves remain or the jumbles run out.
                        cmdJumble_Click(sender, e)
                        PlayingSurface.Invalidate()

                    ElseIf objGameBoard.BoxesRemaining < intGroupSize Then

                        'No moves remain because the board is clear.
                        TakeScore()
                        Exit Do

                    Else

                        ' Play ends only when boxes remain, none can be removed and every allowed
                        ' jumble has been taken or auto-jumble is off; otherwise a jumble is made.
                        If objGameBoard.PercentCleared <> 100 And (intJumblesTaken = intJumblesAllowed Or Not bAutoJumble) Then

                            'No moves remain and no jumbles are left.
                            tmrGameTimer.Enabled = False
                            ' The game timer is stopped first so the round clock does not run
                            ' while the message and warning are shown.
                            lblInfo.Text = My.Resources.strNoValidMovesRemain & "!"
                            lblInfo.Visible = True
                            lblInfo.Refresh()
                            ' The whole surface is invalidated so the board is redrawn under the
                            ' message.
                            PlayingSurface.Invalidate()

                            'display a warning to the user if necessary.
                            If CBool(GetSetting("ZalbeVan's Game Suite", "Box E Warnings", "No Legal Moves Remain", True)) Then

                                ' The warning appears only while the stored setting is True, which
                                ' is also the default when the setting does not exist yet.
                                Dim dlgWarning As New frmCustomizedOptions
                                ' The warning text is set before the dialog is shown.
                                dlgWarning.lbInfo.Text = My.Resources.strThereAreNoLegalMovesRemaining

                                Call dlgWarning.ShowDialog()

                                ' Ticking the checkbox stores False, so later rounds skip this
                                ' warning.
                                If dlgWarning.chkDoNotShow.Checked Then

                                    Call SaveSetting("ZalbeVan's Game Suite", "Box E Warnings", "No Legal Moves Remain", False)

                                End If 'dlgWarning.chkDoNotShow.Checked

                            End If 'CBool( GetSetting("ZalbeVan's Game Suite", "Box E Warnings", "No Legal Moves Remain", True ) )

                            'No moves remain because there are no legal moves.
                            TakeScore()
                            ' Disabling and then re-enabling the timer restarts its interval from
                            ' zero, rather than leaving it partway through a countdown.
                            tmrAutoJumble.Enabled = False
                            tmrAutoJumble.Enabled = True

                        Else

                            'Jumble to cause exit of this do while loop.
                            cmdJumble_Click(sender, e)

                        End If 'objGameBoard.PercentCleared <> 100 And (intJumblesTaken = intJumblesAllowed Or Not bAutoJumble)

                        'reset this flag
                        objGameBoard.MovesRemaining = True

                    End If ' .BoxesRemaining < intGroupSize

                Loop 'Box.MovesRemaining = False

                ' The group now under the pointer is found again, so the label shows its value.
                objGameBoard.FindBoxCollection(x, y, PlayingSurface, box)
                PlayingSurface.Invalidate(box)

            End If 'g_bPlayingAGame

            'Update the form's informative labels.
            lblGridSize.Text = My.Resources.strGridSize & ": " & intColumns.ToString & " X " & intRows.ToString & ", " _
                & My.Resources.strPercentComplete & ": " & Format(objGameBoard.PercentCleared, "##0.##") & "%"
            ' These labels are updated even when no game is in progress. The format ends in 0, so
            ' a zero group value shows as "0" rather than an empty string.
            lblGroupValue.Text = My.Resources.strGroupValue & ": " & Format(objGameBoard.GroupValue, "###,###,###,##0")
            ' Refresh repaints the label immediately instead of waiting for the message loop.
            lblGroupValue.Refresh()
            ' The cursor is restored on the normal path, matching the WaitCursor set before
            ' RemoveGroup.
            Me.Cursor = Cursors.Default

        Catch ex As Exception

            ' The cursor is restored here as well, so an exception after the wait cursor was set
            ' does not leave it showing.
            Me.Cursor = Cursors.Default
            oLogWriter.WriteLine("Error in PlayingSurface_MouseDown: " & ex.Message)
            oLogWriter.Flush()

        End Try

    End Sub

End Class
