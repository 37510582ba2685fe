Option Explicit On

Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports System.Runtime.CompilerServices
Imports VB = Microsoft.VisualBasic

''' <summary>
''' Members of a Module are shared, so each field declared here has one copy for the whole process.
''' A value written by one form is seen by every other game. The Public non-constant fields start at
''' their type defaults: False, Nothing, 0 or the default Date.
''' </summary>
Module ConstantsAndObjects
    ''' <summary>
    ''' Members take the implicit values 0 through 10 in declaration order, so BlankBox is 10 and
    ''' the last value. Inserting or reordering a member shifts every later value wherever these are
    ''' stored or compared as integers.
    ''' </summary>
    Enum BoxColor
        RedBox
        GreenBox
        BlueBox
        MagentaBox
        CyanBox
        OrangeBox
        YellowBox
        BrownBox
        WhiteBox
        BlackBox
        BlankBox
    End Enum

    ''' <summary>
    ''' One card. As a Structure it is copied on assignment and on return, so changing a Card
    ''' obtained from Deck leaves the deck unchanged. The two Bitmap fields are references, so a
    ''' copy still points at the same images. CardValue holds the rank, a space and a suit letter,
    ''' for example "12 H".
    ''' </summary>
    Structure Card
        ''' <summary>
        ''' CreateDeck leaves this at 0. It gets a position only when the card is read through
        ''' Deck.CurrentCard, which writes the cursor index into it.
        ''' </summary>
        Dim CardNumber As Integer
        Dim CardValue As String
        Dim CardImage As Bitmap
        ''' <summary>
        ''' The back image, written by Deck.CurrentCard from the selected design at the moment of
        ''' reading.
        ''' </summary>
        Dim CardDesign As Bitmap
    End Structure

    ''' <summary>
    ''' Builds a 52-card deck from bitmap resources, shuffles it in place and walks through it with
    ''' a cursor. CreateDeck must run first. Until it does, the arrays hold no images, the cursor is
    ''' 0 and the design index is 0, which has no back image. Slot 0 of every array is reserved, so
    ''' the playable cards live at indexes 1 to 52.
    ''' </summary>
    Class Deck

        ''' <summary>
        ''' CreateDeck fills this with the _1C resource, and BlackCardImage returns that same bitmap
        ''' unchanged.
        ''' </summary>
        Private btmpBlackBack As Bitmap
        ''' <summary>
        ''' Declared with upper bound 12, so indexes 0 to 12 exist. CreateDeck fills 1 to 12 and
        ''' leaves 0 as Nothing. CurrentDesign validates against this upper bound and
        ''' DesignImageCount returns it.
        ''' </summary>
        Private btmpCardBackPicArray() As Bitmap = New Bitmap(12) {}
        ''' <summary>
        ''' Upper bound 52 gives 53 slots: index 0 holds the empty card and 1 to 52 hold the
        ''' playable cards. This is the only array ShuffleDeck reorders, so its order is the dealing
        ''' order.
        ''' </summary>
        Private objCardArray() As Card = New Card(52) {}
        ''' <summary>
        ''' Copy of each face image indexed by its slot before any shuffle: clubs 1 to 13, diamonds
        ''' 14 to 26, hearts 27 to 39, spades 40 to 52. ShuffleDeck never touches it, so
        ''' GetACardImage can still find a face by value after shuffling. Index 0 stays Nothing.
        ''' </summary>
        Private objCardImageArray() As Bitmap = New Bitmap(52) {}
        ''' <summary>
        ''' Index into btmpCardBackPicArray. It is 0 until CreateDeck first runs. Later CreateDeck
        ''' calls keep it, so a chosen design survives rebuilding the deck.
        ''' </summary>
        Private intCardBackDesign As Integer
        ''' <summary>
        ''' Cursor into objCardArray. CreateDeck and ShuffleDeck set it to 1, and IncrementCard and
        ''' DecrementCard keep it within 0 to 52.
        ''' </summary>
        Private intCurrentCard As Integer

        ''' <summary>
        ''' Resets the deck and fills it in unshuffled order, returning True, or False if anything
        ''' throws; after a failure the arrays may be partly filled. bElevensDeck is an Object
        ''' passed through CBool, so True, a non-zero number or the string "True" choose the Go 4
        ''' Elevens deck. A string CBool cannot convert throws and makes the function return False.
        ''' </summary>
        Public Function CreateDeck(Optional bElevensDeck As Object = False) As Boolean

            Dim bolSuccess As Boolean = True
            Dim i As Integer

            Try
                ' Clears all 53 slots first, so a second call keeps nothing from the previous
                ' build. GetUpperBound(0) is 52 and the loop starts at 0, so the empty slot is
                ' cleared as well.
                For i = 0 To objCardArray.GetUpperBound(0)
                    objCardArray(i).CardDesign = Nothing
                    objCardArray(i).CardImage = Nothing
                    ' Assigning Nothing to an Integer stores 0.
                    objCardArray(i).CardNumber = Nothing
                    objCardArray(i).CardValue = ""
                    objCardImageArray(i) = Nothing
                Next

                ' Slot 0 gets the empty image but no value, and objCardImageArray(0) stays
                ' Nothing. DecrementCard can move the cursor onto this slot.
                objCardArray(0).CardImage = My.Resources.PhydeauxEmpty
                btmpBlackBack = My.Resources._1C
                ' The Go 4 Elevens deck holds ranks 1 to 10 in each suit followed by three more
                ' rank-1 cards. That gives 52 cards with 16 aces and no face cards, matching the
                ' Go 4 Elevens rules text below.
                If CBool(bElevensDeck) Then
                    ' Each suit takes 13 consecutive slots, and the rank is the slot minus the
                    ' suit offset of 0, 13, 26 or 39. For example, i = 20 falls in 14 to 23 and
                    ' gets "7 D", while every i from 24 to 26 gets "1 D".
                    For i = 1 To 52
                        Select Case i
                            Case 1 To 10
                                objCardArray(i).CardValue = i.ToString & " C"
                            Case 11 To 13
                                objCardArray(i).CardValue = "1 C"
                            Case 14 To 23
                                objCardArray(i).CardValue = (i - 13).ToString & " D"
                            Case 24 To 26
                                objCardArray(i).CardValue = "1 D"
                            Case 27 To 36
                                objCardArray(i).CardValue = (i - 26).ToString & " H"
                            Case 37 To 39
                                objCardArray(i).CardValue = "1 H"
                            Case 40 To 49
                                objCardArray(i).CardValue = (i - 39).ToString & " S"
                            Case 50 To 52
                                objCardArray(i).CardValue = "1 S"
                        End Select
                    Next

                    ' Faces follow the same slot layout as the values. Index 10 is written through
                    ' g_intDeckTypeAstronaut and index 12 through g_intDeckTypeCar, whose values
                    ' are 10 and 12, so the layout stays unbroken only while those constants keep
                    ' these values.
                    objCardArray(1).CardImage = My.Resources._1C
                    objCardArray(2).CardImage = My.Resources._2C
                    objCardArray(3).CardImage = My.Resources._3C
                    objCardArray(4).CardImage = My.Resources._4C
                    objCardArray(5).CardImage = My.Resources._5C
                    objCardArray(6).CardImage = My.Resources._6C
                    objCardArray(7).CardImage = My.Resources._7C
                    objCardArray(8).CardImage = My.Resources._8C
                    objCardArray(9).CardImage = My.Resources._9C
                    objCardArray(g_intDeckTypeAstronaut).CardImage = My.Resources._10C

                    ' Slots 11 to 13 are the extra club aces, so all three share the _1C image.
                    ' Each later suit repeats this pattern for its last three slots.
                    objCardArray(11).CardImage = My.Resources._1C
                    objCardArray(g_intDeckTypeCar).CardImage = My.Resources._1C
                    objCardArray(13).CardImage = My.Resources._1C

                    objCardArray(14).CardImage = My.Resources._1D
                    objCardArray(15).CardImage = My.Resources._2D
                    objCardArray(16).CardImage = My.Resources._3D
                    objCardArray(17).CardImage = My.Resources._4D
                    objCardArray(18).CardImage = My.Resources._5D
                    objCardArray(19).CardImage = My.Resources._6D
                    objCardArray(20).CardImage = My.Resources._7D
                    objCardArray(21).CardImage = My.Resources._8D
                    objCardArray(22).CardImage = My.Resources._9D
                    objCardArray(23).CardImage = My.Resources._10D

                    objCardArray(24).CardImage = My.Resources._1D
                    objCardArray(25).CardImage = My.Resources._1D
                    objCardArray(26).CardImage = My.Resources._1D

                    objCardArray(27).CardImage = My.Resources._1H
                    objCardArray(28).CardImage = My.Resources._2H
                    objCardArray(29).CardImage = My.Resources._3H
                    objCardArray(30).CardImage = My.Resources._4H
                    objCardArray(31).CardImage = My.Resources._5H
                    objCardArray(32).CardImage = My.Resources._6H
                    objCardArray(33).CardImage = My.Resources._7H
                    objCardArray(34).CardImage = My.Resources._8H
                    objCardArray(35).CardImage = My.Resources._9H
                    objCardArray(36).CardImage = My.Resources._10H

                    objCardArray(37).CardImage = My.Resources._1H
                    objCardArray(38).CardImage = My.Resources._1H
                    objCardArray(39).CardImage = My.Resources._1H

                    objCardArray(40).CardImage = My.Resources._1S
                    objCardArray(41).CardImage = My.Resources._2S
                    objCardArray(42).CardImage = My.Resources._3S
                    objCardArray(43).CardImage = My.Resources._4S
                    objCardArray(44).CardImage = My.Resources._5S
                    objCardArray(45).CardImage = My.Resources._6S
                    objCardArray(46).CardImage = My.Resources._7S
                    objCardArray(47).CardImage = My.Resources._8S
                    objCardArray(48).CardImage = My.Resources._9S
                    objCardArray(49).CardImage = My.Resources._10S

                    objCardArray(50).CardImage = My.Resources._1S
                    objCardArray(51).CardImage = My.Resources._1S
                    objCardArray(52).CardImage = My.Resources._1S
                Else
                    ' Standard deck: ranks 1 to 13 in each suit, with the rank computed as the
                    ' slot minus 0, 13, 26 or 39. For example, i = 38 lies in 27 to 39 and gives
                    ' 38 - 26 = 12, the value "12 H".
                    For i = 1 To 52
                        Select Case i
                            Case 1 To 13
                                objCardArray(i).CardValue = i.ToString & " C"
                            Case 14 To 26
                                objCardArray(i).CardValue = (i - 13).ToString & " D"
                            Case 27 To 39
                                objCardArray(i).CardValue = (i - 26).ToString & " H"
                            Case 40 To 52
                                objCardArray(i).CardValue = (i - 39).ToString & " S"
                        End Select
                    Next

                    ' Each slot takes the resource whose rank and suit match the value just
                    ' written, so slot n shows the card its CardValue names. As in the Elevens
                    ' branch, slots 10 and 12 go through the deck-type constants.
                    objCardArray(1).CardImage = My.Resources._1C
                    objCardArray(2).CardImage = My.Resources._2C
                    objCardArray(3).CardImage = My.Resources._3C
                    objCardArray(4).CardImage = My.Resources._4C
                    objCardArray(5).CardImage = My.Resources._5C
                    objCardArray(6).CardImage = My.Resources._6C
                    objCardArray(7).CardImage = My.Resources._7C
                    objCardArray(8).CardImage = My.Resources._8C
                    objCardArray(9).CardImage = My.Resources._9C
                    objCardArray(g_intDeckTypeAstronaut).CardImage = My.Resources._10C
                    objCardArray(11).CardImage = My.Resources._11C
                    objCardArray(g_intDeckTypeCar).CardImage = My.Resources._12C
                    objCardArray(13).CardImage = My.Resources._13C

                    objCardArray(14).CardImage = My.Resources._1D
                    objCardArray(15).CardImage = My.Resources._2D
                    objCardArray(16).CardImage = My.Resources._3D
                    objCardArray(17).CardImage = My.Resources._4D
                    objCardArray(18).CardImage = My.Resources._5D
                    objCardArray(19).CardImage = My.Resources._6D
                    objCardArray(20).CardImage = My.Resources._7D
                    objCardArray(21).CardImage = My.Resources._8D
                    objCardArray(22).CardImage = My.Resources._9D
                    objCardArray(23).CardImage = My.Resources._10D
                    objCardArray(24).CardImage = My.Resources._11D
                    objCardArray(25).CardImage = My.Resources._12D
                    objCardArray(26).CardImage = My.Resources._13D

                    objCardArray(27).CardImage = My.Resources._1H
                    objCardArray(28).CardImage = My.Resources._2H
                    objCardArray(29).CardImage = My.Resources._3H
                    objCardArray(30).CardImage = My.Resources._4H
                    objCardArray(31).CardImage = My.Resources._5H
                    objCardArray(32).CardImage = My.Resources._6H
                    objCardArray(33).CardImage = My.Resources._7H
                    objCardArray(34).CardImage = My.Resources._8H
                    objCardArray(35).CardImage = My.Resources._9H
                    objCardArray(36).CardImage = My.Resources._10H
                    objCardArray(37).CardImage = My.Resources._11H
                    objCardArray(38).CardImage = My.Resources._12H
                    objCardArray(39).CardImage = My.Resources._13H

                    objCardArray(40).CardImage = My.Resources._1S
                    objCardArray(41).CardImage = My.Resources._2S
                    objCardArray(42).CardImage = My.Resources._3S
                    objCardArray(43).CardImage = My.Resources._4S
                    objCardArray(44).CardImage = My.Resources._5S
                    objCardArray(45).CardImage = My.Resources._6S
                    objCardArray(46).CardImage = My.Resources._7S
                    objCardArray(47).CardImage = My.Resources._8S
                    objCardArray(48).CardImage = My.Resources._9S
                    objCardArray(49).CardImage = My.Resources._10S
                    objCardArray(50).CardImage = My.Resources._11S
                    objCardArray(51).CardImage = My.Resources._12S
                    objCardArray(52).CardImage = My.Resources._13S
                End If

                ' Back designs 1 to 12. Indexes 10 and 12 are written through deck-type constants
                ' equal to 10 and 12. Index 11, the value of g_intDefaultDeckStyle, gets the
                ' transparent rectangle resource rather than a numbered back.
                btmpCardBackPicArray(1) = My.Resources.Back1
                btmpCardBackPicArray(2) = My.Resources.Back2
                btmpCardBackPicArray(3) = My.Resources.Back3
                btmpCardBackPicArray(4) = My.Resources.Back4
                btmpCardBackPicArray(5) = My.Resources.Back5
                btmpCardBackPicArray(6) = My.Resources.Back6
                btmpCardBackPicArray(7) = My.Resources.Back7
                btmpCardBackPicArray(8) = My.Resources.Back8
                btmpCardBackPicArray(9) = My.Resources.Back9
                btmpCardBackPicArray(g_intDeckTypeAstronaut) = My.Resources.Back10
                btmpCardBackPicArray(11) = My.Resources.PhydeauxTransparentBackRectangle
                btmpCardBackPicArray(g_intDeckTypeCar) = My.Resources.Back12

                ' Snapshot of the face images in unshuffled slot order. It is taken before any
                ' shuffle, so GetACardImage can map a value back to its image using fixed offsets
                ' of 13 per suit.
                objCardImageArray(1) = objCardArray(1).CardImage
                objCardImageArray(2) = objCardArray(2).CardImage
                objCardImageArray(3) = objCardArray(3).CardImage
                objCardImageArray(4) = objCardArray(4).CardImage
                objCardImageArray(5) = objCardArray(5).CardImage
                objCardImageArray(6) = objCardArray(6).CardImage
                objCardImageArray(7) = objCardArray(7).CardImage
                objCardImageArray(8) = objCardArray(8).CardImage
                objCardImageArray(9) = objCardArray(9).CardImage
                objCardImageArray(g_intDeckTypeAstronaut) = objCardArray(g_intDeckTypeAstronaut).CardImage
                objCardImageArray(11) = objCardArray(11).CardImage
                objCardImageArray(g_intDeckTypeCar) = objCardArray(g_intDeckTypeCar).CardImage
                objCardImageArray(13) = objCardArray(13).CardImage
                objCardImageArray(14) = objCardArray(14).CardImage
                objCardImageArray(15) = objCardArray(15).CardImage
                objCardImageArray(16) = objCardArray(16).CardImage
                objCardImageArray(17) = objCardArray(17).CardImage
                objCardImageArray(18) = objCardArray(18).CardImage
                objCardImageArray(19) = objCardArray(19).CardImage
                objCardImageArray(20) = objCardArray(20).CardImage
                objCardImageArray(21) = objCardArray(21).CardImage
                objCardImageArray(22) = objCardArray(22).CardImage
                objCardImageArray(23) = objCardArray(23).CardImage
                objCardImageArray(24) = objCardArray(24).CardImage
                objCardImageArray(25) = objCardArray(25).CardImage
                objCardImageArray(26) = objCardArray(26).CardImage
                objCardImageArray(27) = objCardArray(27).CardImage
                objCardImageArray(28) = objCardArray(28).CardImage
                objCardImageArray(29) = objCardArray(29).CardImage
                objCardImageArray(30) = objCardArray(30).CardImage
                objCardImageArray(31) = objCardArray(31).CardImage
                objCardImageArray(32) = objCardArray(32).CardImage
                objCardImageArray(33) = objCardArray(33).CardImage
                objCardImageArray(34) = objCardArray(34).CardImage
                objCardImageArray(35) = objCardArray(35).CardImage
                objCardImageArray(36) = objCardArray(36).CardImage
                objCardImageArray(37) = objCardArray(37).CardImage
                objCardImageArray(38) = objCardArray(38).CardImage
                objCardImageArray(39) = objCardArray(39).CardImage
                objCardImageArray(40) = objCardArray(40).CardImage
                objCardImageArray(41) = objCardArray(41).CardImage
                objCardImageArray(42) = objCardArray(42).CardImage
                objCardImageArray(43) = objCardArray(43).CardImage
                objCardImageArray(44) = objCardArray(44).CardImage
                objCardImageArray(45) = objCardArray(45).CardImage
                objCardImageArray(46) = objCardArray(46).CardImage
                objCardImageArray(47) = objCardArray(47).CardImage
                objCardImageArray(48) = objCardArray(48).CardImage
                objCardImageArray(49) = objCardArray(49).CardImage
                objCardImageArray(50) = objCardArray(50).CardImage
                objCardImageArray(51) = objCardArray(51).CardImage
                objCardImageArray(52) = objCardArray(52).CardImage

                ' Dealing starts at slot 1, skipping the empty slot 0.
                intCurrentCard = 1

                ' A default is filled in only when no design has been chosen. A value set through
                ' CurrentDesign before or between CreateDeck calls is kept.
                If intCardBackDesign = 0 Then
                    intCardBackDesign = 1
                End If

            Catch ex As Exception
                ' Any exception, such as a resource load failure or an unconvertible bElevensDeck,
                ' lands here, and the caller sees only False with no detail.
                bolSuccess = False
            End Try

            CreateDeck = bolSuccess
        End Function

        ''' <summary>
        ''' Reorders slots 1 to 52 of objCardArray in place and rewinds the cursor to 1, returning
        ''' False only if something throws. objCardImageArray, the back designs and the design index
        ''' are not touched. Calling it before CreateDeck shuffles empty cards without error.
        ''' </summary>
        Public Function ShuffleDeck(Optional intSeed As Object = 0) As Boolean

            Dim bolSuccess As Boolean = True
            Dim i, intRandom As Integer
            Dim objTemp As Card

            Try
                ' Each playable slot is visited once as i and swapped with the slot
                ' GetRandomNumber returns for bounds 1 and 52. Because the loop starts at 1, slot
                ' 0 is never taken as i.
                For i = 1 To VB.UBound(objCardArray)
                    intRandom = GetRandomNumber(1, VB.UBound(objCardArray), 0)
                    ' The swap goes through a temporary copy; Card is a value type, so objTemp
                    ' holds its own fields while the two slots are overwritten. When intRandom
                    ' equals i, the slot ends up unchanged.
                    objTemp = objCardArray(i)
                    objCardArray(i) = objCardArray(intRandom)
                    objCardArray(intRandom) = objTemp
                Next

                ' After every shuffle, dealing restarts from slot 1, whatever position the cursor
                ' had reached.
                intCurrentCard = 1

            Catch ex As Exception
                bolSuccess = False
            End Try

            ShuffleDeck = bolSuccess
        End Function

        ''' <summary>
        ''' Advances the cursor by one and returns True. At slot 52 it leaves the cursor in place
        ''' and returns False, which tells the caller the deck is used up. For example, after
        ''' CreateDeck the cursor is 1, and 51 successful calls reach 52 before the next call
        ''' returns False.
        ''' </summary>
        Public Function IncrementCard() As Boolean

            Dim bolSuccess As Boolean = True

            Try
                If intCurrentCard < 52 Then
                    intCurrentCard = intCurrentCard + 1
                Else
                    bolSuccess = False
                End If

            Catch ex As Exception
                bolSuccess = False
            End Try

            IncrementCard = bolSuccess
        End Function

        ''' <summary>
        ''' Moves the cursor back by one, returning False without change only when it is already 0.
        ''' From 1 it moves to 0, the empty slot, so CurrentCard then returns the empty card with no
        ''' value.
        ''' </summary>
        Public Function DecrementCard() As Boolean

            Dim bolSuccess As Boolean = True

            Try
                If intCurrentCard > 0 Then
                    intCurrentCard = intCurrentCard - 1
                Else
                    bolSuccess = False
                End If

            Catch ex As Exception
                bolSuccess = False
            End Try

            DecrementCard = bolSuccess
        End Function

        ''' <summary>
        ''' Before returning, writes the cursor position into CardNumber and the selected back into
        ''' CardDesign of the stored element. Those two fields therefore reflect the last read, not
        ''' the card's identity. After a shuffle, CardNumber is the dealing position rather than the
        ''' card's original slot. The caller receives a copy of the structure.
        ''' </summary>
        ReadOnly Property CurrentCard As Card
            Get
                ' Writing a field through the array index changes the stored element itself. This
                ' in-place write works because objCardArray is an array; a collection whose
                ' indexer returns a copy would not keep the change.
                objCardArray(intCurrentCard).CardNumber = intCurrentCard
                objCardArray(intCurrentCard).CardDesign = btmpCardBackPicArray(intCardBackDesign)
                Return objCardArray(intCurrentCard)
            End Get
        End Property

        ''' <summary>
        ''' Default property, so deck(n) returns a copy of slot n in the current, possibly shuffled,
        ''' order. It does not stamp CardNumber or CardDesign; those hold whatever the last
        ''' CurrentCard read at that slot left, or 0 and Nothing. An n outside 0 to 52 throws
        ''' IndexOutOfRangeException.
        ''' </summary>
        Default ReadOnly Property GetACard(intCardNumber As Integer) As Card
            Get
                Return objCardArray(intCardNumber)
            End Get
        End Property

        ''' <summary>
        ''' Maps a value string, in the form CardValue uses, to its face image by adding the suit
        ''' offset to the leading rank. For example, "12 H" gives 12 + 26 = 38, slot 38 of
        ''' objCardImageArray. In the Elevens deck, every ace value maps to its suit's first slot,
        ''' which holds that suit's rank-1 image.
        ''' </summary>
        ReadOnly Property GetACardImage(strCardValue As String) As Bitmap
            Get
                Dim intCardNumber As Integer

                ' Only the last character is tested, case-insensitively. A suffix other than C, D,
                ' H or S leaves intCardNumber at 0, and the property returns the Nothing held at
                ' index 0.
                Select Case Right(strCardValue, 1).ToUpper
                    Case "C"
                        ' Val reads leading digits, skips spaces and stops at the letter, so "10
                        ' C" gives 10; text without leading digits gives 0. A rank that pushes the
                        ' sum past 52, such as "20 S" giving 59, throws IndexOutOfRangeException.
                        intCardNumber = Val(strCardValue)

                    Case "D"
                        intCardNumber = Val(strCardValue) + 13

                    Case "H"
                        intCardNumber = Val(strCardValue) + 26

                    Case "S"
                        intCardNumber = Val(strCardValue) + 39
                End Select

                Return objCardImageArray(intCardNumber)
            End Get
        End Property

        ''' <summary>
        ''' Selects the back design by index. Values from 1 to the back array's upper bound, 12, are
        ''' stored. Zero, negatives and larger values are ignored without error, so the previous
        ''' design stays.
        ''' </summary>
        Property CurrentDesign As Integer
            Get
                Return intCardBackDesign
            End Get
            Set(ByVal value As Integer)
                If value > 0 And value <= UBound(btmpCardBackPicArray) Then intCardBackDesign = value
            End Set
        End Property

        ''' <summary>
        ''' Returns the back at the current index. Until CreateDeck has filled the array, this is
        ''' Nothing.
        ''' </summary>
        ReadOnly Property CurrentDesignImage As Bitmap
            Get
                Return btmpCardBackPicArray(intCardBackDesign)
            End Get
        End Property

        ReadOnly Property BlackCardImage As Bitmap
            Get
                Return btmpBlackBack
            End Get
        End Property


        ''' <summary>
        ''' Returns the back array's upper bound, 12, which is also the highest value CurrentDesign
        ''' accepts. Index 0 has no image, so valid designs run from 1 to this count.
        ''' </summary>
        ReadOnly Property DesignImageCount As Integer
            Get
                Return UBound(btmpCardBackPicArray)
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Arrays of logo positions, directions and step sizes, plus a logo count. Array fields in a
    ''' Structure are Nothing until sized with ReDim or assigned, so they must be sized before any
    ''' element is read.
    ''' </summary>
    Structure SplashScreenObject
        Dim LogoTop() As Integer
        Dim LogoLeft() As Integer
        Dim LogoMoveUp() As Boolean
        Dim LogoMoveLeft() As Boolean
        Dim LogoXDiff() As Integer
        Dim LogoYDiff() As Integer
        Dim LogoNumber As Integer
    End Structure

    ''' <summary>
    ''' Three arrays for a score table, each Nothing until sized. HighScores below is the program's
    ''' one shared instance.
    ''' </summary>
    Structure HighScore
        Dim Score() As Long
        Dim PlayerName() As String
        Dim ScoreDate() As Date
    End Structure

    Public Const g_lRegCode As Integer = 3141592
    Public Const g_intMaxTrialPlays As Integer = 60
    Public Const g_strAppName As String = "ZalbeVan's Game Suite"
    Public Const g_strVersion As String = "9.1"
    Public Const g_strGameCost As String = "$9.95"
    Public g_bPlayingAGame As Boolean
    Public g_bPlaySounds As Boolean
    Public g_dStartTime As Date
    Public g_bRegisteredUser As Boolean
    Public g_strUserName As String
    Public g_strUserRegCode As String
    Public g_intHighScoreListIndex As Integer
    ''' <summary>
    ''' Numbered 1 to 12 to match the indexes of Deck's back-design array. Deck also uses
    ''' g_intDeckTypeAstronaut and g_intDeckTypeCar as indexes 10 and 12 for both faces and backs.
    ''' Renumbering these would move those resources into other slots and leave gaps at 10 and 12.
    ''' </summary>
    Public Const g_intDeckTypeClouds As Integer = 1
    Public Const g_intDeckTypeTurquoise As Integer = 2
    Public Const g_intDeckTypeFish As Integer = 3
    Public Const g_intDeckTypeFrog As Integer = 4
    Public Const g_intDeckTypeRose As Integer = 5
    Public Const g_intDeckTypeIsland As Integer = 6
    Public Const g_intDeckTypeBlueCheckered As Integer = 7
    Public Const g_intDeckTypeMagenta As Integer = 8
    Public Const g_intDeckTypeSandDune As Integer = 9
    Public Const g_intDeckTypeAstronaut As Integer = 10
    Public Const g_intDeckTypeGoldenRod As Integer = 11
    Public Const g_intDeckTypeCar As Integer = 12
    ''' <summary>
    ''' The deck styles by name, with the values of the g_intDeckType constants above; Deck is
    ''' the turquoise back.
    ''' </summary>
    Public Enum DeckTypes
        Clouds = g_intDeckTypeClouds
        Deck = g_intDeckTypeTurquoise
        Fish = g_intDeckTypeFish
        Frog = g_intDeckTypeFrog
        Rose = g_intDeckTypeRose
        Island = g_intDeckTypeIsland
        BlueCheckers = g_intDeckTypeBlueCheckered
        Magenta = g_intDeckTypeMagenta
        SandDune = g_intDeckTypeSandDune
        Astronaut = g_intDeckTypeAstronaut
        GoldenRod = g_intDeckTypeGoldenRod
        Car = g_intDeckTypeCar
    End Enum
    ''' <summary>
    ''' Equals g_intDeckTypeGoldenRod, 11, the index CreateDeck fills with the transparent rectangle
    ''' back.
    ''' </summary>
    Public Const g_intDefaultDeckStyle As Integer = 11
    ''' <summary>
    ''' Starts at 0, which matches none of the deck-type values until something assigns it.
    ''' </summary>
    Public g_intDeckType As Integer
    Public g_strAppPath As String
    Public g_strLogFilePath As String
    Public g_strSoundFilePath As String
    ''' <summary>
    ''' Each default holds three comma-separated fields in the order player name, date, score. That
    ''' is the order of the column constants 1, 2 and 3 below. All ten games start from the same
    ''' default entry.
    ''' </summary>
    Public Const g_strDefaultBoxEHighScore As String = "ZalbeVan, 4/3/2016, 100"
    Public Const g_strDefaultElevensHighScore As String = "ZalbeVan, 4/3/2016, 100"
    Public Const g_strDefault5Hand21HighScore As String = "ZalbeVan, 4/3/2016, 100"
    Public Const g_strDefaultRushTo21HighScore As String = "ZalbeVan, 4/3/2016, 100"
    Public Const g_strDefaultCrazyForEightsHighScore As String = "ZalbeVan, 4/3/2016, 100"
    Public Const g_strDefaultFlipThreeHighScore As String = "ZalbeVan, 4/3/2016, 100"
    Public Const g_strDefaultPokerScrambleHighScore As String = "ZalbeVan, 4/3/2016, 100"
    Public Const g_strDefaultPickAPairHighScore As String = "ZalbeVan, 4/3/2016, 100"
    Public Const g_strDefaultTriplePeaksHighScore As String = "ZalbeVan, 4/3/2016, 100"
    Public Const g_strDefaultWordScrambleHighScore As String = "ZalbeVan, 4/3/2016, 100"
    Public Const g_strDefaultPlayerName As String = "Unknown Player"
    Public Const g_intColumnPlayerName As Integer = 1
    Public Const g_intColumnDate As Integer = 2
    Public Const g_intColumnScore As Integer = 3
    Public Const g_intNumberofHighScores As Integer = 49
    Public Const g_intShow_WindowNormal As Integer = 1
    Public Const g_intShow_WindowMin As Integer = 2
    Public Const g_intShow_WindowMax As Integer = 3
    ''' <summary>
    ''' Web and registration addresses held as plain text constants.
    ''' </summary>
    Public Const g_strGameSuiteHighScoreURL As String = "http://zalbevan.example/High%20Scores.htm"
    Public Const g_strGameSuiteURL As String = "http://zalbevan.example/GameSuite.htm"
    Public Const g_strRegistrationSite As String = "https://www.regnow.com/softsell/nph-softsell.cgi?item=YOUR_ITEM_ID"
    ''' <summary>
    ''' Sound file names with no folder part. They are fields rather than constants, so any code can
    ''' reassign them at run time.
    ''' </summary>
    Public Aud_Applause As String = "Aud_Applause.wav"
    Public Aud_Bang As String = "Aud_Bang.wav"
    Public Aud_Buzz As String = "Aud_Buzz.wav"
    Public Aud_ChimeUp As String = "Aud_ChimeUp.wav"
    Public Aud_Chord As String = "Aud_Chord.wav"
    Public Aud_Click As String = "Aud_Click.wav"
    Public Aud_CountScore As String = "Aud_CountScore.wav"
    Public Aud_Deal As String = "Aud_Deal.wav"
    Public Aud_DealOne As String = "Aud_DealOne.wav"
    Public Aud_Drip As String = "Aud_Drip.wav"
    Public Aud_GrindUp As String = "Aud_GrindUp.wav"
    Public Aud_Plop As String = "Aud_Plop.wav"
    Public Aud_Plunk As String = "Aud_Plunk.wav"
    Public Aud_RoundOver As String = "Aud_RoundOver.wav"
    Public Aud_Slidedown As String = "Aud_Slidedown.wav"
    Public Aud_Snap As String = "Aud_Snap.wav"
    Public Aud_Tick As String = "Aud_Tick.wav"
    Public Aud_Tone As String = "Aud_Tone.wav"
    Public Aud_TwentyOne As String = "Aud_TwentyOne.wav"
    Public Aud_WinGame As String = "Aud_WinGame.wav"
    Public Const g_intAsynch As Integer = 1
    ''' <summary>
    ''' The single shared score table. Its arrays are Nothing until some code sizes them.
    ''' </summary>
    Public HighScores As HighScore
    ''' <summary>
    ''' Display title of each of the ten games.
    ''' </summary>
    Public Const g_strTitle5Hand21 As String = "5 Hand 21"
    Public Const g_strTitleBoxE As String = "Box E"
    Public Const g_strTitleCrazyForEights As String = "Crazy for Eights"
    Public Const g_strTitleFlipThree As String = "Flip Three"
    Public Const g_strTitleGoForElevens As String = "Go 4 Elevens"
    Public Const g_strTitlePokerScramble As String = "Poker Scramble"
    Public Const g_strTitlePickAPair As String = "Pick a Pair"
    Public Const g_strTitleTriplePeaks As String = "Triple Peaks"
    Public Const g_strTitleRushTo21 As String = "Rush to 21"
    Public Const g_strTitleWordScramble As String = "Word Scramble"
    Public Const g_strTimsEmail As String = "ZalbeVan@mail.example"
    ''' <summary>
    ''' Closing paragraph about registration. Two CRLF pairs separate it from the sign-off line. It
    ''' is built from joined literals, which the compiler folds into one constant.
    ''' </summary>
    Public Const g_strRulesEnd As String = "When you register your copy, you will have unlimited access to all features in all games, as well as free Game Suite upgrades for life. " &
            "See the 'Registration...' command under the 'Help' menu for more information (this menu item does not appear in the registered version)." & vbCrLf & vbCrLf &
            "Good luck and have fun!"
    ''' <summary>
    ''' Rules texts are split into parts with a, b or c suffixes wherever a value belongs. Each part
    ''' ends with a space and the next begins with one, as in "each lasting " and " seconds.", so a
    ''' number placed between them reads as one sentence. The values themselves are not stored here.
    ''' </summary>
    Public Const g_str5Hand21Rules1 As String = "As with most games, the object of 5 Hand 21 is to attain the highest number of points possible. The game consists of three rounds, each lasting "
    Public Const g_str5Hand21Rules1a As String = " seconds. If you earn more than "
    Public Const g_str5Hand21Rules1b As String = " points in these rounds you are awarded an additional bonus round."
    ''' <summary>
    ''' Parts without a suffixed partner are whole paragraphs with their numbers written in
    ''' directly. Changing one of those scoring thresholds means editing this text as well.
    ''' </summary>
    Public Const g_str5Hand21Rules2 As String = "You earn points by creating 5 columns of cards to a maximum of 5 cards per column. As in standard black jack, each card is worth it's face value (face cards are 10 points each, Aces are worth 1 or 11 points). If any column exceeds 21 points (ie: busted), the round is automatically ended and no points are awarded. Once you achieve a total of 97 points or greater (total of all 5 columns without busting) you begin to earn points towards the current round."
    Public Const g_str5Hand21Rules3 As String = "The number of points you earn in a round is equal to your Card Total Value multiplied by the Time Bonus. Your Card Total Value is determined by the total of all five columns. If the total of all five columns is less than 97, your Card Total Value is 0. A column total of 97 is worth 50 points, 98 is worth 100 and so on up to a maximum of 105 which is worth 1000 points. There is a table located on the right side of the 5 Hand 21 window which describes the Card Total Value earned for a given card column total."
    ''' <summary>
    ''' Two values go around part 4a: the starting Time Bonus before it and the Time Bonus at expiry
    ''' after it, which is why 4a ends mid-sentence.
    ''' </summary>
    Public Const g_str5Hand21Rules4 As String = "The Time Bonus begins at "
    Public Const g_str5Hand21Rules4a As String = " and decreases with each second used in the round. When time expires the Time Bonus is worth "
    ''' <summary>
    ''' The pass allowance is the value inserted between this part and 5a.
    ''' </summary>
    Public Const g_str5Hand21Rules5 As String = "You are allowed to pass "
    Public Const g_str5Hand21Rules5a As String = " card(s) per round."
    ''' <summary>
    ''' Ends with "(for a total of " and part 1a resumes with " boxes)", so the value placed between
    ''' them is a box count.
    ''' </summary>
    Public Const g_strBoxERules1 As String = "As with most games, the object of Box E is to attain the highest number of points possible. The game begins with a grid of colored boxes. Points are earned by removing boxes from the playing field by clicking on them with the mouse. Boxes may be removed when they have 2 or more adjoining boxes of the same color (for a total of "
    Public Const g_strBoxERules1a As String = " boxes). Adjoining is defined as Up, Down, Left or Right, not diagonal. Groups of boxes which are eligible for removal are highlighted when the mouse pointer is moved over them. The points awarded for removing boxes increases exponentially with the number of boxes removed. The algorithm is: Boxes removed squared X 50. So for example, if you remove a group of 3 boxes, the points awarded will be 3 X 3 X 50 = 4,500. Likewise, if you remove a group of 7 boxes, the points awarded will be 7 X 7 X 50 = 24,500. Obviously, removing larger groups of boxes reaps greater rewards."
    ''' <summary>
    ''' Parts 2, 2a and 2b take two values: the round length in seconds, then the minimum score
    ''' needed to reach the next round.
    ''' </summary>
    Public Const g_strBoxERules2 As String = "Each round lasts "
    Public Const g_strBoxERules2a As String = " seconds. There is no limit to the number of rounds you can play. To progress the next round you must earn a minimum of "
    Public Const g_strBoxERules2b As String = " points in the current round."
    ''' <summary>
    ''' The jumble allowance per round goes between this part and 3a.
    ''' </summary>
    Public Const g_strBoxERules3 As String = "If you run out of legal moves you may 'Jumble' the boxes. A jumble will randomly recolor all remaining boxes in the playing field. You are allowed "
    Public Const g_strBoxERules3a As String = " 'Jumble(s)' per round. You can choose to have Box E 'auto-jumble' the playing field when no legal moves remain."
    ''' <summary>
    ''' The column-clear bonus goes between this part and 4a. Part 4a states its per-second rate
    ''' directly, with no separate value.
    ''' </summary>
    Public Const g_strBoxERules4 As String = "There are other ways to make points as well. Each time you clear a column of boxes you are awarded an additional "
    Public Const g_strBoxERules4a As String = " points. If you have exhausted all box selections, click on the 'Take Score' command and you will be awarded 100 points for each second remaining in the round. The Time Bonus is added to the round score before determining if you qualify for the next round."
    Public Const g_strBoxERules5 As String = "Additional rules:"
    ''' <summary>
    ''' The bullet parts begin with a space and an asterisk so they line up as an indented list when
    ''' joined one per line.
    ''' </summary>
    Public Const g_strBoxERules6 As String = " * The number of colors used to create the grid will increase every "
    Public Const g_strBoxERules6a As String = " Rounds."
    Public Const g_strBoxERules7 As String = " * The number of columns increases by "
    Public Const g_strBoxERules7a As String = " each round."
    Public Const g_strBoxERules8 As String = " * The number of rounds you play is limited only limited by your score. Remember, you must earn "
    Public Const g_strBoxERules8a As String = " points to move on to the next round."
    Public Const g_strBoxERules9 As String = " * If there are no 'Jumbles' remaining, and there are no legal moves available, the round automatically ends and your score will be tallied."
    ''' <summary>
    ''' Part 10 ends with "as follows: ", and either 10a or 10b completes it. 10a describes emptied
    ''' columns closing up by sliding columns to the right. 10b describes gaps filled by sliding
    ''' boxes to the right after the drop.
    ''' </summary>
    Public Const g_strBoxERules10 As String = "Strategy:" &
            vbCrLf & "Knowing how the boxes shift when a box is removed is important. With this information you can determine what the board will look like after a specific group of boxes is removed. You may choose how Boxes shift in the Game Options dialog. Currently, Box E will shift boxes as follows: "
    Public Const g_strBoxERules10a As String = "When a box is removed from the board, any boxes above it will drop down to take its place. Once all boxes in a column have been removed, any populated columns to the left will slide to the right to take its place. Attempt to remove boxes in such a manner as to leave large groups of like colored boxes together. This is easier said than done!"
    Public Const g_strBoxERules10b As String = "When a box is removed from the board, any boxes above it will drop down to take its place, then, any spaces in unpopulated columns are filled by sliding available boxes to the right. Attempt to remove boxes in such a manner as to leave large groups of like colored boxes together. This is easier said than done!"
    ''' <summary>
    ''' The game board description and the five move conditions are separate numbered strings, one
    ''' per paragraph or list item.
    ''' </summary>
    Public Const g_strCrazyForEightsRules1 As String = "As with most games, the object of Crazy 4 Eights is to attain the highest number of points possible. The game consists of two rounds, each lasting "
    Public Const g_strCrazyForEightsRules1a As String = " seconds. If you earn more than "
    Public Const g_strCrazyForEightsRules1b As String = " points in these rounds you are awarded an additional bonus round."
    Public Const g_strCrazyForEightsRules2 As String = "The Crazy 4 Eights game board is divided into two parts:"
    Public Const g_strCrazyForEightsRules3 As String = "1. The lower section which contains the deck and five source spots for cards."
    Public Const g_strCrazyForEightsRules4 As String = "2. The upper area containing three target spots for cards."
    Public Const g_strCrazyForEightsRules5 As String = "The upper and lower sections are separated by the Move Timer. You earn points by moving the cards from the five lower spots to the three upper spots. You may move a card from a lower spot to an upper spot under any of five conditions:"
    Public Const g_strCrazyForEightsRules6 As String = "1. The upper spot is vacant."
    Public Const g_strCrazyForEightsRules7 As String = "2. The card in the upper spot is the same suit as the card in the lower spot."
    Public Const g_strCrazyForEightsRules8 As String = "3. The card in the upper spot is the same face value as the card in the lower spot."
    Public Const g_strCrazyForEightsRules9 As String = "4. The card in the lower spot is an 8 (8's are wild)."
    Public Const g_strCrazyForEightsRules10 As String = "5. The card in the upper spot is an 8 (8's are wild)."
    Public Const g_strCrazyForEightsRules11 As String = "The number of points awarded for moving a card from a lower spot to an upper spot is determined by 2 factors:"
    Public Const g_strCrazyForEightsRules12 As String = "1. The current value of the spot (this is displayed over the spot)."
    Public Const g_strCrazyForEightsRules13 As String = "2. The amount of time left on the Move Timer."
    ''' <summary>
    ''' Parts 14, 14a and 14b take two values, the lower and upper bounds of the Move Timer. The
    ''' spot values 500, 200 and 100 are written into 14b directly.
    ''' </summary>
    Public Const g_strCrazyForEightsRules14 As String = "When a card is moved from a lower spot to an upper spot, the number of points awarded is equal to the value of the spot multiplied by the current value of the Move Timer. The Move Timer's value will fall between "
    Public Const g_strCrazyForEightsRules14a As String = " and "
    Public Const g_strCrazyForEightsRules14b As String = " and is reset each time a card is moved to an upper spot. The values of the upper spots, from left to right, are initially set to 500, 200 and 100. You may increase the value of an upper spot by matching the face value of the card currently on the spot. Starting at the left most spot, the amount of the increase will be 500, 200 or 100. For example, if the left most upper spot contains the Jack of Diamonds, placing any other Jack on that spot will increase that spot's value by 500 points."
    Public Const g_strCrazyForEightsRules15 As String = "Note: Moving an 8 to an upper spot counts as matching the face value, not the suit of the card. Also, moving a card to an upper spot which contains an 8 counts as matching the suit, not the face value of the card. "
    Public Const g_strCrazyForEightsRules16 As String = "You may also earn points by completing the round before the timer expires. This may be accomplished in two ways:"
    Public Const g_strCrazyForEightsRules17 As String = "1. You use all the cards in the deck before the timer expires."
    Public Const g_strCrazyForEightsRules18 As String = "2. There are no legal moves remaining and there is still time left on the clock."
    ''' <summary>
    ''' The per-second completion bonus goes between this part and 19a; the deck-cleared bonus goes
    ''' between parts 21 and 21a.
    ''' </summary>
    Public Const g_strCrazyForEightsRules19 As String = "When either of the 2 above conditions are met, you will be awarded "
    Public Const g_strCrazyForEightsRules19a As String = " points for each second remaining in the round."
    Public Const g_strCrazyForEightsRules20 As String = "Note: When there are no more legal moves left the timers are disabled and a dialog will appear notifying you of the condition. "
    Public Const g_strCrazyForEightsRules21 As String = "Last but not least, if you manage to use all cards in the deck you are awarded and additional "
    Public Const g_strCrazyForEightsRules21a As String = " points."
    Public Const g_strCrazyForEightsRules22 As String = "Strategy: Try to build up the value of the upper spots early. When given the option of moving to multiple upper spots, play on the left most spot."
    ''' <summary>
    ''' Parts 1, 1a and 1b take the round length and the bonus-round threshold, as in the other
    ''' games' opening parts.
    ''' </summary>
    Public Const g_strGo4ElevensRules1 As String = "As with most games, the object of Go 4 Elevens is to attain the highest number of points possible. The game consists of two rounds, each lasting "
    Public Const g_strGo4ElevensRules1a As String = " seconds. If you earn more than "
    Public Const g_strGo4ElevensRules1b As String = " points in these rounds you are awarded an additional bonus round. You earn points in several ways:"
    ''' <summary>
    ''' The deck described in 2a, 16 aces plus ranks 2 to 10 with no face cards, is the deck
    ''' CreateDeck builds when bElevensDeck is True.
    ''' </summary>
    Public Const g_strGo4ElevensRules2 As String = "1. Elevens: Selecting exposed cards that total eleven. You are awarded "
    Public Const g_strGo4ElevensRules2a As String = " points for each combination of 11's you select. These points are awarded at the end of each round. When selecting cards, each card is worth its face value, aces are worth 1. The deck consists of 52 cards; 16 Aces, 4 of each card 2 thru 10 and no face cards."
    ''' <summary>
    ''' Parts 3, 3a and 3b take two values: the completion bonus, then the bonus per card left in
    ''' the deck. Part 7a repeats that per-card value.
    ''' </summary>
    Public Const g_strGo4ElevensRules3 As String = "2. Completion Bonus: If you clear all of the exposed cards (upper deck) you are awarded an additional "
    Public Const g_strGo4ElevensRules3a As String = " points. Exposed cards are those in the upper playing area. When you complete the upper deck you are also awarded an additional "
    Public Const g_strGo4ElevensRules3b As String = " points for each card remaining in the deck. Consequently it is to your advantage to clear the upper deck as quickly as possible. Note: This Card Bonus is not available when using the standard scoring routine."
    Public Const g_strGo4ElevensRules4 As String = "3. Time Bonus: You are awarded "
    Public Const g_strGo4ElevensRules4a As String = " points for each second remaining in the round after selecting the 'Take Score' command button."
    Public Const g_strGo4ElevensRules5 As String = "4. Creating Eleven Combinations: When you are selecting cards to create an '11' combination, the location of the cards determines points awarded when 11 is reached. The 'Field cards' (upper deck) are displayed in 6 tiers. Selected cards in tier one (the bottom one) are worth 100 points, cards in tier two are worth 200 and so on to tier six which are worth 600 points. The points awarded for cards selected from the deck vary with the number of cards remaining in the upper playing area. A card selected from the deck is worth the same number of points as the deepest card used in the upper playing field. For example, if there are no cards remaining in tier one, and one card has been removed from tier two, the value of the deck card is 200 points (since the first available open card is in tier two). If all cards have been used from tier one and no cards have been used from tier two, the deck card is worth 100 points."
    Public Const g_strGo4ElevensRules6 As String = "5. If you select a card from the deck and there are empty spaces in the upper playing area, the current play card will be pushed to the upper playing area. When this happens your score is reduced by the number of points scored by that tier. For example, if you have cleared tiers one and two, and you have cleared two cars from tier three, taking a new card from deck will move the current Up Card to tier three. This will cost you 300 points. "
    Public Const g_strGo4ElevensRules7 As String = "Strategy: The clock does not start until you have created your first 11 combination. Use this to your advantage by studying the underlying card layout. Look for 11 combinations which will become exposed in the early part of the game. Also, clear the upper deck early! The number of points gained by clearing the upper deck is much greater the sooner you accomplish it. This is because of the "
    Public Const g_strGo4ElevensRules7a As String = " point Card Bonus awarded for each card remaining in the deck."
    Public Const g_strGo4ElevensRules8 As String = "The game puts a strong emphasis on clearing all of the exposed cards (upper deck). It is extremely difficult, if not impossible, to reach the bonus round unless you clear the upper deck in at least one of the first two rounds."
    ''' <summary>
    ''' The opening three parts take the round length and the bonus-round threshold.
    ''' </summary>
    Public Const g_strFlipThreeRules1 As String = "As with most games, the object of Flip Three is to attain the highest number of points possible. The game consists of two rounds, each lasting "
    Public Const g_strFlipThreeRules1a As String = " seconds. If you earn more than "
    Public Const g_strFlipThreeRules1b As String = " points in these rounds you are awarded an additional bonus round."
    Public Const g_strFlipThreeRules2 As String = "The Flip Three game board is separated into three sections: a storage area, the playing field, and the deck. The playing field consists of four columns, each of which holds up to three cards. You earn points by creating '3 card runs' (a Run) and '3 of a kinds' (a Triple) in each column. To accomplish this you may move cards from the deck to the playing field, or place them into the storage area at the top of the board. When creating runs an Ace may be low or high. For example, valid runs include A-2-3, Q-K-A, A-K-Q and K-A-2."
    Public Const g_strFlipThreeRules3 As String = "The storage area can hold up to three cards at one time and is used to store cards that are not needed at the moment. You may also move the top card of a column in the playing field from one column to another (provided the target column has room available)."
    ''' <summary>
    ''' Parts 4 to 4c take three values in order: the Triple award, the Run award and the extra
    ''' flush award.
    ''' </summary>
    Public Const g_strFlipThreeRules4 As String = "Each time a column is populated with a Triple or Run, the column will be cleared automatically. For each Triple you create you are awarded "
    Public Const g_strFlipThreeRules4a As String = " points while each Run gives you "
    Public Const g_strFlipThreeRules4b As String = " points. If the Run you create also happens to be a flush (all the same suite), you are awarded an additional "
    Public Const g_strFlipThreeRules4c As String = " points. Points earned from Runs and Triples are awarded during game play (not at the end of the round)."
    ''' <summary>
    ''' Parts 5 to 5b take the deck-clear bonus and then the per-card deduction for cards left on
    ''' the field.
    ''' </summary>
    Public Const g_strFlipThreeRules5 As String = "If you manage to clear the deck you are awarded a bonus of "
    Public Const g_strFlipThreeRules5a As String = " points at the end of the round. In this game, clearing the deck means getting all cards into play. You do not need to use them all to create runs and triples. In fact it isn't even possible to use all the cards because a 52 card deck cannot be equally divided by 3. When the round ends, "
    Public Const g_strFlipThreeRules5b As String = " points will be deducted from your score for each remaining card on the playing field."
    Public Const g_strFlipThreeRules6 As String = "If during game play you feel that you have no more moves remaining, click on the 'Take Score' button to end the round. You will be awarded "
    Public Const g_strFlipThreeRules6a As String = " points for each second remaining in the round. The round is automatically ended if you use 51 of the 52 cards since there will be no legal moves remaining."
    Public Const g_strFlipThreeRules7 As String = "Strategy: This game moves very quickly. While it is important to clear the deck, don't overlook the value of the straight flush. It can really pay off!"
    ''' <summary>
    ''' Same three-part opening as the other games, taking the round length and the bonus-round
    ''' threshold.
    ''' </summary>
    Public Const g_strPickAPairRules1 As String = "As with most games, the object of Pick a Pair is to attain the highest number of points possible. The game consists of two rounds, each lasting "
    Public Const g_strPickAPairRules1a As String = " seconds. If you earn more than "
    Public Const g_strPickAPairRules1b As String = " points in these rounds you are awarded an additional bonus round."
    Public Const g_strPickAPairRules2 As String = "You earn points in a number ways:"
    ''' <summary>
    ''' Parts 3 to 3b take the pair award and then the run award.
    ''' </summary>
    Public Const g_strPickAPairRules3 As String = "1. Clicking on pairs of exposed cards to create pairs and runs. For example, 2-2 and Q-Q are pairs, while 5-6 and 10-9 are runs. A run may span from a King to an Ace and vice versa. For example King-Ace and Ace-King are both valid runs. You are awarded "
    Public Const g_strPickAPairRules3a As String = " points for each pair you create and "
    Public Const g_strPickAPairRules3b As String = " points for each run you create. These points are awarded at the end of each round. Obviously it is to your advantage to collect pairs rather than runs."
    ''' <summary>
    ''' Parts 4 to 4b take the cleared-field bonus and then the bonus per card left in the deck.
    ''' </summary>
    Public Const g_strPickAPairRules4 As String = "2. Clearing the upper cards. If you manage to clear all of the cards from the upper playing field you are awarded and additional "
    Public Const g_strPickAPairRules4a As String = " points at the end of the round. In addition, you will recieve "
    Public Const g_strPickAPairRules4b As String = " points for each card remaining in the deck. Cards that have been played from the deck, but remain in the playing field do not count as 'remaining' cards."
    Public Const g_strPickAPairRules5 As String = "3. Time Bonus. If you have no playable cards remaining, clicking the 'Take Score' button will end the current round and award you "
    Public Const g_strPickAPairRules5a As String = " points for each second remaining on the clock."
    ''' <summary>
    ''' Same three-part opening as the other games.
    ''' </summary>
    Public Const g_strPokerScrambleRules1 As String = "As with most games, the object of Poker Scramble is to attain the highest number of points possible. The game consists of two rounds, each lasting "
    Public Const g_strPokerScrambleRules1a As String = " seconds. If you earn more than "
    Public Const g_strPokerScrambleRules1b As String = " points in these rounds you are awarded an additional bonus round."
    Public Const g_strPokerScrambleRules2 As String = "To earn points in this game you must create 10 poker hands by placing cards from the deck into the provided columns and rows. The goal is for each row, and each column, to form a complete 5 card poker hand once they are populated with cards."
    ''' <summary>
    ''' Parts 3 to 3b take the number of allowed over-writes and then the number of allowed passes.
    ''' </summary>
    Public Const g_strPokerScrambleRules3 As String = "Once a card has been played it may not be moved, however, you are allowed to replace (over-write) "
    Public Const g_strPokerScrambleRules3a As String = " cards per round. You may also pass on any "
    Public Const g_strPokerScrambleRules3b As String = " cards coming off the deck. Each deck card must be played before the next deck card is shown."
    Public Const g_strPokerScrambleRules4 As String = "The 10 poker hands are awarded points as described below:"
    ''' <summary>
    ''' Pre-formatted table with a tab before each row and CRLF between rows, nine rows in all. It
    ''' is the only rules part with embedded tabs, so it shows as an indented block without further
    ''' formatting.
    ''' </summary>
    Public Const g_strPokerScrambleRules5 As String = vbTab & "One Pair = 50" & vbCrLf &
        vbTab & "Two Pair = 70" & vbCrLf &
        vbTab & "Three of a kind = 80" & vbCrLf &
        vbTab & "Straight = 90" & vbCrLf &
        vbTab & "Flush = 100" & vbCrLf &
        vbTab & "Full House = 200" & vbCrLf &
        vbTab & "Four of a kind = 300" & vbCrLf &
        vbTab & "Straight Flush = 400" & vbCrLf &
        vbTab & "Royal Flush = 500"
    Public Const g_strPokerScrambleRules6 As String = "At the end of each round, the total value of all 10 hands is multiplied by the number of seconds remaing in the round. It is therefore essential to complete each round as quickly as possible! If time expires before all hands have been completed you forfeit the round (0 points)."
    Public Const g_strPokerScrambleRules7 As String = "You may end the round at any time by selecting the Take Score command button. The round is automatically ended when you have populated all 25 card positions and used all available card over-writes."
    Public Const g_strPokerScrambleRules8 As String = "While each round is played, the current number of points earned is displayed at the bottom right of the game board. Remember...because your score is so dependent on the amount of time remaining, you must be quick!"
    ''' <summary>
    ''' Same three-part opening, with three rounds instead of two.
    ''' </summary>
    Public Const g_strRushTo21Rules1 As String = "As with most games, the object of Rush to 21 is to attain the highest number of points possible. The game consists of three rounds, each lasting "
    Public Const g_strRushTo21Rules1a As String = " seconds. If you earn more than "
    Public Const g_strRushTo21Rules1b As String = " points in these rounds you are awarded an additional bonus round."
    Public Const g_strRushTo21Rules2 As String = "As in standard black jack, you earn points by creating card combinations that total 21. Each card is worth it's face value (face cards are 10 points each, Aces are worth 1 or 11 points). If any column exceeds 21 points (ie: busted), your score is reduced by 100 points and the round is terminated (you are still awarded any points due from that round). Once you create a 21 combination, those cards are removed from the playing area."
    ''' <summary>
    ''' The Bonus Value step goes between this part and 3a. Part 3a is itself two joined literals
    ''' forming one constant.
    ''' </summary>
    Public Const g_strRushTo21Rules3 As String = "At the end of each round, the total number of 21 combinations that you have created is multiplied by the 'Bonus Value'. The Bonus Value increases by "
    Public Const g_strRushTo21Rules3a As String = " each time you create a 21 combination. " & " Obviously it is to the players benefit to increase the Bonus Value as much as possible."
    ''' <summary>
    ''' The initial Bonus Value goes between this part and 4a. The Twenty One Timer length goes
    ''' between parts 6 and 6a.
    ''' </summary>
    Public Const g_strRushTo21Rules4 As String = "Unfortunately, if you allow the 'Twenty One Timer' to expire the 21 Bonus Value is reset to its initial value of "
    Public Const g_strRushTo21Rules4a As String = ". You can prevent the timer from expiring by creating additional 21 combinations. The 'Twenty One Timer' is reset each time a 21 combination is created."
    Public Const g_strRushTo21Rules5 As String = "This means once you create your first 21 combination, you must create another one before the 'Twenty One Timer' expires and so on."
    Public Const g_strRushTo21Rules6 As String = "Unless it is reset (by the creation of a 21 combination) the 'Twenty One Timer' will expire in "
    Public Const g_strRushTo21Rules6a As String = " seconds. "
    ''' <summary>
    ''' Part 7 takes the five-card column award. Parts 8 to 8b take the deck-used bonus and then the
    ''' per-card award.
    ''' </summary>
    Public Const g_strRushTo21Rules7 As String = "You can also earn points by creating columns of 5 cards that do not exceed 21. Each time a column of this type is created you are awarded "
    Public Const g_strRushTo21Rules7a As String = " points. Each time you create a 21 card combination, or a column containing 5 cards that total 21 or less, the column is automatically cleared."
    Public Const g_strRushTo21Rules8 As String = "If you are able to use all the cards in the deck you are awarded an additional "
    Public Const g_strRushTo21Rules8a As String = " points. At the end of each round you are also awarded "
    Public Const g_strRushTo21Rules8b As String = " points for each card you used during the round."
    ''' <summary>
    ''' Same three-part opening as the other games.
    ''' </summary>
    Public Const g_strTriplePeaksRules1 As String = "As with most games, the object of Triple-Peaks is to attain the highest number of points possible. The game consists of two rounds, each lasting "
    Public Const g_strTriplePeaksRules1a As String = " seconds. If you earn more than "
    Public Const g_strTriplePeaksRules1b As String = " points in these rounds you are awarded an additional bonus round."
    Public Const g_strTriplePeaksRules2 As String = "You earn points in a number ways:"
    ''' <summary>
    ''' Each paired part takes one value: the per-card run increment, the long-run bonus per card,
    ''' the per-Tower bonus and the per-second Time Bonus.
    ''' </summary>
    Public Const g_strTriplePeaksRules3 As String = "1. Clicking on exposed cards to create runs. For example, Ace-2-3 or 9-8-7-6-5. A run may span from a King to an Ace and vice versa. For example Queen-King-Ace-2 and 3-2-Ace-King are both valid runs. The longer the run, the more points you earn. Each time a new card is added to a run, the selected card's value increases by "
    Public Const g_strTriplePeaksRules3a As String = " points."
    Public Const g_strTriplePeaksRules4 As String = "2. Creating an eight card run (or longer). When you create a run containing eight or more cards you will receive an additional "
    Public Const g_strTriplePeaksRules4a As String = " points for each card in the run."
    Public Const g_strTriplePeaksRules5 As String = "3. Clearing Towers. The upper card area is layed out in a manner that represents three 'Towers'. You can earn an additional bonus by clearing these Towers. This bonus is equal to the number of Towers cleared multiplied by "
    Public Const g_strTriplePeaksRules5a As String = " points."
    Public Const g_strTriplePeaksRules6 As String = "4. Time Bonus. If you have no playable cards remaining, clicking the 'Take Score' button will end the current round and award you "
    Public Const g_strTriplePeaksRules6a As String = " points for each second remaining on the clock. You must clear at least one Tower to receive the Time Bonus."
    ''' <summary>
    ''' Same three-part opening. The solved-phrase bonus, the per-guess bonus and the per-second
    ''' bonus are inserted into parts 4, 4a, 4b and 10.
    ''' </summary>
    Public Const g_strWordScrambleRules1 As String = "As with most games, the object of Word Scramble! is to attain the highest number of points possible. The game consists of two rounds, each lasting "
    Public Const g_strWordScrambleRules1a As String = " seconds. If you earn more than "
    Public Const g_strWordScrambleRules1b As String = " points in these rounds you are awarded an additional bonus round."
    Public Const g_strWordScrambleRules2 As String = "The game begins by displaying a combination of empty boxes, each of which represents a letter in a common phrase or name. Your job is to figure out what the phrase or name is by choosing letters from the alphabet. Initially you can select only consonants. Once you have selected a letter which appears in the phrase you are allowed to select vowels (this is why the buttons for the vowels are disabled at the start of each round)."
    Public Const g_strWordScrambleRules3 As String = "You are allowed 7 incorrect letter selections (or 'guesses') in each round. If you exceed this number, the phrase is displayed and the round is terminated. You are allowed to keep any points earned during the round."
    Public Const g_strWordScrambleRules4 As String = "When you solve the phrase you are awarded an additional "
    Public Const g_strWordScrambleRules4a As String = " points. In addition, you are awarded "
    Public Const g_strWordScrambleRules4b As String = " points for each remaining guess. Remaining guesses are represented by smiley faces located near the bottom of the Word Scramble window."
    Public Const g_strWordScrambleRules5 As String = "When you select a letter which appears in the phrase, you are awarded a certain number of points for each occurrence of the letter. The number of points awarded for each letter (known as the letter value) will fall between 250 and 180,000. The letter value is randomly generated and is based on the number of characters in the phrase. The average letter value will be significantly higher for phrases containing fewer characters. This algorithm was adopted to create a level playing field for each round regardless of the number of characters in the phrase. The current letter value is displayed in the center of the Word Scramble window. "
    Public Const g_strWordScrambleRules6 As String = "When you think you know the solution to the phrase you can click on the 'Solve It' command button. Selecting this command will cause two things to happen: One, the main game clock is stopped, and two, the letter value is locked for the duration of the round. Its obvious that using the 'Solve It' command button has it's advantages! Once you know the solution, wait for a high letter value and lock it in! Likewise, if you are running out of time, clicking the 'Solve It' command button can help. Note that the Guess timer continues to run when in Solve It mode."
    Public Const g_strWordScrambleRules7 As String = "Unfortunately, the 'Solve It' command button has its down side as well. Once you click it you must solve the phrase without making any errors. If you select a letter which does not appear in the phrase the round is terminated. You are allowed to keep any points earned during the round."
    Public Const g_strWordScrambleRules8 As String = "When you reach the Bonus Round things get a little trickier. As in rounds 1 and 2, you are presented with a blank phrase. You begin the round by selecting 5 consonants and 1 vowel. If any of them appear in the phrase they will be uncovered. You must then solve the puzzle by selecting additional letters. However any incorrect letter selection will terminate the round."
    Public Const g_strWordScrambleRules9 As String = "Timers: There are two timers used in Word Scramble. The main game timer, which appears in the upper left corner of the window, describes the time remaining in the current round. The second timer, called the 'guess timer', appears just above the alphabet command buttons. In rounds 1 and 2, you must select letters before the guess timer expires. If you fail to do so, one of your 'guesses' is eliminated. Each time you select a letter, the guess timer is reset to 0."
    Public Const g_strWordScrambleRules10 As String = "Additional points: When you complete each round, you are awarded "
    Public Const g_strWordScrambleRules10a As String = " points for each second remaining in the round."
    ''' <summary>
    ''' Help text on editing the phrase files. Parts 2a and 3 to 9 hold one file name per topic,
    ''' each ending in .Dat.
    ''' </summary>
    Public Const g_strHowToModifyPhrases1 As String = "There is a collection of text files which contain the phrases used in Word Scramble. The location of these files depends on what operating system you are using. If you are running Windows XP or older, these files are located under the Game Suite installation folder (by default C:\Program Files\ZalbeVanGames\ZenmeTo Game Suite) in a directory named 'Phrases'." &
            vbCrLf & vbCrLf & "If you are running Windows Vista or Windows 7 then the files will be located under the 'Users' folder and can easily located by issuing a search of that directory for the specific file you want to modify."
    Public Const g_strHowToModifyPhrases2 As String = "The file name and its associated topic are listed below:"
    Public Const g_strHowToModifyPhrases2a As String = "Before and after.Dat"
    Public Const g_strHowToModifyPhrases3 As String = "Famous phrases.Dat"
    Public Const g_strHowToModifyPhrases4 As String = "Miscellaneous.Dat"
    Public Const g_strHowToModifyPhrases5 As String = "Movies and television.Dat"
    Public Const g_strHowToModifyPhrases6 As String = "Music.Dat"
    Public Const g_strHowToModifyPhrases7 As String = "People and names.Dat"
    Public Const g_strHowToModifyPhrases8 As String = "Places.Dat"
    Public Const g_strHowToModifyPhrases9 As String = "Sports.Dat"
    Public Const g_strHowToModifyPhrases10 As String = "These files may be opened in any text editor (such as Notepad) and modified to add new words. If you choose to modify these files it is recommended that you not change the first line. The first line of these files will look like:"
    ''' <summary>
    ''' The first-line key format shown to the user. The n is the phrase index that part 12
    ''' explains.
    ''' </summary>
    Public Const g_strHowToModifyPhrases11 As String = "CURRENT_PHRASE_NUMBER=n"
    Public Const g_strHowToModifyPhrases12 As String = "where ‘n’ is an integer representing the current phrase to be used by the game. The phrases are put into a random order when the game is first played. If you remove this line the phrases will be reshuffled and the game will begin with the first entry on next use. This could cause phrases that you have recently played to be reused prematurely."
    ''' <summary>
    ''' Nothing until assigned. As a module field, this one writer is shared by all code in the
    ''' program.
    ''' </summary>
    Public oLogWriter As IO.StreamWriter

End Module
