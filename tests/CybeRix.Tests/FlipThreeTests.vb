Imports System.Collections.Generic
Imports System.Reflection

''' <summary>Flip Three as a user plays it: menu, Play Trial, then the game's own jobs and rules.</summary>
Public Class FlipThreeTests
    ''' <summary>Raises a control's event as the mouse would.</summary>
    Private Shared Sub Raise(c As Control, strEvent As String, e As EventArgs)
        GetType(Control).GetMethod("On" & strEvent, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ''' <summary>A click on a card: press, click, release.</summary>
    Private Shared Sub Press(p As PictureBox)
        Dim m As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)
        Raise(p, "MouseDown", m) : Raise(p, "Click", m) : Raise(p, "MouseUp", m)
    End Sub

    ''' <summary>Clicks the up card, then the target.</summary>
    Private Shared Sub Move(g As frmFlipThree, target As PictureBox)
        Press(g.UpCard1) : Press(target)
    End Sub

    ''' <summary>Lays cards in a column's a and b slots, as earlier moves would.</summary>
    Private Shared Sub Lay(a As PictureBox, b As PictureBox, strA As String, strB As String)
        a.Tag = strA : b.Tag = strB : b.Visible = True
    End Sub

    ''' <summary>The rank n places away from the card's, wrapping past the king.</summary>
    Private Shared Function Rank(strCard As String, n As Integer) As Integer
        Return (CInt(Val(strCard)) + n + 25) Mod 13 + 1
    End Function

    Private Shared Function Score(d As Double) As String
        Return Res.strCurrentScore & ": " & Format(d, "###,###,###")
    End Function

    ''' <summary>Opens the game from the menu through Play Trial (Load's custom-options notice, if
    ''' any, goes to seen) and runs play on it; a game left running is ended when the form closes.</summary>
    Private Shared Sub Open(oMain As frmMain, play As Action(Of frmFlipThree), Optional seen As List(Of String) = Nothing)
        Expect(Of frmRegistration)(Sub(r) r.cmdPlayTrial.PerformClick())
        If seen IsNot Nothing Then Notice(seen)
        Expect(Of frmFlipThree)(Sub(g)
                                    Try
                                        play(g)
                                    Finally
                                        If g_bPlayingAGame Then ExpectMessage(DialogResult.Yes)
                                        If g.Visible Then g.Close()
                                    End Try
                                End Sub)
        oMain.cmdFlipThree.PerformClick()
        Finish()
        Using r As New IO.StreamReader(New IO.FileStream(g_strLogFilePath, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite))
            Assert.DoesNotContain("Error in", r.ReadToEnd())
        End Using
    End Sub

    ''' <summary>Answers the next options notice, its text going to seen.</summary>
    Private Shared Sub Notice(seen As List(Of String), Optional bDoNotShow As Boolean = False)
        Expect(Of frmCustomizedOptions)(Sub(c)
                                            seen.Add(c.lbInfo.Text)
                                            c.chkDoNotShow.Checked = bDoNotShow
                                            c.cmdOK.PerformClick()
                                        End Sub)
    End Sub

    <Fact>
    Public Sub OpenReadsTheSavedSettingsAndShowsSplashTipAndCustomNotice()
        Dim oMain = StartMenu()
        SaveSetting(g_strAppName, "General", "Deck Style", "2")
        SaveSetting(g_strAppName, "General", "Play Sounds", "False")
        SaveSetting(g_strAppName, "Flip Three High Scores", "High Score 0", "Ann,1/2/2020,5000")
        SaveSetting(g_strAppName, "Stats", "Flip Three Playcount", "7")
        SaveSetting(g_strAppName, "Flip Three Tips", "Tip Number", "6")
        SaveSetting(g_strAppName, "Window Size", "Flip Three Width", "900")
        SaveSetting(g_strAppName, "Flip Three Options", "Time Limit", "60")
        oMain.Close()
        oMain = New frmMain
        oMain.Show()
        Dim seen As New List(Of String)
        Open(oMain,
            Sub(g)
                Assert.Equal(Res.strPlayCMD, g.cmdPlay.Text)
                Assert.Equal(Res.strPauseCMD, g.cmdPause.Text)
                Assert.Equal(Res.strHighScore & ": 5,000", g.lblHighScore.Text)
                Assert.False(g.mnuPlaySounds.Checked)
                Assert.True(g.mnuTurquoise.Checked)
                Assert.False(g.mnuDeck.Checked)
                Assert.Equal(60, g.TimerBar.Maximum)
                Assert.Equal(900, g.Width)
                Assert.Equal("You earn more points by creating Triples than Runs", g.lblTip.Text)
                Assert.True(g.lblGameName.Visible AndAlso g.picSplashScreen1.Visible AndAlso g.tmrLogoTimer.Enabled)
                Expect(Of frmAboutBox)(Sub(a)
                                           seen.Add(a.lblStats.Text)
                                           a.cmdOK.PerformClick()
                                       End Sub)
                g.mnuAbout.PerformClick()
            End Sub, seen)
        Assert.Equal(Res.strWarningCustomOptions, seen(0))
        Assert.Contains("Flip Three 7 ", seen(1))
        oMain.Close()
    End Sub

    <Fact>
    Public Sub PlayDealsRunsTheClockAndEndGameAsksFirst()
        Dim oMain = StartMenu()
        Dim seen As New List(Of String)
        Open(oMain,
            Sub(g)
                Assert.Equal(120, g.TimerBar.Maximum)
                Assert.True(g.mnuPlaySounds.Checked)
                Assert.Equal("Flip Three uses a standard 52 card deck", g.lblTip.Text)
                g.cmdPlay.PerformClick()
                Assert.Equal(Res.strEndGameCMD, g.cmdPlay.Text)
                Assert.False(g.lblGameName.Visible)
                Assert.True(g.Deck1.Visible AndAlso g.Deck51.Visible AndAlso g.UpCard1.Visible)
                Assert.False(g.Deck52.Visible)
                Assert.NotEqual("", CStr(g.UpCard1.Tag))
                Pump(1600)
                Assert.InRange(g.TimerBar.Value, 1, 3)
                Assert.Equal(Res.strTime & ": " & (120 - g.TimerBar.Value), g.lblTimeRemaining.Text)
                ExpectMessage(DialogResult.No, seen)
                g.cmdPlay.PerformClick()
                Assert.True(g.tmrGameTimer.Enabled)
                Assert.Equal(Res.strPauseCMD, g.cmdPause.Text)
                Assert.Equal(Res.strEndGameCMD, g.cmdPlay.Text)
                ExpectMessage(DialogResult.Yes, seen)
                g.mnuPlay.PerformClick()
                Assert.False(g.tmrGameTimer.Enabled)
                Assert.False(g.UpCard1.Visible)
                Assert.True(g.lblGameName.Visible AndAlso g.tmrLogoTimer.Enabled)
                Assert.Equal(Res.strPlayCMD, g.cmdPlay.Text)
                Assert.Equal(Res.strReplayCMD, g.cmdPause.Text)
            End Sub)
        Assert.Equal({Res.strYouCurrentlyHaveGameInProgress, Res.strYouCurrentlyHaveGameInProgress}, seen)
        oMain.Close()
    End Sub

    <Fact>
    Public Sub MoveTheUpCardByClickAndDragOntoAnEmptySlotThenStackIt()
        Dim oMain = StartMenu()
        Open(oMain,
            Sub(g)
                g.cmdPlay.PerformClick()
                Dim c1 = CStr(g.UpCard1.Tag)
                Move(g, g.UpCard1a)
                Assert.Equal(c1, g.UpCard1a.Tag)
                Assert.False(g.UpCard1b.Visible)
                Dim c2 = CStr(g.UpCard1.Tag)
                Assert.NotEqual(c1, c2)
                Assert.False(g.Deck51.Visible)
                ' drag: press on the up card, drop on the column
                Dim m As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)
                Raise(g.UpCard1, "MouseDown", m)
                Raise(g.UpCard1a, "DragDrop", New DragEventArgs(Nothing, 0, 5, 5, DragDropEffects.Move, DragDropEffects.Move))
                Raise(g.UpCard1, "MouseUp", m)
                Assert.Equal(c2, g.UpCard1b.Tag)
                Assert.True(g.UpCard1b.Visible)
                Dim c3 = CStr(g.UpCard1.Tag)
                Move(g, g.UpCard1b)
                If g.UpCard1c.Visible Then
                    Assert.Equal(c3, g.UpCard1c.Tag)
                Else
                    Assert.Equal("", g.UpCard1a.Tag)
                End If
                Assert.NotEqual(c3, g.UpCard1.Tag)
            End Sub)
        oMain.Close()
    End Sub

    <Fact>
    Public Sub TakeScoreCountsCardsLeftSecondsLeftAndThePlayedOutDeck()
        Dim oMain = StartMenu()
        Open(oMain,
            Sub(g)
                g.cmdPlay.PerformClick()
                ' 16 triples of real cards: two laid in column 1, then made to match the third
                For i = 1 To 16
                    Move(g, g.UpCard1a)
                    Move(g, g.UpCard1a)
                    g.UpCard1a.Tag = Rank(CStr(g.UpCard1.Tag), 0) & " C"
                    g.UpCard1b.Tag = Rank(CStr(g.UpCard1.Tag), 0) & " D"
                    Move(g, g.UpCard1b)
                Next
                Assert.Equal(Res.strCardsUsed & ": 48", g.lblRemaining.Text)
                For Each p In {g.Pile1, g.Pile2, g.Pile3, g.UpCard2a}
                    Move(g, p)
                Next
                Assert.Equal("", g.UpCard1.Tag)
                Dim dExpected As Double, strShown As String = Nothing
                Expect(Of frmNextRound)(Sub(n)
                                            dExpected = 16 * 6000 - 4 * 250 + (120 - g.TimerBar.Value) * 200 + 15000
                                            strShown = g.lblScore.Text
                                            n.cmdOK.PerformClick()
                                        End Sub)
                g.cmdTakeScore.PerformClick()
                Assert.Equal(Score(dExpected), strShown)
                Assert.Equal(strShown, g.lblScore.Text)
                Assert.Equal(Res.strRound & ": 2", g.lblRound.Text)
                Assert.Equal("", g.Pile1.Tag)
            End Sub)
        oMain.Close()
    End Sub
End Class
