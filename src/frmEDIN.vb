Option Explicit On 

Imports System.Drawing.Image
Imports System.Drawing.Bitmap
Imports System.Math
Imports System.Single

Partial Public Class frmEDIN
    ''' <summary>
    ''' Year table shared by every frmEDIN instance: 301 rows by 5 columns, of which the constructor
    ''' fills rows 0 to 295. Column 0 holds the year text the user must type, and it is also the
    ''' suffix of the date-letter image name. Column 1 names the town image, column 2 the standard
    ''' image and column 3 the duty image. Column 4 holds a letter that is only copied into the
    ''' history array and never decides what is displayed. Rows 296 to 300 are never assigned, and
    ''' ShowMarks never draws them.
    ''' </summary>
    Shared EDIarray(300, 4) As String
    ''' <summary>
    ''' Column index used only when copying the year into history column 0. It has the same value as
    ''' EDIsub0, so both always read the same column; changing one without the other would store a
    ''' different column than the one the answer is checked against.
    ''' </summary>
    Shared EDImainsub As Integer = 0
    ''' <summary>
    ''' Column indexes into EDIarray for year, town, standard, duty and letter. ShowMarks and
    ''' txtYear_Validated read the table through these fields, so changing a value here changes the
    ''' column every reader uses.
    ''' </summary>
    Shared EDIsub0 As Integer = 0
    Shared EDIsub1 As Integer = 1
    Shared EDIsub2 As Integer = 2
    Shared EDIsub3 As Integer = 3
    Shared EDIsub4 As Integer = 4
    Shared EDImax As Integer
    Shared line As String
    Shared Elements(4) As String
    ''' <summary>
    ''' Message pieces reused by ShowMarks to build its error text. Being Shared, they keep their
    ''' last contents between calls and across form instances. Each error path overwrites the pieces
    ''' it uses before joining them, so stale text from an earlier failure is not shown.
    ''' </summary>
    Shared Msg As String
    Shared Msga As String
    Shared Msgb As String
    Shared Msgc As String
    Shared Msgd As String
    Shared Msge As String
    Shared Msgf As String
    Shared Msgg As String
    Shared a0 As String
    Shared a1 As String
    Shared a2 As String
    Shared a3 As String
    Shared a4 As String
    Shared a5 As String
    ''' <summary>
    ''' History of scored answers, one row per answer, rows 0 to 199. Columns 0 to 4 copy the
    ''' EDIarray row that was on screen, and column 5 holds "Correct" or "Incorrect". Answers after
    ''' the 200th still count in the tallies but get no row here.
    ''' </summary>
    Shared Quizarray(199, 5) As String
    ''' <summary>
    ''' Number of answers scored so far. It is also the index of the next free Quizarray row. Like
    ''' every tally here it is Shared, so it keeps counting across all frmEDIN windows opened in the
    ''' same process instead of restarting with each new form.
    ''' </summary>
    Shared Quizcounter As Integer = 0
    ''' <summary>
    ''' Count of correct answers. Every scoring adds one to exactly one of quizright and quizwrong
    ''' and then one to Quizcounter, so after each answer quizright + quizwrong equals Quizcounter.
    ''' </summary>
    Shared quizright As Integer = 0
    Shared quizwrong As Integer = 0
    ''' <summary>
    ''' Whole-number percentage of correct answers. It is recomputed from the two counts after every
    ''' answer rather than adjusted step by step, so rounding from earlier answers never builds up.
    ''' </summary>
    Shared quizpct As Integer = 0
    ''' <summary>
    ''' Row of EDIarray whose marks are currently shown. ShowMarks writes it and txtYear_Validated
    ''' reads it both to check the answer and to record the history row. No new draw may happen
    ''' between showing a set of marks and scoring the answer for them, or the answer would be
    ''' checked against the wrong year.
    ''' </summary>
    Shared rndvalue As Integer
    ''' <summary>
    ''' Base name of the date-letter image, with no folder or extension. It is held at class level
    ''' so the catch block can still put the attempted name into its message after the load has
    ''' failed.
    ''' </summary>
    Shared fname As String
    ''' <summary>
    ''' Result text of the latest answer, set in both branches of the check before it is written to
    ''' history column 5.
    ''' </summary>
    Shared rightwrong As String
    ''' <summary>
    ''' Draws one random row and loads its four mark images from the Data\EDIN folder under the
    ''' program's folder. Each image is loaded in its own Try, so a failure affects only
    ''' that one box. The town and letter boxes report a failure in a message box and keep the image
    ''' they showed before. The standard and duty boxes report nothing and are emptied instead. No
    ''' return value is ever set.
    ''' </summary>
    Function ShowMarks() As Object
        ' The image each box showed before; it is disposed once the new one has loaded.
        Dim old As Image
        ' Reseeds the generator from the system timer on every call, so each draw starts from a
        ' fresh seed rather than continuing one fixed sequence.
        Randomize()
        ' Rnd returns a value from 0 up to but not including 1, so 296 * Rnd() lies from 0 up
        ' to just below 296, and Int truncates it to a row from 0 to 295. For example, Rnd() = 0.5
        ' gives 148, which is row 148, year "1852". Adding rows to the table
        ' means raising 296 here, while staying within EDIarray's upper bound of 300.
        rndvalue = Int((296) * Rnd())
   

        ' Town image: the file name is column 1 followed by ".jpg". The path starts from
        ' the base directory, so it depends on where the program file lives, not on the
        ' working directory.
        Try
            ' Image.FromFile keeps the file open for as long as the returned Image exists, so an
            ' image on screen cannot be replaced or deleted on disk until that Image is released.
            old = pctCity.Image
            pctCity.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/EDIN/" & EDIarray(rndvalue, EDIsub1) & ".jpg")
            If Not old Is Nothing Then old.Dispose()
        Catch ex As Exception
            ' On failure the message joins this text, the program folder, the folder and the
            ' column 1 name, with no space after the "!" and without the ".jpg" extension. The
            ' town box is not touched, so it keeps whatever image it held before this call.
            Msga = "There was an error with image file!"
            Msgb = AppDomain.CurrentDomain.BaseDirectory
            Msgc = "\Data\EDIN\"
            Msgd = EDIarray(rndvalue, EDIsub1)
            Msg = Msga + Msgb + Msgc + Msgd
            MsgBox(Msg, , "error")
        End Try
        ' Standard image from column 2. In rows 0 to 53 that column is empty, so the path there
        ' has nothing between the folder and ".jpg".
        Try
            old = pctStandard.Image
            pctStandard.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/EDIN/" & EDIarray(rndvalue, EDIsub2) & ".jpg")
            If Not old Is Nothing Then old.Dispose()
        Catch ex As Exception
            ' A failure here is silent. The standard image from the previous draw is disposed and
            ' the box emptied, so an old standard mark never sits beside a new year's marks. The
            ' Nothing check skips Dispose when the box is already empty, for example when two rows
            ' without a standard image are drawn one after the other.
            If Not pctStandard.Image Is Nothing Then
                pctStandard.Image.Dispose()
                pctStandard.Image = Nothing
            End If
        End Try


        Try
            ' The letter image name is "EDI" plus the year text from column 0, not the letter in
            ' column 4. For row 148 this gives "EDI1852", and for row 84 it gives "EDI1789I". So
            ' each row needs its own letter file, even where rows share a letter in column 4.
            fname = "EDI" & EDIarray(rndvalue, EDIsub0)
            old = pctLetter.Image
            pctLetter.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/EDIN/" & fname & ".jpg")
            If Not old Is Nothing Then old.Dispose()
        Catch ex As Exception
            ' As with the town image, the failure is reported and the letter box keeps its
            ' previous image. fname still holds the name just tried, so the message shows which
            ' file was attempted.
            Msga = "There was an error with image file!"
            Msgb = AppDomain.CurrentDomain.BaseDirectory
            Msgc = "\Data\EDIN\"
            Msg = Msga + Msgb + Msgc + fname
            MsgBox(Msg, , "error")
        End Try

        ' Duty image from column 3. Only rows 79 to 186 fill this column. On every other row the
        ' path has nothing before ".jpg", and if no such file loads, the catch below clears the
        ' box.
        Try
            old = pctDuty.Image
            pctDuty.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/EDIN/" & EDIarray(rndvalue, EDIsub3) & ".jpg")
            If Not old Is Nothing Then old.Dispose()
        Catch ex As Exception
            ' Same silent clearing as for the standard box: if the load fails, the previous duty
            ' image is disposed and the box left empty.
            If Not pctDuty.Image Is Nothing Then
                pctDuty.Image.Dispose()
                pctDuty.Image = Nothing
            End If
        End Try

    End Function
 
    ''' <summary>
    ''' Builds the controls, fills the year table and shows the first set of marks.
    ''' InitializeComponent must run before ShowMarks, because ShowMarks assigns to the picture
    ''' boxes that InitializeComponent creates. The table is Shared, so each new form rewrites the
    ''' same rows with the same values. The score tallies are not reset here and carry over from any
    ''' earlier window.
    ''' </summary>
    Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Each line fills one row: year, town image, standard image, duty image and letter. Up to
        ' row 83 the year is 1705 plus the row index, for example row 83 gives 1788. Rows 84 and
        ' 85 both hold 1789, so from row 85 onward the year is 1704 plus the row index, for
        ' example row 148 gives 1852.
        EDIarray(0, 0) = "1705" : EDIarray(0, 1) = "EDIC1705" : EDIarray(0, 2) = "" : EDIarray(0, 3) = "" : EDIarray(0, 4) = "A"
        EDIarray(1, 0) = "1706" : EDIarray(1, 1) = "EDIC1705" : EDIarray(1, 2) = "" : EDIarray(1, 3) = "" : EDIarray(1, 4) = "B"
        EDIarray(2, 0) = "1707" : EDIarray(2, 1) = "EDIC1705" : EDIarray(2, 2) = "" : EDIarray(2, 3) = "" : EDIarray(2, 4) = "C"
        EDIarray(3, 0) = "1708" : EDIarray(3, 1) = "EDIC1705" : EDIarray(3, 2) = "" : EDIarray(3, 3) = "" : EDIarray(3, 4) = "D"
        EDIarray(4, 0) = "1709" : EDIarray(4, 1) = "EDIC1705" : EDIarray(4, 2) = "" : EDIarray(4, 3) = "" : EDIarray(4, 4) = "E"
        EDIarray(5, 0) = "1710" : EDIarray(5, 1) = "EDIC1705" : EDIarray(5, 2) = "" : EDIarray(5, 3) = "" : EDIarray(5, 4) = "F"
        EDIarray(6, 0) = "1711" : EDIarray(6, 1) = "EDIC1705" : EDIarray(6, 2) = "" : EDIarray(6, 3) = "" : EDIarray(6, 4) = "G"
        EDIarray(7, 0) = "1712" : EDIarray(7, 1) = "EDIC1705" : EDIarray(7, 2) = "" : EDIarray(7, 3) = "" : EDIarray(7, 4) = "H"
        EDIarray(8, 0) = "1713" : EDIarray(8, 1) = "EDIC1705" : EDIarray(8, 2) = "" : EDIarray(8, 3) = "" : EDIarray(8, 4) = "I"
        EDIarray(9, 0) = "1714" : EDIarray(9, 1) = "EDIC1705" : EDIarray(9, 2) = "" : EDIarray(9, 3) = "" : EDIarray(9, 4) = "K"
        EDIarray(10, 0) = "1715" : EDIarray(10, 1) = "EDIC1705" : EDIarray(10, 2) = "" : EDIarray(10, 3) = "" : EDIarray(10, 4) = "L"
        EDIarray(11, 0) = "1716" : EDIarray(11, 1) = "EDIC1705" : EDIarray(11, 2) = "" : EDIarray(11, 3) = "" : EDIarray(11, 4) = "M"
        EDIarray(12, 0) = "1717" : EDIarray(12, 1) = "EDIC1705" : EDIarray(12, 2) = "" : EDIarray(12, 3) = "" : EDIarray(12, 4) = "N"
        EDIarray(13, 0) = "1718" : EDIarray(13, 1) = "EDIC1705" : EDIarray(13, 2) = "" : EDIarray(13, 3) = "" : EDIarray(13, 4) = "O"
        EDIarray(14, 0) = "1719" : EDIarray(14, 1) = "EDIC1705" : EDIarray(14, 2) = "" : EDIarray(14, 3) = "" : EDIarray(14, 4) = "P"
        EDIarray(15, 0) = "1720" : EDIarray(15, 1) = "EDIC1705" : EDIarray(15, 2) = "" : EDIarray(15, 3) = "" : EDIarray(15, 4) = "Q"
        EDIarray(16, 0) = "1721" : EDIarray(16, 1) = "EDIC1705" : EDIarray(16, 2) = "" : EDIarray(16, 3) = "" : EDIarray(16, 4) = "R"
        EDIarray(17, 0) = "1722" : EDIarray(17, 1) = "EDIC1705" : EDIarray(17, 2) = "" : EDIarray(17, 3) = "" : EDIarray(17, 4) = "S"
        EDIarray(18, 0) = "1723" : EDIarray(18, 1) = "EDIC1705" : EDIarray(18, 2) = "" : EDIarray(18, 3) = "" : EDIarray(18, 4) = "T"
        EDIarray(19, 0) = "1724" : EDIarray(19, 1) = "EDIC1705" : EDIarray(19, 2) = "" : EDIarray(19, 3) = "" : EDIarray(19, 4) = "U"
        EDIarray(20, 0) = "1725" : EDIarray(20, 1) = "EDIC1705" : EDIarray(20, 2) = "" : EDIarray(20, 3) = "" : EDIarray(20, 4) = "V"
        EDIarray(21, 0) = "1726" : EDIarray(21, 1) = "EDIC1705" : EDIarray(21, 2) = "" : EDIarray(21, 3) = "" : EDIarray(21, 4) = "W"
        EDIarray(22, 0) = "1727" : EDIarray(22, 1) = "EDIC1705" : EDIarray(22, 2) = "" : EDIarray(22, 3) = "" : EDIarray(22, 4) = "X"
        EDIarray(23, 0) = "1728" : EDIarray(23, 1) = "EDIC1705" : EDIarray(23, 2) = "" : EDIarray(23, 3) = "" : EDIarray(23, 4) = "Y"
        EDIarray(24, 0) = "1729" : EDIarray(24, 1) = "EDIC1705" : EDIarray(24, 2) = "" : EDIarray(24, 3) = "" : EDIarray(24, 4) = "Z"
        EDIarray(25, 0) = "1730" : EDIarray(25, 1) = "EDIC1705" : EDIarray(25, 2) = "" : EDIarray(25, 3) = "" : EDIarray(25, 4) = "A"
        EDIarray(26, 0) = "1731" : EDIarray(26, 1) = "EDIC1705" : EDIarray(26, 2) = "" : EDIarray(26, 3) = "" : EDIarray(26, 4) = "B"
        EDIarray(27, 0) = "1732" : EDIarray(27, 1) = "EDIC1705" : EDIarray(27, 2) = "" : EDIarray(27, 3) = "" : EDIarray(27, 4) = "C"
        EDIarray(28, 0) = "1733" : EDIarray(28, 1) = "EDIC1705" : EDIarray(28, 2) = "" : EDIarray(28, 3) = "" : EDIarray(28, 4) = "D"
        EDIarray(29, 0) = "1734" : EDIarray(29, 1) = "EDIC1705" : EDIarray(29, 2) = "" : EDIarray(29, 3) = "" : EDIarray(29, 4) = "E"
        EDIarray(30, 0) = "1735" : EDIarray(30, 1) = "EDIC1705" : EDIarray(30, 2) = "" : EDIarray(30, 3) = "" : EDIarray(30, 4) = "F"
        EDIarray(31, 0) = "1736" : EDIarray(31, 1) = "EDIC1705" : EDIarray(31, 2) = "" : EDIarray(31, 3) = "" : EDIarray(31, 4) = "G"
        EDIarray(32, 0) = "1737" : EDIarray(32, 1) = "EDIC1705" : EDIarray(32, 2) = "" : EDIarray(32, 3) = "" : EDIarray(32, 4) = "H"
        EDIarray(33, 0) = "1738" : EDIarray(33, 1) = "EDIC1705" : EDIarray(33, 2) = "" : EDIarray(33, 3) = "" : EDIarray(33, 4) = "I"
        EDIarray(34, 0) = "1739" : EDIarray(34, 1) = "EDIC1705" : EDIarray(34, 2) = "" : EDIarray(34, 3) = "" : EDIarray(34, 4) = "K"
        EDIarray(35, 0) = "1740" : EDIarray(35, 1) = "EDIC1705" : EDIarray(35, 2) = "" : EDIarray(35, 3) = "" : EDIarray(35, 4) = "L"
        EDIarray(36, 0) = "1741" : EDIarray(36, 1) = "EDIC1705" : EDIarray(36, 2) = "" : EDIarray(36, 3) = "" : EDIarray(36, 4) = "M"
        EDIarray(37, 0) = "1742" : EDIarray(37, 1) = "EDIC1705" : EDIarray(37, 2) = "" : EDIarray(37, 3) = "" : EDIarray(37, 4) = "N"
        EDIarray(38, 0) = "1743" : EDIarray(38, 1) = "EDIC1705" : EDIarray(38, 2) = "" : EDIarray(38, 3) = "" : EDIarray(38, 4) = "O"
        EDIarray(39, 0) = "1744" : EDIarray(39, 1) = "EDIC1705" : EDIarray(39, 2) = "" : EDIarray(39, 3) = "" : EDIarray(39, 4) = "P"
        EDIarray(40, 0) = "1745" : EDIarray(40, 1) = "EDIC1705" : EDIarray(40, 2) = "" : EDIarray(40, 3) = "" : EDIarray(40, 4) = "Q"
        EDIarray(41, 0) = "1746" : EDIarray(41, 1) = "EDIC1705" : EDIarray(41, 2) = "" : EDIarray(41, 3) = "" : EDIarray(41, 4) = "R"
        EDIarray(42, 0) = "1747" : EDIarray(42, 1) = "EDIC1705" : EDIarray(42, 2) = "" : EDIarray(42, 3) = "" : EDIarray(42, 4) = "S"
        EDIarray(43, 0) = "1748" : EDIarray(43, 1) = "EDIC1705" : EDIarray(43, 2) = "" : EDIarray(43, 3) = "" : EDIarray(43, 4) = "T"
        EDIarray(44, 0) = "1749" : EDIarray(44, 1) = "EDIC1705" : EDIarray(44, 2) = "" : EDIarray(44, 3) = "" : EDIarray(44, 4) = "U"
        EDIarray(45, 0) = "1750" : EDIarray(45, 1) = "EDIC1705" : EDIarray(45, 2) = "" : EDIarray(45, 3) = "" : EDIarray(45, 4) = "V"
        EDIarray(46, 0) = "1751" : EDIarray(46, 1) = "EDIC1705" : EDIarray(46, 2) = "" : EDIarray(46, 3) = "" : EDIarray(46, 4) = "W"
        EDIarray(47, 0) = "1752" : EDIarray(47, 1) = "EDIC1705" : EDIarray(47, 2) = "" : EDIarray(47, 3) = "" : EDIarray(47, 4) = "X"
        EDIarray(48, 0) = "1753" : EDIarray(48, 1) = "EDIC1705" : EDIarray(48, 2) = "" : EDIarray(48, 3) = "" : EDIarray(48, 4) = "Y"
        EDIarray(49, 0) = "1754" : EDIarray(49, 1) = "EDIC1705" : EDIarray(49, 2) = "" : EDIarray(49, 3) = "" : EDIarray(49, 4) = "Z"
        EDIarray(50, 0) = "1755" : EDIarray(50, 1) = "EDIC1705" : EDIarray(50, 2) = "" : EDIarray(50, 3) = "" : EDIarray(50, 4) = "A"
        EDIarray(51, 0) = "1756" : EDIarray(51, 1) = "EDIC1705" : EDIarray(51, 2) = "" : EDIarray(51, 3) = "" : EDIarray(51, 4) = "B"
        EDIarray(52, 0) = "1757" : EDIarray(52, 1) = "EDIC1705" : EDIarray(52, 2) = "" : EDIarray(52, 3) = "" : EDIarray(52, 4) = "C"
        EDIarray(53, 0) = "1758" : EDIarray(53, 1) = "EDIC1705" : EDIarray(53, 2) = "" : EDIarray(53, 3) = "" : EDIarray(53, 4) = "D"
        ' From this row, column 2 names a standard image. On these rows the standard box shows a
        ' picture instead of being cleared.
        EDIarray(54, 0) = "1759" : EDIarray(54, 1) = "EDIC1705" : EDIarray(54, 2) = "EDIS1759" : EDIarray(54, 3) = "" : EDIarray(54, 4) = "E"
        EDIarray(55, 0) = "1760" : EDIarray(55, 1) = "EDIC1705" : EDIarray(55, 2) = "EDIS1759" : EDIarray(55, 3) = "" : EDIarray(55, 4) = "F"
        EDIarray(56, 0) = "1761" : EDIarray(56, 1) = "EDIC1705" : EDIarray(56, 2) = "EDIS1759" : EDIarray(56, 3) = "" : EDIarray(56, 4) = "G"
        EDIarray(57, 0) = "1762" : EDIarray(57, 1) = "EDIC1705" : EDIarray(57, 2) = "EDIS1759" : EDIarray(57, 3) = "" : EDIarray(57, 4) = "H"
        EDIarray(58, 0) = "1763" : EDIarray(58, 1) = "EDIC1705" : EDIarray(58, 2) = "EDIS1759" : EDIarray(58, 3) = "" : EDIarray(58, 4) = "I"
        EDIarray(59, 0) = "1764" : EDIarray(59, 1) = "EDIC1705" : EDIarray(59, 2) = "EDIS1759" : EDIarray(59, 3) = "" : EDIarray(59, 4) = "K"
        EDIarray(60, 0) = "1765" : EDIarray(60, 1) = "EDIC1705" : EDIarray(60, 2) = "EDIS1759" : EDIarray(60, 3) = "" : EDIarray(60, 4) = "L"
        EDIarray(61, 0) = "1766" : EDIarray(61, 1) = "EDIC1705" : EDIarray(61, 2) = "EDIS1759" : EDIarray(61, 3) = "" : EDIarray(61, 4) = "M"
        EDIarray(62, 0) = "1767" : EDIarray(62, 1) = "EDIC1705" : EDIarray(62, 2) = "EDIS1759" : EDIarray(62, 3) = "" : EDIarray(62, 4) = "N"
        EDIarray(63, 0) = "1768" : EDIarray(63, 1) = "EDIC1705" : EDIarray(63, 2) = "EDIS1759" : EDIarray(63, 3) = "" : EDIarray(63, 4) = "O"
        EDIarray(64, 0) = "1769" : EDIarray(64, 1) = "EDIC1705" : EDIarray(64, 2) = "EDIS1759" : EDIarray(64, 3) = "" : EDIarray(64, 4) = "P"
        EDIarray(65, 0) = "1770" : EDIarray(65, 1) = "EDIC1705" : EDIarray(65, 2) = "EDIS1759" : EDIarray(65, 3) = "" : EDIarray(65, 4) = "Q"
        EDIarray(66, 0) = "1771" : EDIarray(66, 1) = "EDIC1705" : EDIarray(66, 2) = "EDIS1759" : EDIarray(66, 3) = "" : EDIarray(66, 4) = "R"
        EDIarray(67, 0) = "1772" : EDIarray(67, 1) = "EDIC1705" : EDIarray(67, 2) = "EDIS1759" : EDIarray(67, 3) = "" : EDIarray(67, 4) = "S"
        EDIarray(68, 0) = "1773" : EDIarray(68, 1) = "EDIC1705" : EDIarray(68, 2) = "EDIS1759" : EDIarray(68, 3) = "" : EDIarray(68, 4) = "T"
        EDIarray(69, 0) = "1774" : EDIarray(69, 1) = "EDIC1705" : EDIarray(69, 2) = "EDIS1759" : EDIarray(69, 3) = "" : EDIarray(69, 4) = "U"
        EDIarray(70, 0) = "1775" : EDIarray(70, 1) = "EDIC1705" : EDIarray(70, 2) = "EDIS1759" : EDIarray(70, 3) = "" : EDIarray(70, 4) = "V"
        ' In column 4 the letters run X, Y, Z and then W at row 74. The letter picture comes from
        ' column 0, so this order affects only the letters copied into the history.
        EDIarray(71, 0) = "1776" : EDIarray(71, 1) = "EDIC1705" : EDIarray(71, 2) = "EDIS1759" : EDIarray(71, 3) = "" : EDIarray(71, 4) = "X"
        EDIarray(72, 0) = "1777" : EDIarray(72, 1) = "EDIC1705" : EDIarray(72, 2) = "EDIS1759" : EDIarray(72, 3) = "" : EDIarray(72, 4) = "Y"
        EDIarray(73, 0) = "1778" : EDIarray(73, 1) = "EDIC1705" : EDIarray(73, 2) = "EDIS1759" : EDIarray(73, 3) = "" : EDIarray(73, 4) = "Z"
        EDIarray(74, 0) = "1779" : EDIarray(74, 1) = "EDIC1705" : EDIarray(74, 2) = "EDIS1759" : EDIarray(74, 3) = "" : EDIarray(74, 4) = "W"
        EDIarray(75, 0) = "1780" : EDIarray(75, 1) = "EDIC1705" : EDIarray(75, 2) = "EDIS1759" : EDIarray(75, 3) = "" : EDIarray(75, 4) = "A"
        EDIarray(76, 0) = "1781" : EDIarray(76, 1) = "EDIC1705" : EDIarray(76, 2) = "EDIS1759" : EDIarray(76, 3) = "" : EDIarray(76, 4) = "B"
        EDIarray(77, 0) = "1782" : EDIarray(77, 1) = "EDIC1705" : EDIarray(77, 2) = "EDIS1759" : EDIarray(77, 3) = "" : EDIarray(77, 4) = "C"
        EDIarray(78, 0) = "1783" : EDIarray(78, 1) = "EDIC1705" : EDIarray(78, 2) = "EDIS1759" : EDIarray(78, 3) = "" : EDIarray(78, 4) = "D"
        ' First row with a duty image, and the first change of town and standard names. The duty
        ' name changes again at row 81.
        EDIarray(79, 0) = "1784" : EDIarray(79, 1) = "EDIC1784" : EDIarray(79, 2) = "EDIS1784" : EDIarray(79, 3) = "EDID1784" : EDIarray(79, 4) = "E"
        EDIarray(80, 0) = "1785" : EDIarray(80, 1) = "EDIC1784" : EDIarray(80, 2) = "EDIS1784" : EDIarray(80, 3) = "EDID1784" : EDIarray(80, 4) = "F"
        EDIarray(81, 0) = "1786" : EDIarray(81, 1) = "EDIC1784" : EDIarray(81, 2) = "EDIS1784" : EDIarray(81, 3) = "EDID1786" : EDIarray(81, 4) = "G"
        ' Rows 81 and 82 both carry "G" in column 4, yet they show different letter pictures,
        ' EDI1786 and EDI1787, because the letter picture is named from the year.
        EDIarray(82, 0) = "1787" : EDIarray(82, 1) = "EDIC1784" : EDIarray(82, 2) = "EDIS1784" : EDIarray(82, 3) = "EDID1786" : EDIarray(82, 4) = "G"
        EDIarray(83, 0) = "1788" : EDIarray(83, 1) = "EDIC1784" : EDIarray(83, 2) = "EDIS1784" : EDIarray(83, 3) = "EDID1786" : EDIarray(83, 4) = "H"
        EDIarray(84, 0) = "1789I" : EDIarray(84, 1) = "EDIC1784" : EDIarray(84, 2) = "EDIS1784" : EDIarray(84, 3) = "EDID1786" : EDIarray(84, 4) = "I"
        EDIarray(85, 0) = "1789J" : EDIarray(85, 1) = "EDIC1784" : EDIarray(85, 2) = "EDIS1784" : EDIarray(85, 3) = "EDID1786" : EDIarray(85, 4) = "J"
        EDIarray(86, 0) = "1790" : EDIarray(86, 1) = "EDIC1784" : EDIarray(86, 2) = "EDIS1784" : EDIarray(86, 3) = "EDID1786" : EDIarray(86, 4) = "K"
        EDIarray(87, 0) = "1791" : EDIarray(87, 1) = "EDIC1784" : EDIarray(87, 2) = "EDIS1784" : EDIarray(87, 3) = "EDID1786" : EDIarray(87, 4) = "L"
        EDIarray(88, 0) = "1792" : EDIarray(88, 1) = "EDIC1784" : EDIarray(88, 2) = "EDIS1784" : EDIarray(88, 3) = "EDID1786" : EDIarray(88, 4) = "M"
        EDIarray(89, 0) = "1793" : EDIarray(89, 1) = "EDIC1784" : EDIarray(89, 2) = "EDIS1784" : EDIarray(89, 3) = "EDID1786" : EDIarray(89, 4) = "N"
        EDIarray(90, 0) = "1794" : EDIarray(90, 1) = "EDIC1784" : EDIarray(90, 2) = "EDIS1784" : EDIarray(90, 3) = "EDID1786" : EDIarray(90, 4) = "O"
        EDIarray(91, 0) = "1795" : EDIarray(91, 1) = "EDIC1784" : EDIarray(91, 2) = "EDIS1784" : EDIarray(91, 3) = "EDID1786" : EDIarray(91, 4) = "P"
        EDIarray(92, 0) = "1796" : EDIarray(92, 1) = "EDIC1784" : EDIarray(92, 2) = "EDIS1784" : EDIarray(92, 3) = "EDID1786" : EDIarray(92, 4) = "Q"
        EDIarray(93, 0) = "1797" : EDIarray(93, 1) = "EDIC1784" : EDIarray(93, 2) = "EDIS1784" : EDIarray(93, 3) = "EDID1786" : EDIarray(93, 4) = "R"
        EDIarray(94, 0) = "1798" : EDIarray(94, 1) = "EDIC1784" : EDIarray(94, 2) = "EDIS1784" : EDIarray(94, 3) = "EDID1786" : EDIarray(94, 4) = "S"
        EDIarray(95, 0) = "1799" : EDIarray(95, 1) = "EDIC1784" : EDIarray(95, 2) = "EDIS1784" : EDIarray(95, 3) = "EDID1786" : EDIarray(95, 4) = "T"
        EDIarray(96, 0) = "1800" : EDIarray(96, 1) = "EDIC1784" : EDIarray(96, 2) = "EDIS1784" : EDIarray(96, 3) = "EDID1786" : EDIarray(96, 4) = "U"
        EDIarray(97, 0) = "1801" : EDIarray(97, 1) = "EDIC1784" : EDIarray(97, 2) = "EDIS1784" : EDIarray(97, 3) = "EDID1786" : EDIarray(97, 4) = "V"
        EDIarray(98, 0) = "1802" : EDIarray(98, 1) = "EDIC1784" : EDIarray(98, 2) = "EDIS1784" : EDIarray(98, 3) = "EDID1786" : EDIarray(98, 4) = "W"
        EDIarray(99, 0) = "1803" : EDIarray(99, 1) = "EDIC1784" : EDIarray(99, 2) = "EDIS1784" : EDIarray(99, 3) = "EDID1786" : EDIarray(99, 4) = "X"
        EDIarray(100, 0) = "1804" : EDIarray(100, 1) = "EDIC1784" : EDIarray(100, 2) = "EDIS1784" : EDIarray(100, 3) = "EDID1786" : EDIarray(100, 4) = "Y"
        EDIarray(101, 0) = "1805" : EDIarray(101, 1) = "EDIC1784" : EDIarray(101, 2) = "EDIS1784" : EDIarray(101, 3) = "EDID1786" : EDIarray(101, 4) = "Z"
        EDIarray(102, 0) = "1806" : EDIarray(102, 1) = "EDIC1784" : EDIarray(102, 2) = "EDIS1784" : EDIarray(102, 3) = "EDID1786" : EDIarray(102, 4) = "A"
        EDIarray(103, 0) = "1807" : EDIarray(103, 1) = "EDIC1784" : EDIarray(103, 2) = "EDIS1784" : EDIarray(103, 3) = "EDID1786" : EDIarray(103, 4) = "B"
        EDIarray(104, 0) = "1808" : EDIarray(104, 1) = "EDIC1784" : EDIarray(104, 2) = "EDIS1784" : EDIarray(104, 3) = "EDID1786" : EDIarray(104, 4) = "C"
        EDIarray(105, 0) = "1809" : EDIarray(105, 1) = "EDIC1784" : EDIarray(105, 2) = "EDIS1784" : EDIarray(105, 3) = "EDID1786" : EDIarray(105, 4) = "D"
        EDIarray(106, 0) = "1810" : EDIarray(106, 1) = "EDIC1784" : EDIarray(106, 2) = "EDIS1784" : EDIarray(106, 3) = "EDID1786" : EDIarray(106, 4) = "E"
        EDIarray(107, 0) = "1811" : EDIarray(107, 1) = "EDIC1784" : EDIarray(107, 2) = "EDIS1784" : EDIarray(107, 3) = "EDID1786" : EDIarray(107, 4) = "F"
        EDIarray(108, 0) = "1812" : EDIarray(108, 1) = "EDIC1784" : EDIarray(108, 2) = "EDIS1784" : EDIarray(108, 3) = "EDID1786" : EDIarray(108, 4) = "G"
        EDIarray(109, 0) = "1813" : EDIarray(109, 1) = "EDIC1784" : EDIarray(109, 2) = "EDIS1784" : EDIarray(109, 3) = "EDID1786" : EDIarray(109, 4) = "H"
        EDIarray(110, 0) = "1814" : EDIarray(110, 1) = "EDIC1784" : EDIarray(110, 2) = "EDIS1784" : EDIarray(110, 3) = "EDID1786" : EDIarray(110, 4) = "I"
        EDIarray(111, 0) = "1815" : EDIarray(111, 1) = "EDIC1784" : EDIarray(111, 2) = "EDIS1784" : EDIarray(111, 3) = "EDID1786" : EDIarray(111, 4) = "J"
        EDIarray(112, 0) = "1816" : EDIarray(112, 1) = "EDIC1784" : EDIarray(112, 2) = "EDIS1784" : EDIarray(112, 3) = "EDID1786" : EDIarray(112, 4) = "K"
        EDIarray(113, 0) = "1817" : EDIarray(113, 1) = "EDIC1784" : EDIarray(113, 2) = "EDIS1784" : EDIarray(113, 3) = "EDID1786" : EDIarray(113, 4) = "L"
        EDIarray(114, 0) = "1818" : EDIarray(114, 1) = "EDIC1784" : EDIarray(114, 2) = "EDIS1784" : EDIarray(114, 3) = "EDID1786" : EDIarray(114, 4) = "M"
        EDIarray(115, 0) = "1819" : EDIarray(115, 1) = "EDIC1784" : EDIarray(115, 2) = "EDIS1784" : EDIarray(115, 3) = "EDID1786" : EDIarray(115, 4) = "N"
        ' Town and standard switch to the 1820 names here and stay until row 270. The duty name
        ' stays EDID1786 until row 136.
        EDIarray(116, 0) = "1820" : EDIarray(116, 1) = "EDIC1820" : EDIarray(116, 2) = "EDIS1820" : EDIarray(116, 3) = "EDID1786" : EDIarray(116, 4) = "O"
        EDIarray(117, 0) = "1821" : EDIarray(117, 1) = "EDIC1820" : EDIarray(117, 2) = "EDIS1820" : EDIarray(117, 3) = "EDID1786" : EDIarray(117, 4) = "P"
        EDIarray(118, 0) = "1822" : EDIarray(118, 1) = "EDIC1820" : EDIarray(118, 2) = "EDIS1820" : EDIarray(118, 3) = "EDID1786" : EDIarray(118, 4) = "Q"
        EDIarray(119, 0) = "1823" : EDIarray(119, 1) = "EDIC1820" : EDIarray(119, 2) = "EDIS1820" : EDIarray(119, 3) = "EDID1786" : EDIarray(119, 4) = "R"
        EDIarray(120, 0) = "1824" : EDIarray(120, 1) = "EDIC1820" : EDIarray(120, 2) = "EDIS1820" : EDIarray(120, 3) = "EDID1786" : EDIarray(120, 4) = "S"
        EDIarray(121, 0) = "1825" : EDIarray(121, 1) = "EDIC1820" : EDIarray(121, 2) = "EDIS1820" : EDIarray(121, 3) = "EDID1786" : EDIarray(121, 4) = "T"
        EDIarray(122, 0) = "1826" : EDIarray(122, 1) = "EDIC1820" : EDIarray(122, 2) = "EDIS1820" : EDIarray(122, 3) = "EDID1786" : EDIarray(122, 4) = "U"
        EDIarray(123, 0) = "1827" : EDIarray(123, 1) = "EDIC1820" : EDIarray(123, 2) = "EDIS1820" : EDIarray(123, 3) = "EDID1786" : EDIarray(123, 4) = "V"
        EDIarray(124, 0) = "1828" : EDIarray(124, 1) = "EDIC1820" : EDIarray(124, 2) = "EDIS1820" : EDIarray(124, 3) = "EDID1786" : EDIarray(124, 4) = "W"
        EDIarray(125, 0) = "1829" : EDIarray(125, 1) = "EDIC1820" : EDIarray(125, 2) = "EDIS1820" : EDIarray(125, 3) = "EDID1786" : EDIarray(125, 4) = "X"
        EDIarray(126, 0) = "1830" : EDIarray(126, 1) = "EDIC1820" : EDIarray(126, 2) = "EDIS1820" : EDIarray(126, 3) = "EDID1786" : EDIarray(126, 4) = "Y"
        EDIarray(127, 0) = "1831" : EDIarray(127, 1) = "EDIC1820" : EDIarray(127, 2) = "EDIS1820" : EDIarray(127, 3) = "EDID1786" : EDIarray(127, 4) = "Z"
        EDIarray(128, 0) = "1832" : EDIarray(128, 1) = "EDIC1820" : EDIarray(128, 2) = "EDIS1820" : EDIarray(128, 3) = "EDID1786" : EDIarray(128, 4) = "A"
        EDIarray(129, 0) = "1833" : EDIarray(129, 1) = "EDIC1820" : EDIarray(129, 2) = "EDIS1820" : EDIarray(129, 3) = "EDID1786" : EDIarray(129, 4) = "B"
        EDIarray(130, 0) = "1834" : EDIarray(130, 1) = "EDIC1820" : EDIarray(130, 2) = "EDIS1820" : EDIarray(130, 3) = "EDID1786" : EDIarray(130, 4) = "C"
        EDIarray(131, 0) = "1835" : EDIarray(131, 1) = "EDIC1820" : EDIarray(131, 2) = "EDIS1820" : EDIarray(131, 3) = "EDID1786" : EDIarray(131, 4) = "D"
        EDIarray(132, 0) = "1836" : EDIarray(132, 1) = "EDIC1820" : EDIarray(132, 2) = "EDIS1820" : EDIarray(132, 3) = "EDID1786" : EDIarray(132, 4) = "E"
        EDIarray(133, 0) = "1837" : EDIarray(133, 1) = "EDIC1820" : EDIarray(133, 2) = "EDIS1820" : EDIarray(133, 3) = "EDID1786" : EDIarray(133, 4) = "F"
        EDIarray(134, 0) = "1838" : EDIarray(134, 1) = "EDIC1820" : EDIarray(134, 2) = "EDIS1820" : EDIarray(134, 3) = "EDID1786" : EDIarray(134, 4) = "G"
        EDIarray(135, 0) = "1839" : EDIarray(135, 1) = "EDIC1820" : EDIarray(135, 2) = "EDIS1820" : EDIarray(135, 3) = "EDID1786" : EDIarray(135, 4) = "H"
        EDIarray(136, 0) = "1840" : EDIarray(136, 1) = "EDIC1820" : EDIarray(136, 2) = "EDIS1820" : EDIarray(136, 3) = "EDID1786" : EDIarray(136, 4) = "I"
        ' The duty image name changes to EDID1841 here and stays until row 186.
        EDIarray(137, 0) = "1841" : EDIarray(137, 1) = "EDIC1820" : EDIarray(137, 2) = "EDIS1820" : EDIarray(137, 3) = "EDID1841" : EDIarray(137, 4) = "K"
        EDIarray(138, 0) = "1842" : EDIarray(138, 1) = "EDIC1820" : EDIarray(138, 2) = "EDIS1820" : EDIarray(138, 3) = "EDID1841" : EDIarray(138, 4) = "L"
        EDIarray(139, 0) = "1843" : EDIarray(139, 1) = "EDIC1820" : EDIarray(139, 2) = "EDIS1820" : EDIarray(139, 3) = "EDID1841" : EDIarray(139, 4) = "M"
        EDIarray(140, 0) = "1844" : EDIarray(140, 1) = "EDIC1820" : EDIarray(140, 2) = "EDIS1820" : EDIarray(140, 3) = "EDID1841" : EDIarray(140, 4) = "N"
        EDIarray(141, 0) = "1845" : EDIarray(141, 1) = "EDIC1820" : EDIarray(141, 2) = "EDIS1820" : EDIarray(141, 3) = "EDID1841" : EDIarray(141, 4) = "O"
        EDIarray(142, 0) = "1846" : EDIarray(142, 1) = "EDIC1820" : EDIarray(142, 2) = "EDIS1820" : EDIarray(142, 3) = "EDID1841" : EDIarray(142, 4) = "P"
        EDIarray(143, 0) = "1847" : EDIarray(143, 1) = "EDIC1820" : EDIarray(143, 2) = "EDIS1820" : EDIarray(143, 3) = "EDID1841" : EDIarray(143, 4) = "Q"
        EDIarray(144, 0) = "1848" : EDIarray(144, 1) = "EDIC1820" : EDIarray(144, 2) = "EDIS1820" : EDIarray(144, 3) = "EDID1841" : EDIarray(144, 4) = "R"
        EDIarray(145, 0) = "1849" : EDIarray(145, 1) = "EDIC1820" : EDIarray(145, 2) = "EDIS1820" : EDIarray(145, 3) = "EDID1841" : EDIarray(145, 4) = "S"
        EDIarray(146, 0) = "1850" : EDIarray(146, 1) = "EDIC1820" : EDIarray(146, 2) = "EDIS1820" : EDIarray(146, 3) = "EDID1841" : EDIarray(146, 4) = "T"
        EDIarray(147, 0) = "1851" : EDIarray(147, 1) = "EDIC1820" : EDIarray(147, 2) = "EDIS1820" : EDIarray(147, 3) = "EDID1841" : EDIarray(147, 4) = "U"
        EDIarray(148, 0) = "1852" : EDIarray(148, 1) = "EDIC1820" : EDIarray(148, 2) = "EDIS1820" : EDIarray(148, 3) = "EDID1841" : EDIarray(148, 4) = "V"
        EDIarray(149, 0) = "1853" : EDIarray(149, 1) = "EDIC1820" : EDIarray(149, 2) = "EDIS1820" : EDIarray(149, 3) = "EDID1841" : EDIarray(149, 4) = "W"
        EDIarray(150, 0) = "1854" : EDIarray(150, 1) = "EDIC1820" : EDIarray(150, 2) = "EDIS1820" : EDIarray(150, 3) = "EDID1841" : EDIarray(150, 4) = "X"
        EDIarray(151, 0) = "1855" : EDIarray(151, 1) = "EDIC1820" : EDIarray(151, 2) = "EDIS1820" : EDIarray(151, 3) = "EDID1841" : EDIarray(151, 4) = "Y"
        EDIarray(152, 0) = "1856" : EDIarray(152, 1) = "EDIC1820" : EDIarray(152, 2) = "EDIS1820" : EDIarray(152, 3) = "EDID1841" : EDIarray(152, 4) = "Z"
        EDIarray(153, 0) = "1857" : EDIarray(153, 1) = "EDIC1820" : EDIarray(153, 2) = "EDIS1820" : EDIarray(153, 3) = "EDID1841" : EDIarray(153, 4) = "A"
        EDIarray(154, 0) = "1858" : EDIarray(154, 1) = "EDIC1820" : EDIarray(154, 2) = "EDIS1820" : EDIarray(154, 3) = "EDID1841" : EDIarray(154, 4) = "B"
        EDIarray(155, 0) = "1859" : EDIarray(155, 1) = "EDIC1820" : EDIarray(155, 2) = "EDIS1820" : EDIarray(155, 3) = "EDID1841" : EDIarray(155, 4) = "C"
        EDIarray(156, 0) = "1860" : EDIarray(156, 1) = "EDIC1820" : EDIarray(156, 2) = "EDIS1820" : EDIarray(156, 3) = "EDID1841" : EDIarray(156, 4) = "D"
        EDIarray(157, 0) = "1861" : EDIarray(157, 1) = "EDIC1820" : EDIarray(157, 2) = "EDIS1820" : EDIarray(157, 3) = "EDID1841" : EDIarray(157, 4) = "E"
        EDIarray(158, 0) = "1862" : EDIarray(158, 1) = "EDIC1820" : EDIarray(158, 2) = "EDIS1820" : EDIarray(158, 3) = "EDID1841" : EDIarray(158, 4) = "F"
        EDIarray(159, 0) = "1863" : EDIarray(159, 1) = "EDIC1820" : EDIarray(159, 2) = "EDIS1820" : EDIarray(159, 3) = "EDID1841" : EDIarray(159, 4) = "G"
        EDIarray(160, 0) = "1864" : EDIarray(160, 1) = "EDIC1820" : EDIarray(160, 2) = "EDIS1820" : EDIarray(160, 3) = "EDID1841" : EDIarray(160, 4) = "H"
        EDIarray(161, 0) = "1865" : EDIarray(161, 1) = "EDIC1820" : EDIarray(161, 2) = "EDIS1820" : EDIarray(161, 3) = "EDID1841" : EDIarray(161, 4) = "I"
        EDIarray(162, 0) = "1866" : EDIarray(162, 1) = "EDIC1820" : EDIarray(162, 2) = "EDIS1820" : EDIarray(162, 3) = "EDID1841" : EDIarray(162, 4) = "K"
        EDIarray(163, 0) = "1867" : EDIarray(163, 1) = "EDIC1820" : EDIarray(163, 2) = "EDIS1820" : EDIarray(163, 3) = "EDID1841" : EDIarray(163, 4) = "L"
        EDIarray(164, 0) = "1868" : EDIarray(164, 1) = "EDIC1820" : EDIarray(164, 2) = "EDIS1820" : EDIarray(164, 3) = "EDID1841" : EDIarray(164, 4) = "M"
        EDIarray(165, 0) = "1869" : EDIarray(165, 1) = "EDIC1820" : EDIarray(165, 2) = "EDIS1820" : EDIarray(165, 3) = "EDID1841" : EDIarray(165, 4) = "N"
        EDIarray(166, 0) = "1870" : EDIarray(166, 1) = "EDIC1820" : EDIarray(166, 2) = "EDIS1820" : EDIarray(166, 3) = "EDID1841" : EDIarray(166, 4) = "O"
        EDIarray(167, 0) = "1871" : EDIarray(167, 1) = "EDIC1820" : EDIarray(167, 2) = "EDIS1820" : EDIarray(167, 3) = "EDID1841" : EDIarray(167, 4) = "P"
        EDIarray(168, 0) = "1872" : EDIarray(168, 1) = "EDIC1820" : EDIarray(168, 2) = "EDIS1820" : EDIarray(168, 3) = "EDID1841" : EDIarray(168, 4) = "Q"
        EDIarray(169, 0) = "1873" : EDIarray(169, 1) = "EDIC1820" : EDIarray(169, 2) = "EDIS1820" : EDIarray(169, 3) = "EDID1841" : EDIarray(169, 4) = "R"
        EDIarray(170, 0) = "1874" : EDIarray(170, 1) = "EDIC1820" : EDIarray(170, 2) = "EDIS1820" : EDIarray(170, 3) = "EDID1841" : EDIarray(170, 4) = "S"
        EDIarray(171, 0) = "1875" : EDIarray(171, 1) = "EDIC1820" : EDIarray(171, 2) = "EDIS1820" : EDIarray(171, 3) = "EDID1841" : EDIarray(171, 4) = "T"
        EDIarray(172, 0) = "1876" : EDIarray(172, 1) = "EDIC1820" : EDIarray(172, 2) = "EDIS1820" : EDIarray(172, 3) = "EDID1841" : EDIarray(172, 4) = "U"
        EDIarray(173, 0) = "1877" : EDIarray(173, 1) = "EDIC1820" : EDIarray(173, 2) = "EDIS1820" : EDIarray(173, 3) = "EDID1841" : EDIarray(173, 4) = "V"
        EDIarray(174, 0) = "1878" : EDIarray(174, 1) = "EDIC1820" : EDIarray(174, 2) = "EDIS1820" : EDIarray(174, 3) = "EDID1841" : EDIarray(174, 4) = "W"
        EDIarray(175, 0) = "1879" : EDIarray(175, 1) = "EDIC1820" : EDIarray(175, 2) = "EDIS1820" : EDIarray(175, 3) = "EDID1841" : EDIarray(175, 4) = "X"
        EDIarray(176, 0) = "1880" : EDIarray(176, 1) = "EDIC1820" : EDIarray(176, 2) = "EDIS1820" : EDIarray(176, 3) = "EDID1841" : EDIarray(176, 4) = "Y"
        EDIarray(177, 0) = "1881" : EDIarray(177, 1) = "EDIC1820" : EDIarray(177, 2) = "EDIS1820" : EDIarray(177, 3) = "EDID1841" : EDIarray(177, 4) = "Z"
        EDIarray(178, 0) = "1882" : EDIarray(178, 1) = "EDIC1820" : EDIarray(178, 2) = "EDIS1820" : EDIarray(178, 3) = "EDID1841" : EDIarray(178, 4) = "A"
        EDIarray(179, 0) = "1883" : EDIarray(179, 1) = "EDIC1820" : EDIarray(179, 2) = "EDIS1820" : EDIarray(179, 3) = "EDID1841" : EDIarray(179, 4) = "B"
        EDIarray(180, 0) = "1884" : EDIarray(180, 1) = "EDIC1820" : EDIarray(180, 2) = "EDIS1820" : EDIarray(180, 3) = "EDID1841" : EDIarray(180, 4) = "C"
        EDIarray(181, 0) = "1885" : EDIarray(181, 1) = "EDIC1820" : EDIarray(181, 2) = "EDIS1820" : EDIarray(181, 3) = "EDID1841" : EDIarray(181, 4) = "D"
        EDIarray(182, 0) = "1886" : EDIarray(182, 1) = "EDIC1820" : EDIarray(182, 2) = "EDIS1820" : EDIarray(182, 3) = "EDID1841" : EDIarray(182, 4) = "E"
        EDIarray(183, 0) = "1887" : EDIarray(183, 1) = "EDIC1820" : EDIarray(183, 2) = "EDIS1820" : EDIarray(183, 3) = "EDID1841" : EDIarray(183, 4) = "F"
        EDIarray(184, 0) = "1888" : EDIarray(184, 1) = "EDIC1820" : EDIarray(184, 2) = "EDIS1820" : EDIarray(184, 3) = "EDID1841" : EDIarray(184, 4) = "G"
        EDIarray(185, 0) = "1889" : EDIarray(185, 1) = "EDIC1820" : EDIarray(185, 2) = "EDIS1820" : EDIarray(185, 3) = "EDID1841" : EDIarray(185, 4) = "H"
        EDIarray(186, 0) = "1890" : EDIarray(186, 1) = "EDIC1820" : EDIarray(186, 2) = "EDIS1820" : EDIarray(186, 3) = "EDID1841" : EDIarray(186, 4) = "I"
        ' From this row on, column 3 is empty again, so these rows leave the duty box cleared when
        ' no file loads for the resulting path.
        EDIarray(187, 0) = "1891" : EDIarray(187, 1) = "EDIC1820" : EDIarray(187, 2) = "EDIS1820" : EDIarray(187, 3) = "" : EDIarray(187, 4) = "K"
        EDIarray(188, 0) = "1892" : EDIarray(188, 1) = "EDIC1820" : EDIarray(188, 2) = "EDIS1820" : EDIarray(188, 3) = "" : EDIarray(188, 4) = "L"
        EDIarray(189, 0) = "1893" : EDIarray(189, 1) = "EDIC1820" : EDIarray(189, 2) = "EDIS1820" : EDIarray(189, 3) = "" : EDIarray(189, 4) = "M"
        EDIarray(190, 0) = "1894" : EDIarray(190, 1) = "EDIC1820" : EDIarray(190, 2) = "EDIS1820" : EDIarray(190, 3) = "" : EDIarray(190, 4) = "N"
        EDIarray(191, 0) = "1895" : EDIarray(191, 1) = "EDIC1820" : EDIarray(191, 2) = "EDIS1820" : EDIarray(191, 3) = "" : EDIarray(191, 4) = "O"
        EDIarray(192, 0) = "1896" : EDIarray(192, 1) = "EDIC1820" : EDIarray(192, 2) = "EDIS1820" : EDIarray(192, 3) = "" : EDIarray(192, 4) = "P"
        EDIarray(193, 0) = "1897" : EDIarray(193, 1) = "EDIC1820" : EDIarray(193, 2) = "EDIS1820" : EDIarray(193, 3) = "" : EDIarray(193, 4) = "Q"
        EDIarray(194, 0) = "1898" : EDIarray(194, 1) = "EDIC1820" : EDIarray(194, 2) = "EDIS1820" : EDIarray(194, 3) = "" : EDIarray(194, 4) = "R"
        EDIarray(195, 0) = "1899" : EDIarray(195, 1) = "EDIC1820" : EDIarray(195, 2) = "EDIS1820" : EDIarray(195, 3) = "" : EDIarray(195, 4) = "S"
        EDIarray(196, 0) = "1900" : EDIarray(196, 1) = "EDIC1820" : EDIarray(196, 2) = "EDIS1820" : EDIarray(196, 3) = "" : EDIarray(196, 4) = "T"
        EDIarray(197, 0) = "1901" : EDIarray(197, 1) = "EDIC1820" : EDIarray(197, 2) = "EDIS1820" : EDIarray(197, 3) = "" : EDIarray(197, 4) = "U"
        EDIarray(198, 0) = "1902" : EDIarray(198, 1) = "EDIC1820" : EDIarray(198, 2) = "EDIS1820" : EDIarray(198, 3) = "" : EDIarray(198, 4) = "W"
        EDIarray(199, 0) = "1903" : EDIarray(199, 1) = "EDIC1820" : EDIarray(199, 2) = "EDIS1820" : EDIarray(199, 3) = "" : EDIarray(199, 4) = "X"
        EDIarray(200, 0) = "1904" : EDIarray(200, 1) = "EDIC1820" : EDIarray(200, 2) = "EDIS1820" : EDIarray(200, 3) = "" : EDIarray(200, 4) = "Y"
        EDIarray(201, 0) = "1905" : EDIarray(201, 1) = "EDIC1820" : EDIarray(201, 2) = "EDIS1820" : EDIarray(201, 3) = "" : EDIarray(201, 4) = "Z"
        EDIarray(202, 0) = "1906" : EDIarray(202, 1) = "EDIC1820" : EDIarray(202, 2) = "EDIS1820" : EDIarray(202, 3) = "" : EDIarray(202, 4) = "A"
        EDIarray(203, 0) = "1907" : EDIarray(203, 1) = "EDIC1820" : EDIarray(203, 2) = "EDIS1820" : EDIarray(203, 3) = "" : EDIarray(203, 4) = "B"
        EDIarray(204, 0) = "1908" : EDIarray(204, 1) = "EDIC1820" : EDIarray(204, 2) = "EDIS1820" : EDIarray(204, 3) = "" : EDIarray(204, 4) = "C"
        EDIarray(205, 0) = "1909" : EDIarray(205, 1) = "EDIC1820" : EDIarray(205, 2) = "EDIS1820" : EDIarray(205, 3) = "" : EDIarray(205, 4) = "D"
        EDIarray(206, 0) = "1910" : EDIarray(206, 1) = "EDIC1820" : EDIarray(206, 2) = "EDIS1820" : EDIarray(206, 3) = "" : EDIarray(206, 4) = "E"
        EDIarray(207, 0) = "1911" : EDIarray(207, 1) = "EDIC1820" : EDIarray(207, 2) = "EDIS1820" : EDIarray(207, 3) = "" : EDIarray(207, 4) = "F"
        EDIarray(208, 0) = "1912" : EDIarray(208, 1) = "EDIC1820" : EDIarray(208, 2) = "EDIS1820" : EDIarray(208, 3) = "" : EDIarray(208, 4) = "G"
        EDIarray(209, 0) = "1913" : EDIarray(209, 1) = "EDIC1820" : EDIarray(209, 2) = "EDIS1820" : EDIarray(209, 3) = "" : EDIarray(209, 4) = "H"
        EDIarray(210, 0) = "1914" : EDIarray(210, 1) = "EDIC1820" : EDIarray(210, 2) = "EDIS1820" : EDIarray(210, 3) = "" : EDIarray(210, 4) = "I"
        EDIarray(211, 0) = "1915" : EDIarray(211, 1) = "EDIC1820" : EDIarray(211, 2) = "EDIS1820" : EDIarray(211, 3) = "" : EDIarray(211, 4) = "K"
        EDIarray(212, 0) = "1916" : EDIarray(212, 1) = "EDIC1820" : EDIarray(212, 2) = "EDIS1820" : EDIarray(212, 3) = "" : EDIarray(212, 4) = "L"
        EDIarray(213, 0) = "1917" : EDIarray(213, 1) = "EDIC1820" : EDIarray(213, 2) = "EDIS1820" : EDIarray(213, 3) = "" : EDIarray(213, 4) = "M"
        EDIarray(214, 0) = "1918" : EDIarray(214, 1) = "EDIC1820" : EDIarray(214, 2) = "EDIS1820" : EDIarray(214, 3) = "" : EDIarray(214, 4) = "N"
        EDIarray(215, 0) = "1919" : EDIarray(215, 1) = "EDIC1820" : EDIarray(215, 2) = "EDIS1820" : EDIarray(215, 3) = "" : EDIarray(215, 4) = "O"
        EDIarray(216, 0) = "1920" : EDIarray(216, 1) = "EDIC1820" : EDIarray(216, 2) = "EDIS1820" : EDIarray(216, 3) = "" : EDIarray(216, 4) = "P"
        EDIarray(217, 0) = "1921" : EDIarray(217, 1) = "EDIC1820" : EDIarray(217, 2) = "EDIS1820" : EDIarray(217, 3) = "" : EDIarray(217, 4) = "Q"
        EDIarray(218, 0) = "1922" : EDIarray(218, 1) = "EDIC1820" : EDIarray(218, 2) = "EDIS1820" : EDIarray(218, 3) = "" : EDIarray(218, 4) = "R"
        EDIarray(219, 0) = "1923" : EDIarray(219, 1) = "EDIC1820" : EDIarray(219, 2) = "EDIS1820" : EDIarray(219, 3) = "" : EDIarray(219, 4) = "S"
        EDIarray(220, 0) = "1924" : EDIarray(220, 1) = "EDIC1820" : EDIarray(220, 2) = "EDIS1820" : EDIarray(220, 3) = "" : EDIarray(220, 4) = "T"
        EDIarray(221, 0) = "1925" : EDIarray(221, 1) = "EDIC1820" : EDIarray(221, 2) = "EDIS1820" : EDIarray(221, 3) = "" : EDIarray(221, 4) = "U"
        EDIarray(222, 0) = "1926" : EDIarray(222, 1) = "EDIC1820" : EDIarray(222, 2) = "EDIS1820" : EDIarray(222, 3) = "" : EDIarray(222, 4) = "V"
        EDIarray(223, 0) = "1927" : EDIarray(223, 1) = "EDIC1820" : EDIarray(223, 2) = "EDIS1820" : EDIarray(223, 3) = "" : EDIarray(223, 4) = "W"
        EDIarray(224, 0) = "1928" : EDIarray(224, 1) = "EDIC1820" : EDIarray(224, 2) = "EDIS1820" : EDIarray(224, 3) = "" : EDIarray(224, 4) = "X"
        EDIarray(225, 0) = "1929" : EDIarray(225, 1) = "EDIC1820" : EDIarray(225, 2) = "EDIS1820" : EDIarray(225, 3) = "" : EDIarray(225, 4) = "Y"
        EDIarray(226, 0) = "1930" : EDIarray(226, 1) = "EDIC1820" : EDIarray(226, 2) = "EDIS1820" : EDIarray(226, 3) = "" : EDIarray(226, 4) = "Z"
        EDIarray(227, 0) = "1931" : EDIarray(227, 1) = "EDIC1820" : EDIarray(227, 2) = "EDIS1820" : EDIarray(227, 3) = "" : EDIarray(227, 4) = "A"
        EDIarray(228, 0) = "1932" : EDIarray(228, 1) = "EDIC1820" : EDIarray(228, 2) = "EDIS1820" : EDIarray(228, 3) = "" : EDIarray(228, 4) = "B"
        EDIarray(229, 0) = "1933" : EDIarray(229, 1) = "EDIC1820" : EDIarray(229, 2) = "EDIS1820" : EDIarray(229, 3) = "" : EDIarray(229, 4) = "C"
        EDIarray(230, 0) = "1934" : EDIarray(230, 1) = "EDIC1820" : EDIarray(230, 2) = "EDIS1820" : EDIarray(230, 3) = "" : EDIarray(230, 4) = "D"
        EDIarray(231, 0) = "1935" : EDIarray(231, 1) = "EDIC1820" : EDIarray(231, 2) = "EDIS1820" : EDIarray(231, 3) = "" : EDIarray(231, 4) = "E"
        EDIarray(232, 0) = "1936" : EDIarray(232, 1) = "EDIC1820" : EDIarray(232, 2) = "EDIS1820" : EDIarray(232, 3) = "" : EDIarray(232, 4) = "F"
        EDIarray(233, 0) = "1937" : EDIarray(233, 1) = "EDIC1820" : EDIarray(233, 2) = "EDIS1820" : EDIarray(233, 3) = "" : EDIarray(233, 4) = "G"
        EDIarray(234, 0) = "1938" : EDIarray(234, 1) = "EDIC1820" : EDIarray(234, 2) = "EDIS1820" : EDIarray(234, 3) = "" : EDIarray(234, 4) = "H"
        EDIarray(235, 0) = "1939" : EDIarray(235, 1) = "EDIC1820" : EDIarray(235, 2) = "EDIS1820" : EDIarray(235, 3) = "" : EDIarray(235, 4) = "I"
        EDIarray(236, 0) = "1940" : EDIarray(236, 1) = "EDIC1820" : EDIarray(236, 2) = "EDIS1820" : EDIarray(236, 3) = "" : EDIarray(236, 4) = "K"
        EDIarray(237, 0) = "1941" : EDIarray(237, 1) = "EDIC1820" : EDIarray(237, 2) = "EDIS1820" : EDIarray(237, 3) = "" : EDIarray(237, 4) = "L"
        EDIarray(238, 0) = "1942" : EDIarray(238, 1) = "EDIC1820" : EDIarray(238, 2) = "EDIS1820" : EDIarray(238, 3) = "" : EDIarray(238, 4) = "M"
        EDIarray(239, 0) = "1943" : EDIarray(239, 1) = "EDIC1820" : EDIarray(239, 2) = "EDIS1820" : EDIarray(239, 3) = "" : EDIarray(239, 4) = "N"
        EDIarray(240, 0) = "1944" : EDIarray(240, 1) = "EDIC1820" : EDIarray(240, 2) = "EDIS1820" : EDIarray(240, 3) = "" : EDIarray(240, 4) = "O"
        EDIarray(241, 0) = "1945" : EDIarray(241, 1) = "EDIC1820" : EDIarray(241, 2) = "EDIS1820" : EDIarray(241, 3) = "" : EDIarray(241, 4) = "P"
        EDIarray(242, 0) = "1946" : EDIarray(242, 1) = "EDIC1820" : EDIarray(242, 2) = "EDIS1820" : EDIarray(242, 3) = "" : EDIarray(242, 4) = "Q"
        EDIarray(243, 0) = "1947" : EDIarray(243, 1) = "EDIC1820" : EDIarray(243, 2) = "EDIS1820" : EDIarray(243, 3) = "" : EDIarray(243, 4) = "R"
        EDIarray(244, 0) = "1948" : EDIarray(244, 1) = "EDIC1820" : EDIarray(244, 2) = "EDIS1820" : EDIarray(244, 3) = "" : EDIarray(244, 4) = "S"
        EDIarray(245, 0) = "1949" : EDIarray(245, 1) = "EDIC1820" : EDIarray(245, 2) = "EDIS1820" : EDIarray(245, 3) = "" : EDIarray(245, 4) = "T"
        EDIarray(246, 0) = "1950" : EDIarray(246, 1) = "EDIC1820" : EDIarray(246, 2) = "EDIS1820" : EDIarray(246, 3) = "" : EDIarray(246, 4) = "U"
        EDIarray(247, 0) = "1951" : EDIarray(247, 1) = "EDIC1820" : EDIarray(247, 2) = "EDIS1820" : EDIarray(247, 3) = "" : EDIarray(247, 4) = "V"
        EDIarray(248, 0) = "1952" : EDIarray(248, 1) = "EDIC1820" : EDIarray(248, 2) = "EDIS1820" : EDIarray(248, 3) = "" : EDIarray(248, 4) = "W"
        EDIarray(249, 0) = "1953" : EDIarray(249, 1) = "EDIC1820" : EDIarray(249, 2) = "EDIS1820" : EDIarray(249, 3) = "" : EDIarray(249, 4) = "X"
        EDIarray(250, 0) = "1954" : EDIarray(250, 1) = "EDIC1820" : EDIarray(250, 2) = "EDIS1820" : EDIarray(250, 3) = "" : EDIarray(250, 4) = "Y"
        EDIarray(251, 0) = "1955" : EDIarray(251, 1) = "EDIC1820" : EDIarray(251, 2) = "EDIS1820" : EDIarray(251, 3) = "" : EDIarray(251, 4) = "Z"
        EDIarray(252, 0) = "1956" : EDIarray(252, 1) = "EDIC1820" : EDIarray(252, 2) = "EDIS1820" : EDIarray(252, 3) = "" : EDIarray(252, 4) = "A"
        EDIarray(253, 0) = "1957" : EDIarray(253, 1) = "EDIC1820" : EDIarray(253, 2) = "EDIS1820" : EDIarray(253, 3) = "" : EDIarray(253, 4) = "B"
        EDIarray(254, 0) = "1958" : EDIarray(254, 1) = "EDIC1820" : EDIarray(254, 2) = "EDIS1820" : EDIarray(254, 3) = "" : EDIarray(254, 4) = "C"
        EDIarray(255, 0) = "1959" : EDIarray(255, 1) = "EDIC1820" : EDIarray(255, 2) = "EDIS1820" : EDIarray(255, 3) = "" : EDIarray(255, 4) = "D"
        EDIarray(256, 0) = "1960" : EDIarray(256, 1) = "EDIC1820" : EDIarray(256, 2) = "EDIS1820" : EDIarray(256, 3) = "" : EDIarray(256, 4) = "E"
        EDIarray(257, 0) = "1961" : EDIarray(257, 1) = "EDIC1820" : EDIarray(257, 2) = "EDIS1820" : EDIarray(257, 3) = "" : EDIarray(257, 4) = "F"
        EDIarray(258, 0) = "1962" : EDIarray(258, 1) = "EDIC1820" : EDIarray(258, 2) = "EDIS1820" : EDIarray(258, 3) = "" : EDIarray(258, 4) = "G"
        EDIarray(259, 0) = "1963" : EDIarray(259, 1) = "EDIC1820" : EDIarray(259, 2) = "EDIS1820" : EDIarray(259, 3) = "" : EDIarray(259, 4) = "H"
        EDIarray(260, 0) = "1964" : EDIarray(260, 1) = "EDIC1820" : EDIarray(260, 2) = "EDIS1820" : EDIarray(260, 3) = "" : EDIarray(260, 4) = "I"
        EDIarray(261, 0) = "1965" : EDIarray(261, 1) = "EDIC1820" : EDIarray(261, 2) = "EDIS1820" : EDIarray(261, 3) = "" : EDIarray(261, 4) = "K"
        EDIarray(262, 0) = "1966" : EDIarray(262, 1) = "EDIC1820" : EDIarray(262, 2) = "EDIS1820" : EDIarray(262, 3) = "" : EDIarray(262, 4) = "L"
        EDIarray(263, 0) = "1967" : EDIarray(263, 1) = "EDIC1820" : EDIarray(263, 2) = "EDIS1820" : EDIarray(263, 3) = "" : EDIarray(263, 4) = "M"
        EDIarray(264, 0) = "1968" : EDIarray(264, 1) = "EDIC1820" : EDIarray(264, 2) = "EDIS1820" : EDIarray(264, 3) = "" : EDIarray(264, 4) = "N"
        EDIarray(265, 0) = "1969" : EDIarray(265, 1) = "EDIC1820" : EDIarray(265, 2) = "EDIS1820" : EDIarray(265, 3) = "" : EDIarray(265, 4) = "O"
        EDIarray(266, 0) = "1970" : EDIarray(266, 1) = "EDIC1820" : EDIarray(266, 2) = "EDIS1820" : EDIarray(266, 3) = "" : EDIarray(266, 4) = "P"
        EDIarray(267, 0) = "1971" : EDIarray(267, 1) = "EDIC1820" : EDIarray(267, 2) = "EDIS1820" : EDIarray(267, 3) = "" : EDIarray(267, 4) = "Q"
        EDIarray(268, 0) = "1972" : EDIarray(268, 1) = "EDIC1820" : EDIarray(268, 2) = "EDIS1820" : EDIarray(268, 3) = "" : EDIarray(268, 4) = "R"
        EDIarray(269, 0) = "1973" : EDIarray(269, 1) = "EDIC1820" : EDIarray(269, 2) = "EDIS1820" : EDIarray(269, 3) = "" : EDIarray(269, 4) = "S"
        EDIarray(270, 0) = "1974" : EDIarray(270, 1) = "EDIC1820" : EDIarray(270, 2) = "EDIS1820" : EDIarray(270, 3) = "" : EDIarray(270, 4) = "T"
        ' Last change of town and standard names. The letters in column 4 restart at A here.
        EDIarray(271, 0) = "1975" : EDIarray(271, 1) = "EDIC1975" : EDIarray(271, 2) = "EDIS1975" : EDIarray(271, 3) = "" : EDIarray(271, 4) = "A"
        EDIarray(272, 0) = "1976" : EDIarray(272, 1) = "EDIC1975" : EDIarray(272, 2) = "EDIS1975" : EDIarray(272, 3) = "" : EDIarray(272, 4) = "B"
        EDIarray(273, 0) = "1977" : EDIarray(273, 1) = "EDIC1975" : EDIarray(273, 2) = "EDIS1975" : EDIarray(273, 3) = "" : EDIarray(273, 4) = "C"
        EDIarray(274, 0) = "1978" : EDIarray(274, 1) = "EDIC1975" : EDIarray(274, 2) = "EDIS1975" : EDIarray(274, 3) = "" : EDIarray(274, 4) = "D"
        EDIarray(275, 0) = "1979" : EDIarray(275, 1) = "EDIC1975" : EDIarray(275, 2) = "EDIS1975" : EDIarray(275, 3) = "" : EDIarray(275, 4) = "E"
        EDIarray(276, 0) = "1980" : EDIarray(276, 1) = "EDIC1975" : EDIarray(276, 2) = "EDIS1975" : EDIarray(276, 3) = "" : EDIarray(276, 4) = "F"
        EDIarray(277, 0) = "1981" : EDIarray(277, 1) = "EDIC1975" : EDIarray(277, 2) = "EDIS1975" : EDIarray(277, 3) = "" : EDIarray(277, 4) = "G"
        EDIarray(278, 0) = "1982" : EDIarray(278, 1) = "EDIC1975" : EDIarray(278, 2) = "EDIS1975" : EDIarray(278, 3) = "" : EDIarray(278, 4) = "H"
        EDIarray(279, 0) = "1983" : EDIarray(279, 1) = "EDIC1975" : EDIarray(279, 2) = "EDIS1975" : EDIarray(279, 3) = "" : EDIarray(279, 4) = "I"
        EDIarray(280, 0) = "1984" : EDIarray(280, 1) = "EDIC1975" : EDIarray(280, 2) = "EDIS1975" : EDIarray(280, 3) = "" : EDIarray(280, 4) = "K"
        EDIarray(281, 0) = "1985" : EDIarray(281, 1) = "EDIC1975" : EDIarray(281, 2) = "EDIS1975" : EDIarray(281, 3) = "" : EDIarray(281, 4) = "L"
        EDIarray(282, 0) = "1986" : EDIarray(282, 1) = "EDIC1975" : EDIarray(282, 2) = "EDIS1975" : EDIarray(282, 3) = "" : EDIarray(282, 4) = "M"
        EDIarray(283, 0) = "1987" : EDIarray(283, 1) = "EDIC1975" : EDIarray(283, 2) = "EDIS1975" : EDIarray(283, 3) = "" : EDIarray(283, 4) = "N"
        EDIarray(284, 0) = "1988" : EDIarray(284, 1) = "EDIC1975" : EDIarray(284, 2) = "EDIS1975" : EDIarray(284, 3) = "" : EDIarray(284, 4) = "O"
        EDIarray(285, 0) = "1989" : EDIarray(285, 1) = "EDIC1975" : EDIarray(285, 2) = "EDIS1975" : EDIarray(285, 3) = "" : EDIarray(285, 4) = "P"
        EDIarray(286, 0) = "1990" : EDIarray(286, 1) = "EDIC1975" : EDIarray(286, 2) = "EDIS1975" : EDIarray(286, 3) = "" : EDIarray(286, 4) = "Q"
        EDIarray(287, 0) = "1991" : EDIarray(287, 1) = "EDIC1975" : EDIarray(287, 2) = "EDIS1975" : EDIarray(287, 3) = "" : EDIarray(287, 4) = "R"
        EDIarray(288, 0) = "1992" : EDIarray(288, 1) = "EDIC1975" : EDIarray(288, 2) = "EDIS1975" : EDIarray(288, 3) = "" : EDIarray(288, 4) = "S"
        EDIarray(289, 0) = "1993" : EDIarray(289, 1) = "EDIC1975" : EDIarray(289, 2) = "EDIS1975" : EDIarray(289, 3) = "" : EDIarray(289, 4) = "T"
        EDIarray(290, 0) = "1994" : EDIarray(290, 1) = "EDIC1975" : EDIarray(290, 2) = "EDIS1975" : EDIarray(290, 3) = "" : EDIarray(290, 4) = "U"
        EDIarray(291, 0) = "1995" : EDIarray(291, 1) = "EDIC1975" : EDIarray(291, 2) = "EDIS1975" : EDIarray(291, 3) = "" : EDIarray(291, 4) = "V"
        EDIarray(292, 0) = "1996" : EDIarray(292, 1) = "EDIC1975" : EDIarray(292, 2) = "EDIS1975" : EDIarray(292, 3) = "" : EDIarray(292, 4) = "W"
        EDIarray(293, 0) = "1997" : EDIarray(293, 1) = "EDIC1975" : EDIarray(293, 2) = "EDIS1975" : EDIarray(293, 3) = "" : EDIarray(293, 4) = "X"
        EDIarray(294, 0) = "1998" : EDIarray(294, 1) = "EDIC1975" : EDIarray(294, 2) = "EDIS1975" : EDIarray(294, 3) = "" : EDIarray(294, 4) = "Y"
        ' Highest row filled and highest row ShowMarks can draw: 1704 + 295 = 1999. Any row added
        ' after it needs the 296 in ShowMarks raised to match, or it will never be shown.
        EDIarray(295, 0) = "1999" : EDIarray(295, 1) = "EDIC1975" : EDIarray(295, 2) = "EDIS1975" : EDIarray(295, 3) = "" : EDIarray(295, 4) = "Z"

        ' The first set of marks is loaded while the form is still being constructed. Any
        ' missing-file message box therefore appears before the form itself is shown.
        ShowMarks()

    End Sub

    ''' <summary>
    ''' Each click opens a separate, non-modal frmEDIN_marks window. No reference to it is kept, so
    ''' several can be open at once and this form never closes them.
    ''' </summary>
    Private Sub btnShowMarks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowMarks.Click

        Dim f As New frmEDIN_marks
        f.Show()

    End Sub

    ''' <summary>
    ''' Me.Disposing is True only while the form is already being disposed. During an ordinary click
    ''' it is False, so the inner branch is skipped and the handler goes straight to Close below.
    ''' </summary>
    Private Sub btnHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHome.Click
        If Me.Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Closes the quiz, which disposes the form, so the home window is what is left.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Scores the typed year each time focus leaves txtYear and validation passes, for example on a
    ''' tab or a click on Next. Validated runs before Next's Click handler, so the answer is checked
    ''' against the marks still on screen before Next draws new ones. Each set of marks is scored
    ''' once: while txtScore shows its verdict, leaving the box again changes nothing.
    ''' </summary>
    Private Sub txtYear_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtYear.Validated
        If txtScore.Text <> "" Then Exit Sub

        ' Plain text comparison with column 0. "1852" matches row 148, but " 1852" or "1852 " does
        ' not. If the "What Year" prompt is still in the box, it never equals a year, so it is
        ' scored as incorrect.
        If txtYear.Text = EDIarray(rndvalue, EDIsub0) Then
            txtScore.Text = "Correct"
            rightwrong = "Correct"
            quizright = quizright + 1
        Else
            ' A wrong answer shows the expected year text after the word, for example "Incorrect
            ' 1852".
            txtScore.Text = "Incorrect " + EDIarray(rndvalue, EDIsub0)
            rightwrong = "Incorrect"
            quizwrong = quizwrong + 1
        End If
        txtRight.Text = CStr(quizright)
        txtWrong.Text = CStr(quizwrong)
        ' The shown count uses Quizcounter + 1 because the counter is increased only at the end of
        ' this handler.
        txtShown.Text = CStr(Quizcounter + 1)
        ' "/" gives a Double, and assigning it to the Integer rounds to the nearest whole number,
        ' with ties going to the even one. For example, 2 right of 3 gives 66.67, shown as 67, and
        ' 1 right of 8 gives 12.5, shown as 12. The divisor is at least 1, so there is never a
        ' division by zero.
        quizpct = (quizright / (Quizcounter + 1)) * 100
        txtPct.Text = CStr(quizpct)
        ' This guard keeps history writes within Quizarray's rows 0 to 199. Without it, the 201st
        ' answer would index past the array bound and throw. Tallies and the shown count keep
        ' going after that point.
        If Quizcounter < 200 Then
            ' Copies the whole drawn row, not just the year, so the history holds the image names
            ' and letter that were on screen for this answer.
            Quizarray(Quizcounter, 0) = EDIarray(rndvalue, EDImainsub)
            Quizarray(Quizcounter, 1) = EDIarray(rndvalue, EDIsub1)
            Quizarray(Quizcounter, 2) = EDIarray(rndvalue, EDIsub2)
            Quizarray(Quizcounter, 3) = EDIarray(rndvalue, EDIsub3)
            Quizarray(Quizcounter, 4) = EDIarray(rndvalue, EDIsub4)
            Quizarray(Quizcounter, 5) = rightwrong
        End If
        ' Incremented last, so the history row just written and the shown count above both use the
        ' value from before this answer.
        Quizcounter = Quizcounter + 1
    End Sub

    ''' <summary>
    ''' Loads a new set of marks and gets the form ready for the next answer. The answer for the
    ''' previous marks has already been scored by txtYear_Validated when focus left the year box to
    ''' click this button.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        ' Shows the wait cursor over the button while ShowMarks loads the four image files, then
        ' restores the default cursor.
        btnNext.Cursor = Cursors.WaitCursor
        ShowMarks()
        btnNext.Cursor = Cursors.Default
        ' The prompt replaces the last answer. If focus leaves the box with the prompt still
        ' there, it is scored as a wrong answer against the new marks.
        txtYear.Text = "What Year"
        ' Clears the previous result so it is not read as the verdict on the new marks.
        txtScore.Text = ""
        ' Moves focus into the year box, so the next time focus leaves it, Validated scores the
        ' answer against the marks just loaded.
        Me.ActiveControl = txtYear
    End Sub

End Class
