''' <summary>
''' The high score routines here all work on the shared HighScores arrays of 50 entries, indexes 0
''' to 49. LoadHighScores or ClearHighScores must fill them before CheckForHighScore compares
''' against them, and CheckForHighScore only changes the arrays in memory, never the stored
''' settings.
''' </summary>
Module Functions_Library
    'The listing of API functions and Structures
    'that are used by this module.
    Public Class MyAPI
        Friend Declare Auto Function FreeLibrary Lib "kernel32.dll" (hRc As IntPtr) As IntPtr

        Friend Declare Auto Function LoadLibraryEx Lib "kernel32.dll" (fname As String, dummy As Integer, flags As Integer) As IntPtr
        ''' <summary>
        ''' OpenWebAddress uses FindExecutable and ShellExecute.
        ''' </summary>
        ' FindExecutable, ShellExecute, Sleep and sndPlaySound stand in for the Windows API here,
        ' whose DLLs this system lacks. FindExecutable gives the program that opens web pages
        ' (xdg-open on the PATH) and a value above 32, else 31, Windows' "no association".
        Friend Shared Function FindExecutable(ByVal lpFile As String, ByVal lpDirectory As String, ByVal lpResult As String) As Integer
            For Each strDir As String In Split(Environ("PATH"), System.IO.Path.PathSeparator)
                If strDir <> "" AndAlso System.IO.File.Exists(System.IO.Path.Combine(strDir, "xdg-open")) Then Return 42
            Next
            Return 31
        End Function
        ' Starts that program with the address: above 32 when it starts, else 2 (file not found).
        Friend Shared Function ShellExecute(ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
            Try
                Process.Start(New ProcessStartInfo("xdg-open", """" & lpFile & """") With {.UseShellExecute = False})
                Return 42
            Catch ex As Exception
                Return 2
            End Try
        End Function
        ' The calling thread waits, as with the Windows call.
        Friend Shared Sub Sleep(ByVal dwMilliseconds As Long)
            Threading.Thread.Sleep(CInt(dwMilliseconds))
        End Sub
        Friend Declare Function BitBlt Lib "gdi32" (ByVal hDestDC As Long, ByVal X As Long, ByVal Y As Long, ByVal intWidth As Long, ByVal intHeight As Long, ByVal hSrcDC As Long, ByVal xSrc As Long, ByVal ySrc As Long, ByVal dwRop As Long) As Long
        Public Const SND_ASYNC As Integer = 1
        ' There is no sound device here: nothing is played, and the call returns 0 as Windows does
        ' when no sound is played.
        Public Shared Function sndPlaySound(ByVal lpszSoundName As String, ByVal uFlags As Long) As Long
            Return 0
        End Function
    End Class

    'Returns a random number within a predefined range.
    Public Function GetRandomNumber(LowCardNumber, HighCardNumber, Optional intSeed = 0) As Long
        'Purpose : To get a random number within a predefined range.
        'Inputs  : LowCardNumber - The lowest number you want to equal.
        '          HighCardNumber - The Highest number you
        '          want to five.
        '          intSeed - The current random seed
        '          value.
        '          If you want to set the random seed, you
        '          can do it here.
        'Outputs : Returns a random number.
        Try
            ' Rnd is in the range 0 up to but not including 1, and Int truncates, so the result
            ' covers Low to High inclusive: with Low 1 and High 52, Rnd 0.999 gives Int(52 × 0.999
            ' + 1) = Int(52.948) = 52, and Rnd 0 gives 1.
            If intSeed = 0 Then
                GetRandomNumber = CLng(Int((HighCardNumber - LowCardNumber + 1) * Rnd() + LowCardNumber))
            Else
                ' A nonzero seed goes to Rnd as a Single; a negative value restarts the sequence
                ' and yields the same number each time, a positive one takes the next number. The
                ' parameters are untyped, so a failed late-bound conversion lands in the Catch and
                ' the function returns 0.
                GetRandomNumber = CLng(Int((HighCardNumber - LowCardNumber + 1) * Rnd(CSng(intSeed)) + LowCardNumber))
            End If
        Catch ex As Exception
            'Do nothing ... keep going.
        End Try
    End Function

    Public Sub LoadHighScores(strGameName As String, strDefaultHighScore As String)
        'Purpose : To load the high scores for the currently
        '          selected game.
        Try
            ' ReDim without Preserve empties the table, so a load that stops partway leaves blank
            ' slots rather than scores from an earlier load.
            ReDim HighScores.PlayerName(49)
            ReDim HighScores.ScoreDate(49)
            ReDim HighScores.Score(49)
            For I As Integer = 0 To 49
                ' Each of the 50 keys holds text in the form name,date,score; a missing key falls
                ' back to strDefaultHighScore.
                Dim currentSettings = GetSetting("ZalbeVan's Game Suite", strGameName & " High Scores", "High Score " & Trim(Str(I)), strDefaultHighScore)
                ' Example: "Ann,X,500" gives PlayerName "Ann", leaves "X,500" after trimming, then
                ' ScoreDate "X" and Score 500. A value with no comma makes InStr return 0, so Left
                ' gets -1 and throws, and the Catch ends the whole loop with the later slots left
                ' blank.
                HighScores.PlayerName(I) = Left(currentSettings, InStr(1, currentSettings, ",") - 1)
                currentSettings = Trim(Right(currentSettings, Len(currentSettings) - InStr(1, currentSettings, ",")))
                HighScores.ScoreDate(I) = Left(currentSettings, InStr(1, currentSettings, ",") - 1)
                currentSettings = Right(currentSettings, Len(currentSettings) - InStr(1, currentSettings, ","))
                ' Val reads leading digits and stops at the first non-numeric character, so
                ' trailing text is ignored and a non-numeric score becomes 0.
                HighScores.Score(I) = Val(currentSettings)
            Next I
        Catch ex As Exception
        End Try
    End Sub

    Public Function CheckForHighScore(lScore As Long, CustomScoring As Boolean) As Boolean
        'Purpose : To determine if a user's score qualifiers
        '          as a high score.
        '          This subroutine also calls a
        '          subroutine that will add the user name
        '          and high score.
        'Inputs  : lScore - The current score which will be
        '          tested against the high scores.
        Try
            ' The table is taken to be sorted from highest to lowest, so the first slot the score
            ' strictly beats is its rank; a score equal to an existing one goes below it. If the
            ' arrays were never loaded, the comparison throws and the function returns False.
            CheckForHighScore = False
            For I As Integer = 0 To 49
                If lScore > HighScores.Score(I) Then
                    ' Shifting from the bottom up drops the old slot 49 entry and keeps each move
                    ' from overwriting a value not yet copied. Example: with 900, 800 and 700 at
                    ' the top, a score of 850 stops at I = 1, and 800 moves to slot 2, 700 to slot
                    ' 3, and so on.
                    For J As Integer = 49 To I + 1 Step -1
                        'Move all the scores and names down the list so
                        'we can insert a new one
                        HighScores.PlayerName(J) = HighScores.PlayerName(J - 1)
                        HighScores.ScoreDate(J) = HighScores.ScoreDate(J - 1)
                        HighScores.Score(J) = HighScores.Score(J - 1)
                    Next J
                    Dim frmUserNameTmp As New frmUserName
                    ' ShowDialog blocks until the name form closes; the name is then taken from
                    ' g_strUserName.
                    frmUserNameTmp.ShowDialog()
                    If CustomScoring Then
                        HighScores.PlayerName(I) = g_strUserName
                    Else
                        'Flag that the current score has used standard scoring
                        'by adding an "*" to the end of the user name.
                        HighScores.PlayerName(I) = g_strUserName & "*"
                    End If
                    ' The date is stored as month/day/year without leading zeros. Because
                    ' LoadHighScores splits on commas, a comma inside the player's name would
                    ' shift the fields when reread.
                    HighScores.ScoreDate(I) = Now.Month & "/" & Now.Day & "/" & Now.Year
                    HighScores.Score(I) = lScore
                    ' This is the one-based rank of the new entry, so the 850 example sets it to
                    ' 2. Exit For limits each call to a single insertion.
                    g_intHighScoreListIndex = I + 1
                    CheckForHighScore = True
                    Exit For
                End If
            Next I
        Catch ex As Exception
        End Try
    End Function

    Public Sub FlipACard(CardToFlip As PictureBox, TopCard As PictureBox, GameDeck As Deck, Optional IncrementDeck As Boolean = True)
        'Purpose : Flip a card over and show results.
        'Inputs  : CardToFlip - Pointer to the card control.
        '          TopCard - This is the top card that will be shown.
        '          IncrementDeck - (Optional) Set to false if we want to
        '          current card.

        'Set the picture's size.
        CardToFlip.MaximumSize = New Size(TopCard.Size.Width, TopCard.Size.Height)
        ' The flip control is laid exactly over TopCard with the card back showing, so the
        ' shrinking back appears to be the top card itself turning.
        CardToFlip.Image = Nothing
        CardToFlip.BackgroundImage = My.Resources.PhydeauxBack
        CardToFlip.BackgroundImageLayout = ImageLayout.Stretch
        CardToFlip.Location = New Point(TopCard.Location.X, TopCard.Location.Y)
        CardToFlip.Size = New Size(TopCard.Size.Width, TopCard.Size.Height)
        CardToFlip.Visible = True
        'Set the speed of animation.
        Dim IncrementAmount As Integer = CardToFlip.Size.Width / 5
        'Decrease the card size - animation
        For I As Integer = 0 To 5
            ' Each step takes IncrementAmount, a fifth of the width rounded to an Integer, off the
            ' width and moves the left edge right by half of it, so the card narrows about its
            ' centre. Shrinking runs six steps and growing runs five.
            CardToFlip.Size = New Size(CardToFlip.Size.Width - IncrementAmount, CardToFlip.Size.Height)
            CardToFlip.Location = New Point(CardToFlip.Location.X + IncrementAmount / 2, CardToFlip.Location.Y)
            ' Refresh repaints at once because the loop never yields to the message loop; without
            ' it only the final state would be drawn.
            CardToFlip.Refresh()
            TopCard.Refresh()
        Next I
        'Must increment the current picturebox image.
        If IncrementDeck Then
            ' The face image is read between IncrementCard and DecrementCard, so with
            ' IncrementDeck True the deck state after IncrementCard supplies the image and
            ' DecrementCard reverses it before returning. With False the current card is shown.
            GameDeck.IncrementCard()
        End If
        CardToFlip.BackgroundImage = GameDeck.CurrentCard.CardImage
        If IncrementDeck Then
            GameDeck.DecrementCard()
        End If
        'Increase the card size - animation
        For I As Integer = 0 To 4
            CardToFlip.Size = New Size(CardToFlip.Size.Width + IncrementAmount, CardToFlip.Size.Height)
            CardToFlip.Location = New Point(CardToFlip.Location.X - IncrementAmount / 2, CardToFlip.Location.Y)
            CardToFlip.Refresh()
            TopCard.Refresh()
        Next I
        ' The overlay exists only for the animation: it is hidden and returned to TopCard's
        ' position, leaving TopCard as the caller drew it.
        CardToFlip.Visible = False
        CardToFlip.Refresh()
        CardToFlip.Location = New Point(TopCard.Location.X, TopCard.Location.Y)
    End Sub

    Public Function ClearHighScores(ByVal strGameName As String, ByVal strDefaultHighScore As String) As Boolean
        'Purpose : To clear the high scores for the specified game.
        'Inputs  : strGameName - The game for which the high score will be cleared.
        '          strDefaultHighScore - The name of the default high score.
        'Outputs : Returns true if the high scores were cleared.
        Try
            ' Returns False when the user answers No. True is set before the reset, so it stays
            ' True even if a later step throws into the Catch.
            ClearHighScores = False
            If MsgBox(My.Resources.strThisWillClearAllHighScores, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ZalbeVan's Game Suite") = MsgBoxResult.No Then
                Exit Function
            Else
                ClearHighScores = True
                ReDim HighScores.PlayerName(49)
                ReDim HighScores.ScoreDate(49)
                ReDim HighScores.Score(49)
                For I As Integer = 0 To 49
                    ' Every slot is overwritten with strDefaultHighScore under the same key names
                    ' LoadHighScores reads.
                    SaveSetting("ZalbeVan's Game Suite", strGameName & " High Scores", "High Score " & Trim(Str(I)), strDefaultHighScore)
                Next I
                For I As Integer = 0 To 49
                    ' The in-memory table is then rebuilt with the same comma split as
                    ' LoadHighScores.
                    Dim currentSettings = GetSetting("ZalbeVan's Game Suite", strGameName & " High Scores", "High Score " & Trim(Str(I)), strDefaultHighScore)
                    HighScores.PlayerName(I) = Left(currentSettings, InStr(1, currentSettings, ",") - 1)
                    currentSettings = Trim(Right(currentSettings, Len(currentSettings) - InStr(1, currentSettings, ",")))
                    HighScores.ScoreDate(I) = Left(currentSettings, InStr(1, currentSettings, ",") - 1)
                    currentSettings = Right(currentSettings, Len(currentSettings) - InStr(1, currentSettings, ","))
                    HighScores.Score(I) = Val(currentSettings)
                Next I
            End If
        Catch ex As Exception
        End Try
    End Function

    Public Sub OpenWebAddress(strURLToOpen As String)
        'Purpose : To open a URL in the user's default web browser.
        'Inputs  : strURLToOpen - The address to be opened in
        '          the user's web browser.
        Dim hWnd As Long
        Try
            Dim retval As Integer
            Dim s, f As String
            Dim i As Short
            Dim sAns As String
            ' sAns is a 255-space buffer that FindExecutable fills with the program path.
            sAns = Space(255)
            ' A throwaway .HTM file in g_strAppPath is written only so FindExecutable can look up
            ' the program registered for that extension; the file must exist for the lookup to
            ' succeed.
            s = g_strAppPath & "tempdoc.HTM"
            'Create a temporary HTML file
            i = FreeFile()
            FileOpen(i, s, OpenMode.Output)
            WriteLine(i, "<HTML> <\HTML>")
            FileClose(i)
            f = ""
            'Get the associated application
            retval = MyAPI.FindExecutable(s, f, sAns)
            sAns = Trim(sAns)
            If (retval <= 32) Or IsNothing(sAns) Then
                'when retval<=32, there is an error
                MsgBox("Unable To find Default web browser", MsgBoxStyle.Exclamation + MsgBoxStyle.MsgBoxSetForeground, "ZalbeVan's Game Suite")
            Else
                ' hWnd is never assigned, so 0 is passed as the owner window; show command 1 opens
                ' the window normally.
                retval = MyAPI.ShellExecute(hWnd, "open", strURLToOpen, vbNullString, "C:\", 1)
                If retval <= 32 Then MsgBox("Unable to open web page '" & strURLToOpen & "'.", MsgBoxStyle.Exclamation + MsgBoxStyle.MsgBoxSetForeground, "ZalbeVan's Game Suite")
            End If
            ' The temporary file is removed on both branches, but an exception before this line
            ' skips the removal.
            Kill(s)
        Catch ex As Exception
            ' Errors are reported to the user in a message box rather than passed to the caller.
            MsgBox("OpenWebAddress: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "ZalbeVan's Game Suite")
        End Try
    End Sub

    Public Function regGetBuyURL(ByVal Publisher As String, ByVal AppName As String, ByVal AppVer As String) As String
        'Purpose : To return the custom buy URL that is created
        '          from the Digital River Software Passport.
        'Inputs  : Publisher - Name of the company that developed this program.
        '          AppName - Name of this application.
        '          AppVer - Version of this application.
        'Outputs : Returns the Buy URL.
        Dim TempGetValue As String
        Dim subkey As String
        Try
            regGetBuyURL = ""
            ' Publisher, AppName and AppVer form the key path, and the leading backslash joins it
            ' to the hive name.
            subkey = "\SOFTWARE\Digital River\SoftwarePassport\" & Publisher & "\" & AppName & "\" & AppVer
            ' HKEY_LOCAL_MACHINE is tried first and HKEY_CURRENT_USER only when that gives
            ' Nothing. Registry.GetValue returns Nothing for a missing key and, with this default,
            ' for a missing value as well.
            TempGetValue = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE" & subkey, "BuyURL", Nothing)
            If TempGetValue Is Nothing Then
                TempGetValue = My.Computer.Registry.GetValue("HKEY_CURRENT_USER" & subkey, "BuyURL", Nothing)
            End If
            ' When neither hive has the value the result is Nothing, not the empty string; the
            ' empty string comes back only if an exception occurs.
            regGetBuyURL = TempGetValue
        Catch ex As Exception
            'Leave this error trap alone
        End Try
    End Function

    Public Function GetPlayCountOfAllGames() As Integer
        'Purpose : To obtain the playcount of all games.
        'Outputs : Returns the number of times all games have been played.
        'Notes   : If new games are added, make sure and add the playcount here as well.
        GetPlayCountOfAllGames = Val(GetSetting("ZalbeVan's Game Suite", "Stats", "Go 4 Elevens Playcount", "0"))
        GetPlayCountOfAllGames += Val(GetSetting("ZalbeVan's Game Suite", "Stats", "5 Hand 21 Playcount", "0"))
        GetPlayCountOfAllGames += Val(GetSetting("ZalbeVan's Game Suite", "Stats", "Flip Three Playcount", "0"))
        GetPlayCountOfAllGames += Val(GetSetting("ZalbeVan's Game Suite", "Stats", "Rush to 21 Playcount", "0"))
        GetPlayCountOfAllGames += Val(GetSetting("ZalbeVan's Game Suite", "Stats", "Crazy for Eights Playcount", "0"))
        GetPlayCountOfAllGames += Val(GetSetting("ZalbeVan's Game Suite", "Stats", "Pick a Pair Playcount", "0"))
        GetPlayCountOfAllGames += Val(GetSetting("ZalbeVan's Game Suite", "Stats", "Poker Scramble Playcount", "0"))
        GetPlayCountOfAllGames += Val(GetSetting("ZalbeVan's Game Suite", "Stats", "Triple Peaks Playcount", "0"))
        GetPlayCountOfAllGames += Val(GetSetting("ZalbeVan's Game Suite", "Stats", "Box E Playcount", "0"))
        GetPlayCountOfAllGames += Val(GetSetting("ZalbeVan's Game Suite", "Stats", "Word Scramble Playcount", "0"))
    End Function
End Module
