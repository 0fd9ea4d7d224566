Option Strict Off
Option Explicit On

Imports System.Drawing

''' <summary>
''' Form class that holds the London hallmark table and the quiz state. The constructor fills the
''' table and draws the first set of marks, btnNext draws a new set, and the Validated handler of
''' txtYear scores the typed year against the row last drawn. Every table and score field is Shared,
''' so all instances of the form read and update one table, one current row and one set of running
''' totals for the life of the program.
''' </summary>
Public Class frmLOND

    ''' <summary>
    ''' Table of 351 by 5 strings (indices 0..350 and 0..4), of which the constructor fills rows 0
    ''' through 323 in year order. Column 0 is the four-digit year as text. Column 1 is the base
    ''' file name of the town mark image, column 2 the standard mark image, and column 3 the duty
    ''' mark image, which is empty, "NODUTY" or a dated name. Column 4 is the date letter. Many rows
    ''' share one image name in columns 1 to 3.
    ''' </summary>
    Private Shared LONarray(350, 4) As String
    Private Shared myPath As String = "C:\Documents and Settings\Owner\My Documents\vp\Hallmarks\Data\LOND\"
    Private Shared Elements(4) As String
    Private Shared LONmax As Integer
    Private Shared line As String
    Private Shared LONmainsub As Integer = 0
    Private Shared LONsub0 As Integer = 0
    ''' <summary>
    ''' Column indices into LONarray that ShowMarks uses: LONsub1 for the town image name, LONsub2
    ''' for the standard image name, LONsub3 for the duty image name and LONsub4 for the date
    ''' letter. Nothing in this class reassigns them, so they behave as constants.
    ''' </summary>
    Private Shared LONsub1 As Integer = 1
    Private Shared LONsub2 As Integer = 2
    Private Shared LONsub3 As Integer = 3
    Private Shared LONsub4 As Integer = 4

    ''' <summary>
    ''' Pieces of the image-error text in ShowMarks. Msga to Msgd are joined into Msg just before
    ''' each MsgBox, so their values only matter inside one catch block.
    ''' </summary>
    Private Shared Msg As String
    Private Shared Msga As String
    Private Shared Msgb As String
    Private Shared Msgc As String
    Private Shared Msgd As String
    Private Shared Msge As String
    Private Shared Msgf As String
    Private Shared Msgg As String

    Private Shared a0 As String
    Private Shared a1 As String
    Private Shared a2 As String
    Private Shared a3 As String
    Private Shared a4 As String
    Private Shared a5 As String

    ''' <summary>
    ''' Record of answered questions, 200 rows (0..199) by 6 columns. Each row holds the five
    ''' LONarray columns of the marks shown plus "Correct" or "Incorrect". txtYear_Validated writes
    ''' one row per scored answer.
    ''' </summary>
    Private Shared Quizarray(199, 5) As String
    ''' <summary>
    ''' Number of answers scored so far, which is also the index of the next free Quizarray row.
    ''' Because it is Shared, it keeps counting across every frmLOND opened in the same run.
    ''' </summary>
    Private Shared Quizcounter As Integer = 0
    ''' <summary>
    ''' LONarray row currently on screen. ShowMarks sets it and txtYear_Validated reads it. It stays
    ''' fixed between those calls, so the answer is checked against the marks the user is looking
    ''' at.
    ''' </summary>
    Private Shared rndvalue As Integer
    ''' <summary>
    ''' Base name of the date-letter image. It is kept in a field so the catch block in ShowMarks
    ''' can report the name it tried to load.
    ''' </summary>
    Private Shared fname As String
    ''' <summary>
    ''' Running totals of right and wrong answers. Each scoring adds one to exactly one of them and
    ''' one to Quizcounter, so after each scoring quizright plus quizwrong equals Quizcounter.
    ''' </summary>
    Private Shared quizright As Integer = 0
    Private Shared quizwrong As Integer = 0
    ''' <summary>
    ''' Whole-number percentage right, recomputed on each scoring from quizright and the number
    ''' shown.
    ''' </summary>
    Private Shared quizpct As Integer = 0
    ''' <summary>
    ''' "Correct" or "Incorrect" for the answer just scored, copied into column 5 of Quizarray.
    ''' </summary>
    Private Shared rightwrong As String
    'events-------------------------------------------------------

    Public Function ShowMarks()

        ' Picks a random row and loads its four mark images into the picture boxes. Randomize
        ' reseeds Rnd from the system timer on every call. Each load sits in its own Try, so a
        ' missing file for one mark does not stop the others from loading.
        ' The image each box showed before; it is disposed once the new one has loaded.
        Dim old As Image
        Randomize()
        ' Rnd returns a value from 0 up to but not including 1, so 324 * Rnd() lies in [0,
        ' 324) and Int cuts it to a row from 0 through 323. For example, Rnd() = 0.5 gives
        ' Int(162) = 162, the 1838 row. Rnd() = 0.9999 gives Int(323.97) = 323, the 1999 row.
        ' Rnd() = 0 gives row 0, the 1678 row.
        rndvalue = Int(324 * Rnd())
        Try
            ' Town mark path: the folder holding the executable, then \Data\LOND\, then the
            ' column 1 name, then .jpg. For row 162 that is ...\Data\LOND\LONC1838.jpg, whatever
            ' the process's working directory is.
            old = pctCity.Image
            pctCity.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/LOND/" & LONarray(rndvalue, LONsub1) & ".jpg")
            If Not old Is Nothing Then old.Dispose()
        Catch ex As Exception
            ' When the load throws, pctCity is not assigned and keeps whatever image it held from
            ' the previous draw. The message joins the fixed text, the program folder, the
            ' folder and the base name without its .jpg extension, so the user can see which name
            ' failed.
            Msga = "There was an error with image file!"
            Msgb = AppDomain.CurrentDomain.BaseDirectory
            Msgc = "\Data\LOND\"
            Msgd = LONarray(rndvalue, LONsub1)
            Msg = Msga & Msgb & Msgc & Msgd
            MsgBox(Msg, , "error")
        End Try

        Try
            ' Standard mark from column 2, built the same way. Row 44 loads LONS1721.jpg while its
            ' town mark is LONC1720, because columns 1 and 2 switch to new names in different
            ' rows.
            old = pctStandard.Image
            pctStandard.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/LOND/" & LONarray(rndvalue, LONsub2) & ".jpg")
            If Not old Is Nothing Then old.Dispose()
        Catch ex As Exception
            ' Same report as for the town mark, naming the column 2 base name; pctStandard keeps
            ' its earlier image on failure.
            Msga = "There was an error with image file!"
            Msgb = AppDomain.CurrentDomain.BaseDirectory
            Msgc = "\Data\LOND\"
            Msgd = LONarray(rndvalue, LONsub2)
            Msg = Msga & Msgb & Msgc & Msgd
            MsgBox(Msg, , "error")
        End Try

        Try
            ' Letter image names are built, not stored: "LON" plus the year plus the letter. Row
            ' 108 (1784, letter I) gives LON1784I, and row 162 (1838, letter C) gives LON1838C.
            ' Each row therefore needs its own letter image, unlike the town and standard marks,
            ' which share files. Rows 62 and 63 share year 1739 and letter D, so both load
            ' LON1739D.
            fname = "LON" & LONarray(rndvalue, LONsub0) & LONarray(rndvalue, LONsub4)
            old = pctLetter.Image
            pctLetter.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/LOND/" & fname & ".jpg")
            If Not old Is Nothing Then old.Dispose()
        Catch ex As Exception
            ' fname is set inside the Try before the load, so it still holds the attempted name
            ' when Image.FromFile throws.
            Msga = "There was an error with image file!"
            Msgb = AppDomain.CurrentDomain.BaseDirectory
            Msgc = "\Data\LOND\"
            Msg = Msga & Msgb & Msgc & fname
            MsgBox(Msg, , "error")
        End Try

        Try
            ' Duty mark from column 3. Rows 0 to 19 and 215 to 323 have an empty column 3, so
            ' their path ends in \Data\LOND\.jpg. Rows 20 to 107 name NODUTY. Rows 108 to 214 name
            ' LOND1784, LOND1786, LOND1822, LOND1834 or LOND1838.
            old = pctDuty.Image
            pctDuty.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/LOND/" & LONarray(rndvalue, LONsub3) & ".jpg")
            If Not old Is Nothing Then old.Dispose()
        Catch ex As Exception
            ' Unlike the other three marks, a failed duty load shows no message. The old image is
            ' disposed, releasing the file Image.FromFile held open, and the box is emptied. A row
            ' with no loadable duty image therefore shows a blank box rather than the previous
            ' draw's duty mark. Rows with an empty column 3 take this path unless a file named
            ' just .jpg exists in that folder.
            If pctDuty.Image IsNot Nothing Then
                pctDuty.Image.Dispose()
                pctDuty.Image = Nothing
            End If
        End Try

    End Function


    ''' <summary>
    ''' Builds the form, fills the shared table and shows the first set of marks.
    ''' InitializeComponent must run first, because ShowMarks assigns to the picture boxes it
    ''' creates. The table must be filled before ShowMarks reads a row; an unfilled row concatenates
    ''' as empty text and would produce names like .jpg and LON.jpg. Since LONarray is Shared, each
    ''' new form writes the same values over it again.
    ''' </summary>
    Public Sub New()
        ' The Form base constructor runs before anything in this constructor touches controls or
        ' fields.
        MyBase.New()

        InitializeComponent()



        'london 1678-1699
        LONarray(0, 0) = "1678" : LONarray(0, 1) = "LONC1678" : LONarray(0, 2) = "LONS1678" : LONarray(0, 3) = "" : LONarray(0, 4) = "A"
        ' Each row is written as five assignments joined by colons. Row 0 above holds 1678, the
        ' earliest year the quiz shows. Up to row 19, the row index equals the year minus 1678.
        LONarray(1, 0) = "1679" : LONarray(1, 1) = "LONC1679" : LONarray(1, 2) = "LONS1679" : LONarray(1, 3) = "" : LONarray(1, 4) = "B"
        LONarray(2, 0) = "1680" : LONarray(2, 1) = "LONC1679" : LONarray(2, 2) = "LONS1679" : LONarray(2, 3) = "" : LONarray(2, 4) = "C"
        LONarray(3, 0) = "1681" : LONarray(3, 1) = "LONC1679" : LONarray(3, 2) = "LONS1679" : LONarray(3, 3) = "" : LONarray(3, 4) = "D"
        LONarray(4, 0) = "1682" : LONarray(4, 1) = "LONC1679" : LONarray(4, 2) = "LONS1679" : LONarray(4, 3) = "" : LONarray(4, 4) = "E"
        LONarray(5, 0) = "1683" : LONarray(5, 1) = "LONC1679" : LONarray(5, 2) = "LONS1679" : LONarray(5, 3) = "" : LONarray(5, 4) = "F"
        LONarray(6, 0) = "1684" : LONarray(6, 1) = "LONC1679" : LONarray(6, 2) = "LONS1679" : LONarray(6, 3) = "" : LONarray(6, 4) = "G"
        LONarray(7, 0) = "1685" : LONarray(7, 1) = "LONC1679" : LONarray(7, 2) = "LONS1679" : LONarray(7, 3) = "" : LONarray(7, 4) = "H"
        LONarray(8, 0) = "1686" : LONarray(8, 1) = "LONC1679" : LONarray(8, 2) = "LONS1679" : LONarray(8, 3) = "" : LONarray(8, 4) = "I"
        ' Letters in this first run go from A to T, 18 rows with no J, and restart at A in row 19.
        ' The later runs go A to U, so the letter of a new row follows the row before it, not the
        ' plain alphabet.
        LONarray(9, 0) = "1687" : LONarray(9, 1) = "LONC1679" : LONarray(9, 2) = "LONS1679" : LONarray(9, 3) = "" : LONarray(9, 4) = "K"
        LONarray(10, 0) = "1688" : LONarray(10, 1) = "LONC1679" : LONarray(10, 2) = "LONS1679" : LONarray(10, 3) = "" : LONarray(10, 4) = "L"
        LONarray(11, 0) = "1689" : LONarray(11, 1) = "LONC1679" : LONarray(11, 2) = "LONS1679" : LONarray(11, 3) = "" : LONarray(11, 4) = "M"
        LONarray(12, 0) = "1690" : LONarray(12, 1) = "LONC1679" : LONarray(12, 2) = "LONS1679" : LONarray(12, 3) = "" : LONarray(12, 4) = "N"
        LONarray(13, 0) = "1691" : LONarray(13, 1) = "LONC1679" : LONarray(13, 2) = "LONS1679" : LONarray(13, 3) = "" : LONarray(13, 4) = "O"
        LONarray(14, 0) = "1692" : LONarray(14, 1) = "LONC1679" : LONarray(14, 2) = "LONS1679" : LONarray(14, 3) = "" : LONarray(14, 4) = "P"
        LONarray(15, 0) = "1693" : LONarray(15, 1) = "LONC1679" : LONarray(15, 2) = "LONS1679" : LONarray(15, 3) = "" : LONarray(15, 4) = "Q"
        LONarray(16, 0) = "1694" : LONarray(16, 1) = "LONC1679" : LONarray(16, 2) = "LONS1679" : LONarray(16, 3) = "" : LONarray(16, 4) = "R"
        LONarray(17, 0) = "1695" : LONarray(17, 1) = "LONC1679" : LONarray(17, 2) = "LONS1679" : LONarray(17, 3) = "" : LONarray(17, 4) = "S"
        LONarray(18, 0) = "1696" : LONarray(18, 1) = "LONC1679" : LONarray(18, 2) = "LONS1679" : LONarray(18, 3) = "" : LONarray(18, 4) = "T"
        ' Row 19 switches town and standard to the 1697 images, keeps an empty duty column and
        ' restarts the letter at A.
        LONarray(19, 0) = "1697" : LONarray(19, 1) = "LONC1697" : LONarray(19, 2) = "LONS1697" : LONarray(19, 3) = "" : LONarray(19, 4) = "A"
        ' Row 20 repeats year 1697, with letter B and the first NODUTY duty name. The answer 1697
        ' is therefore correct for both rows 19 and 20, even though their letter images differ
        ' (LON1697A and LON1697B). From here the row index is the year minus 1677; for example,
        ' 1699 is row 22.
        LONarray(20, 0) = "1697" : LONarray(20, 1) = "LONC1697" : LONarray(20, 2) = "LONS1697" : LONarray(20, 3) = "NODUTY" : LONarray(20, 4) = "B"
        LONarray(21, 0) = "1698" : LONarray(21, 1) = "LONC1697" : LONarray(21, 2) = "LONS1697" : LONarray(21, 3) = "NODUTY" : LONarray(21, 4) = "C"
        LONarray(22, 0) = "1699" : LONarray(22, 1) = "LONC1697" : LONarray(22, 2) = "LONS1697" : LONarray(22, 3) = "NODUTY" : LONarray(22, 4) = "D"


        'london 1700-1739
        LONarray(23, 0) = "1700" : LONarray(23, 1) = "LONC1697" : LONarray(23, 2) = "LONS1697" : LONarray(23, 3) = "NODUTY" : LONarray(23, 4) = "E"
        LONarray(24, 0) = "1701" : LONarray(24, 1) = "LONC1697" : LONarray(24, 2) = "LONS1697" : LONarray(24, 3) = "NODUTY" : LONarray(24, 4) = "F"
        LONarray(25, 0) = "1702" : LONarray(25, 1) = "LONC1697" : LONarray(25, 2) = "LONS1697" : LONarray(25, 3) = "NODUTY" : LONarray(25, 4) = "G"
        LONarray(26, 0) = "1703" : LONarray(26, 1) = "LONC1697" : LONarray(26, 2) = "LONS1697" : LONarray(26, 3) = "NODUTY" : LONarray(26, 4) = "H"
        LONarray(27, 0) = "1704" : LONarray(27, 1) = "LONC1697" : LONarray(27, 2) = "LONS1697" : LONarray(27, 3) = "NODUTY" : LONarray(27, 4) = "I"
        LONarray(28, 0) = "1705" : LONarray(28, 1) = "LONC1697" : LONarray(28, 2) = "LONS1697" : LONarray(28, 3) = "NODUTY" : LONarray(28, 4) = "K"
        LONarray(29, 0) = "1706" : LONarray(29, 1) = "LONC1697" : LONarray(29, 2) = "LONS1697" : LONarray(29, 3) = "NODUTY" : LONarray(29, 4) = "L"
        LONarray(30, 0) = "1707" : LONarray(30, 1) = "LONC1697" : LONarray(30, 2) = "LONS1697" : LONarray(30, 3) = "NODUTY" : LONarray(30, 4) = "M"
        LONarray(31, 0) = "1708" : LONarray(31, 1) = "LONC1697" : LONarray(31, 2) = "LONS1697" : LONarray(31, 3) = "NODUTY" : LONarray(31, 4) = "N"
        LONarray(32, 0) = "1709" : LONarray(32, 1) = "LONC1697" : LONarray(32, 2) = "LONS1697" : LONarray(32, 3) = "NODUTY" : LONarray(32, 4) = "O"
        LONarray(33, 0) = "1710" : LONarray(33, 1) = "LONC1697" : LONarray(33, 2) = "LONS1697" : LONarray(33, 3) = "NODUTY" : LONarray(33, 4) = "P"
        LONarray(34, 0) = "1711" : LONarray(34, 1) = "LONC1697" : LONarray(34, 2) = "LONS1697" : LONarray(34, 3) = "NODUTY" : LONarray(34, 4) = "Q"
        LONarray(35, 0) = "1712" : LONarray(35, 1) = "LONC1697" : LONarray(35, 2) = "LONS1697" : LONarray(35, 3) = "NODUTY" : LONarray(35, 4) = "R"
        LONarray(36, 0) = "1713" : LONarray(36, 1) = "LONC1697" : LONarray(36, 2) = "LONS1697" : LONarray(36, 3) = "NODUTY" : LONarray(36, 4) = "S"
        LONarray(37, 0) = "1714" : LONarray(37, 1) = "LONC1697" : LONarray(37, 2) = "LONS1697" : LONarray(37, 3) = "NODUTY" : LONarray(37, 4) = "T"
        LONarray(38, 0) = "1715" : LONarray(38, 1) = "LONC1697" : LONarray(38, 2) = "LONS1697" : LONarray(38, 3) = "NODUTY" : LONarray(38, 4) = "U"
        ' Row 39 (1716) restarts the letter at A after U in row 38. A run from A to U without J
        ' has 20 letters, so rows 19 to 38 make one full run.
        LONarray(39, 0) = "1716" : LONarray(39, 1) = "LONC1697" : LONarray(39, 2) = "LONS1697" : LONarray(39, 3) = "NODUTY" : LONarray(39, 4) = "A"
        LONarray(40, 0) = "1717" : LONarray(40, 1) = "LONC1697" : LONarray(40, 2) = "LONS1697" : LONarray(40, 3) = "NODUTY" : LONarray(40, 4) = "B"
        LONarray(41, 0) = "1718" : LONarray(41, 1) = "LONC1697" : LONarray(41, 2) = "LONS1697" : LONarray(41, 3) = "NODUTY" : LONarray(41, 4) = "C"
        LONarray(42, 0) = "1719" : LONarray(42, 1) = "LONC1697" : LONarray(42, 2) = "LONS1697" : LONarray(42, 3) = "NODUTY" : LONarray(42, 4) = "D"

        ' Row 43 (1720) switches both town and standard to 1720 images. Row 44 then moves the
        ' standard to LONS1721 while the town stays LONC1720, showing that columns 1 and 2 change
        ' independently.
        LONarray(43, 0) = "1720" : LONarray(43, 1) = "LONC1720" : LONarray(43, 2) = "LONS1720" : LONarray(43, 3) = "NODUTY" : LONarray(43, 4) = "E"
        LONarray(44, 0) = "1721" : LONarray(44, 1) = "LONC1720" : LONarray(44, 2) = "LONS1721" : LONarray(44, 3) = "NODUTY" : LONarray(44, 4) = "F"
        LONarray(45, 0) = "1722" : LONarray(45, 1) = "LONC1720" : LONarray(45, 2) = "LONS1721" : LONarray(45, 3) = "NODUTY" : LONarray(45, 4) = "G"
        LONarray(46, 0) = "1723" : LONarray(46, 1) = "LONC1720" : LONarray(46, 2) = "LONS1721" : LONarray(46, 3) = "NODUTY" : LONarray(46, 4) = "H"
        LONarray(47, 0) = "1724" : LONarray(47, 1) = "LONC1720" : LONarray(47, 2) = "LONS1721" : LONarray(47, 3) = "NODUTY" : LONarray(47, 4) = "I"
        ' Row 48 (1725) changes only the town mark, to LONC1724, and row 52 (1729) changes it
        ' again, to LONC1729. The standard stays LONS1721 through row 62.
        LONarray(48, 0) = "1725" : LONarray(48, 1) = "LONC1724" : LONarray(48, 2) = "LONS1721" : LONarray(48, 3) = "NODUTY" : LONarray(48, 4) = "K"
        LONarray(49, 0) = "1726" : LONarray(49, 1) = "LONC1724" : LONarray(49, 2) = "LONS1721" : LONarray(49, 3) = "NODUTY" : LONarray(49, 4) = "L"
        LONarray(50, 0) = "1727" : LONarray(50, 1) = "LONC1724" : LONarray(50, 2) = "LONS1721" : LONarray(50, 3) = "NODUTY" : LONarray(50, 4) = "M"
        LONarray(51, 0) = "1728" : LONarray(51, 1) = "LONC1724" : LONarray(51, 2) = "LONS1721" : LONarray(51, 3) = "NODUTY" : LONarray(51, 4) = "N"
        LONarray(52, 0) = "1729" : LONarray(52, 1) = "LONC1729" : LONarray(52, 2) = "LONS1721" : LONarray(52, 3) = "NODUTY" : LONarray(52, 4) = "O"
        LONarray(53, 0) = "1730" : LONarray(53, 1) = "LONC1729" : LONarray(53, 2) = "LONS1721" : LONarray(53, 3) = "NODUTY" : LONarray(53, 4) = "P"
        LONarray(54, 0) = "1731" : LONarray(54, 1) = "LONC1729" : LONarray(54, 2) = "LONS1721" : LONarray(54, 3) = "NODUTY" : LONarray(54, 4) = "Q"
        LONarray(55, 0) = "1732" : LONarray(55, 1) = "LONC1729" : LONarray(55, 2) = "LONS1721" : LONarray(55, 3) = "NODUTY" : LONarray(55, 4) = "R"
        LONarray(56, 0) = "1733" : LONarray(56, 1) = "LONC1729" : LONarray(56, 2) = "LONS1721" : LONarray(56, 3) = "NODUTY" : LONarray(56, 4) = "S"
        LONarray(57, 0) = "1734" : LONarray(57, 1) = "LONC1729" : LONarray(57, 2) = "LONS1721" : LONarray(57, 3) = "NODUTY" : LONarray(57, 4) = "T"
        LONarray(58, 0) = "1735" : LONarray(58, 1) = "LONC1729" : LONarray(58, 2) = "LONS1721" : LONarray(58, 3) = "NODUTY" : LONarray(58, 4) = "U"
        LONarray(59, 0) = "1736" : LONarray(59, 1) = "LONC1729" : LONarray(59, 2) = "LONS1721" : LONarray(59, 3) = "NODUTY" : LONarray(59, 4) = "A"
        LONarray(60, 0) = "1737" : LONarray(60, 1) = "LONC1729" : LONarray(60, 2) = "LONS1721" : LONarray(60, 3) = "NODUTY" : LONarray(60, 4) = "B"
        LONarray(61, 0) = "1738" : LONarray(61, 1) = "LONC1729" : LONarray(61, 2) = "LONS1721" : LONarray(61, 3) = "NODUTY" : LONarray(61, 4) = "C"
        LONarray(62, 0) = "1739" : LONarray(62, 1) = "LONC1729" : LONarray(62, 2) = "LONS1721" : LONarray(62, 3) = "NODUTY" : LONarray(62, 4) = "D"
        ' Row 63 repeats year 1739 and letter D, but with the 1739 town and standard images, so
        ' rows 62 and 63 differ only in columns 1 and 2. Both accept 1739 as the answer and both
        ' load LON1739D. From here on the row index is the year minus 1676; 1740 is row 64 and
        ' 1999 is row 323.
        LONarray(63, 0) = "1739" : LONarray(63, 1) = "LONC1739" : LONarray(63, 2) = "LONS1739" : LONarray(63, 3) = "NODUTY" : LONarray(63, 4) = "D"


        'london 1740-1779
        LONarray(64, 0) = "1740" : LONarray(64, 1) = "LONC1739" : LONarray(64, 2) = "LONS1739" : LONarray(64, 3) = "NODUTY" : LONarray(64, 4) = "E"
        ' Rows 64 to 79 keep the 1739 pair and NODUTY, while the letters run from F to U.
        LONarray(65, 0) = "1741" : LONarray(65, 1) = "LONC1739" : LONarray(65, 2) = "LONS1739" : LONarray(65, 3) = "NODUTY" : LONarray(65, 4) = "F"
        LONarray(66, 0) = "1742" : LONarray(66, 1) = "LONC1739" : LONarray(66, 2) = "LONS1739" : LONarray(66, 3) = "NODUTY" : LONarray(66, 4) = "G"
        LONarray(67, 0) = "1743" : LONarray(67, 1) = "LONC1739" : LONarray(67, 2) = "LONS1739" : LONarray(67, 3) = "NODUTY" : LONarray(67, 4) = "H"
        LONarray(68, 0) = "1744" : LONarray(68, 1) = "LONC1739" : LONarray(68, 2) = "LONS1739" : LONarray(68, 3) = "NODUTY" : LONarray(68, 4) = "I"
        LONarray(69, 0) = "1745" : LONarray(69, 1) = "LONC1739" : LONarray(69, 2) = "LONS1739" : LONarray(69, 3) = "NODUTY" : LONarray(69, 4) = "K"
        LONarray(70, 0) = "1746" : LONarray(70, 1) = "LONC1739" : LONarray(70, 2) = "LONS1739" : LONarray(70, 3) = "NODUTY" : LONarray(70, 4) = "L"
        LONarray(71, 0) = "1747" : LONarray(71, 1) = "LONC1739" : LONarray(71, 2) = "LONS1739" : LONarray(71, 3) = "NODUTY" : LONarray(71, 4) = "M"
        LONarray(72, 0) = "1748" : LONarray(72, 1) = "LONC1739" : LONarray(72, 2) = "LONS1739" : LONarray(72, 3) = "NODUTY" : LONarray(72, 4) = "N"
        LONarray(73, 0) = "1749" : LONarray(73, 1) = "LONC1739" : LONarray(73, 2) = "LONS1739" : LONarray(73, 3) = "NODUTY" : LONarray(73, 4) = "O"
        LONarray(74, 0) = "1750" : LONarray(74, 1) = "LONC1739" : LONarray(74, 2) = "LONS1739" : LONarray(74, 3) = "NODUTY" : LONarray(74, 4) = "P"
        LONarray(75, 0) = "1751" : LONarray(75, 1) = "LONC1739" : LONarray(75, 2) = "LONS1739" : LONarray(75, 3) = "NODUTY" : LONarray(75, 4) = "Q"
        LONarray(76, 0) = "1752" : LONarray(76, 1) = "LONC1739" : LONarray(76, 2) = "LONS1739" : LONarray(76, 3) = "NODUTY" : LONarray(76, 4) = "R"
        LONarray(77, 0) = "1753" : LONarray(77, 1) = "LONC1739" : LONarray(77, 2) = "LONS1739" : LONarray(77, 3) = "NODUTY" : LONarray(77, 4) = "S"
        LONarray(78, 0) = "1754" : LONarray(78, 1) = "LONC1739" : LONarray(78, 2) = "LONS1739" : LONarray(78, 3) = "NODUTY" : LONarray(78, 4) = "T"
        LONarray(79, 0) = "1755" : LONarray(79, 1) = "LONC1739" : LONarray(79, 2) = "LONS1739" : LONarray(79, 3) = "NODUTY" : LONarray(79, 4) = "U"

        ' Row 80 (1756) starts a new town and standard pair, LONC1756 and LONS1756, which stays
        ' unchanged through row 144 (1820), and restarts the letter at A.
        LONarray(80, 0) = "1756" : LONarray(80, 1) = "LONC1756" : LONarray(80, 2) = "LONS1756" : LONarray(80, 3) = "NODUTY" : LONarray(80, 4) = "A"
        LONarray(81, 0) = "1757" : LONarray(81, 1) = "LONC1756" : LONarray(81, 2) = "LONS1756" : LONarray(81, 3) = "NODUTY" : LONarray(81, 4) = "B"
        LONarray(82, 0) = "1758" : LONarray(82, 1) = "LONC1756" : LONarray(82, 2) = "LONS1756" : LONarray(82, 3) = "NODUTY" : LONarray(82, 4) = "C"
        LONarray(83, 0) = "1759" : LONarray(83, 1) = "LONC1756" : LONarray(83, 2) = "LONS1756" : LONarray(83, 3) = "NODUTY" : LONarray(83, 4) = "D"
        LONarray(84, 0) = "1760" : LONarray(84, 1) = "LONC1756" : LONarray(84, 2) = "LONS1756" : LONarray(84, 3) = "NODUTY" : LONarray(84, 4) = "E"
        LONarray(85, 0) = "1761" : LONarray(85, 1) = "LONC1756" : LONarray(85, 2) = "LONS1756" : LONarray(85, 3) = "NODUTY" : LONarray(85, 4) = "F"
        LONarray(86, 0) = "1762" : LONarray(86, 1) = "LONC1756" : LONarray(86, 2) = "LONS1756" : LONarray(86, 3) = "NODUTY" : LONarray(86, 4) = "G"
        LONarray(87, 0) = "1763" : LONarray(87, 1) = "LONC1756" : LONarray(87, 2) = "LONS1756" : LONarray(87, 3) = "NODUTY" : LONarray(87, 4) = "H"
        LONarray(88, 0) = "1764" : LONarray(88, 1) = "LONC1756" : LONarray(88, 2) = "LONS1756" : LONarray(88, 3) = "NODUTY" : LONarray(88, 4) = "I"
        LONarray(89, 0) = "1765" : LONarray(89, 1) = "LONC1756" : LONarray(89, 2) = "LONS1756" : LONarray(89, 3) = "NODUTY" : LONarray(89, 4) = "K"
        LONarray(90, 0) = "1766" : LONarray(90, 1) = "LONC1756" : LONarray(90, 2) = "LONS1756" : LONarray(90, 3) = "NODUTY" : LONarray(90, 4) = "L"
        LONarray(91, 0) = "1767" : LONarray(91, 1) = "LONC1756" : LONarray(91, 2) = "LONS1756" : LONarray(91, 3) = "NODUTY" : LONarray(91, 4) = "M"
        LONarray(92, 0) = "1768" : LONarray(92, 1) = "LONC1756" : LONarray(92, 2) = "LONS1756" : LONarray(92, 3) = "NODUTY" : LONarray(92, 4) = "N"
        LONarray(93, 0) = "1769" : LONarray(93, 1) = "LONC1756" : LONarray(93, 2) = "LONS1756" : LONarray(93, 3) = "NODUTY" : LONarray(93, 4) = "O"
        LONarray(94, 0) = "1770" : LONarray(94, 1) = "LONC1756" : LONarray(94, 2) = "LONS1756" : LONarray(94, 3) = "NODUTY" : LONarray(94, 4) = "P"
        LONarray(95, 0) = "1771" : LONarray(95, 1) = "LONC1756" : LONarray(95, 2) = "LONS1756" : LONarray(95, 3) = "NODUTY" : LONarray(95, 4) = "Q"
        LONarray(96, 0) = "1772" : LONarray(96, 1) = "LONC1756" : LONarray(96, 2) = "LONS1756" : LONarray(96, 3) = "NODUTY" : LONarray(96, 4) = "R"
        LONarray(97, 0) = "1773" : LONarray(97, 1) = "LONC1756" : LONarray(97, 2) = "LONS1756" : LONarray(97, 3) = "NODUTY" : LONarray(97, 4) = "S"
        LONarray(98, 0) = "1774" : LONarray(98, 1) = "LONC1756" : LONarray(98, 2) = "LONS1756" : LONarray(98, 3) = "NODUTY" : LONarray(98, 4) = "T"
        LONarray(99, 0) = "1775" : LONarray(99, 1) = "LONC1756" : LONarray(99, 2) = "LONS1756" : LONarray(99, 3) = "NODUTY" : LONarray(99, 4) = "U"

        LONarray(100, 0) = "1776" : LONarray(100, 1) = "LONC1756" : LONarray(100, 2) = "LONS1756" : LONarray(100, 3) = "NODUTY" : LONarray(100, 4) = "A"
        LONarray(101, 0) = "1777" : LONarray(101, 1) = "LONC1756" : LONarray(101, 2) = "LONS1756" : LONarray(101, 3) = "NODUTY" : LONarray(101, 4) = "B"
        LONarray(102, 0) = "1778" : LONarray(102, 1) = "LONC1756" : LONarray(102, 2) = "LONS1756" : LONarray(102, 3) = "NODUTY" : LONarray(102, 4) = "C"
        LONarray(103, 0) = "1779" : LONarray(103, 1) = "LONC1756" : LONarray(103, 2) = "LONS1756" : LONarray(103, 3) = "NODUTY" : LONarray(103, 4) = "D"
        LONarray(104, 0) = "1780" : LONarray(104, 1) = "LONC1756" : LONarray(104, 2) = "LONS1756" : LONarray(104, 3) = "NODUTY" : LONarray(104, 4) = "E"
        LONarray(105, 0) = "1781" : LONarray(105, 1) = "LONC1756" : LONarray(105, 2) = "LONS1756" : LONarray(105, 3) = "NODUTY" : LONarray(105, 4) = "F"
        LONarray(106, 0) = "1782" : LONarray(106, 1) = "LONC1756" : LONarray(106, 2) = "LONS1756" : LONarray(106, 3) = "NODUTY" : LONarray(106, 4) = "G"
        LONarray(107, 0) = "1783" : LONarray(107, 1) = "LONC1756" : LONarray(107, 2) = "LONS1756" : LONarray(107, 3) = "NODUTY" : LONarray(107, 4) = "H"
        ' Row 108 (1784) is the first row with a dated duty name, LOND1784. It is used for two
        ' rows before LOND1786 takes over at row 110. From here pctDuty loads a dated image rather
        ' than NODUTY.jpg.
        LONarray(108, 0) = "1784" : LONarray(108, 1) = "LONC1756" : LONarray(108, 2) = "LONS1756" : LONarray(108, 3) = "LOND1784" : LONarray(108, 4) = "I"
        LONarray(109, 0) = "1785" : LONarray(109, 1) = "LONC1756" : LONarray(109, 2) = "LONS1756" : LONarray(109, 3) = "LOND1784" : LONarray(109, 4) = "K"
        LONarray(110, 0) = "1786" : LONarray(110, 1) = "LONC1756" : LONarray(110, 2) = "LONS1756" : LONarray(110, 3) = "LOND1786" : LONarray(110, 4) = "L"
        LONarray(111, 0) = "1787" : LONarray(111, 1) = "LONC1756" : LONarray(111, 2) = "LONS1756" : LONarray(111, 3) = "LOND1786" : LONarray(111, 4) = "M"
        LONarray(112, 0) = "1788" : LONarray(112, 1) = "LONC1756" : LONarray(112, 2) = "LONS1756" : LONarray(112, 3) = "LOND1786" : LONarray(112, 4) = "N"
        LONarray(113, 0) = "1789" : LONarray(113, 1) = "LONC1756" : LONarray(113, 2) = "LONS1756" : LONarray(113, 3) = "LOND1786" : LONarray(113, 4) = "O"
        LONarray(114, 0) = "1790" : LONarray(114, 1) = "LONC1756" : LONarray(114, 2) = "LONS1756" : LONarray(114, 3) = "LOND1786" : LONarray(114, 4) = "P"
        LONarray(115, 0) = "1791" : LONarray(115, 1) = "LONC1756" : LONarray(115, 2) = "LONS1756" : LONarray(115, 3) = "LOND1786" : LONarray(115, 4) = "Q"
        LONarray(116, 0) = "1792" : LONarray(116, 1) = "LONC1756" : LONarray(116, 2) = "LONS1756" : LONarray(116, 3) = "LOND1786" : LONarray(116, 4) = "R"
        LONarray(117, 0) = "1793" : LONarray(117, 1) = "LONC1756" : LONarray(117, 2) = "LONS1756" : LONarray(117, 3) = "LOND1786" : LONarray(117, 4) = "S"
        LONarray(118, 0) = "1794" : LONarray(118, 1) = "LONC1756" : LONarray(118, 2) = "LONS1756" : LONarray(118, 3) = "LOND1786" : LONarray(118, 4) = "T"
        LONarray(119, 0) = "1795" : LONarray(119, 1) = "LONC1756" : LONarray(119, 2) = "LONS1756" : LONarray(119, 3) = "LOND1786" : LONarray(119, 4) = "U"
        ' Row 120 (1796) restarts the letter at A. The 20-row letter runs continue from here, with
        ' A at rows 140, 160, 180, 200, 220, 240, 260 and 280.
        LONarray(120, 0) = "1796" : LONarray(120, 1) = "LONC1756" : LONarray(120, 2) = "LONS1756" : LONarray(120, 3) = "LOND1786" : LONarray(120, 4) = "A"
        LONarray(121, 0) = "1797" : LONarray(121, 1) = "LONC1756" : LONarray(121, 2) = "LONS1756" : LONarray(121, 3) = "LOND1786" : LONarray(121, 4) = "B"
        LONarray(122, 0) = "1798" : LONarray(122, 1) = "LONC1756" : LONarray(122, 2) = "LONS1756" : LONarray(122, 3) = "LOND1786" : LONarray(122, 4) = "C"
        LONarray(123, 0) = "1799" : LONarray(123, 1) = "LONC1756" : LONarray(123, 2) = "LONS1756" : LONarray(123, 3) = "LOND1786" : LONarray(123, 4) = "D"

        LONarray(124, 0) = "1800" : LONarray(124, 1) = "LONC1756" : LONarray(124, 2) = "LONS1756" : LONarray(124, 3) = "LOND1786" : LONarray(124, 4) = "E"
        LONarray(125, 0) = "1801" : LONarray(125, 1) = "LONC1756" : LONarray(125, 2) = "LONS1756" : LONarray(125, 3) = "LOND1786" : LONarray(125, 4) = "F"
        LONarray(126, 0) = "1802" : LONarray(126, 1) = "LONC1756" : LONarray(126, 2) = "LONS1756" : LONarray(126, 3) = "LOND1786" : LONarray(126, 4) = "G"
        LONarray(127, 0) = "1803" : LONarray(127, 1) = "LONC1756" : LONarray(127, 2) = "LONS1756" : LONarray(127, 3) = "LOND1786" : LONarray(127, 4) = "H"
        LONarray(128, 0) = "1804" : LONarray(128, 1) = "LONC1756" : LONarray(128, 2) = "LONS1756" : LONarray(128, 3) = "LOND1786" : LONarray(128, 4) = "I"
        LONarray(129, 0) = "1805" : LONarray(129, 1) = "LONC1756" : LONarray(129, 2) = "LONS1756" : LONarray(129, 3) = "LOND1786" : LONarray(129, 4) = "K"
        LONarray(130, 0) = "1806" : LONarray(130, 1) = "LONC1756" : LONarray(130, 2) = "LONS1756" : LONarray(130, 3) = "LOND1786" : LONarray(130, 4) = "L"
        LONarray(131, 0) = "1807" : LONarray(131, 1) = "LONC1756" : LONarray(131, 2) = "LONS1756" : LONarray(131, 3) = "LOND1786" : LONarray(131, 4) = "M"
        LONarray(132, 0) = "1808" : LONarray(132, 1) = "LONC1756" : LONarray(132, 2) = "LONS1756" : LONarray(132, 3) = "LOND1786" : LONarray(132, 4) = "N"
        LONarray(133, 0) = "1809" : LONarray(133, 1) = "LONC1756" : LONarray(133, 2) = "LONS1756" : LONarray(133, 3) = "LOND1786" : LONarray(133, 4) = "O"
        LONarray(134, 0) = "1810" : LONarray(134, 1) = "LONC1756" : LONarray(134, 2) = "LONS1756" : LONarray(134, 3) = "LOND1786" : LONarray(134, 4) = "P"
        LONarray(135, 0) = "1811" : LONarray(135, 1) = "LONC1756" : LONarray(135, 2) = "LONS1756" : LONarray(135, 3) = "LOND1786" : LONarray(135, 4) = "Q"
        LONarray(136, 0) = "1812" : LONarray(136, 1) = "LONC1756" : LONarray(136, 2) = "LONS1756" : LONarray(136, 3) = "LOND1786" : LONarray(136, 4) = "R"
        LONarray(137, 0) = "1813" : LONarray(137, 1) = "LONC1756" : LONarray(137, 2) = "LONS1756" : LONarray(137, 3) = "LOND1786" : LONarray(137, 4) = "S"
        LONarray(138, 0) = "1814" : LONarray(138, 1) = "LONC1756" : LONarray(138, 2) = "LONS1756" : LONarray(138, 3) = "LOND1786" : LONarray(138, 4) = "T"
        LONarray(139, 0) = "1815" : LONarray(139, 1) = "LONC1756" : LONarray(139, 2) = "LONS1756" : LONarray(139, 3) = "LOND1786" : LONarray(139, 4) = "U"
        LONarray(140, 0) = "1816" : LONarray(140, 1) = "LONC1756" : LONarray(140, 2) = "LONS1756" : LONarray(140, 3) = "LOND1786" : LONarray(140, 4) = "A"
        LONarray(141, 0) = "1817" : LONarray(141, 1) = "LONC1756" : LONarray(141, 2) = "LONS1756" : LONarray(141, 3) = "LOND1786" : LONarray(141, 4) = "B"
        LONarray(142, 0) = "1818" : LONarray(142, 1) = "LONC1756" : LONarray(142, 2) = "LONS1756" : LONarray(142, 3) = "LOND1786" : LONarray(142, 4) = "C"
        LONarray(143, 0) = "1819" : LONarray(143, 1) = "LONC1756" : LONarray(143, 2) = "LONS1756" : LONarray(143, 3) = "LOND1786" : LONarray(143, 4) = "D"

        LONarray(144, 0) = "1820" : LONarray(144, 1) = "LONC1756" : LONarray(144, 2) = "LONS1756" : LONarray(144, 3) = "LOND1786" : LONarray(144, 4) = "E"
        ' Row 145 holds year 1821 but the names LONC1822, LONS1822 and LOND1822. The year inside
        ' an image name need not equal column 0; the quiz answer comes from column 0 alone.
        LONarray(145, 0) = "1821" : LONarray(145, 1) = "LONC1822" : LONarray(145, 2) = "LONS1822" : LONarray(145, 3) = "LOND1822" : LONarray(145, 4) = "F"

        LONarray(146, 0) = "1822" : LONarray(146, 1) = "LONC1822" : LONarray(146, 2) = "LONS1822" : LONarray(146, 3) = "LOND1822" : LONarray(146, 4) = "G"
        LONarray(147, 0) = "1823" : LONarray(147, 1) = "LONC1822" : LONarray(147, 2) = "LONS1822" : LONarray(147, 3) = "LOND1822" : LONarray(147, 4) = "H"

        'london 1823- 1867
        LONarray(148, 0) = "1824" : LONarray(148, 1) = "LONC1822" : LONarray(148, 2) = "LONS1822" : LONarray(148, 3) = "LOND1822" : LONarray(148, 4) = "I"
        LONarray(149, 0) = "1825" : LONarray(149, 1) = "LONC1822" : LONarray(149, 2) = "LONS1822" : LONarray(149, 3) = "LOND1822" : LONarray(149, 4) = "K"
        LONarray(150, 0) = "1826" : LONarray(150, 1) = "LONC1822" : LONarray(150, 2) = "LONS1822" : LONarray(150, 3) = "LOND1822" : LONarray(150, 4) = "L"
        LONarray(151, 0) = "1827" : LONarray(151, 1) = "LONC1822" : LONarray(151, 2) = "LONS1822" : LONarray(151, 3) = "LOND1822" : LONarray(151, 4) = "M"
        LONarray(152, 0) = "1828" : LONarray(152, 1) = "LONC1822" : LONarray(152, 2) = "LONS1822" : LONarray(152, 3) = "LOND1822" : LONarray(152, 4) = "N"
        LONarray(153, 0) = "1829" : LONarray(153, 1) = "LONC1822" : LONarray(153, 2) = "LONS1822" : LONarray(153, 3) = "LOND1822" : LONarray(153, 4) = "O"
        LONarray(154, 0) = "1830" : LONarray(154, 1) = "LONC1822" : LONarray(154, 2) = "LONS1822" : LONarray(154, 3) = "LOND1822" : LONarray(154, 4) = "P"
        LONarray(155, 0) = "1831" : LONarray(155, 1) = "LONC1822" : LONarray(155, 2) = "LONS1822" : LONarray(155, 3) = "LOND1822" : LONarray(155, 4) = "Q"
        LONarray(156, 0) = "1832" : LONarray(156, 1) = "LONC1822" : LONarray(156, 2) = "LONS1822" : LONarray(156, 3) = "LOND1822" : LONarray(156, 4) = "R"
        LONarray(157, 0) = "1833" : LONarray(157, 1) = "LONC1822" : LONarray(157, 2) = "LONS1822" : LONarray(157, 3) = "LOND1822" : LONarray(157, 4) = "S"
        ' Row 158 (1834) changes only the duty name, to LOND1834, for four rows. Row 162 then
        ' replaces all three image names with the 1838 set.
        LONarray(158, 0) = "1834" : LONarray(158, 1) = "LONC1822" : LONarray(158, 2) = "LONS1822" : LONarray(158, 3) = "LOND1834" : LONarray(158, 4) = "T"
        LONarray(159, 0) = "1835" : LONarray(159, 1) = "LONC1822" : LONarray(159, 2) = "LONS1822" : LONarray(159, 3) = "LOND1834" : LONarray(159, 4) = "U"
        LONarray(160, 0) = "1836" : LONarray(160, 1) = "LONC1822" : LONarray(160, 2) = "LONS1822" : LONarray(160, 3) = "LOND1834" : LONarray(160, 4) = "A"
        LONarray(161, 0) = "1837" : LONarray(161, 1) = "LONC1822" : LONarray(161, 2) = "LONS1822" : LONarray(161, 3) = "LOND1834" : LONarray(161, 4) = "B"

        ' Row 162 (1838) sets LONC1838, LONS1838 and LOND1838, and all rows through 214 (1890)
        ' keep them while the year and letter advance.
        LONarray(162, 0) = "1838" : LONarray(162, 1) = "LONC1838" : LONarray(162, 2) = "LONS1838" : LONarray(162, 3) = "LOND1838" : LONarray(162, 4) = "C"
        LONarray(163, 0) = "1839" : LONarray(163, 1) = "LONC1838" : LONarray(163, 2) = "LONS1838" : LONarray(163, 3) = "LOND1838" : LONarray(163, 4) = "D"
        LONarray(164, 0) = "1840" : LONarray(164, 1) = "LONC1838" : LONarray(164, 2) = "LONS1838" : LONarray(164, 3) = "LOND1838" : LONarray(164, 4) = "E"
        LONarray(165, 0) = "1841" : LONarray(165, 1) = "LONC1838" : LONarray(165, 2) = "LONS1838" : LONarray(165, 3) = "LOND1838" : LONarray(165, 4) = "F"
        LONarray(166, 0) = "1842" : LONarray(166, 1) = "LONC1838" : LONarray(166, 2) = "LONS1838" : LONarray(166, 3) = "LOND1838" : LONarray(166, 4) = "G"
        LONarray(167, 0) = "1843" : LONarray(167, 1) = "LONC1838" : LONarray(167, 2) = "LONS1838" : LONarray(167, 3) = "LOND1838" : LONarray(167, 4) = "H"
        LONarray(168, 0) = "1844" : LONarray(168, 1) = "LONC1838" : LONarray(168, 2) = "LONS1838" : LONarray(168, 3) = "LOND1838" : LONarray(168, 4) = "I"
        LONarray(169, 0) = "1845" : LONarray(169, 1) = "LONC1838" : LONarray(169, 2) = "LONS1838" : LONarray(169, 3) = "LOND1838" : LONarray(169, 4) = "K"
        LONarray(170, 0) = "1846" : LONarray(170, 1) = "LONC1838" : LONarray(170, 2) = "LONS1838" : LONarray(170, 3) = "LOND1838" : LONarray(170, 4) = "L"
        LONarray(171, 0) = "1847" : LONarray(171, 1) = "LONC1838" : LONarray(171, 2) = "LONS1838" : LONarray(171, 3) = "LOND1838" : LONarray(171, 4) = "M"
        LONarray(172, 0) = "1848" : LONarray(172, 1) = "LONC1838" : LONarray(172, 2) = "LONS1838" : LONarray(172, 3) = "LOND1838" : LONarray(172, 4) = "N"
        LONarray(173, 0) = "1849" : LONarray(173, 1) = "LONC1838" : LONarray(173, 2) = "LONS1838" : LONarray(173, 3) = "LOND1838" : LONarray(173, 4) = "O"
        LONarray(174, 0) = "1850" : LONarray(174, 1) = "LONC1838" : LONarray(174, 2) = "LONS1838" : LONarray(174, 3) = "LOND1838" : LONarray(174, 4) = "P"
        LONarray(175, 0) = "1851" : LONarray(175, 1) = "LONC1838" : LONarray(175, 2) = "LONS1838" : LONarray(175, 3) = "LOND1838" : LONarray(175, 4) = "Q"
        LONarray(176, 0) = "1852" : LONarray(176, 1) = "LONC1838" : LONarray(176, 2) = "LONS1838" : LONarray(176, 3) = "LOND1838" : LONarray(176, 4) = "R"
        LONarray(177, 0) = "1853" : LONarray(177, 1) = "LONC1838" : LONarray(177, 2) = "LONS1838" : LONarray(177, 3) = "LOND1838" : LONarray(177, 4) = "S"
        LONarray(178, 0) = "1854" : LONarray(178, 1) = "LONC1838" : LONarray(178, 2) = "LONS1838" : LONarray(178, 3) = "LOND1838" : LONarray(178, 4) = "T"


        'london 1855-1891
        LONarray(179, 0) = "1855" : LONarray(179, 1) = "LONC1838" : LONarray(179, 2) = "LONS1838" : LONarray(179, 3) = "LOND1838" : LONarray(179, 4) = "U"
        LONarray(180, 0) = "1856" : LONarray(180, 1) = "LONC1838" : LONarray(180, 2) = "LONS1838" : LONarray(180, 3) = "LOND1838" : LONarray(180, 4) = "A"
        LONarray(181, 0) = "1857" : LONarray(181, 1) = "LONC1838" : LONarray(181, 2) = "LONS1838" : LONarray(181, 3) = "LOND1838" : LONarray(181, 4) = "B"
        LONarray(182, 0) = "1858" : LONarray(182, 1) = "LONC1838" : LONarray(182, 2) = "LONS1838" : LONarray(182, 3) = "LOND1838" : LONarray(182, 4) = "C"
        LONarray(183, 0) = "1859" : LONarray(183, 1) = "LONC1838" : LONarray(183, 2) = "LONS1838" : LONarray(183, 3) = "LOND1838" : LONarray(183, 4) = "D"
        LONarray(184, 0) = "1860" : LONarray(184, 1) = "LONC1838" : LONarray(184, 2) = "LONS1838" : LONarray(184, 3) = "LOND1838" : LONarray(184, 4) = "E"
        LONarray(185, 0) = "1861" : LONarray(185, 1) = "LONC1838" : LONarray(185, 2) = "LONS1838" : LONarray(185, 3) = "LOND1838" : LONarray(185, 4) = "F"
        LONarray(186, 0) = "1862" : LONarray(186, 1) = "LONC1838" : LONarray(186, 2) = "LONS1838" : LONarray(186, 3) = "LOND1838" : LONarray(186, 4) = "G"
        LONarray(187, 0) = "1863" : LONarray(187, 1) = "LONC1838" : LONarray(187, 2) = "LONS1838" : LONarray(187, 3) = "LOND1838" : LONarray(187, 4) = "H"
        LONarray(188, 0) = "1864" : LONarray(188, 1) = "LONC1838" : LONarray(188, 2) = "LONS1838" : LONarray(188, 3) = "LOND1838" : LONarray(188, 4) = "I"
        LONarray(189, 0) = "1865" : LONarray(189, 1) = "LONC1838" : LONarray(189, 2) = "LONS1838" : LONarray(189, 3) = "LOND1838" : LONarray(189, 4) = "K"
        LONarray(190, 0) = "1866" : LONarray(190, 1) = "LONC1838" : LONarray(190, 2) = "LONS1838" : LONarray(190, 3) = "LOND1838" : LONarray(190, 4) = "L"
        LONarray(191, 0) = "1867" : LONarray(191, 1) = "LONC1838" : LONarray(191, 2) = "LONS1838" : LONarray(191, 3) = "LOND1838" : LONarray(191, 4) = "M"
        LONarray(192, 0) = "1868" : LONarray(192, 1) = "LONC1838" : LONarray(192, 2) = "LONS1838" : LONarray(192, 3) = "LOND1838" : LONarray(192, 4) = "N"
        LONarray(193, 0) = "1869" : LONarray(193, 1) = "LONC1838" : LONarray(193, 2) = "LONS1838" : LONarray(193, 3) = "LOND1838" : LONarray(193, 4) = "O"
        LONarray(194, 0) = "1870" : LONarray(194, 1) = "LONC1838" : LONarray(194, 2) = "LONS1838" : LONarray(194, 3) = "LOND1838" : LONarray(194, 4) = "P"
        LONarray(195, 0) = "1871" : LONarray(195, 1) = "LONC1838" : LONarray(195, 2) = "LONS1838" : LONarray(195, 3) = "LOND1838" : LONarray(195, 4) = "Q"
        LONarray(196, 0) = "1872" : LONarray(196, 1) = "LONC1838" : LONarray(196, 2) = "LONS1838" : LONarray(196, 3) = "LOND1838" : LONarray(196, 4) = "R"
        LONarray(197, 0) = "1873" : LONarray(197, 1) = "LONC1838" : LONarray(197, 2) = "LONS1838" : LONarray(197, 3) = "LOND1838" : LONarray(197, 4) = "S"
        LONarray(198, 0) = "1874" : LONarray(198, 1) = "LONC1838" : LONarray(198, 2) = "LONS1838" : LONarray(198, 3) = "LOND1838" : LONarray(198, 4) = "T"
        LONarray(199, 0) = "1875" : LONarray(199, 1) = "LONC1838" : LONarray(199, 2) = "LONS1838" : LONarray(199, 3) = "LOND1838" : LONarray(199, 4) = "U"

        LONarray(200, 0) = "1876" : LONarray(200, 1) = "LONC1838" : LONarray(200, 2) = "LONS1838" : LONarray(200, 3) = "LOND1838" : LONarray(200, 4) = "A"
        LONarray(201, 0) = "1877" : LONarray(201, 1) = "LONC1838" : LONarray(201, 2) = "LONS1838" : LONarray(201, 3) = "LOND1838" : LONarray(201, 4) = "B"
        LONarray(202, 0) = "1878" : LONarray(202, 1) = "LONC1838" : LONarray(202, 2) = "LONS1838" : LONarray(202, 3) = "LOND1838" : LONarray(202, 4) = "C"
        LONarray(203, 0) = "1879" : LONarray(203, 1) = "LONC1838" : LONarray(203, 2) = "LONS1838" : LONarray(203, 3) = "LOND1838" : LONarray(203, 4) = "D"
        LONarray(204, 0) = "1880" : LONarray(204, 1) = "LONC1838" : LONarray(204, 2) = "LONS1838" : LONarray(204, 3) = "LOND1838" : LONarray(204, 4) = "E"
        LONarray(205, 0) = "1881" : LONarray(205, 1) = "LONC1838" : LONarray(205, 2) = "LONS1838" : LONarray(205, 3) = "LOND1838" : LONarray(205, 4) = "F"
        LONarray(206, 0) = "1882" : LONarray(206, 1) = "LONC1838" : LONarray(206, 2) = "LONS1838" : LONarray(206, 3) = "LOND1838" : LONarray(206, 4) = "G"
        LONarray(207, 0) = "1883" : LONarray(207, 1) = "LONC1838" : LONarray(207, 2) = "LONS1838" : LONarray(207, 3) = "LOND1838" : LONarray(207, 4) = "H"
        LONarray(208, 0) = "1884" : LONarray(208, 1) = "LONC1838" : LONarray(208, 2) = "LONS1838" : LONarray(208, 3) = "LOND1838" : LONarray(208, 4) = "I"
        LONarray(209, 0) = "1885" : LONarray(209, 1) = "LONC1838" : LONarray(209, 2) = "LONS1838" : LONarray(209, 3) = "LOND1838" : LONarray(209, 4) = "K"
        LONarray(210, 0) = "1886" : LONarray(210, 1) = "LONC1838" : LONarray(210, 2) = "LONS1838" : LONarray(210, 3) = "LOND1838" : LONarray(210, 4) = "L"
        LONarray(211, 0) = "1887" : LONarray(211, 1) = "LONC1838" : LONarray(211, 2) = "LONS1838" : LONarray(211, 3) = "LOND1838" : LONarray(211, 4) = "M"
        LONarray(212, 0) = "1888" : LONarray(212, 1) = "LONC1838" : LONarray(212, 2) = "LONS1838" : LONarray(212, 3) = "LOND1838" : LONarray(212, 4) = "N"
        LONarray(213, 0) = "1889" : LONarray(213, 1) = "LONC1838" : LONarray(213, 2) = "LONS1838" : LONarray(213, 3) = "LOND1838" : LONarray(213, 4) = "O"
        LONarray(214, 0) = "1890" : LONarray(214, 1) = "LONC1838" : LONarray(214, 2) = "LONS1838" : LONarray(214, 3) = "LOND1838" : LONarray(214, 4) = "P"

        ' Row 215 (1891) brings new 1891 town and standard images and empties the duty column
        ' again. From here to row 323, the duty box goes through the message-free catch in
        ' ShowMarks.
        LONarray(215, 0) = "1891" : LONarray(215, 1) = "LONC1891" : LONarray(215, 2) = "LONS1891" : LONarray(215, 3) = "" : LONarray(215, 4) = "Q"
        LONarray(216, 0) = "1892" : LONarray(216, 1) = "LONC1891" : LONarray(216, 2) = "LONS1891" : LONarray(216, 3) = "" : LONarray(216, 4) = "R"
        LONarray(217, 0) = "1893" : LONarray(217, 1) = "LONC1891" : LONarray(217, 2) = "LONS1891" : LONarray(217, 3) = "" : LONarray(217, 4) = "S"
        LONarray(218, 0) = "1894" : LONarray(218, 1) = "LONC1891" : LONarray(218, 2) = "LONS1891" : LONarray(218, 3) = "" : LONarray(218, 4) = "T"
        LONarray(219, 0) = "1895" : LONarray(219, 1) = "LONC1891" : LONarray(219, 2) = "LONS1891" : LONarray(219, 3) = "" : LONarray(219, 4) = "U"

        ' Row 220 (1896) starts the 1896 pair and restarts the letter at A.
        LONarray(220, 0) = "1896" : LONarray(220, 1) = "LONC1896" : LONarray(220, 2) = "LONS1896" : LONarray(220, 3) = "" : LONarray(220, 4) = "A"
        LONarray(221, 0) = "1897" : LONarray(221, 1) = "LONC1896" : LONarray(221, 2) = "LONS1896" : LONarray(221, 3) = "" : LONarray(221, 4) = "B"
        LONarray(222, 0) = "1898" : LONarray(222, 1) = "LONC1896" : LONarray(222, 2) = "LONS1896" : LONarray(222, 3) = "" : LONarray(222, 4) = "C"
        LONarray(223, 0) = "1899" : LONarray(223, 1) = "LONC1896" : LONarray(223, 2) = "LONS1896" : LONarray(223, 3) = "" : LONarray(223, 4) = "D"
        LONarray(224, 0) = "1900" : LONarray(224, 1) = "LONC1896" : LONarray(224, 2) = "LONS1896" : LONarray(224, 3) = "" : LONarray(224, 4) = "E"
        LONarray(225, 0) = "1901" : LONarray(225, 1) = "LONC1896" : LONarray(225, 2) = "LONS1896" : LONarray(225, 3) = "" : LONarray(225, 4) = "F"
        LONarray(226, 0) = "1902" : LONarray(226, 1) = "LONC1896" : LONarray(226, 2) = "LONS1896" : LONarray(226, 3) = "" : LONarray(226, 4) = "G"
        LONarray(227, 0) = "1903" : LONarray(227, 1) = "LONC1896" : LONarray(227, 2) = "LONS1896" : LONarray(227, 3) = "" : LONarray(227, 4) = "H"
        LONarray(228, 0) = "1904" : LONarray(228, 1) = "LONC1896" : LONarray(228, 2) = "LONS1896" : LONarray(228, 3) = "" : LONarray(228, 4) = "I"
        LONarray(229, 0) = "1905" : LONarray(229, 1) = "LONC1896" : LONarray(229, 2) = "LONS1896" : LONarray(229, 3) = "" : LONarray(229, 4) = "K"
        LONarray(230, 0) = "1906" : LONarray(230, 1) = "LONC1896" : LONarray(230, 2) = "LONS1896" : LONarray(230, 3) = "" : LONarray(230, 4) = "L"


        LONarray(231, 0) = "1907" : LONarray(231, 1) = "LONC1896" : LONarray(231, 2) = "LONS1896" : LONarray(231, 3) = "" : LONarray(231, 4) = "M"
        LONarray(232, 0) = "1908" : LONarray(232, 1) = "LONC1896" : LONarray(232, 2) = "LONS1896" : LONarray(232, 3) = "" : LONarray(232, 4) = "N"
        LONarray(233, 0) = "1909" : LONarray(233, 1) = "LONC1896" : LONarray(233, 2) = "LONS1896" : LONarray(233, 3) = "" : LONarray(233, 4) = "O"
        LONarray(234, 0) = "1910" : LONarray(234, 1) = "LONC1896" : LONarray(234, 2) = "LONS1896" : LONarray(234, 3) = "" : LONarray(234, 4) = "P"
        LONarray(235, 0) = "1911" : LONarray(235, 1) = "LONC1896" : LONarray(235, 2) = "LONS1896" : LONarray(235, 3) = "" : LONarray(235, 4) = "Q"
        LONarray(236, 0) = "1912" : LONarray(236, 1) = "LONC1896" : LONarray(236, 2) = "LONS1896" : LONarray(236, 3) = "" : LONarray(236, 4) = "R"
        LONarray(237, 0) = "1913" : LONarray(237, 1) = "LONC1896" : LONarray(237, 2) = "LONS1896" : LONarray(237, 3) = "" : LONarray(237, 4) = "S"
        LONarray(238, 0) = "1914" : LONarray(238, 1) = "LONC1896" : LONarray(238, 2) = "LONS1896" : LONarray(238, 3) = "" : LONarray(238, 4) = "T"
        LONarray(239, 0) = "1915" : LONarray(239, 1) = "LONC1896" : LONarray(239, 2) = "LONS1896" : LONarray(239, 3) = "" : LONarray(239, 4) = "U"

        ' Row 240 (1916) changes the town mark to LONC1916 but keeps standard LONS1896. Row 241
        ' then moves the standard to LONS1916.
        LONarray(240, 0) = "1916" : LONarray(240, 1) = "LONC1916" : LONarray(240, 2) = "LONS1896" : LONarray(240, 3) = "" : LONarray(240, 4) = "A"
        LONarray(241, 0) = "1917" : LONarray(241, 1) = "LONC1916" : LONarray(241, 2) = "LONS1916" : LONarray(241, 3) = "" : LONarray(241, 4) = "B"
        LONarray(242, 0) = "1918" : LONarray(242, 1) = "LONC1916" : LONarray(242, 2) = "LONS1916" : LONarray(242, 3) = "" : LONarray(242, 4) = "C"
        LONarray(243, 0) = "1919" : LONarray(243, 1) = "LONC1916" : LONarray(243, 2) = "LONS1916" : LONarray(243, 3) = "" : LONarray(243, 4) = "D"
        LONarray(244, 0) = "1920" : LONarray(244, 1) = "LONC1916" : LONarray(244, 2) = "LONS1916" : LONarray(244, 3) = "" : LONarray(244, 4) = "E"
        LONarray(245, 0) = "1921" : LONarray(245, 1) = "LONC1916" : LONarray(245, 2) = "LONS1916" : LONarray(245, 3) = "" : LONarray(245, 4) = "F"
        LONarray(246, 0) = "1922" : LONarray(246, 1) = "LONC1916" : LONarray(246, 2) = "LONS1916" : LONarray(246, 3) = "" : LONarray(246, 4) = "G"
        LONarray(247, 0) = "1923" : LONarray(247, 1) = "LONC1916" : LONarray(247, 2) = "LONS1916" : LONarray(247, 3) = "" : LONarray(247, 4) = "H"
        LONarray(248, 0) = "1924" : LONarray(248, 1) = "LONC1916" : LONarray(248, 2) = "LONS1916" : LONarray(248, 3) = "" : LONarray(248, 4) = "I"
        LONarray(249, 0) = "1925" : LONarray(249, 1) = "LONC1916" : LONarray(249, 2) = "LONS1916" : LONarray(249, 3) = "" : LONarray(249, 4) = "K"


        'london 1926-1959
        LONarray(250, 0) = "1926" : LONarray(250, 1) = "LONC1916" : LONarray(250, 2) = "LONS1916" : LONarray(250, 3) = "" : LONarray(250, 4) = "L"
        LONarray(251, 0) = "1927" : LONarray(251, 1) = "LONC1916" : LONarray(251, 2) = "LONS1916" : LONarray(251, 3) = "" : LONarray(251, 4) = "M"
        LONarray(252, 0) = "1928" : LONarray(252, 1) = "LONC1916" : LONarray(252, 2) = "LONS1916" : LONarray(252, 3) = "" : LONarray(252, 4) = "N"
        LONarray(253, 0) = "1929" : LONarray(253, 1) = "LONC1916" : LONarray(253, 2) = "LONS1916" : LONarray(253, 3) = "" : LONarray(253, 4) = "O"
        LONarray(254, 0) = "1930" : LONarray(254, 1) = "LONC1916" : LONarray(254, 2) = "LONS1916" : LONarray(254, 3) = "" : LONarray(254, 4) = "P"
        LONarray(255, 0) = "1931" : LONarray(255, 1) = "LONC1916" : LONarray(255, 2) = "LONS1916" : LONarray(255, 3) = "" : LONarray(255, 4) = "Q"
        LONarray(256, 0) = "1932" : LONarray(256, 1) = "LONC1916" : LONarray(256, 2) = "LONS1916" : LONarray(256, 3) = "" : LONarray(256, 4) = "R"
        LONarray(257, 0) = "1933" : LONarray(257, 1) = "LONC1916" : LONarray(257, 2) = "LONS1916" : LONarray(257, 3) = "" : LONarray(257, 4) = "S"
        LONarray(258, 0) = "1934" : LONarray(258, 1) = "LONC1916" : LONarray(258, 2) = "LONS1916" : LONarray(258, 3) = "" : LONarray(258, 4) = "T"
        LONarray(259, 0) = "1935" : LONarray(259, 1) = "LONC1916" : LONarray(259, 2) = "LONS1916" : LONarray(259, 3) = "" : LONarray(259, 4) = "U"

        ' Row 260 (1936) starts the 1936 pair, which every row keeps through row 298 (1974).
        LONarray(260, 0) = "1936" : LONarray(260, 1) = "LONC1936" : LONarray(260, 2) = "LONS1936" : LONarray(260, 3) = "" : LONarray(260, 4) = "A"
        LONarray(261, 0) = "1937" : LONarray(261, 1) = "LONC1936" : LONarray(261, 2) = "LONS1936" : LONarray(261, 3) = "" : LONarray(261, 4) = "B"
        LONarray(262, 0) = "1938" : LONarray(262, 1) = "LONC1936" : LONarray(262, 2) = "LONS1936" : LONarray(262, 3) = "" : LONarray(262, 4) = "C"
        LONarray(263, 0) = "1939" : LONarray(263, 1) = "LONC1936" : LONarray(263, 2) = "LONS1936" : LONarray(263, 3) = "" : LONarray(263, 4) = "D"
        LONarray(264, 0) = "1940" : LONarray(264, 1) = "LONC1936" : LONarray(264, 2) = "LONS1936" : LONarray(264, 3) = "" : LONarray(264, 4) = "E"
        LONarray(265, 0) = "1941" : LONarray(265, 1) = "LONC1936" : LONarray(265, 2) = "LONS1936" : LONarray(265, 3) = "" : LONarray(265, 4) = "F"
        LONarray(266, 0) = "1942" : LONarray(266, 1) = "LONC1936" : LONarray(266, 2) = "LONS1936" : LONarray(266, 3) = "" : LONarray(266, 4) = "G"
        LONarray(267, 0) = "1943" : LONarray(267, 1) = "LONC1936" : LONarray(267, 2) = "LONS1936" : LONarray(267, 3) = "" : LONarray(267, 4) = "H"
        LONarray(268, 0) = "1944" : LONarray(268, 1) = "LONC1936" : LONarray(268, 2) = "LONS1936" : LONarray(268, 3) = "" : LONarray(268, 4) = "I"
        LONarray(269, 0) = "1945" : LONarray(269, 1) = "LONC1936" : LONarray(269, 2) = "LONS1936" : LONarray(269, 3) = "" : LONarray(269, 4) = "K"
        LONarray(270, 0) = "1946" : LONarray(270, 1) = "LONC1936" : LONarray(270, 2) = "LONS1936" : LONarray(270, 3) = "" : LONarray(270, 4) = "L"
        LONarray(271, 0) = "1947" : LONarray(271, 1) = "LONC1936" : LONarray(271, 2) = "LONS1936" : LONarray(271, 3) = "" : LONarray(271, 4) = "M"
        LONarray(272, 0) = "1948" : LONarray(272, 1) = "LONC1936" : LONarray(272, 2) = "LONS1936" : LONarray(272, 3) = "" : LONarray(272, 4) = "N"
        LONarray(273, 0) = "1949" : LONarray(273, 1) = "LONC1936" : LONarray(273, 2) = "LONS1936" : LONarray(273, 3) = "" : LONarray(273, 4) = "O"
        LONarray(274, 0) = "1950" : LONarray(274, 1) = "LONC1936" : LONarray(274, 2) = "LONS1936" : LONarray(274, 3) = "" : LONarray(274, 4) = "P"

        LONarray(275, 0) = "1951" : LONarray(275, 1) = "LONC1936" : LONarray(275, 2) = "LONS1936" : LONarray(275, 3) = "" : LONarray(275, 4) = "Q"
        LONarray(276, 0) = "1952" : LONarray(276, 1) = "LONC1936" : LONarray(276, 2) = "LONS1936" : LONarray(276, 3) = "" : LONarray(276, 4) = "R"
        LONarray(277, 0) = "1953" : LONarray(277, 1) = "LONC1936" : LONarray(277, 2) = "LONS1936" : LONarray(277, 3) = "" : LONarray(277, 4) = "S"
        LONarray(278, 0) = "1954" : LONarray(278, 1) = "LONC1936" : LONarray(278, 2) = "LONS1936" : LONarray(278, 3) = "" : LONarray(278, 4) = "T"
        LONarray(279, 0) = "1955" : LONarray(279, 1) = "LONC1936" : LONarray(279, 2) = "LONS1936" : LONarray(279, 3) = "" : LONarray(279, 4) = "U"

        LONarray(280, 0) = "1956" : LONarray(280, 1) = "LONC1936" : LONarray(280, 2) = "LONS1936" : LONarray(280, 3) = "" : LONarray(280, 4) = "A"
        LONarray(281, 0) = "1957" : LONarray(281, 1) = "LONC1936" : LONarray(281, 2) = "LONS1936" : LONarray(281, 3) = "" : LONarray(281, 4) = "B"
        LONarray(282, 0) = "1958" : LONarray(282, 1) = "LONC1936" : LONarray(282, 2) = "LONS1936" : LONarray(282, 3) = "" : LONarray(282, 4) = "C"
        LONarray(283, 0) = "1959" : LONarray(283, 1) = "LONC1936" : LONarray(283, 2) = "LONS1936" : LONarray(283, 3) = "" : LONarray(283, 4) = "D"
        LONarray(284, 0) = "1960" : LONarray(284, 1) = "LONC1936" : LONarray(284, 2) = "LONS1936" : LONarray(284, 3) = "" : LONarray(284, 4) = "E"
        LONarray(285, 0) = "1961" : LONarray(285, 1) = "LONC1936" : LONarray(285, 2) = "LONS1936" : LONarray(285, 3) = "" : LONarray(285, 4) = "F"
        LONarray(286, 0) = "1962" : LONarray(286, 1) = "LONC1936" : LONarray(286, 2) = "LONS1936" : LONarray(286, 3) = "" : LONarray(286, 4) = "G"
        LONarray(287, 0) = "1963" : LONarray(287, 1) = "LONC1936" : LONarray(287, 2) = "LONS1936" : LONarray(287, 3) = "" : LONarray(287, 4) = "H"
        LONarray(288, 0) = "1964" : LONarray(288, 1) = "LONC1936" : LONarray(288, 2) = "LONS1936" : LONarray(288, 3) = "" : LONarray(288, 4) = "I"
        LONarray(289, 0) = "1965" : LONarray(289, 1) = "LONC1936" : LONarray(289, 2) = "LONS1936" : LONarray(289, 3) = "" : LONarray(289, 4) = "K"

        'london 1966-1999
        LONarray(290, 0) = "1966" : LONarray(290, 1) = "LONC1936" : LONarray(290, 2) = "LONS1936" : LONarray(290, 3) = "" : LONarray(290, 4) = "L"
        LONarray(291, 0) = "1967" : LONarray(291, 1) = "LONC1936" : LONarray(291, 2) = "LONS1936" : LONarray(291, 3) = "" : LONarray(291, 4) = "M"
        LONarray(292, 0) = "1968" : LONarray(292, 1) = "LONC1936" : LONarray(292, 2) = "LONS1936" : LONarray(292, 3) = "" : LONarray(292, 4) = "N"
        LONarray(293, 0) = "1969" : LONarray(293, 1) = "LONC1936" : LONarray(293, 2) = "LONS1936" : LONarray(293, 3) = "" : LONarray(293, 4) = "O"
        LONarray(294, 0) = "1970" : LONarray(294, 1) = "LONC1936" : LONarray(294, 2) = "LONS1936" : LONarray(294, 3) = "" : LONarray(294, 4) = "P"

        LONarray(295, 0) = "1971" : LONarray(295, 1) = "LONC1936" : LONarray(295, 2) = "LONS1936" : LONarray(295, 3) = "" : LONarray(295, 4) = "Q"
        LONarray(296, 0) = "1972" : LONarray(296, 1) = "LONC1936" : LONarray(296, 2) = "LONS1936" : LONarray(296, 3) = "" : LONarray(296, 4) = "R"
        LONarray(297, 0) = "1973" : LONarray(297, 1) = "LONC1936" : LONarray(297, 2) = "LONS1936" : LONarray(297, 3) = "" : LONarray(297, 4) = "S"
        LONarray(298, 0) = "1974" : LONarray(298, 1) = "LONC1936" : LONarray(298, 2) = "LONS1936" : LONarray(298, 3) = "" : LONarray(298, 4) = "T"

        ' Row 299 (1975) restarts the letter at A after T in row 298, one row short of the usual
        ' 20-row run, and starts the 1975 pair. This last run goes from A to U and then on through
        ' V to Z.
        LONarray(299, 0) = "1975" : LONarray(299, 1) = "LONC1975" : LONarray(299, 2) = "LONS1975" : LONarray(299, 3) = "" : LONarray(299, 4) = "A"
        LONarray(300, 0) = "1976" : LONarray(300, 1) = "LONC1975" : LONarray(300, 2) = "LONS1975" : LONarray(300, 3) = "" : LONarray(300, 4) = "B"
        LONarray(301, 0) = "1977" : LONarray(301, 1) = "LONC1975" : LONarray(301, 2) = "LONS1975" : LONarray(301, 3) = "" : LONarray(301, 4) = "C"
        LONarray(302, 0) = "1978" : LONarray(302, 1) = "LONC1975" : LONarray(302, 2) = "LONS1975" : LONarray(302, 3) = "" : LONarray(302, 4) = "D"
        LONarray(303, 0) = "1979" : LONarray(303, 1) = "LONC1975" : LONarray(303, 2) = "LONS1975" : LONarray(303, 3) = "" : LONarray(303, 4) = "E"
        LONarray(304, 0) = "1980" : LONarray(304, 1) = "LONC1975" : LONarray(304, 2) = "LONS1975" : LONarray(304, 3) = "" : LONarray(304, 4) = "F"
        LONarray(305, 0) = "1981" : LONarray(305, 1) = "LONC1975" : LONarray(305, 2) = "LONS1975" : LONarray(305, 3) = "" : LONarray(305, 4) = "G"
        LONarray(306, 0) = "1982" : LONarray(306, 1) = "LONC1975" : LONarray(306, 2) = "LONS1975" : LONarray(306, 3) = "" : LONarray(306, 4) = "H"
        LONarray(307, 0) = "1983" : LONarray(307, 1) = "LONC1975" : LONarray(307, 2) = "LONS1975" : LONarray(307, 3) = "" : LONarray(307, 4) = "I"
        LONarray(308, 0) = "1984" : LONarray(308, 1) = "LONC1975" : LONarray(308, 2) = "LONS1975" : LONarray(308, 3) = "" : LONarray(308, 4) = "K"

        LONarray(309, 0) = "1985" : LONarray(309, 1) = "LONC1975" : LONarray(309, 2) = "LONS1975" : LONarray(309, 3) = "" : LONarray(309, 4) = "L"
        LONarray(310, 0) = "1986" : LONarray(310, 1) = "LONC1975" : LONarray(310, 2) = "LONS1975" : LONarray(310, 3) = "" : LONarray(310, 4) = "M"
        LONarray(311, 0) = "1987" : LONarray(311, 1) = "LONC1975" : LONarray(311, 2) = "LONS1975" : LONarray(311, 3) = "" : LONarray(311, 4) = "N"
        LONarray(312, 0) = "1988" : LONarray(312, 1) = "LONC1975" : LONarray(312, 2) = "LONS1975" : LONarray(312, 3) = "" : LONarray(312, 4) = "O"
        LONarray(313, 0) = "1989" : LONarray(313, 1) = "LONC1975" : LONarray(313, 2) = "LONS1975" : LONarray(313, 3) = "" : LONarray(313, 4) = "P"
        LONarray(314, 0) = "1990" : LONarray(314, 1) = "LONC1975" : LONarray(314, 2) = "LONS1975" : LONarray(314, 3) = "" : LONarray(314, 4) = "Q"
        LONarray(315, 0) = "1991" : LONarray(315, 1) = "LONC1975" : LONarray(315, 2) = "LONS1975" : LONarray(315, 3) = "" : LONarray(315, 4) = "R"
        LONarray(316, 0) = "1992" : LONarray(316, 1) = "LONC1975" : LONarray(316, 2) = "LONS1975" : LONarray(316, 3) = "" : LONarray(316, 4) = "S"
        LONarray(317, 0) = "1993" : LONarray(317, 1) = "LONC1975" : LONarray(317, 2) = "LONS1975" : LONarray(317, 3) = "" : LONarray(317, 4) = "T"
        LONarray(318, 0) = "1994" : LONarray(318, 1) = "LONC1975" : LONarray(318, 2) = "LONS1975" : LONarray(318, 3) = "" : LONarray(318, 4) = "U"
        ' Row 319 (1995) carries the first letter after U in the table. Its letter image,
        ' LON1995V, follows the same built-name rule as every other row. Row 323 (1999, letter Z)
        ' is the last filled row and the highest row ShowMarks can draw.
        LONarray(319, 0) = "1995" : LONarray(319, 1) = "LONC1975" : LONarray(319, 2) = "LONS1975" : LONarray(319, 3) = "" : LONarray(319, 4) = "V"
        LONarray(320, 0) = "1996" : LONarray(320, 1) = "LONC1975" : LONarray(320, 2) = "LONS1975" : LONarray(320, 3) = "" : LONarray(320, 4) = "W"
        LONarray(321, 0) = "1997" : LONarray(321, 1) = "LONC1975" : LONarray(321, 2) = "LONS1975" : LONarray(321, 3) = "" : LONarray(321, 4) = "X"
        LONarray(322, 0) = "1998" : LONarray(322, 1) = "LONC1975" : LONarray(322, 2) = "LONS1975" : LONarray(322, 3) = "" : LONarray(322, 4) = "Y"
        LONarray(323, 0) = "1999" : LONarray(323, 1) = "LONC1975" : LONarray(323, 2) = "LONS1975" : LONarray(323, 3) = "" : LONarray(323, 4) = "Z"
        '------------------------------------------------------------------------------------------------------------


        ShowMarks()

    End Sub

    ''' <summary>
    ''' Opens a new frmLOND_marks window each time btnShowMarks is clicked. Show is modeless, so
    ''' this form stays usable and repeated clicks open further windows. The local variable named
    ''' like the type holds the only reference kept here.
    ''' </summary>
    Private Sub btnShowMarks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowMarks.Click

        Dim frmLOND_marks As New frmLOND_marks
        frmLOND_marks.Show()

    End Sub

    ''' <summary>
    ''' Repeats the designer's Dispose code, but reads the inherited Disposing property, which is
    ''' True only while the form is already being disposed, and then closes the quiz. If txtYear
    ''' has focus when Home is clicked, focus leaves it first, so the pending answer is scored
    ''' before this handler runs.
    ''' </summary>
    Private Sub btnHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHome.Click
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Scores the typed year against the row on screen. Validated is raised after txtYear loses
    ''' focus and passes validation. Clicking btnNext while txtYear has focus therefore scores the
    ''' answer before the click handler runs, which is why btnNext can call ShowMarks and change
    ''' rndvalue without affecting this comparison. The handler runs on every such focus change, but
    ''' scores each set of marks once: while txtScore shows its verdict, it returns at once.
    ''' </summary>
    Private Sub txtYear_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtYear.Validated
        If txtScore.Text <> "" Then Exit Sub


        ' Plain string equality, so only the exact characters match. For row 108, "1784" is
        ' correct, while "84" or "1785" is not. The prompt "What Year" set by btnNext cannot equal
        ' a year, so leaving the box unchanged counts as wrong. Rows with a repeated year (19 and
        ' 20, 62 and 63) share one correct answer.
        If txtYear.Text = LONarray(rndvalue, LONsub0) Then
            ' txtScore shows the verdict to the user, and rightwrong keeps the same word for
            ' column 5 of Quizarray.
            txtScore.Text = "Correct"
            rightwrong = "Correct"
            quizright += 1
        Else
            ' The wrong-answer text adds the correct year from column 0; for row 108 it reads
            ' "Incorrect 1784".
            txtScore.Text = "Incorrect " & LONarray(rndvalue, LONsub0)
            rightwrong = "Incorrect"
            quizwrong += 1
        End If

        ' Option Strict Off lets the Integer counters be assigned to Text directly, where they
        ' appear as their decimal digits.
        txtRight.Text = quizright
        txtWrong.Text = quizwrong
        ' Quizcounter is only raised at the end of this handler, so 1 is added here to count the
        ' answer just scored; after the first answer this box shows 1.
        txtShown.Text = Quizcounter + 1
        ' The / operator divides as Double, and assigning to the Integer quizpct rounds to the
        ' nearest whole number, with halves going to the even one. 2 right of 3 gives 66.67 and
        ' shows 67. 1 right of 8 gives 12.5 and shows 12. 3 right of 8 gives 37.5 and shows 38.
        ' The divisor Quizcounter + 1 is at least 1, so there is no division by zero.
        quizpct = quizright / (Quizcounter + 1) * 100
        txtPct.Text = quizpct

        ' Quizarray has rows 0 to 199, and this guard keeps writes in range. Once 200 answers are
        ' scored, later answers still update the totals on screen but are not recorded.
        If Quizcounter < 200 Then
            'Quizarray(year,type,standard,duty,letter,correct/incorrect)
            Quizarray(Quizcounter, 0) = LONarray(rndvalue, LONsub0)
            ' Copies the row as it stands in LONarray, so the record holds the stored image names
            ' and the letter, not the built letter file name.
            Quizarray(Quizcounter, 1) = LONarray(rndvalue, LONsub1)
            Quizarray(Quizcounter, 2) = LONarray(rndvalue, LONsub2)
            Quizarray(Quizcounter, 3) = LONarray(rndvalue, LONsub3)
            Quizarray(Quizcounter, 4) = LONarray(rndvalue, LONsub4)
            ' Column 5 takes rightwrong from the branch above, so the verdict must be set before
            ' this copy.
            Quizarray(Quizcounter, 5) = rightwrong
        End If
        ' Incremented after the copy, so the current answer lands in row Quizcounter and the next
        ' answer in the row after it.
        Quizcounter += 1

    End Sub

    ''' <summary>
    ''' Draws the next set of marks and resets the answer box. The wait cursor is set on the button
    ''' alone and restored once ShowMarks returns. The image loads run on the UI thread, so the form
    ''' does not respond to input until they finish.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Me.btnNext.Cursor = Cursors.WaitCursor
        ShowMarks()
        Me.btnNext.Cursor = Cursors.Default
        ' Puts the prompt in txtYear. Its nine characters exceed MaxLength 4, which limits only
        ' what the user types, not text set in code. Setting Text here does not raise Validated,
        ' so the prompt is not scored until focus next leaves the box.
        txtYear.Text = "What Year"
        txtScore.Text = ""
        ' Moves focus back to txtYear so the user can type straight away. The next time focus
        ' leaves it, the Validated handler scores the text against the row just drawn.
        Me.ActiveControl = txtYear

    End Sub

End Class
