Option Explicit On
Option Strict On

Imports System.IO
Imports CybeRix.Functions_Library
Imports CybeRix.ConstantsAndObjects
''' <summary>
''' Menu form that sets up paths, settings, sound file paths and the session log when it loads, then
''' opens each game as a modal dialog after a trial check. The values it relies on, such as
''' g_strAppPath, g_bRegisteredUser and oLogWriter, are not declared in this class.
''' </summary>
Public Class frmMain

    ''' <summary>
    ''' Runs however the menu is closed, including through cmdClose. Flushing matters because
    ''' Main_Load opens the writer and keeps it open for the whole session, so buffered lines may
    ''' not yet have reached GameSuite.Log.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If oLogWriter IsNot Nothing Then
            oLogWriter.WriteLine("End Log: " & Now.ToShortDateString & " " & Now.ToShortTimeString)
            oLogWriter.Flush()
        End If

    End Sub

    ''' <summary>
    ''' Setup order matters here. The app path must be resolved before the sound and log paths are
    ''' built from it, and Randomize must run before Rnd draws a default product code.
    ''' </summary>
    Private Sub Main_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Text = My.Resources.strWelcomeTo & " ZalbeVan's Game Suite"
            Me.Icon = My.Resources.Phydeaux
            ' Seeds Rnd from the clock, so a product code generated on a first run differs from
            ' one run to the next.
            Randomize()

            ' The CodeBase URI (file:///...) is turned into a local path on every system.
            g_strAppPath = System.IO.Path.GetDirectoryName(New Uri(System.Reflection.Assembly.GetExecutingAssembly.GetName.CodeBase).LocalPath)
            If Strings.Right(g_strAppPath, 1) <> "\" Then
                g_strAppPath = g_strAppPath & "\"
            End If

            g_strSoundFilePath = g_strAppPath & "Sounds\"
            ' These settings use the same application and section names as the product code below.
            ' A missing value falls back to the default given here.
            g_strUserName = GetSetting("ZalbeVan's Game Suite", "General", "User Name", "Unknown Player")
            g_dStartTime = Now
            ' The stored deck style is a string that CInt converts; with no saved value the
            ' default 11 is used.
            g_intDeckType = CInt(GetSetting("ZalbeVan's Game Suite", "General", "Deck Style", CStr(11)))
            Me.cmdBoxE.Text = "&Box E"
            Me.cmd5Hand21.Text = "&5 Hand 21"
            Me.cmdCrazyForEights.Text = "&Crazy for Eights"
            Me.cmdFlipThree.Text = "&Flip Three"
            Me.cmdGo4Elevens.Text = "&Go 4 Elevens"
            Me.cmdPickAPair.Text = "&Pick a Pair"
            Me.cmdPokerScramble.Text = My.Resources.strTitlePokerScrambleCMD
            Me.cmdRushTo21.Text = "&Rush to 21"
            Me.cmdTriplePeaks.Text = "&Triple Peaks"
            Me.cmdWordScramble.Text = "&Word Scramble"
            Me.cmdClose.Text = My.Resources.strCloseCMD
            Me.cmdWebSite.Text = My.Resources.strVisitTheGameSuiteWbSiteCMD
            Me.lblCopyRightData.Text = My.Resources.strCopyRight
            Me.grpGames.Text = My.Resources.strSelectYourGame
            Me.picLogo.Image = My.Resources.GameSuiteLogo
            Me.picSmiley.Image = My.Resources.PhydeauxWithCards
            Me.tmrStartBlinkTimer.Enabled = True

            ' Each Aud_ value gets the Sounds folder as a prefix, so whatever it held before
            ' becomes a name inside that folder. This block must run once per process, because a
            ' second pass would add the prefix again.
            Aud_Applause = g_strSoundFilePath & Aud_Applause
            Aud_Bang = g_strSoundFilePath & Aud_Bang
            Aud_Buzz = g_strSoundFilePath & Aud_Buzz
            Aud_ChimeUp = g_strSoundFilePath & Aud_ChimeUp
            Aud_Chord = g_strSoundFilePath & Aud_Chord
            Aud_Click = g_strSoundFilePath & Aud_Click
            Aud_CountScore = g_strSoundFilePath & Aud_CountScore
            Aud_Deal = g_strSoundFilePath & Aud_Deal
            Aud_DealOne = g_strSoundFilePath & Aud_DealOne
            Aud_Drip = g_strSoundFilePath & Aud_Drip
            Aud_GrindUp = g_strSoundFilePath & Aud_GrindUp
            Aud_Plop = g_strSoundFilePath & Aud_Plop
            Aud_Plunk = g_strSoundFilePath & Aud_Plunk
            Aud_RoundOver = g_strSoundFilePath & Aud_RoundOver
            Aud_Slidedown = g_strSoundFilePath & Aud_Slidedown
            Aud_Snap = g_strSoundFilePath & Aud_Snap
            Aud_Tick = g_strSoundFilePath & Aud_Tick
            Aud_Tone = g_strSoundFilePath & Aud_Tone
            Aud_TwentyOne = g_strSoundFilePath & Aud_TwentyOne
            Aud_WinGame = g_strSoundFilePath & Aud_WinGame

            ' Dir returns an empty string when the file does not exist, so an existing log is
            ' deleted and each session starts a fresh file. The append flag on the writer
            ' therefore has nothing to append to.
            g_strLogFilePath = g_strAppPath & "GameSuite.Log"
            If Dir(g_strLogFilePath) <> "" Then
                Kill(g_strLogFilePath)
            End If
            oLogWriter = New StreamWriter(g_strLogFilePath, True)
            oLogWriter.WriteLine("Begin Log: " & Now.ToShortDateString & " " & Now.ToShortTimeString)

            ' With no saved value a code is generated. Rnd is in [0,1), so Int(90000 * Rnd() +
            ' 10000) lies between 10000 and 99999. Str adds a leading space that Trim removes,
            ' giving for example KLL_52731_WFT. Saving the code back keeps it the same on later
            ' runs.
            g_strUserRegCode = GetSetting("ZalbeVan's Game Suite", "General", "Product ID", "KLL_" & Trim(Str(Int(90000 * Rnd() + 10000))) & "_WFT")
            SaveSetting("ZalbeVan's Game Suite", "General", "Product ID", g_strUserRegCode)
            ' Drops the first four characters and reads the leading number with Val, which stops
            ' at the first non-digit. For KLL_52731_WFT, the text 52731_WFT gives 52731, which
            ' does not equal 3141592, so the user counts as trial.
            g_bRegisteredUser = (3141592 = Val(Strings.Right(g_strUserRegCode, Len(g_strUserRegCode) - 4)))

            ' Must come after g_bRegisteredUser is set, because both the label text and its colour
            ' depend on it.
            ShowRegistrationInformation()

        Catch Excep As Exception
            ' Any exception skips the rest of the setup, including the product code and the
            ' registration label. The message is flushed at once, as the writer stays open.
            If oLogWriter IsNot Nothing Then
                oLogWriter.WriteLine("Error in Main_Load: " & Excep.Message)
                oLogWriter.Flush()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Reads g_bRegisteredUser each time it is called, so a call after a game dialog closes
    ''' reflects the flag at that moment. The version text is the same in both branches.
    ''' </summary>
    Private Sub ShowRegistrationInformation()
        If g_bRegisteredUser Then
            Me.lblRegistrationInfo.Text = My.Resources.strVersion & " 9.1 - " & My.Resources.strRegisteredEdition
            Me.lblRegistrationInfo.ForeColor = Color.White
        Else
            ' Only the trial branch shows the product code, which the designer starts hidden. The
            ' registered branch never touches lblProductCode, so once shown it stays shown while
            ' the form is open.
            Me.lblRegistrationInfo.Text = My.Resources.strVersion & " 9.1 - " & My.Resources.strTrialEdition
            Me.lblRegistrationInfo.ForeColor = Color.Red
            Me.lblProductCode.Text = My.Resources.strProductID & " " & g_strUserRegCode
            Me.lblProductCode.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Closing raises FormClosing, which writes the end-of-log line.
    ''' </summary>
    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Unlike the game handlers, this has no Try block, so an exception from OpenWebAddress is not
    ''' logged here.
    ''' </summary>
    Private Sub btnWebSite_Click(sender As Object, e As EventArgs) Handles cmdWebSite.Click
        OpenWebAddress("http://www.cardgames.example/GameSuite.htm")
    End Sub

    ''' <summary>
    ''' Each tick swaps in the blink image and starts tmrEndBlinkTimer to restore it. The delay
    ''' before the next blink is redrawn with bounds of 1000 and 5000 milliseconds, so blinks come
    ''' at uneven gaps. Main_Load enables this timer without setting an interval, so the first tick
    ''' uses the designer value.
    ''' </summary>
    Private Sub tmrStartBlinkTimer_Tick(sender As Object, e As EventArgs) Handles tmrStartBlinkTimer.Tick
        Me.picSmiley.Image = My.Resources.PhydeauxWithCardsBlink
        Me.tmrEndBlinkTimer.Enabled = True
        Me.tmrStartBlinkTimer.Interval = CInt(GetRandomNumber(1000, 5000, 0))
    End Sub

    ''' <summary>
    ''' Disables itself after one tick, so each blink lasts a single interval of this timer. The
    ''' designer sets no interval, so the Timer default of 100 ms applies.
    ''' </summary>
    Private Sub tmrEndBlinkTimer_Tick(sender As Object, e As EventArgs) Handles tmrEndBlinkTimer.Tick
        Me.picSmiley.Image = My.Resources.PhydeauxWithCards
        Me.tmrEndBlinkTimer.Enabled = False
    End Sub

    ''' <summary>
    ''' Every game handler follows the same steps. For trial users it records a play, then shows
    ''' either the expiry dialog or the registration dialog. It then hides the menu while the game
    ''' runs as a modal dialog and restores the menu afterwards.
    ''' </summary>
    Private Sub cmdGo4Elevens_Click(sender As Object, e As EventArgs) Handles cmdGo4Elevens.Click
        Try

            ' Registered users skip the whole check and go straight to the game.
            If Not g_bRegisteredUser Then
                ' The saved value is the first two digits of the current second plus FF. Second 7
                ' gives Str " 7", Trim "7", so 7FF; second 42 gives 42FF. GetPlayCountOfAllGames
                ' is read right after this write.
                SaveSetting("ZalbeVan's Game Suite", "Play Count", "Games Played", Strings.Left(Trim(Str(DateAndTime.Second(Now))), 2) + "FF")
                ' Above 60, frmExpired is shown. At 60 or less, frmRegistration is shown, and any
                ' result other than OK returns before the game form is created.
                If GetPlayCountOfAllGames() > 60 Then
                    Dim oExpired As New frmExpired
                    oExpired.ShowDialog()
                Else
                    Dim oRegistration As New frmRegistration
                    If oRegistration.ShowDialog() <> DialogResult.OK Then Exit Sub
                End If
            End If

            Dim oGo4Elevens As New frmGoForElevens
            ' The start timer is stopped first, so the blink image does not keep changing on the
            ' hidden menu while the game runs.
            Me.tmrStartBlinkTimer.Enabled = False
            Me.Visible = False
            ' ShowDialog blocks until the game closes. A form shown this way is not disposed when
            ' it closes, so Dispose releases it on the next step.
            oGo4Elevens.ShowDialog()
            oGo4Elevens.Dispose()
            ' Refreshes the registration label before the menu reappears, then restarts the blink
            ' cycle with a fresh random delay.
            ShowRegistrationInformation()
            Me.Visible = True
            Me.tmrStartBlinkTimer.Interval = CInt(GetRandomNumber(1000, 5000, 0))
            Me.tmrStartBlinkTimer.Enabled = True

        Catch Excep As Exception
            ' The handler name in the message identifies which game launch failed. The flush
            ' writes it out at once.
            oLogWriter.WriteLine("Error in cmdGo4Elevens_Click: " & Excep.Message)
            oLogWriter.Flush()
        End Try

    End Sub

    ''' <summary>
    ''' Same trial check and launch sequence as cmdGo4Elevens_Click, opening frm5Hand21. Any change
    ''' to the trial rule has to be repeated in each of these handlers.
    ''' </summary>
    Private Sub cmd5Hand21_Click(sender As Object, e As EventArgs) Handles cmd5Hand21.Click
        Try

            If Not g_bRegisteredUser Then
                ' Overwrites the single Games Played value that every game handler writes, so
                ' which game was launched is not recorded.
                SaveSetting("ZalbeVan's Game Suite", "Play Count", "Games Played", Strings.Left(Trim(Str(DateAndTime.Second(Now))), 2) + "FF")
                If GetPlayCountOfAllGames() > 60 Then
                    Dim oExpired As New frmExpired
                    oExpired.ShowDialog()
                Else
                    Dim oRegistration As New frmRegistration
                    If oRegistration.ShowDialog() <> DialogResult.OK Then Exit Sub
                End If
            End If

            Dim o5Hand21 As New frm5Hand21
            Me.tmrStartBlinkTimer.Enabled = False
            Me.Visible = False
            o5Hand21.ShowDialog()
            o5Hand21.Dispose()
            ShowRegistrationInformation()
            Me.Visible = True
            Me.tmrStartBlinkTimer.Interval = CInt(GetRandomNumber(1000, 5000, 0))
            Me.tmrStartBlinkTimer.Enabled = True

        Catch Excep As Exception
            oLogWriter.WriteLine("Error in cmd5Hand21_Click: " & Excep.Message)
            oLogWriter.Flush()
        End Try

    End Sub

    ''' <summary>
    ''' Opens frmRushTo21 through the same steps. Exit Sub on a declined registration dialog happens
    ''' before the menu is hidden or the timer stopped, so the menu stays as it was.
    ''' </summary>
    Private Sub cmdRushTo21_Click(sender As Object, e As EventArgs) Handles cmdRushTo21.Click
        Try

            If Not g_bRegisteredUser Then
                SaveSetting("ZalbeVan's Game Suite", "Play Count", "Games Played", Strings.Left(Trim(Str(DateAndTime.Second(Now))), 2) + "FF")
                If GetPlayCountOfAllGames() > 60 Then
                    Dim oExpired As New frmExpired
                    oExpired.ShowDialog()
                Else
                    Dim oRegistration As New frmRegistration
                    If oRegistration.ShowDialog() <> DialogResult.OK Then Exit Sub
                End If
            End If

            Dim oRushTo21 As New frmRushTo21
            Me.tmrStartBlinkTimer.Enabled = False
            Me.Visible = False
            oRushTo21.ShowDialog()
            oRushTo21.Dispose()
            ShowRegistrationInformation()
            Me.Visible = True
            Me.tmrStartBlinkTimer.Interval = CInt(GetRandomNumber(1000, 5000, 0))
            Me.tmrStartBlinkTimer.Enabled = True

        Catch Excep As Exception
            oLogWriter.WriteLine("Error in cmdRushTo21_Click: " & Excep.Message)
            oLogWriter.Flush()
        End Try

    End Sub

    ''' <summary>
    ''' Opens frmCrazyForEights through the same trial check and modal launch.
    ''' </summary>
    Private Sub cmdCrazyForEights_Click(sender As Object, e As EventArgs) Handles cmdCrazyForEights.Click
        Try

            If Not g_bRegisteredUser Then
                SaveSetting("ZalbeVan's Game Suite", "Play Count", "Games Played", Strings.Left(Trim(Str(DateAndTime.Second(Now))), 2) + "FF")
                If GetPlayCountOfAllGames() > 60 Then
                    Dim oExpired As New frmExpired
                    oExpired.ShowDialog()
                Else
                    Dim oRegistration As New frmRegistration
                    If oRegistration.ShowDialog() <> DialogResult.OK Then Exit Sub
                End If
            End If

            Dim oCrazyForEights As New frmCrazyForEights
            Me.tmrStartBlinkTimer.Enabled = False
            Me.Visible = False
            oCrazyForEights.ShowDialog()
            oCrazyForEights.Dispose()
            ShowRegistrationInformation()
            Me.Visible = True
            Me.tmrStartBlinkTimer.Interval = CInt(GetRandomNumber(1000, 5000, 0))
            Me.tmrStartBlinkTimer.Enabled = True

        Catch Excep As Exception
            oLogWriter.WriteLine("Error in cmdCrazyForEights_Click: " & Excep.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Opens frmFlipThree through the same trial check and modal launch.
    ''' </summary>
    Private Sub cmdFlipThree_Click(sender As Object, e As EventArgs) Handles cmdFlipThree.Click
        Try

            If Not g_bRegisteredUser Then
                SaveSetting("ZalbeVan's Game Suite", "Play Count", "Games Played", Strings.Left(Trim(Str(DateAndTime.Second(Now))), 2) + "FF")
                If GetPlayCountOfAllGames() > 60 Then
                    Dim oExpired As New frmExpired
                    oExpired.ShowDialog()
                Else
                    Dim oRegistration As New frmRegistration
                    If oRegistration.ShowDialog() <> DialogResult.OK Then Exit Sub
                End If
            End If

            Dim oFlipThree As New frmFlipThree

            Me.tmrStartBlinkTimer.Enabled = False
            Me.Visible = False
            oFlipThree.ShowDialog()
            oFlipThree.Dispose()
            ShowRegistrationInformation()
            Me.Visible = True
            Me.tmrStartBlinkTimer.Interval = CInt(GetRandomNumber(1000, 5000, 0))
            Me.tmrStartBlinkTimer.Enabled = True

        Catch Excep As Exception
            oLogWriter.WriteLine("Error in cmdFlipThree_Click: " & Excep.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Opens frmPickAPair through the same trial check and modal launch.
    ''' </summary>
    Private Sub cmdPickAPair_Click(sender As Object, e As EventArgs) Handles cmdPickAPair.Click
        Try

            If Not g_bRegisteredUser Then
                SaveSetting("ZalbeVan's Game Suite", "Play Count", "Games Played", Strings.Left(Trim(Str(DateAndTime.Second(Now))), 2) + "FF")
                If GetPlayCountOfAllGames() > 60 Then
                    Dim oExpired As New frmExpired
                    oExpired.ShowDialog()
                Else
                    Dim oRegistration As New frmRegistration
                    If oRegistration.ShowDialog() <> DialogResult.OK Then Exit Sub
                End If
            End If

            Dim oPickAPair As New frmPickAPair

            Me.tmrStartBlinkTimer.Enabled = False
            Me.Visible = False
            oPickAPair.ShowDialog()
            oPickAPair.Dispose()
            ShowRegistrationInformation()
            Me.Visible = True
            Me.tmrStartBlinkTimer.Interval = CInt(GetRandomNumber(1000, 5000, 0))
            Me.tmrStartBlinkTimer.Enabled = True

        Catch Excep As Exception
            oLogWriter.WriteLine("Error in cmdPickAPair_Click: " & Excep.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Opens frmTriplePeaks through the same trial check and modal launch.
    ''' </summary>
    Private Sub cmdTriplePeaks_Click(sender As Object, e As EventArgs) Handles cmdTriplePeaks.Click
        Try

            If Not g_bRegisteredUser Then
                SaveSetting("ZalbeVan's Game Suite", "Play Count", "Games Played", Strings.Left(Trim(Str(DateAndTime.Second(Now))), 2) + "FF")
                If GetPlayCountOfAllGames() > 60 Then
                    Dim oExpired As New frmExpired
                    oExpired.ShowDialog()
                Else
                    Dim oRegistration As New frmRegistration
                    If oRegistration.ShowDialog() <> DialogResult.OK Then Exit Sub
                End If
            End If

            Dim oTriplePeaks As New frmTriplePeaks
            Me.tmrStartBlinkTimer.Enabled = False
            Me.Visible = False
            oTriplePeaks.ShowDialog()
            oTriplePeaks.Dispose()
            ShowRegistrationInformation()
            Me.Visible = True
            Me.tmrStartBlinkTimer.Interval = CInt(GetRandomNumber(1000, 5000, 0))
            Me.tmrStartBlinkTimer.Enabled = True

        Catch Excep As Exception
            oLogWriter.WriteLine("Error in cmdTriplePeaks_Click: " & Excep.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Opens frmPokerScramble through the same steps. Its button caption is the only game caption
    ''' taken from a resource string rather than fixed text.
    ''' </summary>
    Private Sub cmdPokerScramble_Click(sender As Object, e As EventArgs) Handles cmdPokerScramble.Click
        Try

            If Not g_bRegisteredUser Then
                SaveSetting("ZalbeVan's Game Suite", "Play Count", "Games Played", Strings.Left(Trim(Str(DateAndTime.Second(Now))), 2) + "FF")
                If GetPlayCountOfAllGames() > 60 Then
                    Dim oExpired As New frmExpired
                    oExpired.ShowDialog()
                Else
                    Dim oRegistration As New frmRegistration
                    If oRegistration.ShowDialog() <> DialogResult.OK Then Exit Sub
                End If
            End If

            Dim oPokerScramble As New frmPokerScramble
            Me.tmrStartBlinkTimer.Enabled = False
            Me.Visible = False
            oPokerScramble.ShowDialog()
            oPokerScramble.Dispose()
            ShowRegistrationInformation()
            Me.Visible = True
            Me.tmrStartBlinkTimer.Interval = CInt(GetRandomNumber(1000, 5000, 0))
            Me.tmrStartBlinkTimer.Enabled = True

        Catch Excep As Exception
            oLogWriter.WriteLine("Error in cmdPokerScramble_Click: " & Excep.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Opens frmBoxE through the same trial check and modal launch.
    ''' </summary>
    Private Sub cmdBoxE_Click(sender As Object, e As EventArgs) Handles cmdBoxE.Click
        Try

            If Not g_bRegisteredUser Then
                SaveSetting("ZalbeVan's Game Suite", "Play Count", "Games Played", Strings.Left(Trim(Str(DateAndTime.Second(Now))), 2) + "FF")
                If GetPlayCountOfAllGames() > 60 Then
                    Dim oExpired As New frmExpired
                    oExpired.ShowDialog()
                Else
                    Dim oRegistration As New frmRegistration
                    If oRegistration.ShowDialog() <> DialogResult.OK Then Exit Sub
                End If
            End If

            Dim oBoxE As New frmBoxE
            Me.tmrStartBlinkTimer.Enabled = False
            Me.Visible = False
            oBoxE.ShowDialog()
            oBoxE.Dispose()
            ShowRegistrationInformation()
            Me.Visible = True
            Me.tmrStartBlinkTimer.Interval = CInt(GetRandomNumber(1000, 5000, 0))
            Me.tmrStartBlinkTimer.Enabled = True

        Catch Excep As Exception
            oLogWriter.WriteLine("Error in cmdBoxE_Click: " & Excep.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Opens frmWordScramble. It has the same shape as the other handlers, so it shares their
    ''' play-count write and the limit of 60.
    ''' </summary>
    Private Sub cmdWordScramble_Click(sender As Object, e As EventArgs) Handles cmdWordScramble.Click
        Try

            If Not g_bRegisteredUser Then
                SaveSetting("ZalbeVan's Game Suite", "Play Count", "Games Played", Strings.Left(Trim(Str(DateAndTime.Second(Now))), 2) + "FF")
                If GetPlayCountOfAllGames() > 60 Then
                    Dim oExpired As New frmExpired
                    oExpired.ShowDialog()
                Else
                    Dim oRegistration As New frmRegistration
                    If oRegistration.ShowDialog() <> DialogResult.OK Then Exit Sub
                End If
            End If

            Dim oWordScramble As New frmWordScramble
            Me.tmrStartBlinkTimer.Enabled = False
            Me.Visible = False
            oWordScramble.ShowDialog()
            oWordScramble.Dispose()
            ShowRegistrationInformation()
            Me.Visible = True
            Me.tmrStartBlinkTimer.Interval = CInt(GetRandomNumber(1000, 5000, 0))
            Me.tmrStartBlinkTimer.Enabled = True

        Catch Excep As Exception
            oLogWriter.WriteLine("Error in cmdWordScramble_Click: " & Excep.Message)
            oLogWriter.Flush()
        End Try
    End Sub

End Class
