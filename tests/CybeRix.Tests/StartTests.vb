''' <summary>The program's start: the menu, its log, and each game opened through the trial check.</summary>
Public Class StartTests
    <Fact>
    Public Sub MenuShowsTitleCaptionsTrialLabelAndKeepsTheLog()
        Dim oMain = StartMenu()
        Assert.Equal(Res.strWelcomeTo & " ZalbeVan's Game Suite", oMain.Text)
        Assert.Equal(Res.strCloseCMD, oMain.cmdClose.Text)
        Assert.Equal(Res.strSelectYourGame, oMain.grpGames.Text)
        ' A trial run shows the edition text in red, and the product code begins with the
        ' translated product-ID label followed by the KLL_ prefix.
        Assert.Equal("Version 9.1 - Trial Edition", oMain.lblRegistrationInfo.Text)
        Assert.Equal(Drawing.Color.Red, oMain.lblRegistrationInfo.ForeColor)
        Assert.StartsWith(Res.strProductID & " KLL_", oMain.lblProductCode.Text)
        ' The log is read only after Close is clicked, and it must hold both its opening and its
        ' closing marker.
        oMain.cmdClose.PerformClick()
        Dim strLog = IO.File.ReadAllText(g_strLogFilePath)
        Assert.StartsWith("Begin Log", strLog)
        Assert.Contains("End Log", strLog)
    End Sub

    ''' <summary>
    ''' Opens the game of type T from the button that pick returns. The callback runs while the game
    ''' is shown and checks that the menu is hidden. bShown proves the callback ran, and the menu
    ''' must be visible again once PlayTrial returns.
    ''' </summary>
    Private Sub OpensThroughTheTrialCheck(Of T As Form)(pick As Func(Of frmMain, Button))
        Dim oMain = StartMenu()
        Dim bShown As Boolean
        PlayTrial(Of T)(oMain, pick(oMain), Sub(g)
                                               bShown = True
                                               Assert.False(oMain.Visible)
                                           End Sub)
        Assert.True(bShown)
        Assert.True(oMain.Visible)
        oMain.Close()
    End Sub

    <Fact>
    Public Sub EachGameOpensFromTheMenuThroughPlayTrial()
        ' Each call pairs a game form type with the menu button that opens it, and each call
        ' starts from a fresh menu.
        OpensThroughTheTrialCheck(Of frmBoxE)(Function(m) m.cmdBoxE)
        OpensThroughTheTrialCheck(Of frm5Hand21)(Function(m) m.cmd5Hand21)
        OpensThroughTheTrialCheck(Of frmCrazyForEights)(Function(m) m.cmdCrazyForEights)
        OpensThroughTheTrialCheck(Of frmFlipThree)(Function(m) m.cmdFlipThree)
        OpensThroughTheTrialCheck(Of frmGoForElevens)(Function(m) m.cmdGo4Elevens)
        OpensThroughTheTrialCheck(Of frmPickAPair)(Function(m) m.cmdPickAPair)
        OpensThroughTheTrialCheck(Of frmPokerScramble)(Function(m) m.cmdPokerScramble)
        OpensThroughTheTrialCheck(Of frmRushTo21)(Function(m) m.cmdRushTo21)
        OpensThroughTheTrialCheck(Of frmTriplePeaks)(Function(m) m.cmdTriplePeaks)
        OpensThroughTheTrialCheck(Of frmWordScramble)(Function(m) m.cmdWordScramble)
    End Sub
End Class
