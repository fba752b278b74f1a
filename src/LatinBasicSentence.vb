' Holds the program's application-wide data as public module-level fields: a help file path, word
' and ending tables, question and answer parts, scores, option codes and user details. A Module's
' members are shared, so every form reads and writes the same single copy, and values last until
' the process exits. Any form that changes a field therefore changes what the others see. A
' file-existence check and three Win32 API declarations sit alongside the data.
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.DateAndTime
Imports Microsoft.VisualBasic.FileIO

Module LatinBasicSentence

    ''' <summary>
    ''' The path is built from the folder of the running executable rather than the current
    ''' directory, so the help file is found under its Files subfolder wherever the program is
    ''' started from.
    ''' </summary>
    Public helpPath As String = My.Application.Info.DirectoryPath & "\Files\Sententiae.chm"

    Public IsExiting As Boolean = False

    ''' <summary>
    ''' Visual Basic array sizes are upper bounds, not counts, so formname(5) holds six entries,
    ''' indexes 0 to 5, and word(1000, 10) holds 1001 by 11 strings.
    ''' </summary>
    Public formname(5) As Form

    ''' <summary>
    ''' One declaration creates two separate String arrays, word and ending.
    ''' </summary>
    Public word(1000, 10), ending(9, 11) As String

    Public wordsel(1000) As Short

    Public vocsize(100, 3) As Short

    Public lexical(100, 26, 1) As Short

    Public contents(100) As String

    ''' <summary>
    ''' Dir returns an empty string when nothing matches, so the result is True when at least one
    ''' file matches; wildcard patterns therefore count as existing, and each call resets the search
    ''' used by later Dir() calls.
    ''' </summary>
    Public Function FileExist(ByVal sFileName As String) As Boolean

        Return Dir(sFileName) <> ""

    End Function

    Public sentencepart(4, 2) As String

    Public useranswerpart(4, 1) As String

    Public userwrongpart(4) As Short

    Public P As Short

    Public wronglicence As Boolean = False

    Public fileP, fileN As String

    Public loaded As Boolean

    Public usererr, selecterr As Boolean

    Public selerr As String

    Public useradj As Short

    Public answered As Boolean

    Public score As Short

    Public totalscore As Double

    Public prevscore, prevtotalscore As String

    Public prevq(4) As String

    Public prevfile As String

    Public prevqcount As Short

    Public asked, qasked, toask, speed As Short

    Public top10(9, 5) As String

    Public top250(249), messages(10) As String

    Public scoredisp As String

    Public rightans As Short

    Public voclo, vochi As Short

    Public vocabselec As String

    Public countdownon As Boolean

    Public seconds As Integer

    Public conjopt, tensopt, voicopt, moodopt, testopt, langopt, timeopt, numqopt, levelopt As Short

    Public syn1opt, syn2opt, numsynsel As Short

    Public qcode, qprcode As String

    Public pronouns(9, 4, 1) As String

    Public prepositions(50), adjectives(100), nounadjlist(25) As Short

    Public prep, latq, engq As String

    Public codeq(4, 4, 1) As Short

    Public noundisplay(3) As Short

    Public quest(2) As String

    Public answer(1, 1) As String

    Public mixed As Short

    Public verbok As Boolean

    Public irregcheck As Boolean

    Public latprefix As String

    Public engprescont As Boolean

    Public neg As Boolean

    Public que As Boolean

    Public quis As Boolean

    Public nopassive As Boolean

    Public nopersonalpassive As Boolean

    Public onlypassive As Boolean

    Public incperspron As Boolean

    Public verbdeponent As Boolean

    Public onlyvperf As Boolean

    Public noneut As Boolean

    Public heshe As String

    Public adject As Short

    Public presentstem As String

    Public dativeobject As Boolean

    Public genitiveobject As Boolean

    Public ablativeobject As Boolean

    Public badenglish As Boolean

    Public nw(1) As Short

    Public conjugations(11) As String

    Public tenses(5) As String

    Public voices(2) As String

    Public moods(5) As String

    Public perp(7) As String

    Public engp(7) As String

    Public latp(7, 2) As String

    Public transerrtot As Short

    Public transerrtypeno(9) As Short

    Public ptens(5) As String

    Public pmood(5) As String

    Public pvoic(2) As String

    Public voc(5) As String

    Public semidep As Boolean

    Public etens(23) As String
    Public facioP As Boolean

    Public parse(5) As String

    Public lat(6) As String

    Public eng(3) As String

    Public pars(3) As Short

    Public midiplayed As String

    Public midistartpoint As String

    Public midiendpoint As String

    Public midiexists, midiplaying As Boolean

    Public nomusic As Boolean

    Public nosound As Boolean

    Public noclick As Boolean

    Public endhl As Boolean

    Public endhe As Boolean

    Public thint As Boolean

    Public nameofuser As String

    Public usernameformat As String

    Public highf1, highf2, highheader As String

    Public password As String

    Public passwordok As Boolean

    Public pwinstruct, password1, password2 As String

    Public helpon As Boolean

    Public activateform As Boolean

    Public modalopen As Boolean

    Public querychoice As Short

    Public rtfheader As String

    Public rtffooter As String

    ''' <summary>
    ''' Starts at -1 and not 0, so code can tell when no status has yet been set.
    ''' </summary>
    Public userstatus As Short = -1

    ''' <summary>
    ''' The ANSI entry point writes into the string passed in, so the caller must pass a string
    ''' already filled to nSize characters; on success nSize is updated to the length written,
    ''' including the terminating null.
    ''' </summary>
    Public Declare Function GetUserName Lib "advapi32.dll" _
        Alias "GetUserNameA" (ByVal lpBuffer As String, ByRef nSize As Integer) As Integer

    Public Declare Function ReleaseCapture Lib "user32" () As Integer

    ''' <summary>
    ''' Returns IntPtr.Zero when the calling thread has no active window.
    ''' </summary>
    Public Declare Function GetActiveWindow Lib "user32" () As IntPtr


End Module
