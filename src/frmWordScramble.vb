Option Explicit On
Option Strict On

Imports System
Imports System.IO
Imports System.Media

''' <summary>
''' A Word Scamble/Jeopardy/Wheel of Fortune-like game for the entire family.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmWordScramble
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents picBox4 As PictureBox
    Friend WithEvents picBox3 As PictureBox
    Friend WithEvents picBox5 As PictureBox
    Friend WithEvents picBox6 As PictureBox
    Friend WithEvents picBox7 As PictureBox
    Friend WithEvents picBox9 As PictureBox
    Friend WithEvents picBox8 As PictureBox
    Friend WithEvents picBox10 As PictureBox
    Friend WithEvents picBox11 As PictureBox
    Friend WithEvents picBox12 As PictureBox
    Friend WithEvents mnuHowToModfyThePhrases As ToolStripMenuItem
    Friend WithEvents mnuBeforeAndAfter As ToolStripMenuItem
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents lblMessage As Label

    ''' <summary>An array to hold the buttons that make up the game board</summary>
    Private abtnLetterButtons As New ButtonArray(Me)
    ''' <summary>An array to hold the picture box controls that show the progress
    ''' in guessing the phrase</summary>
    Private apicGuess As New PictureBoxArray(Me)
    ''' <summary>An array to hold all of the labels that will show the
    ''' progress in guessing the phrase</summary>
    Private alblPhraseLabels As New LabelArray(Me)

    ''' <summary>The array the holds the letters that the player
    ''' is eligible to win in the Bonus Round</summary>
    Private astrBonusLetterArray(5) As String
    'Booleans
    ''' <summary>Remembers if the phrase has been completely
    ''' guessed and solved</summary>
    Private bCompleted As Boolean
    ''' <summary>Remembers if the game has been paused</summary>
    Private bGamePaused As Boolean
    ''' <summary>Determines if a selected letter is
    ''' in the phrase for the current round</summary>
    Private bLetterFound As Boolean
    ''' <summary>Determine weather or not the player opened a previously saved game.
    ''' This was added to fix a bug, versions 1 and 2 did not restart the game
    ''' the correct way when a previous game was opened and had to be completed</summary>
    Private bOpenedSavedGame As Boolean
    ''' <summary>Determines is the user is currently playing the game</summary>
    Private bPlaying As Boolean
    ''' <summary>Determines if we are in the replay mode or not</summary>
    Private bReplay As Boolean
    ''' <summary>This boolean variable keeps track of when
    ''' we are about to select bonus letters</summary>
    Private bSelectingBonusLetters As Boolean
    ''' <summary>Remembers if the user clicked on the Solve It
    ''' button - we are trying to solve for the phrase</summary>
    Private bSolving As Boolean
    ''' <summary>Remembers if vowels have been uncovered or not</summary>
    Private bVowelsUncovered As Boolean
    ''' <summary>
    ''' This field is a Long, while dScore and the seeds are Double. With Option Strict On, a Double
    ''' can be stored in a Long only with an explicit conversion, and CLng rounds halves to the even
    ''' number, so 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Private dPointsForNextRound As Long
    ''' <summary>The random seed for the first phrase</summary>
    Private dRnd1Seed As Double
    ''' <summary>The random seed for the second phrase</summary>
    Private dRnd2Seed As Double
    ''' <summary>The random seed for the third phrase</summary>
    Private dRnd3Seed As Double
    ''' <summary>The first scramble phrase</summary>
    Private strPhrase1 As String
    ''' <summary>The second scramble phrase</summary>
    Private strPhrase2 As String
    ''' <summary>The third and final scramble phrase</summary>
    Private strPhrase3 As String
    ''' <summary>Used to store and retrieve the user's score</summary>
    Private dScore As Double
    ''' <summary>Gets the topic if the first, second, or third phrase
    ''' depending on which roung the player is plying</summary>
    Private strTopic1 As String
    ''' <summary>Gets the topic if the first, second, or third phrase
    ''' depending on which roung the player is plying</summary>
    Private strTopic2 As String
    ''' <summary>Gets the topic if the first, second, or third phrase
    ''' depending on which roung the player is plying</summary>
    Private strTopic3 As String
    ''' <summary>Tracks the number of bonus letters the player gets to choose from</summary>
    Private intArrayTracker As Integer
    ''' <summary>Tracks the total number of rounds completed</summary>
    Private intCompletedRoundCount As Integer
    ''' <summary>Determines the number of consonants selected</summary>
    Private intConsonantsSelected As Integer
    ''' <summary>Determines the length of the phrase for the current round</summary>
    Private intGamePhraseLength As Integer
    ''' <summary>Determines the value of a letter that is found</summary>
    Private intGuessValue As Integer
    ''' <summary>Remembers how many times the player has selected
    ''' a letter and found it in the phrase</summary>
    Private intGuessNumber As Integer
    ''' <summary>Used to determine which category the player singled out</summary>
    Private intPhraseType As Integer
    ''' <summary>Tracks the number of times the game was played</summary>
    Private intPlayCount As Integer
    ''' <summary>Lets the computer know which round is currently being played</summary>
    Private intRound As Integer
    ''' <summary>Determine the amount of bonus time won per correctly chosen letter</summary>
    Private intTimeBonus As Integer
    ''' <summary>If a time limit is used then form is this number of seconds
    ''' per round. After this time the game wil end</summary>
    Private intTimeLimit As Integer
    ''' <summary>Allow the tips to be displayed in a sequential order</summary>
    Private intTipNumber As Integer
    ''' <summary>Deduct one dollar from the total value
    ''' if the player selects a correct vowel</summary>
    Private intVowelSelected As Integer
    ''' <summary>The dollar value of a letter</summary>
    Private lLetterValue As Long
    ''' <summary>Determines the maximum amount of money that a
    ''' player can win on his first guess</summary>
    Private lMaximumValue As Long
    ''' <summary>The bonus awarded when the phrase is correctly guessed</summary>
    Private lPhraseCompletionBonus As Long
    ''' <summary>The score required to make a bonus</summary>
    Private lScoreRequiredForBonus As Long
    ''' <summary>Determines the default value for a correctly picked letter
    ''' found in the active game phrase</summary>
    Public Const intDefaultGuessValue As Integer = 3000
    ''' <summary>Determines the default max time per round.
    ''' If a game uses a time limit,this is the time in seconds</summary>
    Public Const intDefaultTimeLimit As Integer = 60
    ''' <summary>Determines the amount of bonus time won per correctly chosen letter</summary>
    Public Const intDefaultTimeBonus As Integer = 100
    ''' <summary>Determines the default phrase completion bonus</summary>
    Public Const lDefaultPhraseCompletionBonus As Integer = 30000
    ''' <summary>Determines the default score needed to play the bonus round</summary>
    Public Const lDefaultScoreRequiredForBonus As Integer = 250000
    ''' <summary>Determines the default phrase type to play.
    ''' If set to random the computer picks the phrase type</summary>
    Public Const intDefaultPhraseType As Integer = 9
    ''' <summary>Use music as the default phrase topic</summary>
    Public Const Phrase_Music As Integer = 1
    ''' <summary>Use sports as the default phrase topic</summary>
    Public Const Phrase_Sports As Integer = 2
    ''' <summary>Use famous phrases as the default phrase topic</summary>
    Public Const Phrase_FamousPhrases As Integer = 3
    ''' <summary>Use movies and television as the default phrase topic</summary>
    Public Const Phrase_TelevisionAndMovies As Integer = 4
    ''' <summary>Use people and names as the default phrase topic</summary>
    Public Const Phrase_PeopleAndNames As Integer = 5
    ''' <summary>Use places as the default phrase topic</summary>
    Public Const Phrase_Places As Integer = 6
    ''' <summary>Use miscellaneous as the default phrase topic</summary>
    Public Const Phrase_Miscellaneous As Integer = 7
    ''' <summary>Use before and after as the default phrase topic</summary>
    Public Const Phrase_BeforeAndAfter As Integer = 8
    ''' <summary>Use a random phrase as the default phrase topic</summary>
    Public Const Phrase_Random As Integer = 9
    'File constants
    ''' <summary>Add this to the removable media phrase file
    ''' to remember what phrase we were last playing</summary>
    Public Const strCurrentPhrase As String = "CURRENT_PHRASE_NUMBER"
    'The before and after phrase constant
    Public Const strFileName_BeforeAndAfter As String = "Before and After.dat"
    ''' <summary>For the list of Famous Phrases</summary>
    Public Const strFileName_FamousePhrases As String = "Famous phrases.dat"
    ''' <summary>For the list of Movie and TV Movies</summary>
    Public Const strFileName_MoviesAndTV As String = "Movies and television.dat"
    'For the music information.
    'This can also be used to hold lyrics to song
    Public Const strFileName_Music As String = "Music.dat"
    'For the collection of names and/or famouse people of the past and/or present
    Public Const strFileName_PeopleAndNames As String = "People and names.dat"
    'Various locations around the United States/World or imaginary universe
    Public Const strFileName_Places As String = "Places.dat"
    'All of the different kinds of sports
    Public Const strFileName_Sports As String = "Sports.dat"
    'Miscellaneous phrases
    Public Const strFileName_Miscellaneous As String = "Miscellaneous.dat"
    ''' <summary>
    ''' This field holds Nothing until it is assigned, so using any of its members before then
    ''' throws a NullReferenceException.
    ''' </summary>
    Private objSplashScreenObject As ConstantsAndObjects.SplashScreenObject
    ''' <summary>The user skin image</summary>
    Private strBackGroundImage As String
    ''' <summary>The active game phase for the current round</summary>
    Private strCurrentGamePhrase As String
    ''' <summary>Used to gather information about the phrases
    ''' and/or change the information about the phrases.
    ''' It is the file path for the phrases</summary>
    Private strPhraseFilePath As String
    'All of the arrays that hold the phrases
    'Before and After Array
    Private aBeforeAndAfterArray() As String
    ''' <summary>
    ''' Stays False until the before-and-after phrases are placed in aBeforeAndAfterArray. Until
    ''' then the array is Nothing and indexing it would throw, so this flag is the test to make
    ''' before reading the array.
    ''' </summary>
    Private bBeforeAndAfterArray_Is_Loaded As Boolean
    ''' <summary>
    ''' Because arrays are zero-based, a count of 25 covers indexes 0 to 24, and a count of 0 leaves
    ''' no valid index.
    ''' </summary>
    Private intBeforeAndAfterCount As Integer
    ''' <summary>
    ''' Starts at 0 like every Integer field. When used as an index, it must stay below
    ''' intBeforeAndAfterCount; with a count of 25, that means 0 to 24.
    ''' </summary>
    Private intCurrentBeforeAndAfterNumber As Integer
    'Music Array
    Private aMusicArray() As String
    ''' <summary>
    ''' Follows the same pattern as the before-and-after set. This loaded flag, the count and the
    ''' current position below belong to aMusicArray, which is Nothing until filled.
    ''' </summary>
    Private bMusicArray_Is_Loaded As Boolean
    Private intMusicCount As Integer
    Private intCurrentMusicNumber As Integer
    'Famouse Phrases Array
    Private aFamousPhrasesArray() As String
    ''' <summary>
    ''' The famous-phrases set follows the same pattern: flag False and position 0 until
    ''' aFamousPhrasesArray is filled.
    ''' </summary>
    Private bFamousPhrasesArray_Is_Loaded As Boolean
    Private intFamousPhrasesCount As Integer
    Private intCurrentFamousPhrasesNumber As Integer
    'Miscellaneous Phrases Array
    Private aMiscArray() As String
    ''' <summary>
    ''' The miscellaneous set follows the same pattern. Its position must stay below intMiscCount
    ''' when it is used as an index into aMiscArray.
    ''' </summary>
    Private bMiscArray_Is_Loaded As Boolean
    Private intMiscCount As Integer
    Private intCurrentMiscNumber As Integer
    'Movies and Television Array
    Private aMoviesAndTVArray() As String
    ''' <summary>
    ''' The movies-and-television set follows the same pattern of loaded flag, count and zero-based
    ''' current position for aMoviesAndTVArray.
    ''' </summary>
    Private bMoviesAndTVArray_Is_Loaded As Boolean
    Private intMoviesAndTVCount As Integer
    Private intCurrentMoviesAndTVNumber As Integer
    'People and Names Array
    Private aPeopleAndNamesArray() As String
    ''' <summary>
    ''' The people-and-names set follows the same pattern. Until this flag is True,
    ''' aPeopleAndNamesArray is Nothing and its count is 0.
    ''' </summary>
    Private bPeopleAndNamesArray_Is_Loaded As Boolean
    Private intPeopleAndNamesCount As Integer
    Private intCurrentPeopleAndNamesNumber As Integer
    'Places Array
    Private aPlacesArray() As String
    ''' <summary>
    ''' The places set follows the same pattern; a count of 10 would allow positions 0 to 9 in
    ''' aPlacesArray.
    ''' </summary>
    Private bPlacesArray_Is_Loaded As Boolean
    Private intPlacesCount As Integer
    Private intCurrentPlacesNumber As Integer
    'Sports Array
    Private aSportsArray() As String
    ''' <summary>
    ''' The sports set, the last of the eight topic sets, follows the same pattern of loaded flag,
    ''' count and current position for aSportsArray.
    ''' </summary>
    Private bSportsArray_Is_Loaded As Boolean
    Private intSportsCount As Integer
    Private intCurrentSportsNumber As Integer
End Class
