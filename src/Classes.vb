Imports System

''' <summary>
''' A single tile of the game board; DrawMe paints it at (X, Y) using a square size passed in by the
''' caller, not the Size field.
''' </summary>
Public Class clsBox
    ''' <summary>
    ''' Selects which pair of tile images DrawMe uses; a value matching none of the Case branches
    ''' draws no image but still gets the black outline.
    ''' </summary>
    Friend Color As ConstantsAndObjects.BoxColor
    ''' <summary>
    ''' When True, DrawMe picks the highlighted image for the tile's color instead of the plain one.
    ''' </summary>
    Public Highlite As Boolean
    Public Size As Integer
    ''' <summary>
    ''' An empty tile returns from DrawMe before the outline step, so it gets neither an image nor a
    ''' border.
    ''' </summary>
    Public IsEmpty As Boolean
    Public Found As Boolean
    ''' <summary>
    ''' X and Y are the tile's top-left corner in the coordinates of the Graphics that DrawMe is
    ''' given.
    ''' </summary>
    Public X As Single
    Public Y As Single

    ''' <summary>
    ''' Call this from a Paint handler, once per tile; the image is stretched to fill a BoxSize by
    ''' BoxSize square, so a BoxSize of 40 at X=80, Y=0 covers 80–120 by 0–40.
    ''' </summary>
    Public Sub DrawMe(ByVal e As System.Windows.Forms.PaintEventArgs, ByVal BoxSize As Single)
        Try
            If IsEmpty = True Then
                ' Exit Sub here skips the DrawRectangle call at the end, which is what leaves
                ' empty cells without an outline.
                e.Graphics.FillRectangle(Brushes.Transparent, Me.X, Me.Y, BoxSize, BoxSize)
                Exit Sub
            Else
                ' Each color has a plain and a highlighted resource image, chosen by Highlite.
                Select Case Color
                    Case ConstantsAndObjects.BoxColor.RedBox
                        If Highlite Then
                            DrawTile(e.Graphics, My.Resources.RedGameBoxHighLited, BoxSize)
                        Else
                            DrawTile(e.Graphics, My.Resources.RedGameBox, BoxSize)
                        End If
                    Case ConstantsAndObjects.BoxColor.GreenBox
                        If Highlite Then
                            DrawTile(e.Graphics, My.Resources.GreenGameBoxHighLited, BoxSize)
                        Else
                            DrawTile(e.Graphics, My.Resources.GreenGameBox, BoxSize)
                        End If
                    Case ConstantsAndObjects.BoxColor.BlueBox
                        If Highlite Then
                            DrawTile(e.Graphics, My.Resources.BlueGameBoxHighLited, BoxSize)
                        Else
                            DrawTile(e.Graphics, My.Resources.BlueGameBox, BoxSize)
                        End If
                    Case ConstantsAndObjects.BoxColor.YellowBox
                        If Highlite Then
                            DrawTile(e.Graphics, My.Resources.YellowGameBoxHighLited, BoxSize)
                        Else
                            DrawTile(e.Graphics, My.Resources.YellowGameBox, BoxSize)
                        End If
                    Case ConstantsAndObjects.BoxColor.MagentaBox
                        If Highlite Then
                            DrawTile(e.Graphics, My.Resources.MagentaGameBoxHighlited, BoxSize)
                        Else
                            DrawTile(e.Graphics, My.Resources.MagentaGameBox, BoxSize)
                        End If
                    Case ConstantsAndObjects.BoxColor.WhiteBox
                        If Highlite Then
                            DrawTile(e.Graphics, My.Resources.WhiteGameBoxHighlited, BoxSize)
                        Else
                            DrawTile(e.Graphics, My.Resources.WhiteGameBox, BoxSize)
                        End If
                    Case ConstantsAndObjects.BoxColor.CyanBox
                        If Highlite Then
                            DrawTile(e.Graphics, My.Resources.CyanGameBoxHighlited, BoxSize)
                        Else
                            DrawTile(e.Graphics, My.Resources.CyanGameBox, BoxSize)
                        End If
                    Case ConstantsAndObjects.BoxColor.OrangeBox
                        If Highlite Then
                            DrawTile(e.Graphics, My.Resources.OrangeGameBoxHighlited, BoxSize)
                        Else
                            DrawTile(e.Graphics, My.Resources.OrangeGameBox, BoxSize)
                        End If
                    Case ConstantsAndObjects.BoxColor.BlackBox
                        If Highlite Then
                            DrawTile(e.Graphics, My.Resources.PukeGreenGameBoxHighlited, BoxSize)
                        Else
                            DrawTile(e.Graphics, My.Resources.PukeGreenGameBox, BoxSize)
                        End If
                    Case ConstantsAndObjects.BoxColor.BrownBox
                        If Highlite Then
                            DrawTile(e.Graphics, My.Resources.BrownGameBoxHighlited, BoxSize)
                        Else
                            DrawTile(e.Graphics, My.Resources.BrownGameBox, BoxSize)
                        End If
                End Select
            End If
            ' The one-pixel black outline is drawn after the image so it sits on top of the
            ' image's edges.
            e.Graphics.DrawRectangle(Pens.Black, Me.X, Me.Y, BoxSize, BoxSize)
        Catch ex As Exception
            ' Any drawing error is written to the shared log and swallowed, so one failing tile
            ' does not stop the rest of the paint pass.
            ConstantsAndObjects.oLogWriter.WriteLine("Error in DrawMe: " & ex.Message)
            ' Flushing at once keeps the message in the log even if the program ends soon after.
            ConstantsAndObjects.oLogWriter.Flush()
        End Try
    End Sub

    Private Sub DrawTile(ByVal g As System.Drawing.Graphics, ByVal img As System.Drawing.Image, ByVal BoxSize As Single)
        Using img
            g.DrawImage(img, Me.X, Me.Y, BoxSize, BoxSize)
        End Using
    End Sub
    '*********************************************************************************
End Class
'****************************************************************************************************************************************
Public Class ListViewColumnSorter
    Implements IComparer

    ''' <summary>
    ''' Zero-based index into each item's SubItems; 0 is the item's own text.
    ''' </summary>
    Private ColumnToSort As Integer
    ''' <summary>
    ''' With SortOrder.None every comparison returns 0, so no order is imposed.
    ''' </summary>
    Private OrderOfSort As SortOrder
    ''' <summary>
    ''' Uses the current culture, so "abc" and "ABC" compare as equal.
    ''' </summary>
    Private ObjectCompare As CaseInsensitiveComparer

    Public Sub New()
        ' Initialize the column to "0".
        ColumnToSort = 0

        ' Initialize the sort order to "none."
        OrderOfSort = SortOrder.None

        ' Initialize the third comparer object.
        ObjectCompare = New CaseInsensitiveComparer()
    End Sub

    ''' <summary>
    ''' Both arguments must be ListViewItem instances, or the casts throw InvalidCastException.
    ''' </summary>
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim CompareResult As Integer
        Dim listviewX, listviewY As ListViewItem

        ' Cast the objects to be compared to ListViewItem objects.
        listviewX = CType(x, ListViewItem)
        ' Throws if either item has fewer subitems than ColumnToSort + 1.
        listviewY = CType(y, ListViewItem)

        ' Compare the two items.
        CompareResult = ObjectCompare.Compare(listviewX.SubItems(ColumnToSort).Text, listviewY.SubItems(ColumnToSort).Text)

        ' Determine whether the sort order is descending.
        If OrderOfSort = SortOrder.Ascending Then
            ' Return the result of the comparison.
            Compare = CompareResult
        ElseIf OrderOfSort = SortOrder.Descending Then
            ' Invert the value returned by Compare.
            Compare = (-CompareResult)
        Else
            ' Return "0" to indicate that they are equal.
            Compare = 0
        End If
    End Function

    ''' <summary>
    ''' No range check is made here; an index past an item's subitem count only fails later, inside
    ''' Compare.
    ''' </summary>
    Public Property SortColumn() As Integer
        Set(ByVal Value As Integer)
            ColumnToSort = Value
        End Set
        Get
            Return ColumnToSort
        End Get
    End Property

    ''' <summary>
    ''' Changing this affects only comparisons made afterward; nothing in this class re-sorts the
    ''' list.
    ''' </summary>
    Public Property Order() As SortOrder
        Set(ByVal Value As SortOrder)
            OrderOfSort = Value
        End Set
        Get
            Return OrderOfSort
        End Get
    End Property

End Class
'****************************************************************************
Public Class LabelArray
    Inherits CollectionBase

    ''' <summary>
    ''' Holds the form passed to the constructor.
    ''' </summary>
    Private ReadOnly HostForm As Form

    Public Sub New(ByVal HForm As Form)
        HostForm = HForm
    End Sub

    ''' <summary>
    ''' Indexes are zero-based in the order controls were added; a bad index throws, as does an
    ''' element that is not a Label.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal Index As Integer) As Label
        Get
            Return DirectCast(List(Index), Label)
        End Get
    End Property

    ''' <summary>
    ''' Stores the same Label reference, not a copy, and allows the same label to be added twice;
    ''' CollectionBase validation rejects Nothing with ArgumentNullException.
    ''' </summary>
    Public Sub AddNewLabel(ByRef LabelToAdd As Label)
        List.Add(LabelToAdd)
    End Sub
End Class
'*************************************************************************************************
Public Class ButtonArray
    Inherits CollectionBase

    Private ReadOnly HostForm As Form

    Public Sub New(ByVal HForm As Form)
        HostForm = HForm
    End Sub

    ''' <summary>
    ''' Zero-based in add order; a bad index throws, as does an element that is not a Button.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal Index As Integer) As Button
        Get
            Return DirectCast(List(Index), Button)
        End Get
    End Property

    ''' <summary>
    ''' Stores the Button reference itself, so later changes to the control show through the
    ''' collection; Nothing is rejected and duplicates are kept.
    ''' </summary>
    Public Sub AddNewButton(ByRef ButtonToAdd As Button)
        List.Add(ButtonToAdd)
    End Sub
End Class
'*************************************************************************************************
Public Class PictureBoxArray
    Inherits CollectionBase

    Private ReadOnly HostForm As Form

    Public Sub New(ByVal HForm As Form)
        HostForm = HForm
    End Sub

    ''' <summary>
    ''' Zero-based in add order; a bad index throws, as does an element that is not a PictureBox.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal Index As Integer) As PictureBox
        Get
            Return DirectCast(List(Index), PictureBox)
        End Get
    End Property

    ''' <summary>
    ''' Stores the PictureBox reference itself; Nothing is rejected by CollectionBase validation and
    ''' duplicates are kept.
    ''' </summary>
    Public Sub AddNewPictureBox(ByRef PictureBoxToAdd As PictureBox)
        List.Add(PictureBoxToAdd)
    End Sub
End Class
