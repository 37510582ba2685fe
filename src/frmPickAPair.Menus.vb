Option Explicit On

Imports System.Windows.Forms
Imports System.IO
Imports System.Globalization

Partial Public Class frmPickAPair
  Inherits System.Windows.Forms.Form

  Dim intPlayCount As Integer
  Dim bShowBackgroundImage As Boolean
  Dim dRnd2Seed As Double
  Dim dRnd3Seed As Double


  Private Sub mnuClearHighScores_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuClearHighScores.Click
    'Calls ClearHighScores function in Functions_Library.  Deletes the current game's
    '.hi file and then initializes a new one for current game.
    Dim bChkGamePaused As Boolean

    ' The state is taken before anything is paused, so the resume test below still knows whether
    ' the game was running when the menu was chosen. Testing bGamePaused afterwards would see the
    ' pause this handler just made.
    bChkGamePaused = bGamePaused
    Try
      ' Only a game in progress that is not already paused is paused here. If the player had
      ' paused it themselves, neither call to cmdPause_Click is made and the game stays paused.
      If g_bPlayingAGame And bGamePaused = False Then
        cmdPause_Click(sender, e)
      End If
      Functions_Library.ClearHighScores("Pick a Pair", "ZalbeVan, 4/3/2016, 100")
      'Reset top score
      lblHighScore.Text = My.Resources.strHighScore & ": " & Format(HighScores.Score(0), "#,###,###")
      lblHighScore.Refresh()

      ' The second call to cmdPause_Click is made only when the saved state shows the game was
      ' running, so play resumes as it was before the menu was opened.
      If g_bPlayingAGame And bChkGamePaused = False Then
        cmdPause_Click(sender, e)
      End If
    Catch exError As Exception
      oLogWriter.WriteLine("Error in mnuClearHighScores_Click: " & exError.Message)
      oLogWriter.Flush()
    End Try
  End Sub

  Private Sub mnuSaveFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSaveFile.Click
    'Saves a game in progress to folder on disk, the folder holding the saved games will
    'be marked with an icon that represents the assembly name.
    Dim strFile As String
    Dim oStreamWriter As StreamWriter
    Try
      strFile = g_strAppPath & "Saved Games"
      ' Dir returns an empty string when the folder does not exist, and in that case the folder is
      ' created so the dialog has a place to start.
      If Dir(strFile, FileAttribute.Directory) = "" Then
        Directory.CreateDirectory(strFile)
      End If

      'Provide a dialog for user to name save game
      dlgSaveFile.FileName = ""
      dlgSaveFile.Filter = "Pick a Pair Games (*.pap)|*.pap"
      dlgSaveFile.FilterIndex = 1
      dlgSaveFile.Title = My.Resources.strSaveGame
      dlgSaveFile.InitialDirectory = strFile
      ' The dialog result is not checked. Because FileName was cleared first, a cancelled dialog
      ' leaves it empty and the test below skips writing.
      dlgSaveFile.ShowDialog()
      'Create game as a csv formatted line in the saved game file,
      'user to load will choose game from displayed list of saved games.
      If dlgSaveFile.FileName <> "" Then
        strFile = dlgSaveFile.FileName
        ' False means an existing file of the same name is overwritten, not appended to.
        oStreamWriter = New StreamWriter(strFile, False)
        oStreamWriter.WriteLine(dRnd1Seed.ToString(CultureInfo.InvariantCulture) & "," & _
                              dRnd2Seed.ToString(CultureInfo.InvariantCulture) & "," & _
                              dRnd3Seed.ToString(CultureInfo.InvariantCulture))

        'Close file.
        oStreamWriter.Flush()
        oStreamWriter.Close()

      End If

      ' The dialog is disposed after every save attempt that does not throw, whether or not a file
      ' was written.
      dlgSaveFile.Dispose()
    Catch exError As Exception
      oLogWriter.WriteLine("Error in mnuSaveFile_Click: " & exError.Message)
      oLogWriter.Flush()
    End Try
  End Sub

  Private Sub mnuOpenFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuOpenFile.Click
    'Gets a saved game from disk, the folder holding the saved games will
    'be marked with an icon that represents the assembly name.
    Dim strFile As String = ""
    Dim strPath As String
    Try
      strPath = g_strAppPath & "Saved Games"
      ' This is the same folder check as in save, so the open dialog always starts in an existing
      ' Saved Games folder.
      If Dir(strPath, FileAttribute.Directory) = "" Then
        Directory.CreateDirectory(strPath)
      End If

      'Provide a dialog for user to name save game
      dlgOpenFile.FileName = ""
      dlgOpenFile.Filter = "Pick a Pair Games (*.pap)|*.pap"
      dlgOpenFile.FilterIndex = 1
      dlgOpenFile.Title = My.Resources.strOpenSavedGame
      dlgOpenFile.InitialDirectory = strPath
      dlgOpenFile.Multiselect = False
      ' Cancel returns DialogResult.Cancel rather than None. It is therefore the FileName cleared
      ' above that keeps a cancelled dialog from reading anything.
      If dlgOpenFile.ShowDialog <> Windows.Forms.DialogResult.None And dlgOpenFile.FileName <> "" Then
        Dim oStreamReader As StreamReader

        oStreamReader = New StreamReader(dlgOpenFile.FileName)
        ' The whole file is read at once. Only the text before the first comma, between the first
        ' two commas, and after the second comma is used.
        strFile = oStreamReader.ReadToEnd
        oStreamReader.Close()
        dlgOpenFile.Dispose()


        'Get Rnd Seeds
        dRnd1Seed = Double.Parse(Microsoft.VisualBasic.Left(strFile, InStr(strFile, ",") - 1), CultureInfo.InvariantCulture)
        ' This cuts off the first seed and its comma. For 0.25,0.5,0.75 the first seed became 0.25
        ' and 0.5,0.75 remains. The next two lines take 0.5 and leave 0.75 for the third seed.
        strFile = Mid(strFile, InStr(strFile, ",") + 1)
        dRnd2Seed = Double.Parse(Microsoft.VisualBasic.Left(strFile, InStr(strFile, ",") - 1), CultureInfo.InvariantCulture)
        strFile = Mid(strFile, InStr(strFile, ",") + 1)
        dRnd3Seed = Double.Parse(strFile, CultureInfo.InvariantCulture)

        ' This is reached only when all three conversions succeed. A missing comma (InStr gives 0,
        ' so Left gets length -1) or non-numeric text throws first, and the catch logs it without
        ' setting this flag.
        bOpenedSavedGame = True
      End If

    Catch exError As Exception
      oLogWriter.WriteLine("Error in mnuOpenFile_Click: " & exError.Message)
      oLogWriter.Flush()
    End Try
  End Sub

  Private Sub mnuViewHighScores_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuViewHighScores.Click
    'Displays the current game's high score entries.
    Dim bChkGamePaused As Boolean
    ' A new high-score form is created on each call.
    Dim frmHS As New frmHighScores

    bChkGamePaused = bGamePaused
    Try
      If g_bPlayingAGame And bGamePaused = False Then
        cmdPause_Click(sender, e)
      End If
      ' The default entry and the game name tell the form which score table to show. This is the
      ' same pair passed to ClearHighScores in the clear handler.
      frmHS.DefaultScoreValue = "ZalbeVan, 4/3/2016, 100"
      frmHS.CurrentGameName = "Pick a Pair"
      ' The form is shown modally, so the resume call below waits until it is closed.
      frmHS.ShowDialog()

      If g_bPlayingAGame And bChkGamePaused = False Then
        cmdPause_Click(sender, e)
      End If
    Catch exError As Exception
      oLogWriter.WriteLine("Error in mnuViewHighScores_Click: " & exError.Message)
      oLogWriter.Flush()
    End Try
  End Sub

  Private Sub mnuVisitTheHighScoreWebSite_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuVisitTheHighScoreWebSite.Click
    'Opens the high score web page.
    Dim bChkGamePaused As Boolean

    bChkGamePaused = bGamePaused
    Try
      If g_bPlayingAGame And bGamePaused = False Then
        cmdPause_Click(sender, e)
      End If

      ' Only the pause step is taken here. No resume call follows, so the game stays paused after
      ' the page is opened.
      Call OpenWebAddress("http://zalbevan.example/High%20Scores.htm")
    Catch exError As Exception
      oLogWriter.WriteLine("Error in mnuVisitTheHighScoreWebSite_Click: " & exError.Message)
      oLogWriter.Flush()
    End Try
  End Sub
  Private Sub mnuRegistration_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuRegistration.Click
    'Display game registration info.
    Dim bChkGamePaused As Boolean
    Dim frmReg As New frmRegistration

    bChkGamePaused = bGamePaused
    Try
      If g_bPlayingAGame And bGamePaused = False Then
        cmdPause_Click(sender, e)
      End If
      frmReg.ShowDialog()
      If g_bPlayingAGame And bChkGamePaused = False Then
        cmdPause_Click(sender, e)
      End If
      ' g_bRegisteredUser is read after the modal registration form closes. A registration made in
      ' that form therefore takes effect at once: the play button and menu item are enabled and
      ' the two labels are reset.
      If g_bRegisteredUser = True Then
        cmdPlay.Enabled = True
        mnuPlay.Enabled = True
        'Reset game name and suite label.
        lblGameName.Text = "Pick a Pair"
        lblPartOf.Text = My.Resources.strPartOf & " ZalbeVan's Game Suite " & My.Resources.strVersion & " 9.1"
      End If
    Catch exError As Exception
      oLogWriter.WriteLine("Error in mnuRegistration_Click: " & exError.Message)
      oLogWriter.Flush()
    End Try
  End Sub

  Private Sub mnuRules_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuRules.Click
    'Show rules of current game.
    Dim bChkGamePaused As Boolean
    Dim frmR As New frmRules

    bChkGamePaused = bGamePaused
    Try
      If g_bPlayingAGame And bGamePaused = False Then
        cmdPause_Click(sender, e)
      End If

      frmR.GameName = "Pick a Pair"
      ' The text is rebuilt on each call from the current scoring fields, so the quoted round
      ' length, bonus threshold and point values always match them.
      frmR.GameRules = "As with most games, the object of Pick a Pair is to attain the highest number of points possible. The game consists of two rounds, each lasting " & CStr(intTimeLimit) & " seconds. If you earn more than " & Format(dScoreforBonus, "###,###") & " points in these rounds you are awarded an additional bonus round." & vbCrLf & vbCrLf & _
                       "You earn points in a number ways:" & vbCrLf & vbCrLf & _
                       "1. Clicking on pairs of exposed cards to create pairs and runs. For example, 2-2 and Q-Q are pairs, while 5-6 and 10-9 are runs. A run may span from a King to an Ace and vice versa. For example King-Ace and Ace-King are both valid runs. You are awarded " & Format(intPairPoints, "###,###") & " points for each pair you create and " & Format(intRunPoints, "###,###") & " points for each run you create. These points are awarded at the end of each round. Obviously it is to your advantage to collect pairs rather than runs." & vbCrLf & vbCrLf & _
                       "2. Clearing the upper cards. If you manage to clear all of the cards from the upper playing field you are awarded and additional " & Format(dFieldCompletionBonus, "###,###") & " points at the end of the round. In addition, you will recieve " & Format(intCardRemainingPoints, "###,###") & " points for each card remaining in the deck. Cards that have been played from the deck, but remain in the playing field do not count as 'remaining' cards." & vbCrLf & vbCrLf & _
                       "3. Time Bonus. If you have no playable cards remaining, clicking the 'Take Score' button will end the current round and award you " & Format(intTimeRemainingPoints, "###,###") & " points for each second remaining on the clock." & vbCrLf & vbCrLf & _
                       "When you register your copy, you will have unlimited access to all features in all games, as well as free Game Suite upgrades for life. See the 'Registration...' command under the 'Help' menu for more information (this menu item does not appear in the registered version)." & vbCrLf & vbCrLf & _
                       "Good luck and have fun!" & vbCrLf & vbCrLf
      frmR.Width = 600
      frmR.ShowDialog()
      If g_bPlayingAGame And bChkGamePaused = False Then
        cmdPause_Click(sender, e)
      End If
    Catch exError As Exception
      oLogWriter.WriteLine("Error in mnuRules_Click: " & exError.Message)
      oLogWriter.Flush()
    End Try
  End Sub

  ''' <summary>
  ''' Shows the about form with the game name and the count held in intPlayCount, using the same
  ''' pause and resume pattern as the other menu handlers.
  ''' </summary>
  Private Sub mnuAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
    Dim frmA As New frmAboutBox
    Dim bChkGamePaused As Boolean

    bChkGamePaused = bGamePaused
    Try
      If g_bPlayingAGame And bGamePaused = False Then
        cmdPause_Click(sender, e)
      End If
      frmA.GameName = "Pick a Pair"
      frmA.PlayCount = intPlayCount
      frmA.ShowDialog()
      If g_bPlayingAGame And bChkGamePaused = False Then
        cmdPause_Click(sender, e)
      End If
    Catch exError As Exception
      oLogWriter.WriteLine("Error in mnuAbout_Click: " & exError.Message)
      oLogWriter.Flush()
    Finally
      frmA.Dispose()
    End Try
  End Sub

  Private Function CompletedField() As Boolean
    'If field is completed, return true
    Try
      ' The result starts as True and is set to False as soon as any of the first five field cards
      ' still has a non-empty Tag. An empty Tag marks a cleared card here and in the hover
      ' handlers.
      CompletedField = True
      If FieldCard1.Tag <> "" Or _
         FieldCard2.Tag <> "" Or _
         FieldCard3.Tag <> "" Or _
         FieldCard4.Tag <> "" Or _
         FieldCard5.Tag <> "" Then
        CompletedField = False
        Exit Function
      End If

      ' All five cards are hidden and repainted at once, so the cleared field shows immediately
      ' rather than at the next paint.
      FieldCard1.Visible = False
      FieldCard2.Visible = False
      FieldCard3.Visible = False
      FieldCard4.Visible = False
      FieldCard5.Visible = False
      FieldCard1.Refresh()
      FieldCard2.Refresh()
      FieldCard3.Refresh()
      FieldCard4.Refresh()
      FieldCard5.Refresh()

      Me.Refresh()
    Catch exError As Exception
      oLogWriter.WriteLine("Error in CompletedField: " & exError.Message)
      oLogWriter.Flush()
    End Try
  End Function

  ''' <summary>
  ''' One hover handler is shared by all 23 field cards. The cursor is set on the card itself, so it
  ''' applies only while the pointer is over that card.
  ''' </summary>
  Private Sub FieldCard_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
  Handles FieldCard6.MouseEnter, FieldCard7.MouseEnter, FieldCard8.MouseEnter, _
          FieldCard5.MouseEnter, FieldCard4.MouseEnter, FieldCard3.MouseEnter, _
          FieldCard2.MouseEnter, FieldCard1.MouseEnter, FieldCard12.MouseEnter, _
          FieldCard11.MouseEnter, FieldCard10.MouseEnter, FieldCard9.MouseEnter, _
          FieldCard13.MouseEnter, FieldCard21.MouseEnter, FieldCard20.MouseEnter, _
          FieldCard19.MouseEnter, FieldCard14.MouseEnter, FieldCard16.MouseEnter, _
          FieldCard15.MouseEnter, FieldCard18.MouseEnter, FieldCard17.MouseEnter, _
          FieldCard22.MouseEnter, FieldCard23.MouseEnter

    Try
      'Change cursor to opposite of card's state if over a legal card else insure
      'cursor is default for all other cases.
      If CheckForLegalMove(sender) Then
        If sender.Tag <> "" Then
          'Legal move, but opposite of current card state.
          sender.cursor = Cursors.Hand
        Else
          sender.cursor = Cursors.Default
        End If
      Else
        sender.cursor = Cursors.Default
      End If
    Catch exError As Exception
      oLogWriter.WriteLine("Error in FieldCard_MouseEnter: " & exError.Message)
      oLogWriter.Flush()
    End Try
  End Sub

  ''' <summary>
  ''' Unlike the field cards, no legality check is made here: any non-empty Tag gives the hand
  ''' cursor. There is no Try block, so an error is not logged.
  ''' </summary>
  Private Sub UpCard1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles UpCard1.MouseEnter
    'Change cursor to opposite of card's state, if over a card, insure
    'cursor is default for all other cases.
    If sender.Tag <> "" Then
      sender.cursor = Cursors.Hand
    Else
      sender.cursor = Cursors.Default
    End If
  End Sub

  Private Sub mnuShowBackgroundImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuShowBackgroundImage.Click
    'Toggles the background image
    If mnuShowBackgroundImage.Checked = True Then
      ' Hiding takes effect at once, whether or not a game is being played.
      mnuShowBackgroundImage.Checked = False
      picBackGroundImage.Visible = False
      bShowBackgroundImage = False
    Else
      mnuShowBackgroundImage.Checked = True
      ' Showing the image makes it visible only during a game. Otherwise only the menu check and
      ' bShowBackgroundImage change.
      If g_bPlayingAGame = True Then
        picBackGroundImage.Visible = True
      End If
      bShowBackgroundImage = True
    End If
  End Sub

End Class
