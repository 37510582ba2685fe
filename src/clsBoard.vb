''' <summary>
''' Holds the grid of clsBox cells and the rules of play: flood-fill selection, removal, gravity and
''' column compaction, scoring, percent cleared and the check for remaining moves. Boxes never move
''' on screen; their Color and IsEmpty values are copied between fixed cells. Every method logs
''' exceptions to ConstantsAndObjects.oLogWriter and swallows them, so a failing function returns
''' its default (False or 0).
''' </summary>
Public Class clsBoard
    ''' <summary>
    ''' Indexed (column, row) with both bounds inclusive, so a board created with ColumnCount 9 and
    ''' RowCount 9 has 10 by 10 cells.
    ''' </summary>
    Public aBoxArray(,) As clsBox
    ''' <summary>
    ''' The form this board was made for, which receives each cleared-column bonus.
    ''' </summary>
    Public GameForm As frmBoxE
    ''' <summary>
    ''' Chooses how RemoveGroup closes gaps after gravity: False shifts each row to the right on its
    ''' own, True shifts whole columns to the right.
    ''' </summary>
    Dim bDropColumns As Boolean
    ''' <summary>
    ''' The group found by the last flood fill. RemoveGroup empties exactly these boxes, and most
    ''' public calls replace it with a new collection.
    ''' </summary>
    Dim HighliteBoxes As New Collection
    Dim intBoxesRemaining As Integer
    ''' <summary>
    ''' Number of blank-bottomed columns already reported through ClearedAColumn, so each removal
    ''' reports only the increase.
    ''' </summary>
    Dim intClearedColumns As Integer
    ''' <summary>
    ''' intColumns and intRows hold the highest index, not a count, and every grid loop runs from 0
    ''' to this value inclusive.
    ''' </summary>
    Dim intColumns As Integer
    ''' <summary>
    ''' A search must collect at least this many boxes for FindBoxCollection to return True,
    ''' highlight them and give them a score.
    ''' </summary>
    Dim intMinimumGroupSize As Integer
    Dim intRows As Integer
    Dim intSpacing As Integer
    Dim sBoxSize As Single
    Dim sGroupScore As Single
    Dim sPercentage As Single
    ''' <summary>
    ''' ValidMoveRemaining recomputes this after every removal and reshuffle. It is True as soon as
    ''' any group of at least intMinimumGroupSize exists.
    ''' </summary>
    Public MovesRemaining As Boolean
    ''' <summary>
    ''' The same multiplier that GetGroupScore applies to the squared group size.
    ''' </summary>
    Public Const GroupScore = 50

    ''' <summary>
    ''' Sizes the grid and fills it with random colours. ColumnCount and RowCount are highest
    ''' indexes, so the array has one more cell each way than the arguments give. MovesRemaining is
    ''' set True without a search, so a new board is not checked for moves here.
    ''' </summary>
    Public Sub InitializeBoardArray(ColumnCount As Integer, RowCount As Integer, BoxSize As Integer,
                                    ColorCount As Integer, Spacing As Integer, GroupSize As Integer)
        ReDim aBoxArray(ColumnCount, RowCount)
        Try
            intColumns = ColumnCount
            intRows = RowCount
            intSpacing = Spacing
            intMinimumGroupSize = GroupSize
            intClearedColumns = 0
            MovesRemaining = True

            sBoxSize = BoxSize
            For inRows As Integer = 0 To intRows
                For inColumns As Integer = 0 To intColumns
                    aBoxArray(inColumns, inRows) = New clsBox
                    With aBoxArray(inColumns, inRows)
                        .IsEmpty = False
                        .Color = GetColor(ColorCount)
                        .Found = False
                        .Size = CInt(sBoxSize)
                        ' The pixel position includes one spacing gap per preceding column. For
                        ' example, BoxSize 30, Spacing 2 and column 3 give 3*30 + 3*2 = 96.
                        .X = (inColumns * sBoxSize) + (inColumns * intSpacing)
                        .Y = (inRows * sBoxSize) + (inRows * intSpacing)
                    End With
                Next inColumns
            Next inRows
        Catch ex As Exception
            ConstantsAndObjects.oLogWriter.WriteLine("Error in InitializeBoardArray: " & ex.Message)
            ConstantsAndObjects.oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Resets Found on every cell. A full scan needs this first, because FindAdjoiningBoxes skips
    ''' any box already Found and ClearSelection only resets Found on highlighted boxes.
    ''' </summary>
    Public Sub LooseAllBoxes()
        Try
            For inRows As Integer = 0 To intRows
                For inColumns As Integer = 0 To intColumns
                    aBoxArray(inColumns, inRows).Found = False
                Next inColumns
            Next inRows
        Catch ex As Exception
            ConstantsAndObjects.oLogWriter.WriteLine("Error in LooseAllBoxes: " & ex.Message)
            ConstantsAndObjects.oLogWriter.Flush()
        End Try

    End Sub

    ''' <summary>
    ''' Draws every cell, blank ones included, passing the current BoxSize to each box's DrawMe.
    ''' </summary>
    Public Sub DrawBoard(e As System.Windows.Forms.PaintEventArgs)
        Try
            For inRows As Integer = 0 To intRows
                For inColumns As Integer = 0 To intColumns
                    aBoxArray(inColumns, inRows).DrawMe(e, BoxSize)
                Next inColumns
            Next inRows
        Catch ex As Exception
            ConstantsAndObjects.oLogWriter.WriteLine("Error in DrawBoard: " & ex.Message)
            ConstantsAndObjects.oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Recursive depth-first flood fill that collects every non-empty box of TargetColor joined
    ''' orthogonally to (Column, Row). Each box is marked Found before its neighbours are visited,
    ''' so no box is added twice and the recursion ends. The recursion can go as deep as the group
    ''' size. The start box is added without a colour or empty check, so the caller decides which
    ''' box it is.
    ''' </summary>
    Private Sub FindAdjoiningBoxes(Column As Integer, Row As Integer, TargetColor As ConstantsAndObjects.BoxColor)
        HighliteBoxes.Add(aBoxArray(Column, Row))
        aBoxArray(Column, Row).Found = True
        Try
            ' VB's And evaluates every operand, so only this outer bound check keeps Row - 1
            ' inside the array. Neighbours are tried in the order up, right, down, left.
            If Row > 0 Then             'Find UP if there is one.        
                If ((Not aBoxArray(Column, Row - 1).IsEmpty) And (aBoxArray(Column, Row - 1).Color = TargetColor) _
                And (Not aBoxArray(Column, Row - 1).Found)) Then
                    FindAdjoiningBoxes(Column, Row - 1, TargetColor)
                End If
            End If

            If Column < intColumns Then     'Find Right if there is one.
                If (Not aBoxArray(Column + 1, Row).IsEmpty) And (aBoxArray(Column + 1, Row).Color = TargetColor) _
                And (Not aBoxArray(Column + 1, Row).Found) Then
                    FindAdjoiningBoxes(Column + 1, Row, TargetColor)
                End If
            End If

            If Row < intRows Then           'Find Down if there is one.
                If (Not aBoxArray(Column, Row + 1).IsEmpty) And (aBoxArray(Column, Row + 1).Color = TargetColor) _
                And (Not aBoxArray(Column, Row + 1).Found) Then
                    FindAdjoiningBoxes(Column, Row + 1, TargetColor)
                End If
            End If

            If Column > 0 Then      'Find Left if there is one.
                If (Not aBoxArray(Column - 1, Row).IsEmpty) And (aBoxArray(Column - 1, Row).Color = TargetColor) _
                And (Not aBoxArray(Column - 1, Row).Found) Then
                    FindAdjoiningBoxes(Column - 1, Row, TargetColor)
                End If
            End If
        Catch ex As Exception
            ConstantsAndObjects.oLogWriter.WriteLine("Error in FindAdjoiningBoxes: " & ex.Message)
            ConstantsAndObjects.oLogWriter.Flush()
        End Try

    End Sub

    ''' <summary>
    ''' Replaces the current selection with the group at (Column, Row). The rectangle is ByRef: on
    ''' return it covers both the old highlight that ClearSelection removed and the new one, so one
    ''' invalidation repaints both. It returns True only when the group reaches intMinimumGroupSize
    ''' and sets GroupValue to its score, or to 0 when the group is too small. A group that is too
    ''' small leaves its boxes Found but not highlighted.
    ''' </summary>
    Public Function FindBoxCollection(Column As Integer, Row As Integer, ByRef picControl As PictureBox, ByRef rectInvalidationRectangle As Rectangle) As Boolean
        Dim TempHighliteBox As clsBox
        Dim bFirstRectangleWasSet As Boolean = True
        Dim bFoundABoxCollection As Boolean
        Dim intMaxPixelX As Integer = 0
        Dim intMaxPixelY As Integer = 0
        Try
            bFoundABoxCollection = False
            HighliteBoxes = New Collection
            ClearSelection(rectInvalidationRectangle)
            ' A zero width means nothing was highlighted before, so the bounds start from the
            ' first new box instead of the old rectangle.
            If rectInvalidationRectangle.Width = 0 Then
                bFirstRectangleWasSet = False
            Else
                intMaxPixelX = rectInvalidationRectangle.X + rectInvalidationRectangle.Width
                intMaxPixelY = rectInvalidationRectangle.Y + rectInvalidationRectangle.Height
            End If
            FindAdjoiningBoxes(Column, Row, aBoxArray(Column, Row).Color)
            ' Example: with a minimum of 2, a lone box (count 1) fails here and scores 0, while a
            ' pair passes and scores 2*2*50 = 200.
            If HighliteBoxes.Count >= intMinimumGroupSize Then
                bFoundABoxCollection = True
                For Each TempHighliteBox In HighliteBoxes
                    If Not bFirstRectangleWasSet Then
                        bFirstRectangleWasSet = True
                        rectInvalidationRectangle.X = TempHighliteBox.X
                        rectInvalidationRectangle.Y = TempHighliteBox.Y
                        intMaxPixelX = rectInvalidationRectangle.X + BoxSize
                        intMaxPixelY = rectInvalidationRectangle.Y + sBoxSize
                    End If
                    TempHighliteBox.Highlite = True
                    ' Grows the box-aligned bounds. Boxes at X 0 and 32 with BoxSize 30 end with X
                    ' 0 and intMaxPixelX 62, so Width becomes 62.
                    If TempHighliteBox.X < rectInvalidationRectangle.X Then
                        rectInvalidationRectangle.X = TempHighliteBox.X
                    End If
                    If TempHighliteBox.Y < rectInvalidationRectangle.Y Then
                        rectInvalidationRectangle.Y = TempHighliteBox.Y
                    End If
                    If TempHighliteBox.X + BoxSize > intMaxPixelX Then
                        intMaxPixelX = TempHighliteBox.X + BoxSize
                    End If
                    If TempHighliteBox.Y + BoxSize > intMaxPixelY Then
                        intMaxPixelY = TempHighliteBox.Y + BoxSize
                    End If
                Next
                sGroupScore = GetGroupScore(HighliteBoxes.Count)
            Else
                sGroupScore = 0
            End If
            rectInvalidationRectangle.Width = intMaxPixelX - rectInvalidationRectangle.X
            rectInvalidationRectangle.Height = intMaxPixelY - rectInvalidationRectangle.Y
            Return bFoundABoxCollection
        Catch ex As Exception
            ConstantsAndObjects.oLogWriter.WriteLine("Error in FindBoxCollection: " & ex.Message)
            ConstantsAndObjects.oLogWriter.Flush()
        End Try
    End Function

    Public Property GroupValue() As Single
        Get
            GroupValue = sGroupScore
        End Get
        Set(value As Single)
            sGroupScore = value
        End Set
    End Property

    Public Property DropColumns() As Boolean
        Get
            DropColumns = bDropColumns
        End Get
        Set(value As Boolean)
            bDropColumns = value
        End Set
    End Property

    Public Property Columns() As Integer
        Get
            Columns = intColumns
        End Get
        Set(value As Integer)
            intColumns = value
        End Set
    End Property

    Public Property Rows() As Integer
        Get
            Return intRows
        End Get
        Set(value As Integer)
            intRows = value
        End Set
    End Property

    Public Property BoxSize() As Single
        Get
            BoxSize = sBoxSize
        End Get
        Set(value As Single)
            sBoxSize = value
        End Set
    End Property

    Public Property PercentCleared() As Single
        Get
            PercentCleared = sPercentage
        End Get
        Set(value As Single)
            sPercentage = value
        End Set
    End Property
    ''' <summary>
    ''' Recounts, on every read, each cell whose Color is not BlankBox. RemoveGroup uses it for the
    ''' cleared percentage.
    ''' </summary>
    Public Property BoxesRemaining() As Single
        Get
            intBoxesRemaining = 0
            For inColumns As Integer = 0 To intColumns
                For inRows As Integer = 0 To intRows
                    If aBoxArray(inColumns, inRows).Color <> ConstantsAndObjects.BoxColor.BlankBox Then
                        intBoxesRemaining = intBoxesRemaining + 1
                    End If
                Next inRows
            Next inColumns
            BoxesRemaining = intBoxesRemaining
        End Get
        Set(value As Single)
            sBoxSize = value
        End Set
    End Property

    ''' <summary>
    ''' Recomputes each box's Size and pixel position for a new size, using the same spacing formula
    ''' as InitializeBoardArray. sBoxSize is not changed here, and the bounding-rectangle code reads
    ''' it, so it is set through BoxSize.
    ''' </summary>
    Public Sub SetBoxSize(Size As Single)
        Try
            For inRows As Integer = 0 To intRows
                For inColumns As Integer = 0 To intColumns
                    With aBoxArray(inColumns, inRows)
                        .Size = CInt(Size)
                        .X = (inColumns * Size) + (inColumns * intSpacing)
                        .Y = (inRows * Size) + (inRows * intSpacing)
                    End With
                Next inColumns
            Next inRows
        Catch ex As Exception
            ConstantsAndObjects.oLogWriter.WriteLine("Error in SetBoxSize: " & ex.Message)
            ConstantsAndObjects.oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Unhighlights every highlighted box and resets its Found flag. It returns in
    ''' rectRectangleToDraw the pixel bounds those boxes covered, so the caller can invalidate just
    ''' that area. It scans the whole grid rather than HighliteBoxes, which is replaced with an
    ''' empty collection first.
    ''' </summary>
    Public Sub ClearSelection(ByRef rectRectangleToDraw As Rectangle)
        Dim bFirstRectangleWasSet As Boolean = False
        Dim inRows As Integer
        Dim inColumns As Integer
        Dim intMaxX As Integer = 0
        Dim intMaxY As Integer = 0
        Try
            HighliteBoxes = New Collection()
            For inRows = 0 To intRows
                For inColumns = 0 To intColumns
                    If aBoxArray(inColumns, inRows).Highlite Then
                        If Not bFirstRectangleWasSet Then
                            bFirstRectangleWasSet = True
                            rectRectangleToDraw.X = aBoxArray(inColumns, inRows).X
                            rectRectangleToDraw.Y = aBoxArray(inColumns, inRows).Y
                            intMaxX = rectRectangleToDraw.X + BoxSize
                            intMaxY = rectRectangleToDraw.Y + sBoxSize
                        End If
                        aBoxArray(inColumns, inRows).Found = False
                        aBoxArray(inColumns, inRows).Highlite = False
                        If aBoxArray(inColumns, inRows).X < rectRectangleToDraw.X Then
                            rectRectangleToDraw.X = aBoxArray(inColumns, inRows).X
                        End If
                        If aBoxArray(inColumns, inRows).Y < rectRectangleToDraw.Y Then
                            rectRectangleToDraw.Y = aBoxArray(inColumns, inRows).Y
                        End If
                        If aBoxArray(inColumns, inRows).X + BoxSize > intMaxX Then
                            intMaxX = aBoxArray(inColumns, inRows).X + BoxSize
                        End If
                        If aBoxArray(inColumns, inRows).Y + BoxSize > intMaxY Then
                            intMaxY = aBoxArray(inColumns, inRows).Y + BoxSize
                        End If
                    End If
                Next inColumns
            Next inRows
            rectRectangleToDraw.Width = intMaxX - rectRectangleToDraw.X
            rectRectangleToDraw.Height = intMaxY - rectRectangleToDraw.Y
        Catch ex As Exception
            ConstantsAndObjects.oLogWriter.WriteLine("Error in ClearSelection: " & ex.Message)
            ConstantsAndObjects.oLogWriter.Flush()
        End Try
    End Sub


    ''' <summary>
    ''' Handles a click. It reruns FindBoxCollection on (Column, Row), and only when that finds a
    ''' valid group does it empty those boxes, let the board settle, update the cleared percentage
    ''' and count cleared columns. MovesRemaining is recomputed and the selection cleared either
    ''' way. The return is the group score, which is 0 when nothing was removed because
    ''' lngNumberOfBoxesCleared stays 0.
    ''' </summary>
    Public Function RemoveGroup(Column As Integer, Row As Integer, ByRef picControl As PictureBox, ByRef rectInvalidationRectangle As Rectangle) As Long
        Dim intClearedBoxesOn As Integer
        Dim intClearedColumnsCount As Integer = 0
        Dim intRowsToCheck As Integer
        Dim lngNumberOfBoxesCleared As Long
        Dim rectTempInvalidationRectangle As Rectangle
        Dim bDoneWithThisRow As Boolean = False
        Dim TempHighliteBox As clsBox
        Try
            If FindBoxCollection(Column, Row, picControl, rectInvalidationRectangle) Then
                lngNumberOfBoxesCleared = HighliteBoxes.Count

                For Each TempHighliteBox In HighliteBoxes
                    ' Blanking sets both IsEmpty and Color. The settling code tests IsEmpty, while
                    ' BoxesRemaining and the cleared-column checks test Color.
                    TempHighliteBox.IsEmpty = True
                    TempHighliteBox.Highlite = False
                    TempHighliteBox.Color = ConstantsAndObjects.BoxColor.BlankBox
                Next

                HighliteBoxes = New Collection

                ' Here intClearedBoxesOn walks rows and intRowsToCheck walks columns. A row is
                ' rescanned until no empty cell has content above it, since each DropColumn moves
                ' a column only one step. Afterwards no empty cell lies below a filled one, so a
                ' blank bottom cell means the whole column is empty. ThereIsContentToTheLeft,
                ' SlideGroup and the cleared-column count rely on this.
                For intClearedBoxesOn = intRows To 0 Step -1        'Loop through all rows starting with the bottom row moving up.
                    bDoneWithThisRow = False
                    Do While Not bDoneWithThisRow
                        bDoneWithThisRow = True
                        For intRowsToCheck = 0 To intColumns
                            If aBoxArray(intRowsToCheck, intClearedBoxesOn).IsEmpty Then        'If there is a box with no color...
                                If ColumnHasContent(intRowsToCheck, intClearedBoxesOn) Then     'and there is another box with color in the column
                                    bDoneWithThisRow = False      'drop the column
                                    DropColumn(intRowsToCheck, intClearedBoxesOn)
                                End If
                            End If
                        Next
                    Loop
                Next
                ' Each column is rescanned until no empty cell has a filled cell to its left in
                ' the same row, since SlideRow moves a row only one step. The columns counted
                ' afterwards are those whose bottom cell ended with Color BlankBox.
                If Not bDropColumns Then
                    'For the right most column if at end of drop loop, the bottom is empty slide over the
                    'column to the left. Then check for empty boxes in the left most column with color to the
                    'right of it. If slide that row to the right. Then go left until
                    'you have gone through the entire row. When the bottom of the right most column
                    'is no longer empty and the left most column is empty, the column is cleared.
                    For intRowsToCheck = intColumns To 0 Step -1    'Loop from the right most column to the left most....
                        bDoneWithThisRow = False
                        Do While Not bDoneWithThisRow
                            bDoneWithThisRow = True
                            For intClearedBoxesOn = 0 To intRows   'loop through the column.
                                If aBoxArray(intRowsToCheck, intClearedBoxesOn).IsEmpty Then        'If there is a box with no color...
                                    If RowHasContent(intRowsToCheck, intClearedBoxesOn) Then     'and there is another box with color to the left in the row
                                        bDoneWithThisRow = False      'slide the row
                                        SlideRow(intRowsToCheck, intClearedBoxesOn)
                                    End If
                                End If
                            Next
                        Loop
                    Next
                Else
                    ' The While loop ends because each slide moves the nearest filled column on the
                    ' left one step closer, until it lands in this column.
                    For intClearedBoxesOn = intColumns To 1 Step -1     'start on the right most column
                        If ThereIsContentToTheLeft(intClearedBoxesOn) Then
                            While Not ColumnHasContent(intClearedBoxesOn, intRows)      'slide everything from the left to the right until this column has content.
                                SlideGroup(intClearedBoxesOn)
                            End While
                        End If
                    Next
                End If
                For intRowsToCheck = 0 To intColumns
                    If aBoxArray(intRowsToCheck, intRows).Color = ConstantsAndObjects.BoxColor.BlankBox Then
                        intClearedColumnsCount = intClearedColumnsCount + 1
                    End If
                Next
                ' Example: 1 column reported before and 3 blank now gives two ClearedAColumn
                ' calls, and the stored count becomes 3.
                If intClearedColumns < intClearedColumnsCount Then      'if there are newly cleared columns, report each one.
                    For intClearedBoxesOn = 1 To intClearedColumnsCount - intClearedColumns
                        ClearedAColumn()
                    Next
                    intClearedColumns = intClearedColumnsCount
                End If

                Dim bi As Integer
                ' Example: intColumns 9 and intRows 9 give 100 cells, and with 25 boxes left
                ' sPercentage is 100 - 100 * 25 / 100 = 75.
                bi = (intColumns + 1) * (intRows + 1)       'Calculate percent cleared
                sPercentage = 100 - (100 * (BoxesRemaining / bi))
            End If
            ' ValidMoveRemaining leaves the first group it finds highlighted. That is why
            ' HighliteBoxes is reset and ClearSelection removes that highlight before the score is
            ' returned.
            ValidMoveRemaining(picControl)
            HighliteBoxes = New Collection
            ClearSelection(rectTempInvalidationRectangle)
            RemoveGroup = GetGroupScore(lngNumberOfBoxesCleared)
        Catch ex As Exception
            ConstantsAndObjects.oLogWriter.WriteLine("Error in RemoveGroup: " & ex.Message)
            ConstantsAndObjects.oLogWriter.Flush()
        End Try
    End Function

    ''' <summary>
    ''' Looks only at bottom-row cells left of Column. By the gravity rule, a filled bottom cell
    ''' means a non-empty column. It returns False for column 0.
    ''' </summary>
    Private Function ThereIsContentToTheLeft(Column As Integer) As Boolean
        Try
            ThereIsContentToTheLeft = False
            For intTempColumns As Integer = Column - 1 To 0 Step -1
                If Not aBoxArray(intTempColumns, intRows).IsEmpty Then
                    ThereIsContentToTheLeft = True
                    Exit For
                End If
            Next intTempColumns
        Catch ex As Exception
            ConstantsAndObjects.oLogWriter.WriteLine("Error in ThereIsContentToTheLeft: " & ex.Message)
            ConstantsAndObjects.oLogWriter.Flush()
        End Try
    End Function

    ''' <summary>
    ''' Shifts columns 0 through Column - 1 one place right into columns 1 through Column. Each
    ''' destination copies its left neighbour when that neighbour's bottom cell is filled and is
    ''' blanked otherwise, which after gravity gives the same result. Column 0 is then emptied if
    ''' its bottom cell is filled; otherwise it is already empty. Whatever was in Column is
    ''' overwritten, and RemoveGroup only calls this on an empty column.
    ''' </summary>
    Public Sub SlideGroup(Column As Integer)
        Try
            Dim intColumnSlideDestination As Integer
            Dim intRowsToMove As Integer

            For intColumnSlideDestination = Column To 1 Step -1
                If Not aBoxArray(intColumnSlideDestination - 1, intRows).IsEmpty Then               'If there is data in the bottom row to the left, slide it into its place.
                    For intRowsToMove = intRows To 0 Step -1    'step through the row from bottom to top.
                        aBoxArray(intColumnSlideDestination, intRowsToMove).Color = aBoxArray(intColumnSlideDestination - 1, intRowsToMove).Color
                        aBoxArray(intColumnSlideDestination, intRowsToMove).IsEmpty = aBoxArray(intColumnSlideDestination - 1, intRowsToMove).IsEmpty
                    Next
                Else                                                'otherwise clear the row on its place.
                    For intRowsToMove = intRows To 0 Step -1        'step through the row from bottom to top.
                        aBoxArray(intColumnSlideDestination, intRowsToMove).Color = ConstantsAndObjects.BoxColor.BlankBox
                        aBoxArray(intColumnSlideDestination, intRowsToMove).IsEmpty = True
                    Next intRowsToMove
                End If
            Next intColumnSlideDestination
            If Not aBoxArray(0, intRows).IsEmpty Then
                For intRowsToMove = intRows To 0 Step -1    'step through the row from bottom to top.
                    aBoxArray(0, intRowsToMove).Color = ConstantsAndObjects.BoxColor.BlankBox
                    aBoxArray(0, intRowsToMove).IsEmpty = True
                Next intRowsToMove
            End If
        Catch ex As Exception
            ConstantsAndObjects.oLogWriter.WriteLine("Error in SlideGroup: " & ex.Message)
            ConstantsAndObjects.oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' True if any cell from BottomRow up to row 0 is filled. BottomRow itself is included, so a
    ''' call with intRows tests the whole column.
    ''' </summary>
    Private Function ColumnHasContent(Column As Integer, BottomRow As Integer) As Boolean

        Try
            ColumnHasContent = False
            For intTempRows As Integer = BottomRow To 0 Step -1
                If Not aBoxArray(Column, intTempRows).IsEmpty Then
                    ColumnHasContent = True
                    Exit For
                End If
            Next intTempRows
        Catch ex As Exception
            ConstantsAndObjects.oLogWriter.WriteLine("Error in ColumnHasContent: " & ex.Message)
            ConstantsAndObjects.oLogWriter.Flush()
        End Try
    End Function
    ''' <summary>
    ''' Moves every cell from row 0 to BottomRow - 1 down one row, overwriting BottomRow, and leaves
    ''' row 0 empty. Only Color and IsEmpty are copied; Found and Highlite stay with the fixed
    ''' cells.
    ''' </summary>
    Private Sub DropColumn(Column As Integer, BottomRow As Integer)
        Try
            Dim intRowsToMove As Integer
            For intRowsToMove = BottomRow To 1 Step -1
                aBoxArray(Column, intRowsToMove).Color = aBoxArray(Column, intRowsToMove - 1).Color
                aBoxArray(Column, intRowsToMove).IsEmpty = aBoxArray(Column, intRowsToMove - 1).IsEmpty
                aBoxArray(Column, intRowsToMove - 1).Color = ConstantsAndObjects.BoxColor.BlankBox
            Next intRowsToMove
            aBoxArray(Column, 0).IsEmpty = True
            aBoxArray(Column, 0).Color = ConstantsAndObjects.BoxColor.BlankBox
        Catch ex As Exception
            ConstantsAndObjects.oLogWriter.WriteLine("Error in DropColumn: " & ex.Message)
            ConstantsAndObjects.oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Horizontal counterpart of ColumnHasContent: true if any cell in Row from RightColumn
    ''' leftwards to column 0 is filled.
    ''' </summary>
    Private Function RowHasContent(RightColumn As Integer, Row As Integer) As Boolean
        Try
            RowHasContent = False
            For intTempColumns As Integer = RightColumn To 0 Step -1
                If Not aBoxArray(intTempColumns, Row).IsEmpty Then
                    RowHasContent = True
                    Exit For
                End If
            Next intTempColumns
        Catch ex As Exception
            ConstantsAndObjects.oLogWriter.WriteLine("Error in RowHasContent: " & ex.Message)
            ConstantsAndObjects.oLogWriter.Flush()
        End Try
    End Function
    ''' <summary>
    ''' Horizontal counterpart of DropColumn: shifts Row's cells in columns 0 to RightColumn - 1 one
    ''' place right, overwriting RightColumn, and empties column 0.
    ''' </summary>
    Private Sub SlideRow(RightColumn As Integer, Row As Integer)
        Try
            Dim intColumnsToMove As Integer
            For intColumnsToMove = RightColumn To 1 Step -1
                aBoxArray(intColumnsToMove, Row).Color = aBoxArray(intColumnsToMove - 1, Row).Color
                aBoxArray(intColumnsToMove, Row).IsEmpty = aBoxArray(intColumnsToMove - 1, Row).IsEmpty
                aBoxArray(intColumnsToMove - 1, Row).Color = ConstantsAndObjects.BoxColor.BlankBox
            Next intColumnsToMove
            aBoxArray(0, Row).IsEmpty = True
            aBoxArray(0, Row).Color = ConstantsAndObjects.BoxColor.BlankBox
        Catch ex As Exception
            ConstantsAndObjects.oLogWriter.WriteLine("Error in SlideRow: " & ex.Message)
            ConstantsAndObjects.oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' The score grows with the square of the count: 3 boxes give 3*3*50 = 450, and 6 boxes give
    ''' 1800.
    ''' </summary>
    Private Function GetGroupScore(BoxCount As Long) As Long
        GetGroupScore = BoxCount * BoxCount * 50
    End Function

    ''' <summary>
    ''' Passes each cleared column on to frmBoxE. RemoveGroup may call it several times in one move.
    ''' </summary>
    Private Sub ClearedAColumn()
        GameForm.ClearedAColumn()
    End Sub

    ''' <summary>
    ''' Reshuffles the colours of the remaining boxes over ten passes; only the last pass's colours
    ''' stay. Each pass repaints picControl at once through Refresh and pauses through
    ''' MyAPI.Sleep(50). Empty cells are skipped, so the board keeps its shape. Afterwards Found
    ''' flags are reset, moves are rechecked and the highlight that ValidMoveRemaining leaves is
    ''' cleared. A reshuffle can still leave no moves, and MovesRemaining then shows that.
    ''' </summary>
    Public Sub Jumble(ColorCount As Integer, picControl As PictureBox)
        Dim inRows As Integer
        Dim inColumns As Integer
        Dim rectgTempInvalidationRect As Rectangle
        Try
            For Repeats As Integer = 1 To 10
                For inColumns = 0 To intColumns
                    For inRows = 0 To intRows
                        If Not aBoxArray(inColumns, inRows).IsEmpty Then
                            aBoxArray(inColumns, inRows).Color = GetColor(ColorCount)
                        End If
                    Next inRows
                Next inColumns
                picControl.Invalidate()
                picControl.Refresh()
                Functions_Library.MyAPI.Sleep(50)
            Next Repeats
            LooseAllBoxes()
            picControl.Invalidate()
            GameForm.Refresh()
            ValidMoveRemaining(picControl)
            HighliteBoxes = New Collection
            ClearSelection(rectgTempInvalidationRect)
        Catch ex As Exception
            ConstantsAndObjects.oLogWriter.WriteLine("Error in Jumble: " & ex.Message)
            ConstantsAndObjects.oLogWriter.Flush()
        End Try
    End Sub
    ''' <summary>
    ''' Scans from the bottom-right cell upwards and leftwards and stops at the first valid group.
    ''' LooseAllBoxes runs first because searches skip Found boxes. Found flags left on groups that
    ''' are too small make a later start inside the same group count only one box, so each group is
    ''' measured once. The group found stays highlighted and in HighliteBoxes, so callers clear it.
    ''' </summary>
    Private Sub ValidMoveRemaining(ByRef picControl As PictureBox)
        Dim inRows As Integer      ' Variable for loops.
        Dim inColumns As Integer     ' Variable for loops.
        Dim rectgTempInvalidationRect As Rectangle
        Try
            MovesRemaining = False
            LooseAllBoxes()
            For inColumns = intColumns To 0 Step -1
                For inRows = intRows To 0 Step -1
                    If Not aBoxArray(inColumns, inRows).IsEmpty Then
                        If FindBoxCollection(inColumns, inRows, picControl, rectgTempInvalidationRect) Then
                            MovesRemaining = True
                            Return
                        End If
                    End If
                Next inRows
            Next inColumns
        Catch ex As Exception
            ConstantsAndObjects.oLogWriter.WriteLine("Error in ValidMoveRemaining: " & ex.Message)
            ConstantsAndObjects.oLogWriter.Flush()
        End Try
    End Sub

    ''' <summary>
    ''' Rnd returns a value in [0, 1), so the result ranges from 0 to ColorCount - 1. For example,
    ''' ColorCount 5 and Rnd 0.73 give Int(3.65) = 3.
    ''' </summary>
    Public Function GetColor(ColorCount As Integer) As Integer
        GetColor = Int(ColorCount * Rnd())
    End Function


End Class
