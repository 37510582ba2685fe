Partial Public Class frmPokerScramble
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Scores one five-card line, adds its points to intRoundScore and updates the row label (Rows
  ''' True) or the column label (Rows False) chosen by RowNum 1 to 5. Cards must hold at least five
  ''' entries; with fewer, an exception is raised before any score is added, and it is only logged.
  ''' </summary>
  Public Sub CheckHand(ByVal Cards() As String, ByVal RowNum As Integer, ByVal Rows As Boolean)
    Try
    Dim TwoCard As Integer, ThreeCard As Integer, FourCard As Integer, FiveCard As Integer, SixCard As Integer, SevenCard As Integer
    Dim EightCard As Integer, NineCard As Integer, TenCard As Integer, JackCard As Integer, QueenCard As Integer, KingCard As Integer
    Dim AceCard As Integer, SpadeCard As Integer, HeartCard As Integer, ClubCard As Integer, DiamondCard As Integer, i As Integer
    Dim strOrder As String = ""
    Dim bStraight As Boolean = False
    Dim strTemp As String, Pairs As Integer, Trips As Integer, FourCards As Integer, Score As String
    Dim c As Integer, d As Integer
    Dim SortCards(4) As String

      AceCard = 0 : TwoCard = 0 : ThreeCard = 0
      FourCard = 0 : FiveCard = 0 : SixCard = 0
      SevenCard = 0 : EightCard = 0 : NineCard = 0
      TenCard = 0 : JackCard = 0 : QueenCard = 0
      KingCard = 0 : Pairs = 0 : Trips = 0
      FourCards = 0 : SpadeCard = 0 : HeartCard = 0
      ClubCard = 0 : DiamondCard = 0
      ' Works on a copy so the bubble sort below leaves the caller's array in its original order.
      For c = 0 To 4
        SortCards(c) = Cards(c)
      Next c
      ' Tallies suits and ranks in one pass; a card missing a known suit letter or rank is simply
      ' not counted in that tally.
      For c = 0 To 4
        ' The suit is read from the last character, so "10H" and "3H" both count as hearts.
        Select Case Microsoft.VisualBasic.Right(Cards(c), 1)
          Case "S"
            SpadeCard = SpadeCard + 1
          Case "H"
            HeartCard = HeartCard + 1
          Case "C"
            ClubCard = ClubCard + 1
          Case "D"
            DiamondCard = DiamondCard + 1
        End Select
        ' Val reads only the leading digits, so "10H" gives 10 and "1S" gives 1; the ace is rank
        ' 1.
        Select Case Val(Cards(c))
          Case 1 : AceCard = AceCard + 1
          Case 2 : TwoCard = TwoCard + 1
          Case 3 : ThreeCard = ThreeCard + 1
          Case 4 : FourCard = FourCard + 1
          Case 5 : FiveCard = FiveCard + 1
          Case 6 : SixCard = SixCard + 1
          Case 7 : SevenCard = SevenCard + 1
          Case 8 : EightCard = EightCard + 1
          Case 9 : NineCard = NineCard + 1
          Case 10 : TenCard = TenCard + 1
          Case 11 : JackCard = JackCard + 1
          Case 12 : QueenCard = QueenCard + 1
          Case 13 : KingCard = KingCard + 1
        End Select
      Next c
      ' Each rank count is classified through CalcPTF, which bumps Pairs, Trips or FourCards by
      ' reference; e.g. 3H 3S 7D 7C KH yields Pairs = 2, so the line becomes "2 Pair".
      CalcPTF(AceCard, Pairs, Trips, FourCards)
      CalcPTF(TwoCard, Pairs, Trips, FourCards)
      CalcPTF(ThreeCard, Pairs, Trips, FourCards)
      CalcPTF(FourCard, Pairs, Trips, FourCards)
      CalcPTF(FiveCard, Pairs, Trips, FourCards)
      CalcPTF(SixCard, Pairs, Trips, FourCards)
      CalcPTF(SevenCard, Pairs, Trips, FourCards)
      CalcPTF(EightCard, Pairs, Trips, FourCards)
      CalcPTF(NineCard, Pairs, Trips, FourCards)
      CalcPTF(TenCard, Pairs, Trips, FourCards)
      CalcPTF(JackCard, Pairs, Trips, FourCards)
      CalcPTF(QueenCard, Pairs, Trips, FourCards)
      CalcPTF(KingCard, Pairs, Trips, FourCards)
      ' Defaults to the no-score text, which the label updates below also use to choose the
      ' colour.
      Score = My.Resources.strNoScore
      If Pairs = 1 Then Score = "1 Pair"
      If Pairs = 2 Then Score = "2 Pair"
      If Trips = 1 And Not InStr(Score, "Pair") Then Score = "3 of a kind"
      ' A flush replaces any pair or trips result already set.
      If SpadeCard = 5 Or HeartCard = 5 Or ClubCard = 5 Or DiamondCard = 5 Then Score = "Flush"

      ' Bubble sort by numeric rank; four passes over the four adjacent pairs are enough to order
      ' five cards.
      For c = 0 To UBound(SortCards) - 1
        For d = 0 To UBound(SortCards) - 1
          If Val(SortCards(d)) > Val(SortCards(d + 1)) Then
            strTemp = SortCards(d)
            SortCards(d) = SortCards(d + 1)
            SortCards(d + 1) = strTemp
          End If
        Next d
      Next c
      ' Concatenates the sorted ranks with no separator, so 9, 10, 11, 12, 13 becomes "910111213".
      For c = 0 To 4
        strOrder = strOrder & Trim(Str(Val(SortCards(c))))
      Next c
      ' Dispatches on the first character of the joined ranks; both the ace-low and the ace-high
      ' straight begin with "1".
      Select Case Microsoft.VisualBasic.Left(strOrder, 1)
        Case 1
          ' Ace, ten, jack, queen, king sorts to 1,10,11,12,13, so the ace-high straight is
          ' matched as this string.
          If strOrder = "110111213" Then bStraight = True
          If strOrder = "12345" Then bStraight = True
        Case 2
          If strOrder = "23456" Then
            bStraight = True
          End If
        Case 3
          If strOrder = "34567" Then bStraight = True
        Case 4
          If strOrder = "45678" Then bStraight = True
        Case 5
          If strOrder = "56789" Then bStraight = True
        Case 6
          If strOrder = "678910" Then bStraight = True
        Case 7
          If strOrder = "7891011" Then bStraight = True
        Case 8
          If strOrder = "89101112" Then bStraight = True
        Case 9
          If strOrder = "910111213" Then bStraight = True
      End Select
      ' A straight that is also a flush becomes a straight flush, or a royal flush when it is the
      ' ace-high run; a plain straight overwrites any earlier pair result.
      If bStraight = True And Score <> "Flush" Then
        Score = "Straight"
      ElseIf bStraight = True And Score = "Flush" And strOrder <> "110111213" Then
        Score = "St. Flush"
      ElseIf bStraight = True And Score = "Flush" And strOrder = "110111213" Then
        Score = "Royal Flush"
      End If
      ' Checked after the straight logic so a full house wins over the earlier "3 of a kind" or "1
      ' Pair" result.
      If Trips = 1 And Pairs = 1 Then Score = "Full House"
      ' Four of a kind is checked last, so it overrides every other result.
      If FourCards = 1 Then Score = "4 of a kind"
      ' Points per hand, as the rules table shows; a line with no recognised hand adds nothing.
      Select Case Score
        Case "1 Pair" : intRoundScore = intRoundScore + 50
        Case "2 Pair" : intRoundScore = intRoundScore + 70
        Case "3 of a kind" : intRoundScore = intRoundScore + 80
        Case "Straight" : intRoundScore = intRoundScore + 90
        Case "Flush" : intRoundScore = intRoundScore + 100
        Case "Full House" : intRoundScore = intRoundScore + 200
        Case "4 of a kind" : intRoundScore = intRoundScore + 300
        Case "St. Flush" : intRoundScore = intRoundScore + 400
        Case "Royal Flush" : intRoundScore = intRoundScore + 500
      End Select
      ' The format adds group separators and keeps at least one digit, e.g. 1250 shows as "1,250"
      ' and 0 shows as "0".
      lblPointsEarned.Text = My.Resources.strPointsEarned & ": " & Format(intRoundScore, "###,###,###,##0")
      ' Labels are only touched when the text differs, so the chime plays only when a line's
      ' result changes, including a change back to no score.
      If Rows = True Then
      Select Case RowNum
        Case 1
          ' RowNum outside 1 to 5 matches no case, so no label changes, though the points were
          ' already added.
          If lblRow1.Text <> Score Then
            ' The chime is gated by the shared g_bPlaySounds flag.
            If g_bPlaySounds Then Functions_Library.MyAPI.sndPlaySound(Aud_ChimeUp, 1)
            lblRow1.Text = Score
            ' A scoring hand turns the label white; the no-score text is shown in lime.
            If Score <> My.Resources.strNoScore Then
              lblRow1.ForeColor = Color.White
            Else
              lblRow1.ForeColor = Color.Lime
            End If
          End If
        Case 2
          If lblRow2.Text <> Score Then
            If g_bPlaySounds Then Functions_Library.MyAPI.sndPlaySound(Aud_ChimeUp, 1)
            lblRow2.Text = Score
            If Score <> My.Resources.strNoScore Then
              lblRow2.ForeColor = Color.White
            Else
              lblRow2.ForeColor = Color.Lime
            End If
          End If
        Case 3
          If lblRow3.Text <> Score Then
            If g_bPlaySounds Then Functions_Library.MyAPI.sndPlaySound(Aud_ChimeUp, 1)
            lblRow3.Text = Score
            If Score <> My.Resources.strNoScore Then
              lblRow3.ForeColor = Color.White
            Else
              lblRow3.ForeColor = Color.Lime
            End If
          End If
        Case 4
          If lblRow4.Text <> Score Then
            If g_bPlaySounds Then Functions_Library.MyAPI.sndPlaySound(Aud_ChimeUp, 1)
            lblRow4.Text = Score
            If Score <> My.Resources.strNoScore Then
              lblRow4.ForeColor = Color.White
            Else
              lblRow4.ForeColor = Color.Lime
            End If
          End If
        Case 5
          If lblRow5.Text <> Score Then
            If g_bPlaySounds Then Functions_Library.MyAPI.sndPlaySound(Aud_ChimeUp, 1)
            lblRow5.Text = Score
            If Score <> My.Resources.strNoScore Then
              lblRow5.ForeColor = Color.White
            Else
              lblRow5.ForeColor = Color.Lime
            End If
          End If
      End Select
      Else
      ' Column branch mirroring the row branch; each lblCol text change also fires
      ' lblCol1_TextChanged, which re-centres the label.
      Select Case RowNum
        Case 1
          If lblCol1.Text <> Score Then
            If g_bPlaySounds Then Functions_Library.MyAPI.sndPlaySound(Aud_ChimeUp, 1)
            lblCol1.Text = Score
            If Score <> My.Resources.strNoScore Then
              lblCol1.ForeColor = Color.White
            Else
              lblCol1.ForeColor = Color.Lime
            End If
          End If
        Case 2
          If lblCol2.Text <> Score Then
            If g_bPlaySounds Then Functions_Library.MyAPI.sndPlaySound(Aud_ChimeUp, 1)
            lblCol2.Text = Score
            If Score <> My.Resources.strNoScore Then
              lblCol2.ForeColor = Color.White
            Else
              lblCol2.ForeColor = Color.Lime
            End If
          End If
        Case 3
          If lblCol3.Text <> Score Then
            If g_bPlaySounds Then Functions_Library.MyAPI.sndPlaySound(Aud_ChimeUp, 1)
            lblCol3.Text = Score
            If Score <> My.Resources.strNoScore Then
              lblCol3.ForeColor = Color.White
            Else
              lblCol3.ForeColor = Color.Lime
            End If
          End If
        Case 4
          If lblCol4.Text <> Score Then
            If g_bPlaySounds Then Functions_Library.MyAPI.sndPlaySound(Aud_ChimeUp, 1)
            lblCol4.Text = Score
            If Score <> My.Resources.strNoScore Then
              lblCol4.ForeColor = Color.White
            Else
              lblCol4.ForeColor = Color.Lime
            End If
          End If
        Case 5
          If lblCol5.Text <> Score Then
            If g_bPlaySounds Then Functions_Library.MyAPI.sndPlaySound(Aud_ChimeUp, 1)
            lblCol5.Text = Score
            If Score <> My.Resources.strNoScore Then
              lblCol5.ForeColor = Color.White
            Else
              lblCol5.ForeColor = Color.Lime
            End If
          End If
      End Select
      End If
    Catch exError As Exception
      ' Errors are written to the shared log and flushed at once; the caller receives no error.
      oLogWriter.WriteLine("Error in CheckHand: " & exError.Message)
      oLogWriter.Flush()
    End Try
  End Sub
  ''' <summary>
  ''' Adds one to Pairs, Trips or FourOfAKind according to how many cards share a single rank;
  ''' counts of 0, 1 or 5 change nothing.
  ''' </summary>
  Public Sub CalcPTF(ByVal CardType As Integer, ByRef Pairs As Integer, ByRef Trips As Integer, ByRef FourOfAKind As Integer)
    Try
    Dim strValue As String
      strValue = CalcValue(CardType)
      Select Case strValue
        Case "P" : Pairs = Pairs + 1
        Case "T" : Trips = Trips + 1
        Case "F" : FourOfAKind = FourOfAKind + 1
      End Select
    Catch exError As Exception
      oLogWriter.WriteLine("Error in CalcPTF: " & exError.Message)
      oLogWriter.Flush()
    End Try
  End Sub
  ''' <summary>
  ''' Maps a rank count to "P" for 2, "T" for 3 or "F" for 4, and to an empty string for any other
  ''' count.
  ''' </summary>
  Public Function CalcValue(ByVal Cards As Integer) As String
    Select Case Cards
      Case 2 : CalcValue = "P"
      Case 3 : CalcValue = "T"
      Case 4 : CalcValue = "F"
      Case Else : CalcValue = ""
    End Select
  End Function

  ''' <summary>
  ''' Shared handler for all five column labels; it centres the label on its column's top card, e.g.
  ''' a card at Left 100 with Width 70 and a label 40 wide gives Left 135 - 20 = 115.
  ''' </summary>
  Private Sub lblCol1_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lblCol1.TextChanged, lblCol2.TextChanged, lblCol3.TextChanged, lblCol4.TextChanged, lblCol5.TextChanged
    Select Case sender.name
      ' Property access on sender is late-bound through Object, so the handler reads the label's
      ' own name and width.
      Case "lblCol1" : sender.left = (FieldCard1.Left + (FieldCard1.Width / 2)) - (sender.width / 2)
      Case "lblCol2" : sender.left = (FieldCard2.Left + (FieldCard2.Width / 2)) - (sender.width / 2)
      Case "lblCol3" : sender.left = (FieldCard3.Left + (FieldCard3.Width / 2)) - (sender.width / 2)
      Case "lblCol4" : sender.left = (FieldCard4.Left + (FieldCard4.Width / 2)) - (sender.width / 2)
      Case "lblCol5" : sender.left = (FieldCard5.Left + (FieldCard5.Width / 2)) - (sender.width / 2)
    End Select
  End Sub
  ''' <summary>
  ''' One handler covers all 25 grid cards and Deck1, setting the cursor each time the mouse enters.
  ''' </summary>
  Private Sub Card_MouseEnter(ByVal sender As Object, e As EventArgs) Handles FieldCard1.MouseEnter, FieldCard2.MouseEnter, FieldCard3.MouseEnter, FieldCard4.MouseEnter, FieldCard5.MouseEnter, FieldCard6.MouseEnter, FieldCard7.MouseEnter, FieldCard8.MouseEnter, FieldCard9.MouseEnter, FieldCard10.MouseEnter, FieldCard11.MouseEnter, FieldCard12.MouseEnter, FieldCard13.MouseEnter, FieldCard14.MouseEnter, FieldCard15.MouseEnter, FieldCard16.MouseEnter, FieldCard17.MouseEnter, FieldCard18.MouseEnter, FieldCard19.MouseEnter, FieldCard20.MouseEnter, FieldCard21.MouseEnter, FieldCard22.MouseEnter, FieldCard23.MouseEnter, FieldCard24.MouseEnter, FieldCard25.MouseEnter, Deck1.MouseEnter
    ' The default cursor marks a card with a non-empty Tag once all overwrites are used; every
    ' other case, including an empty Tag, gets the hand cursor.
    If sender.Tag <> "" And intOverwrites = intAllowedOverwrites Then
      sender.cursor = Cursors.Default
    Else
      sender.cursor = Cursors.Hand
    End If
  End Sub
End Class
