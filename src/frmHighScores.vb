Imports CybeRix.Functions_Library
''' <summary>
''' Shows a game's fifty high scores in a four-column list built from HighScores, highlights a newly
''' earned rank and lets the player sort, reset or submit entries. The caller sets CurrentGameName,
''' DefaultScoreValue and, for a new score, the global g_intHighScoreListIndex before showing the
''' form. Load then fills the rows, selects that rank and starts the blink timer. The timer and the
''' submit handler find rows by scanning the list, because column sorting moves rows out of rank
''' order. OK stops the blink and resets the global; Clear asks ClearHighScores to reset the stored
''' scores and rebuilds the rows from them.
''' </summary>
Public Class frmHighScores
    Private intRank As Integer
    ''' <summary>
    ''' Rank of the row the blink timer flashes; set only when Load finds a new entry.
    ''' </summary>
    Private intHighScoreRank As Integer
    Private strCurrentGameName As String
    Private strDefaultScoreValue As String
    ''' <summary>
    ''' Created in Load and installed as the list's sorter; its SortColumn and Order carry the
    ''' current sort from one column click to the next.
    ''' </summary>
    Private lvwColumnSorter As ListViewColumnSorter

    ''' <summary>
    ''' Handles both the button and a double-click on a row. Rows whose name ends in an asterisk are
    ''' refused with a message; any other row passes its name, its score text and the game name to
    ''' the compose form, which is shown modally.
    ''' </summary>
    Private Sub cmdSubmit_Click(sender As Object, e As EventArgs) Handles HighScoreList.DoubleClick, cmdSubmit.Click
        Dim fSubmit As New frmComposeHighScore
        Dim MyLVItem As New ListViewItem
        Try
            ' Scan for the selected row; MultiSelect is off, so there is at most one.
            For Each MyLVItem In HighScoreList.Items
                If MyLVItem.Selected Then
                    Exit For
                End If
            Next
            If Not MyLVItem.Selected Then Exit Sub
            If Strings.Right(MyLVItem.SubItems(1).Text, 1) = "*" Then
                MsgBox(My.Resources.strSorryCustomizedScoreTryAgain, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, strCurrentGameName)
            Else
                fSubmit.HighScoreName = MyLVItem.SubItems(1).Text
                ' Column 3 holds display text with its four leading spaces and thousands
                ' separators, not the raw number.
                fSubmit.HighScoreValue = MyLVItem.SubItems(3).Text
                fSubmit.GameName = strCurrentGameName
                fSubmit.ShowDialog()
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in cmdSubmit_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    Private Sub HighScoreList_Click()
        ' Val skips the leading pad space, so row text " 7" yields 7.
        intRank = Val(HighScoreList.SelectedItems(0).Text)
    End Sub

    ''' <summary>
    ''' Appends one row for each of positions 0 to 49 in HighScores, in that order; it never clears
    ''' the list, so callers must empty it first to avoid duplicates.
    ''' </summary>
    Sub PopulateHighScoreList()
        Try
            For intIndex As Integer = 0 To 49
                Dim LVItem As ListViewItem
                ' Ranks 1 to 9 get a leading space so text order matches rank order: " 9" sorts
                ' before "10" because a space precedes every digit. Str adds its own sign space to
                ' positive numbers, which Trim removes first.
                If intIndex < 9 Then
                    LVItem = HighScoreList.Items.Add(" " & Trim(Str(intIndex + 1)))
                Else
                    LVItem = HighScoreList.Items.Add(Trim(Str(intIndex + 1)))
                End If
                ' The subitem indexes 1 to 3 line up with ColumnHeader2 to ColumnHeader4.
                LVItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem())
                LVItem.SubItems.Insert(2, New ListViewItem.ListViewSubItem())
                LVItem.SubItems.Insert(3, New ListViewItem.ListViewSubItem())
                LVItem.SubItems(1).Text = HighScores.PlayerName(intIndex)
                LVItem.SubItems(2).Text = Format(HighScores.ScoreDate(intIndex), "MMMM dd") & ", " & Format(HighScores.ScoreDate(intIndex), "yyyy")
                ' Example: 1234567 becomes "    1,234,567". With this all-# pattern a zero score
                ' formats as an empty string, leaving only the spaces.
                LVItem.SubItems(3).Text = "    " & Format(HighScores.Score(intIndex), "#,###,###,###")
            Next intIndex
        Catch ex As Exception
            oLogWriter.WriteLine("Error in PopulateHighScoreList: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    Private Sub frmHighScores_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        oLogWriter.WriteLine("Closing " & Me.Text & " dialog")
        oLogWriter.Flush()
    End Sub


    Private Sub frmHighScores_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Dim LVItem As ListViewItem

            Me.Icon = My.Resources.Phydeaux
            ' The title, and so the logged dialog name, comes from CurrentGameName, which must be
            ' set before the form loads.
            Me.Text = strCurrentGameName
            oLogWriter.WriteLine("Opening " & Me.Text & " dialog")
            oLogWriter.Flush()

            Me.cmdOK.Text = My.Resources.strOKCMD
            Me.cmdClear.Text = My.Resources.strClearCMD
            Me.cmdSubmit.Text = My.Resources.strSubmitCMD

            ' Images are chosen by exact game name; any other name gets the card images.
            If CurrentGameName = "Box E" Then
                Me.picDecorative1.Image = My.Resources.RedCube
                Me.picDecorative2.Image = My.Resources.RedCube
            ElseIf CurrentGameName = "Word Scramble" Then
                Me.picDecorative1.Image = My.Resources.W
                Me.picDecorative2.Image = My.Resources.S
            Else
                Me.picDecorative1.Image = My.Resources.PhydeauxWithCards
                Me.picDecorative2.Image = My.Resources.Cards1
            End If

            Call PopulateHighScoreList()

            ' g_intHighScoreListIndex is the 1-based rank of a freshly earned score, with 0
            ' meaning none. Rows are still in rank order here, so rank 3 is row index 2 with text
            ' " 3", giving intRank 3 and starting the blink.
            If g_intHighScoreListIndex <> 0 Then
                LVItem = HighScoreList.Items(g_intHighScoreListIndex - 1)
                intRank = Val(LVItem.Text)
                intHighScoreRank = intRank
                Me.HighScoreBlinkTimer.Enabled = True
            Else
                LVItem = HighScoreList.Items(0)
                intRank = 0
            End If
            LVItem.Selected = True
            ' The sorter is installed after the selection is made and starts on the rank column
            ' ascending (set before it is installed, which sorts the list at once), so the rows
            ' stand in rank order and the first click on Rank reverses it.
            lvwColumnSorter = New ListViewColumnSorter()
            lvwColumnSorter.SortColumn = 0
            lvwColumnSorter.Order = SortOrder.Ascending
            Me.HighScoreList.ListViewItemSorter = lvwColumnSorter
        Catch ex As Exception
            oLogWriter.WriteLine("Error in frmHighScores_Load: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Try
            ' Stopping the blink and zeroing the global keep the next opening from flashing the
            ' same rank again.
            Me.HighScoreBlinkTimer.Enabled = False
            g_intHighScoreListIndex = 0
            Me.Close()
        Catch ex As Exception
            oLogWriter.WriteLine("Error in cmdOK_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    Private Sub cmdClear_Click(sender As Object, e As EventArgs) Handles cmdClear.Click
        Dim bClear As Boolean
        Try
            Me.HighScoreBlinkTimer.Enabled = False
            ' The blink stops whatever the outcome; the list is rebuilt only if ClearHighScores
            ' reports success.
            bClear = ClearHighScores(strCurrentGameName, strDefaultScoreValue)
            If bClear = True Then
                Call ClearListItems()
                Call PopulateHighScoreList()
            End If
        Catch ex As Exception
            oLogWriter.WriteLine("Error in cmdClear_Click: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    Private Sub ClearListItems()
        Try
            ' Emptying the list first keeps PopulateHighScoreList from appending a second set of
            ' fifty rows.
            HighScoreList.Items.Clear()
        Catch ex As Exception
            oLogWriter.WriteLine("Error in ClearListItems: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' Game name used for the title, message captions, image choice, clearing and submission.
    ''' </summary>
    Public Property CurrentGameName() As String
        Get
            Return strCurrentGameName
        End Get
        Set(ByVal value As String)
            strCurrentGameName = value
        End Set
    End Property
    ''' <summary>
    ''' Passed only to ClearHighScores when the list is reset.
    ''' </summary>
    Public Property DefaultScoreValue() As String
        Get
            Return strDefaultScoreValue
        End Get
        Set(ByVal value As String)
            strDefaultScoreValue = value
        End Set
    End Property

    ''' <summary>
    ''' Fires every 500 milliseconds while a new entry is highlighted. Rows are matched by trimmed
    ''' rank text because sorting may have moved them: Str(3) trimmed is "3", which matches row "
    ''' 3".
    ''' </summary>
    Private Sub HighScoreBlinkTimer_Tick(sender As Object, e As EventArgs) Handles HighScoreBlinkTimer.Tick
        Dim MyLVItem As New ListViewItem
        ' Static keeps bOnTop across ticks, so the scroll, selection hiding and focus move happen
        ' on the first tick only; hiding the selection lets the text colour show instead of the
        ' highlight.
        Static bOnTop As Boolean
        Try
            For Each MyLVItem In HighScoreList.Items
                If Trim(MyLVItem.Text) = Trim(Str(intHighScoreRank)) Then
                    Exit For
                End If
            Next
            If bOnTop = False Then
                bOnTop = True
                MyLVItem.EnsureVisible()
                HighScoreList.HideSelection = True
                cmdOK.Focus()
            End If
            ' Alternates the row's text between red and black on each tick; Refresh repaints at
            ' once.
            If MyLVItem.ForeColor = Color.Black Then
                MyLVItem.ForeColor = Color.Red
            Else
                MyLVItem.ForeColor = Color.Black
            End If
            HighScoreList.Refresh()
        Catch ex As Exception
            oLogWriter.WriteLine("Error in HighScoreBlinkTimer_Tick: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

    Private Sub HighScoreList_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles HighScoreList.ColumnClick
        Dim MyLVItem As ListViewItem

        Try
            ' Clicking the current sort column reverses its direction.
            If e.Column = lvwColumnSorter.SortColumn Then
                ' Reverse the current sort direction for this column.
                If (lvwColumnSorter.Order = SortOrder.Ascending) Then
                    lvwColumnSorter.Order = SortOrder.Descending
                Else
                    lvwColumnSorter.Order = SortOrder.Ascending
                End If
            ElseIf e.Column = 3 Then
                lvwColumnSorter.SortColumn = 0
                If (lvwColumnSorter.Order = SortOrder.Ascending) Then
                    lvwColumnSorter.Order = SortOrder.Descending
                Else
                    lvwColumnSorter.Order = SortOrder.Ascending
                End If
            Else
                ' Set the column number that is to be sorted; default to ascending.
                lvwColumnSorter.SortColumn = e.Column
                lvwColumnSorter.Order = SortOrder.Ascending
            End If
            ' Perform the sort with these new sort options.
            Me.HighScoreList.Sort()
            ' After sorting, the selected row is scrolled back into view.
            For Each MyLVItem In Me.HighScoreList.Items
                If MyLVItem.Selected = True Then
                    MyLVItem.EnsureVisible()
                    Exit For
                End If
            Next
        Catch ex As Exception
            oLogWriter.WriteLine("Error in HighScoreBlinkTimer_Tick: " & ex.Message)
            oLogWriter.Flush()
        End Try
    End Sub

End Class
