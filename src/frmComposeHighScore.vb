''' <summary>
''' Collects a high-score listing, shows a live preview of it and mails it through Outlook. The
''' caller sets GameName, HighScoreName and HighScoreValue before the form loads. Load then fills
''' the fields, with saved location settings prefilled, while bIsLoading holds off the preview.
''' Every edit goes through UpdateCurrentListing, which caps the score at the first entry of
''' HighScores.Score and rebuilds txtSample. Send mails txtSample plus any extra comments and saves
''' the location only after the send succeeds; on any failure the same text goes to the clipboard
''' instead.
''' </summary>
Public Class frmComposeHighScore

  ''' <summary>
  ''' While True, UpdateCurrentListing exits at once. This stops TextChanged events fired during
  ''' Load, and the score reset inside UpdateCurrentListing, from rebuilding the preview or raising
  ''' the warning again.
  ''' </summary>
  Private bIsLoading As Boolean
  ''' <summary>
  ''' Upper bound for a submitted score, read once in Load; anything typed above it is reset to this
  ''' value.
  ''' </summary>
  Private lHighestScore As Long
  Private strGameName As String
  ''' <summary>
  ''' Backing fields for HighScoreName and HighScoreValue; Load reads them into txtName and
  ''' txtScore.
  ''' </summary>
  Private strSubHighScoreName As String
  Private strSubHighScore As String
  ''' <summary>
  ''' These hold the location values read from settings in Load; the send path saves the text boxes
  ''' directly, not these fields.
  ''' </summary>
  Private strUserCountry As String
  Private strUserHometown As String
  Private strUserState As String


  Private Sub cboState_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboState.SelectedIndexChanged

    UpdateCurrentListing()

  End Sub

  Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCancel.Click

    Me.Close()

  End Sub

  ''' <summary>
  ''' The settings and g_strUserName are updated only after Send returns without error, so a failed
  ''' send leaves the stored location unchanged.
  ''' </summary>
  Private Sub cmdSend_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSend.Click

    Try

      Dim oMyMail As Microsoft.Office.Interop.Outlook.MailItem
      Dim oOutlook As Microsoft.Office.Interop.Outlook.Application

      Me.Cursor = Cursors.WaitCursor

      oOutlook = New Microsoft.Office.Interop.Outlook.Application
      oMyMail = oOutlook.CreateItem(Microsoft.Office.Interop.Outlook.OlItemType.olMailItem)
      oMyMail.To = "highscores@submissions.example"
      oMyMail.Subject = My.Resources.strHighScoreListingFor & " " & strGameName
      ' The body is the preview exactly as shown, then a blank line, then the additional message
      ' only when txtOther is not empty.
      oMyMail.Body = txtSample.Text & vbCrLf & vbCrLf
      If txtOther.Text <> "" Then oMyMail.Body = oMyMail.Body & My.Resources.strAdditionalMessage & ":" & vbCrLf & txtOther.Text
      oMyMail.Send()
      oMyMail = Nothing

      MsgBox(My.Resources.strMessageHasBeenPlacedInOutbox, MsgBoxStyle.Information, "ZalbeVan's Game Suite")

      ' Save these settings for later
      SaveSetting("ZalbeVan's Game Suite", "General", "Player Hometown", txtHomeTown.Text)
      SaveSetting("ZalbeVan's Game Suite", "General", "Player State", cboState.Text)
      SaveSetting("ZalbeVan's Game Suite", "General", "Player Country", txtCountry.Text)
      g_strUserName = txtName.Text

      Me.Cursor = Cursors.Default

      Me.Close()

    Catch ex As Exception

      ' Rebuilds the recipient, subject and body as plain text, so the player can paste them into
      ' another mail program.
      Dim xMessage As String
      If txtOther.Text = "" Then
        xMessage = My.Resources.strMailTo & ": highscores@submissions.example" & vbCrLf &
                   My.Resources.strMailSubject & ": " & My.Resources.strHighScoreListingFor & " " & strGameName & vbCrLf &
                   My.Resources.strMailMessage & ": " & txtSample.Text
      Else
        xMessage = My.Resources.strMailTo & ": highscores@submissions.example" & vbCrLf &
                   My.Resources.strMailSubject & ": " & My.Resources.strHighScoreListingFor & " " & strGameName & vbCrLf &
                   My.Resources.strMailMessage & ": " & txtSample.Text & vbCrLf & vbCrLf &
                   "Additional Message:" & vbCrLf & txtOther.Text
      End If
      Clipboard.SetText(xMessage)
      MsgBox(My.Resources.strErrorAccessingEmail1 & " ZalbeVan's Game Suite " &
             My.Resources.strErrorAccessingEmail2 & " highscores@submissions.example.", MsgBoxStyle.Critical, "ZalbeVan's Game Suite")
      ' The wait cursor is restored on both paths, since the form stays open after a failure.
      Me.Cursor = Cursors.Default

      oLogWriter.WriteLine("Error in cmdSend_Click: " & ex.Message)
      oLogWriter.Flush()

    End Try

  End Sub

  Private Sub frmComposeHighScore_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Activated

    ' Load's own call to UpdateCurrentListing exits at once because bIsLoading is still True, so
    ' the preview is first built here when the form activates.
    UpdateCurrentListing()

  End Sub

  Private Sub frmComposeHighScore_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing

    oLogWriter.WriteLine("Closing " & Me.Text & " dialog")
    oLogWriter.Flush()

  End Sub

  Private Sub frmComposeHighScore_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

    Try

      ' Raised before any field is filled, so each TextChanged fired below returns early from
      ' UpdateCurrentListing.
      bIsLoading = True
      ' strGameName must already be set through GameName, or the title and later the mail subject
      ' end with an empty name.
      Me.Text = My.Resources.strHighScoreSubmissionFor & " " & strGameName
      Me.Icon = My.Resources.Phydeaux

      oLogWriter.WriteLine("Opening " & Me.Text & " dialog")
      oLogWriter.Flush()

      picDecorative1.Image = My.Resources.Cards2

      txtOther.Text = ""
      cmdCancel.Text = My.Resources.strCancelCMD
      cmdSend.Text = My.Resources.strSendCMD
      lblName.Text = My.Resources.strName & ":"
      lblScore.Text = My.Resources.strScore & ":"
      lblHomeTown.Text = My.Resources.strHomeTown & ":"
      lblState.Text = My.Resources.strState & ":"
      lblCountry.Text = My.Resources.strCountry & ":"
      lblInfo.Text = My.Resources.strVerifyScoreSubmission1 & " ZalbeVan's Game Suite " & My.Resources.strVerifyScoreSubmission2
      lblSample.Text = My.Resources.strYourListingWillLookLike & ":"

      With cboState.Items
        .Add("None")
        .Add("Alabama")
        .Add("Alaska")
        .Add("Arizona")
        .Add("Arkansas")
        .Add("California")
        .Add("Colorado")
        .Add("Connecticut")
        .Add("Delaware")
        .Add("District of Columbia")
        .Add("Florida")
        .Add("Georgia")
        .Add("Hawaii")
        .Add("Idaho")
        .Add("Illinois")
        .Add("Indiana")
        .Add("Iowa")
        .Add("Kansas")
        .Add("Kentucky")
        .Add("Louisiana")
        .Add("Maine")
        .Add("Maryland")
        .Add("Massachusetts")
        .Add("Michigan")
        .Add("Minnesota")
        .Add("Mississippi")
        .Add("Missouri")
        .Add("Montana")
        .Add("Nebraska")
        .Add("Nevada")
        .Add("New Hampshire")
        .Add("New Jersey")
        .Add("New Mexico")
        .Add("New York")
        .Add("North Carolina")
        .Add("North Dakota")
        .Add("Ohio")
        .Add("Oklahoma")
        .Add("Oregon")
        .Add("Pennsylvania")
        .Add("Rhode Island")
        .Add("South Carolina")
        .Add("South Dakota")
        .Add("Tennessee")
        .Add("Texas")
        .Add("Utah")
        .Add("Vermont")
        .Add("Virginia")
        .Add("Washington")
        .Add("West Virginia")
        .Add("Wisconsin")
        .Add("Wyoming")
      End With
      cboState.SelectedItem = 0

      lblOther.Text = My.Resources.strAdditionalComments
      txtOther.Text = ""

      ' Each value falls back to a placeholder on first use. The "None" state default is the value
      ' UpdateCurrentListing leaves out of the preview.
      strUserHometown = GetSetting("ZalbeVan's Game Suite", "General", "Player Hometown", "Your hometown")
      txtHomeTown.Text = strUserHometown
      strUserCountry = GetSetting("ZalbeVan's Game Suite", "General", "Player Country", "Your country")
      txtCountry.Text = strUserCountry
      strUserState = GetSetting("ZalbeVan's Game Suite", "General", "Player State", "None")
      cboState.Text = strUserState

      lHighestScore = HighScores.Score(0)

      txtName.Text = HighScoreName
      ' HighScoreValue must already hold a numeric string. If it doesn't, the conversion throws
      ' into the Catch, and bIsLoading is never reset.
      txtScore.Text = CLng(HighScoreValue)
      UpdateCurrentListing()

      bIsLoading = False

    Catch ex As Exception

      oLogWriter.WriteLine("Error in frmComposeHighScore_Load: " & ex.Message)
      oLogWriter.Flush()

    End Try

  End Sub

  Private Sub txtCountry_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtCountry.TextChanged

    UpdateCurrentListing()

  End Sub

  Private Sub txtCountry_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtCountry.GotFocus

    txtCountry.SelectAll()

  End Sub

  Private Sub txtHomeTown_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtHomeTown.TextChanged

    UpdateCurrentListing()

  End Sub

  Private Sub txtHomeTown_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtHomeTown.GotFocus

    txtHomeTown.SelectAll()

  End Sub

  Private Sub txtName_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtName.TextChanged

    UpdateCurrentListing()

  End Sub

  Private Sub txtName_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtName.GotFocus

    txtName.SelectAll()

  End Sub

  Private Sub txtScore_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtScore.TextChanged

    UpdateCurrentListing()

  End Sub

  Private Sub txtScore_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtScore.GotFocus

    txtScore.SelectAll()

  End Sub

  Private Sub UpdateCurrentListing()

    Try

      ' For example, with lHighestScore 12500, typing 13000 shows the warning, resets the box to
      ' 12500 and reselects it.
      If bIsLoading Then Exit Sub

      Dim lScore As Long
      lScore = GetValue(txtScore.Text)
      If lScore > lHighestScore Then
        ' Setting txtScore.Text below fires TextChanged again. The flag makes that nested call
        ' return, so the warning appears only once.
        bIsLoading = True
        MsgBox(My.Resources.strHighestScoreAppearsToBe1 & Format(lHighestScore, "###,###,###,##0") &
               My.Resources.strHighestScoreAppearsToBe2,
               MsgBoxStyle.Exclamation, "ZalbeVan's Game Suite")
        txtScore.Text = lHighestScore
        txtScore.SelectAll()
        txtScore.Focus()
        bIsLoading = False
      End If

      ' For example, score 12500, name Ann, hometown Springfield, state Ohio and country USA gives
      ' "12,500 by Ann of Springfield, Ohio, USA". Empty hometown or country and the state "None"
      ' are each left out.
      txtSample.Text = Format(GetValue(txtScore.Text), "###,###,###,##0") & " by " & txtName.Text
      If txtHomeTown.Text <> "" Then txtSample.Text = txtSample.Text & " of " & txtHomeTown.Text
      If cboState.Text <> "None" Then txtSample.Text = txtSample.Text & ", " & cboState.Text
      If txtCountry.Text <> "" Then txtSample.Text = txtSample.Text & ", " & txtCountry.Text

    Catch ex As Exception

      oLogWriter.WriteLine("Error in UpdateCurrentListing: " & ex.Message)
      oLogWriter.Flush()

    End Try

  End Sub

  ''' <summary>
  ''' Returns 0 for an empty string, and Long.MaxValue when conversion fails, so the Catch result
  ''' is caught by the highest score check.
  ''' </summary>
  Private Function GetValue(ByVal Score As String) As Long

    Try

      ' This routine removes the commas and trailing characters
      ' (e.g. "134,000" that someone's overenthusiastic typing may have left)
      ' and just converts the score to a numeric value so I can compare it against 
      ' the highest score

      Dim nIndex As Integer
      Dim nStart As Integer
      Dim strNewScore As String

      ' For example, "134,000x": the comma is found at 4, so "134" is kept and nIndex becomes 5.
      ' Right then adds the last 8-5+1=4 characters, "000x". Val reads "134000x" as 134000,
      ' stopping at the x.
      nIndex = 1
      strNewScore = ""
      Do While InStr(nIndex, Score, ",") <> 0
        strNewScore = strNewScore & Mid(Score, nIndex, InStr(nIndex, Score, ",") - nIndex)
        nIndex = InStr(nIndex, Score, ",") + 1
      Loop
      ' Adds whatever follows the last comma, or the whole string when there was no comma and
      ' nIndex is still 1.
      If Score <> "" Then strNewScore = strNewScore & Microsoft.VisualBasic.Right(Score, Len(Score) - nIndex + 1)
      GetValue = CLng(Val(strNewScore))

    Catch ex As Exception

      GetValue = Long.MaxValue
      oLogWriter.WriteLine("Error in GetValue: " & ex.Message)
      oLogWriter.Flush()

    End Try


  End Function

  ''' <summary>
  ''' Read only in Load, so setting it after the form has loaded does not change txtName.
  ''' </summary>
  Property HighScoreName() As String
    Get
      HighScoreName = strSubHighScoreName
    End Get
    Set
      strSubHighScoreName = Value
    End Set
  End Property

  Property HighScoreValue() As String
    Get
      HighScoreValue = strSubHighScore
    End Get
    Set
      strSubHighScore = Value
    End Set
  End Property

  ''' <summary>
  ''' Used for the caption in Load and for the mail subject at send time, so it must be set before
  ''' the form is shown.
  ''' </summary>
  Property GameName() As String
    Get
      GameName = strGameName
    End Get
    Set
      strGameName = Value
    End Set
  End Property

End Class
