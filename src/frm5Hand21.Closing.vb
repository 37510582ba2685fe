Imports CybeRix.ConstantsAndObjects

Partial Public Class frm5Hand21
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When a game is in progress and EndGame returns False, the close is cancelled and nothing is
    ''' saved. Otherwise the play count, high scores, window size, tip position and options are
    ''' written in turn, and a success line is logged.
    ''' </summary>
    Private Sub frm5Hand21_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try

            'Increment playcount counter
            If g_bPlayingAGame AndAlso Not EndGame(sender, e) Then
                ' Setting Cancel keeps the form open, and Exit Sub skips every save and the log
                ' line, so the stored settings stay as they were.
                e.Cancel = True
                Exit Sub
            End If
            ' With intPlayCount at 7 this stores "8". Because the field is not changed, a second
            ' close of the same form instance would write "8" again.
            SaveSetting("ZalbeVan's Game Suite", "Stats", "5 Hand 21 Playcount", CStr(intPlayCount + 1))
            'save high scores recorded in array
            For I As Integer = 0 To 49
                ' Str puts a leading space in front of non-negative numbers and Trim removes it,
                ' so I = 3 gives the key "High Score 3". Each value joins the name, date and score
                ' with commas, in that order.
                SaveSetting(
                    "ZalbeVan's Game Suite",
                    "5 Hand 21 High Scores",
                    "High Score " & Trim(Str(I)),
                    HighScores.PlayerName(I) & "," & HighScores.ScoreDate(I) & "," & HighScores.Score(I)
                )
            Next
            ' Width and Height are the outer size of the whole form in pixels, borders included.
            SaveSetting("ZalbeVan's Game Suite", "Window Size", "5 Hand 21 Width", CStr(Me.Width))
            SaveSetting("ZalbeVan's Game Suite", "Window Size", "5 Hand 21 Height", CStr(Me.Height))

            'save tip number
            SaveSetting("ZalbeVan's Game Suite", "5 Hand 21 Tips", "Tip Number", CStr(intTipNumber))

            'Save options settings 
            SaveSetting("ZalbeVan's Game Suite", "5 Hand 21 Options", "Card Pass Limit", CStr(intCardPassLimit))
            ' CStr formats with the current culture, so under some cultures a Double such as 2.5
            ' in the next line is stored as "2,5".
            SaveSetting("ZalbeVan's Game Suite", "5 Hand 21 Options", "Time Limit", CStr(intTimeLimit))
            SaveSetting("ZalbeVan's Game Suite", "5 Hand 21 Options", "Score For Bonus", CStr(dScoreforBonus))
            SaveSetting("ZalbeVan's Game Suite", "5 Hand 21 Options", "Time Bonus Max", CStr(intTimeBonusHigh))
            SaveSetting("ZalbeVan's Game Suite", "5 Hand 21 Options", "Time Bonus Min", CStr(intTimeBonusLow))
            ' This line is reached only after every save has succeeded, and Flush writes it out at
            ' once.
            oLogWriter.WriteLine("Successfull close of 5 Hand 21")
            oLogWriter.Flush()
        Catch ex As Exception
            ' An exception stops the remaining saves, but values already written stay stored.
            ' Cancel is left as it was, so the form still closes.
            oLogWriter.WriteLine("Error in frm5Hand21_FormClosing: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
End Class
