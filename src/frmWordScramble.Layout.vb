Partial Class frmWordScramble
    Inherits System.Windows.Forms.Form

#Region "Subs"

    ''' <summary>
    ''' Reflows the caller's phrase in place (ByRef) into rows of fifteen characters, shows one
    ''' label per non-space character, centres each row and sets the score ceiling from the letter
    ''' count. Any exception is logged and the function returns False; a word longer than fourteen
    ''' characters or a laid-out phrase longer than ninety also return False.
    ''' </summary>
    Private Function ShowPhrase(ByRef strGamePhrase As String) As Boolean

        ' Every step below sits inside this Try, so a failure part way through still reaches the
        ' log writer in the Catch.
        Try

#Region "Variables"

            Dim count As Short
            Dim TestLength As Short
            ' Holds a character position as text; it is converted back to a number each time it is
            ' used in InStr, Right or subtraction.
            Dim spaceIndex As String
            Dim rowEndIndex As Short
            Dim phraseLength As Short

#End Region

            'get space index and word
            spaceIndex = "0"
            ' Visits each 15-character row: the row starts at position rowEndIndex - 13 and ends at
            ' rowEndIndex + 1 (1-based), so 14 covers 1 to 15 and 89 covers 76 to 90.
            For rowEndIndex = 14 To 89 Step 15
                ' True while the phrase reaches this row's last column, so the row may need
                ' wrapping; otherwise this is the final row and the Else branch pads it and ends
                ' the loop.
                If rowEndIndex + 1 <= Len(strGamePhrase) Then
                    ' Removes spaces at the row's first column, so a space carried over from the
                    ' previous row's break cannot start the row.
                    Do While Mid$(strGamePhrase, rowEndIndex - 13, 1) = " "
                        'strip any leading spaces
                        strGamePhrase = Strings.Left(strGamePhrase, rowEndIndex - 14) + Mid$(strGamePhrase, rowEndIndex - 12)
                    Loop
                    ' A letter in the last column followed by a letter in the next row's first
                    ' column means a word straddles the row boundary.
                    If Mid$(strGamePhrase, rowEndIndex + 1, 1) <> " " And Mid$(strGamePhrase, rowEndIndex + 2, 1) <> " " And Len(strGamePhrase) > rowEndIndex + 1 Then
                        ' Walks forward one match at a time so spaceIndex ends on the last space
                        ' within the first rowEndIndex characters.
                        Do While InStr(CInt(spaceIndex) + 1, Strings.Left(strGamePhrase, rowEndIndex), " ", 1) <> 0
                            spaceIndex = InStr(CInt(spaceIndex) + 1, Strings.Left(strGamePhrase, rowEndIndex), " ", 1)
                        Loop
                        If spaceIndex <> rowEndIndex + 1 Then
                            ' Number of characters from just after that space to the row's end,
                            ' which is the straddling word's part in this row and also the spaces
                            ' needed to push the word to the next row.
                            TestLength = rowEndIndex + 1 - spaceIndex
                            ' Fourteen or more characters after the last space means the word
                            ' cannot be moved down and still fit, so the phrase is rejected.
                            If TestLength > 14 Then
                                ShowPhrase = False
                                Exit Function
                            End If
                            If TestLength Mod 2 = 0 Then
                                ' Splits the padding evenly around the row's kept text. For "GOOD
                                ' MORNING EVERYONE" the last space is at 13, TestLength is 2, and
                                ' row one becomes one space, "GOOD MORNING ", one space, with
                                ' "EVERYONE" starting the next row.
                                strGamePhrase = Strings.Left(strGamePhrase, rowEndIndex - 14) + Space$(TestLength / 2) + Mid$(strGamePhrase, rowEndIndex + 1 - 14, 15 - TestLength) + Space$(TestLength / 2) + Strings.Right(strGamePhrase, Len(strGamePhrase) - spaceIndex)
                            Else
                                ' Odd padding puts the extra space on the left, so TestLength 3
                                ' gives two spaces before and one after.
                                strGamePhrase = Strings.Left(strGamePhrase, rowEndIndex - 14) + Space$((TestLength + 1) / 2) + Mid$(strGamePhrase, rowEndIndex + 1 - 14, 15 - TestLength) + Space$((TestLength - 1) / 2) + Strings.Right(strGamePhrase, Len(strGamePhrase) - spaceIndex)
                            End If
                            If rowEndIndex = 15 Then
                                rowEndIndex = rowEndIndex - 1
                            End If
                        End If
                    End If
                    ' The next row's search for a space starts after this row's last column.
                    spaceIndex = rowEndIndex + 1
                Else
                    ' Strip out any leading spaces at the front
                    Do While Mid$(strGamePhrase, rowEndIndex - 13, 1) = " "
                        strGamePhrase = Strings.Left(strGamePhrase, rowEndIndex - 14) + Mid$(strGamePhrase, rowEndIndex - 12)
                    Loop
                    ' Spaces needed to fill the final row, being fifteen minus the length of the
                    ' text after spaceIndex. For "EVERYONE" this is 15 - 8 = 7.
                    TestLength = 15 - Len(Strings.Right(strGamePhrase, Len(strGamePhrase) - spaceIndex))
                    ' Fifteen means no text remains for this row, so nothing is inserted.
                    If TestLength <> 15 Then
                        If TestLength Mod 2 = 0 Then
                            If TestLength > 0 Then
                                strGamePhrase = Strings.Left(strGamePhrase, rowEndIndex - 14) + Space$(TestLength / 2) + Strings.Right(strGamePhrase, Len(strGamePhrase) - spaceIndex)
                            End If
                        Else
                            If TestLength > 0 Then
                                ' Odd padding again puts the extra space in front, so "EVERYONE"
                                ' gets four leading spaces.
                                strGamePhrase = Strings.Left(strGamePhrase, rowEndIndex - 14) + Space$((TestLength + 1) / 2) + Strings.Right(strGamePhrase, Len(strGamePhrase) - spaceIndex)
                            End If
                        End If
                    End If
                    ' Leaves the loop with rowEndIndex still naming the last row used, which the
                    ' Select below reads.
                    Exit For
                End If
            Next rowEndIndex

            'pad beginning of phrase
            Select Case Strings.Left(Trim(Str(rowEndIndex)), 1)
                ' The first digit of rowEndIndex shows how many rows were used. One or two rows (14,
                ' 29) are pushed down two rows, three or four rows (44, 59) one row, and five or
                ' six rows get no padding, so short phrases sit nearer the middle of the grid.
                Case 1
                    strGamePhrase = Space(30) + strGamePhrase
                Case 2
                    strGamePhrase = Space(30) + strGamePhrase
                Case 3
                    strGamePhrase = Space(30) + strGamePhrase
                Case 4
                    strGamePhrase = Space(15) + strGamePhrase
                Case 5
                    strGamePhrase = Space(15) + strGamePhrase
            End Select
            'get total length
            phraseLength = Trim(CStr(Len(strGamePhrase)))
            spaceIndex = "0"
            ' The grid has ninety labels, so a longer result cannot be shown.
            If phraseLength > 90 Then
                ShowPhrase = False
                Exit Function
            End If
            'show and center playfield
            For count = 0 To phraseLength - 1
                ' Index count is row * 15 + column, matching the label order built by
                ' LoadLabelArray.
                Dim letter As String = UCase(Mid$(strGamePhrase, count + 1, 1))
                ' Spaces leave their tile hidden, so gaps between words and unused columns show
                ' nothing.
                If letter = " " Then
                    alblPhraseLabels(count).Visible = False
                Else
                    alblPhraseLabels(count).Visible = True
                End If
                ' Only characters outside the letter range get their text written here, so
                ' punctuation shows at once while letter tiles keep their existing text.
                If Asc(letter.ToUpper) < 65 Or Asc(letter.ToUpper) > 90 Then
                    alblPhraseLabels(count).Text = letter.ToUpper
                End If
            Next count
            ' Each call centres one row of fifteen labels within grpPhrase.
            CenterPlayField(0, 14)
            CenterPlayField(15, 29)
            CenterPlayField(30, 44)
            CenterPlayField(45, 59)
            CenterPlayField(intDefaultTimeLimit, 74)
            CenterPlayField(75, 89)

            'get length of new phrase
            intGamePhraseLength = 0
            ' Counts visible tiles across the whole grid, that is every non-space character,
            ' punctuation included.
            For count = 0 To 89
                If alblPhraseLabels(count).Visible = True Then intGamePhraseLength = intGamePhraseLength + 1
            Next count
            ' Score ceiling falls as the phrase grows. Twenty tiles give Int(100000 / 20) = 5000,
            ' times 2 / 250 = 40. A count of zero makes this line throw, so the Catch returns
            ' False.
            lMaximumValue = CLng(Int(100000 / intGamePhraseLength) * 2 / 250)
            ShowPhrase = True

        Catch ex As Exception
            ShowPhrase = False
            ConstantsAndObjects.oLogWriter.WriteLine("Error in ShowPhrase: " & ex.Message)
            ConstantsAndObjects.oLogWriter.Flush()
        End Try

    End Function

    ''' <summary>
    ''' Moves the labels from StartingIndex to EndingIndex sideways so their visible span is centred
    ''' in grpPhrase. It returns True unless an exception is logged.
    ''' </summary>
    Private Function CenterPlayField(ByVal StartingIndex As Integer, ByVal EndingIndex As Integer) As Boolean

        CenterPlayField = True

        Dim LeftVisible As Boolean = False
        Dim RightVisible As Boolean = False
        Dim ActualLeft As Integer
        Dim ActualRight As Integer

        'find leftmost visible label in phrasefield
        Try

            ' Scans from the left for the first visible label; its Left is the span's start.
            For i = StartingIndex To EndingIndex
                If alblPhraseLabels(i).Visible = True And LeftVisible = False Then
                    LeftVisible = True
                    ActualLeft = alblPhraseLabels(i).Left
                    Exit For
                End If
            Next i

            'find rightmost visible label in phrasefield
            For i = EndingIndex To StartingIndex Step -1
                If alblPhraseLabels(i).Visible = True And RightVisible = False Then
                    RightVisible = True
                    ActualRight = alblPhraseLabels(i).Left + alblPhraseLabels(i).Width
                    Exit For
                End If
            Next i

            ' A row with no visible label is left where it is.
            If LeftVisible And RightVisible Then
                'find new left value
                Dim DetectedWidth As Integer = ActualRight - ActualLeft
                Dim NewLeft As Integer
                ' Target start of the span. With grpPhrase 600 wide and a span from 100 to 300,
                ' the width is 200 and NewLeft is 200.
                NewLeft = CInt((grpPhrase.Width / 2) - (DetectedWidth / 2))
                ' Offset from current to target. In the example it is 100 - 200 = -100, so
                ' subtracting it below moves every label 100 to the right.
                Dim Difference As Integer = CInt(ActualLeft.ToString - NewLeft)

                'shift all LabelArray elements to the appropriate new left value
                For i = StartingIndex To EndingIndex
                    ' Hidden labels move too, so the spacing between all fifteen tiles in the row
                    ' stays the same.
                    alblPhraseLabels(i).Left = alblPhraseLabels(i).Left - Difference
                Next i
            End If

        Catch ex As Exception
            CenterPlayField = False
            ConstantsAndObjects.oLogWriter.WriteLine("Error in CenterPlayField: " & ex.Message)
            ConstantsAndObjects.oLogWriter.Flush()
        End Try

    End Function

    ''' <summary>
    ''' The add order fixes each label's index: lbl1 is index 0 and lbl90 is index 89, fifteen per
    ''' row. ShowPhrase and CenterPlayField index these by position, so this must run before them.
    ''' </summary>
    Private Sub LoadLabelArray()

        'we add each text label to the array because in the VB6 version the label array was built in the
        'designer whereas in VS.NET the labels are individual controls without any implicit association
        alblPhraseLabels.AddNewLabel(lbl1)
        alblPhraseLabels.AddNewLabel(lbl2)
        alblPhraseLabels.AddNewLabel(lbl3)
        alblPhraseLabels.AddNewLabel(lbl4)
        alblPhraseLabels.AddNewLabel(lbl5)
        alblPhraseLabels.AddNewLabel(lbl6)
        alblPhraseLabels.AddNewLabel(lbl7)
        alblPhraseLabels.AddNewLabel(lbl8)
        alblPhraseLabels.AddNewLabel(lbl9)
        alblPhraseLabels.AddNewLabel(lbl10)
        alblPhraseLabels.AddNewLabel(lbl11)
        alblPhraseLabels.AddNewLabel(lbl12)
        alblPhraseLabels.AddNewLabel(lbl13)
        alblPhraseLabels.AddNewLabel(lbl14)
        alblPhraseLabels.AddNewLabel(lbl15)
        alblPhraseLabels.AddNewLabel(lbl16)
        alblPhraseLabels.AddNewLabel(lbl17)
        alblPhraseLabels.AddNewLabel(lbl18)
        alblPhraseLabels.AddNewLabel(lbl19)
        alblPhraseLabels.AddNewLabel(lbl20)
        alblPhraseLabels.AddNewLabel(lbl21)
        alblPhraseLabels.AddNewLabel(lbl22)
        alblPhraseLabels.AddNewLabel(lbl23)
        alblPhraseLabels.AddNewLabel(lbl24)
        alblPhraseLabels.AddNewLabel(lbl25)
        alblPhraseLabels.AddNewLabel(lbl26)
        alblPhraseLabels.AddNewLabel(lbl27)
        alblPhraseLabels.AddNewLabel(lbl28)
        alblPhraseLabels.AddNewLabel(lbl29)
        alblPhraseLabels.AddNewLabel(lbl30)
        alblPhraseLabels.AddNewLabel(lbl31)
        alblPhraseLabels.AddNewLabel(lbl32)
        alblPhraseLabels.AddNewLabel(lbl33)
        alblPhraseLabels.AddNewLabel(lbl34)
        alblPhraseLabels.AddNewLabel(lbl35)
        alblPhraseLabels.AddNewLabel(lbl36)
        alblPhraseLabels.AddNewLabel(lbl37)
        alblPhraseLabels.AddNewLabel(lbl38)
        alblPhraseLabels.AddNewLabel(lbl39)
        alblPhraseLabels.AddNewLabel(lbl40)
        alblPhraseLabels.AddNewLabel(lbl41)
        alblPhraseLabels.AddNewLabel(lbl42)
        alblPhraseLabels.AddNewLabel(lbl43)
        alblPhraseLabels.AddNewLabel(lbl44)
        alblPhraseLabels.AddNewLabel(lbl45)
        alblPhraseLabels.AddNewLabel(lbl46)
        alblPhraseLabels.AddNewLabel(lbl47)
        alblPhraseLabels.AddNewLabel(lbl48)
        alblPhraseLabels.AddNewLabel(lbl49)
        alblPhraseLabels.AddNewLabel(lbl50)
        alblPhraseLabels.AddNewLabel(lbl51)
        alblPhraseLabels.AddNewLabel(lbl52)
        alblPhraseLabels.AddNewLabel(lbl53)
        alblPhraseLabels.AddNewLabel(lbl54)
        alblPhraseLabels.AddNewLabel(lbl55)
        alblPhraseLabels.AddNewLabel(lbl56)
        alblPhraseLabels.AddNewLabel(lbl57)
        alblPhraseLabels.AddNewLabel(lbl58)
        alblPhraseLabels.AddNewLabel(lbl59)
        alblPhraseLabels.AddNewLabel(lbl60)
        alblPhraseLabels.AddNewLabel(lbl61)
        alblPhraseLabels.AddNewLabel(lbl62)
        alblPhraseLabels.AddNewLabel(lbl63)
        alblPhraseLabels.AddNewLabel(lbl64)
        alblPhraseLabels.AddNewLabel(lbl65)
        alblPhraseLabels.AddNewLabel(lbl66)
        alblPhraseLabels.AddNewLabel(lbl67)
        alblPhraseLabels.AddNewLabel(lbl68)
        alblPhraseLabels.AddNewLabel(lbl69)
        alblPhraseLabels.AddNewLabel(lbl70)
        alblPhraseLabels.AddNewLabel(lbl71)
        alblPhraseLabels.AddNewLabel(lbl72)
        alblPhraseLabels.AddNewLabel(lbl73)
        alblPhraseLabels.AddNewLabel(lbl74)
        alblPhraseLabels.AddNewLabel(lbl75)
        alblPhraseLabels.AddNewLabel(lbl76)
        alblPhraseLabels.AddNewLabel(lbl77)
        alblPhraseLabels.AddNewLabel(lbl78)
        alblPhraseLabels.AddNewLabel(lbl79)
        alblPhraseLabels.AddNewLabel(lbl80)
        alblPhraseLabels.AddNewLabel(lbl81)
        alblPhraseLabels.AddNewLabel(lbl82)
        alblPhraseLabels.AddNewLabel(lbl83)
        alblPhraseLabels.AddNewLabel(lbl84)
        alblPhraseLabels.AddNewLabel(lbl85)
        alblPhraseLabels.AddNewLabel(lbl86)
        alblPhraseLabels.AddNewLabel(lbl87)
        alblPhraseLabels.AddNewLabel(lbl88)
        alblPhraseLabels.AddNewLabel(lbl89)
        alblPhraseLabels.AddNewLabel(lbl90)

    End Sub

    ''' <summary>
    ''' Fills apicGuess with the eight guess indicators at indices 0 to 7. ShowGuessPics and
    ''' ReloadGuessPics index them by position, so this must run first.
    ''' </summary>
    Private Sub LoadPictureBoxArray()

        'we add each picturebox to the array because in the VB6 version the pictureboxarray was built in the
        'designer whereas in VS.NET the pictureboxes are individual controls without any implicit association
        apicGuess.AddNewPictureBox(picGuess1)
        apicGuess.AddNewPictureBox(picGuess2)
        apicGuess.AddNewPictureBox(picGuess3)
        apicGuess.AddNewPictureBox(picGuess4)
        apicGuess.AddNewPictureBox(picGuess5)
        apicGuess.AddNewPictureBox(picGuess6)
        apicGuess.AddNewPictureBox(picGuess7)
        apicGuess.AddNewPictureBox(picGuess8)

    End Sub

    ''' <summary>
    ''' Adds the letter buttons in alphabetical order, so btnA through btnZ follow one another in
    ''' abtnLetterButtons.
    ''' </summary>
    Private Sub LoadButtonArray()

        'we add each button to the array because in the VB6 version the buttonarray was built in the
        'designer whereas in VS.NET the buttons are individual controls without any implicit association
        abtnLetterButtons.AddNewButton(btnA)
        abtnLetterButtons.AddNewButton(btnB)
        abtnLetterButtons.AddNewButton(btnC)
        abtnLetterButtons.AddNewButton(btnD)
        abtnLetterButtons.AddNewButton(btnE)
        abtnLetterButtons.AddNewButton(btnF)
        abtnLetterButtons.AddNewButton(btnG)
        abtnLetterButtons.AddNewButton(btnH)
        abtnLetterButtons.AddNewButton(btnI)
        abtnLetterButtons.AddNewButton(btnJ)
        abtnLetterButtons.AddNewButton(btnK)
        abtnLetterButtons.AddNewButton(btnL)
        abtnLetterButtons.AddNewButton(btnM)
        abtnLetterButtons.AddNewButton(btnN)
        abtnLetterButtons.AddNewButton(btnO)
        abtnLetterButtons.AddNewButton(btnP)
        abtnLetterButtons.AddNewButton(btnQ)
        abtnLetterButtons.AddNewButton(btnR)
        abtnLetterButtons.AddNewButton(btnS)
        abtnLetterButtons.AddNewButton(btnT)
        abtnLetterButtons.AddNewButton(btnU)
        abtnLetterButtons.AddNewButton(btnV)
        abtnLetterButtons.AddNewButton(btnW)
        abtnLetterButtons.AddNewButton(btnX)
        abtnLetterButtons.AddNewButton(btnY)
        abtnLetterButtons.AddNewButton(btnZ)

    End Sub

    ''' <summary>
    ''' Turns the A, E, I, O, U and Y buttons on or off together, without touching the consonants.
    ''' </summary>
    Private Sub EnableVowels(ByVal Enable As Boolean)

        btnA.Enabled = Enable
        btnE.Enabled = Enable
        btnI.Enabled = Enable
        btnO.Enabled = Enable
        btnU.Enabled = Enable
        btnY.Enabled = Enable

    End Sub

    ''' <summary>
    ''' Shows or hides all eight guess indicators at once; their images are not changed.
    ''' </summary>
    Private Sub ShowGuessPics(ByVal Show As Boolean)

        apicGuess.Item(0).Visible = Show
        apicGuess.Item(1).Visible = Show
        apicGuess.Item(2).Visible = Show
        apicGuess.Item(3).Visible = Show
        apicGuess.Item(4).Visible = Show
        apicGuess.Item(5).Visible = Show
        apicGuess.Item(6).Visible = Show
        apicGuess.Item(7).Visible = Show

    End Sub

    ''' <summary>
    ''' Puts the BigSmile image back on all eight indicators without changing whether they are
    ''' visible.
    ''' </summary>
    Private Sub ReloadGuessPics()

        apicGuess.Item(0).Image = My.Resources.BigSmile
        apicGuess.Item(1).Image = My.Resources.BigSmile
        apicGuess.Item(2).Image = My.Resources.BigSmile
        apicGuess.Item(3).Image = My.Resources.BigSmile
        apicGuess.Item(4).Image = My.Resources.BigSmile
        apicGuess.Item(5).Image = My.Resources.BigSmile
        apicGuess.Item(6).Image = My.Resources.BigSmile
        apicGuess.Item(7).Image = My.Resources.BigSmile

    End Sub

#End Region

End Class
