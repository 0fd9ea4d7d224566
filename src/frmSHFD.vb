Imports System.Drawing.Image
Imports System.IO.File

Public Class frmSHFD

#Region "Variable Declarations"

    ''' <summary>
    ''' Table of hallmark data, one row per year, filled by the constructor for rows 0 to 226 (years
    ''' 1773 to 1999); rows above 226 stay Nothing. Column 0 is the year as text and is the answer
    ''' the quiz checks. Columns 1 and 2 are image base names loaded into pctCity and pctStandard.
    ''' Column 3 is the duty image base name, or empty. Column 4 is the date letter. Being Shared,
    ''' every frmSHFD instance refills and reads the same table.
    ''' </summary>
    Dim Shared SHFarray(250, 4) As String
    Dim Shared Elements(4) As String
    Dim Shared SHFmax As Integer


    Dim Shared SHFmainsub As Integer = 0
    ''' <summary>
    ''' Named column indexes into SHFarray, used by ShowMarks to pick which image name goes to which
    ''' picture box. SHFsub1 feeds pctCity, SHFsub2 feeds pctStandard and SHFsub3 feeds pctDuty. If
    ''' the column layout of SHFarray changes, these values must change with it.
    ''' </summary>
    Dim Shared SHFsub0 As Integer = 0
    Dim Shared SHFsub1 As Integer = 1
    Dim Shared SHFsub2 As Integer = 2
    Dim Shared SHFsub3 As Integer = 3
    Dim Shared SHFsub4 As Integer = 4

    Dim Shared line As String
    ''' <summary>
    ''' Scratch strings for the error text built inside ShowMarks. Each catch block overwrites them
    ''' before showing the message box, so they hold no value between calls.
    ''' </summary>
    Dim Shared Msg As String
    Dim Shared Msga As String
    Dim Shared Msgb As String
    Dim Shared Msgc As String
    Dim Shared Msgd As String
    Dim Shared Msge As String
    Dim Shared Msgf As String
    Dim Shared Msgg As String

    Dim Shared a0 As String
    Dim Shared a1 As String
    Dim Shared a2 As String
    Dim Shared a3 As String
    Dim Shared a4 As String
    Dim Shared a5 As String
    ''' <summary>
    ''' Row of SHFarray currently on screen. ShowMarks sets it, and txtYear_Validated reads it to
    ''' grade the answer and to record the row. Grading therefore always checks the most recently
    ''' shown marks, so ShowMarks must run before the user can answer.
    ''' </summary>
    Dim Shared rndvalue As Integer
    ''' <summary>
    ''' Base name of the date-letter image, kept at class level so the catch block in ShowMarks can
    ''' still report it after the load inside the Try has failed.
    ''' </summary>
    Dim Shared fname As String
    ''' <summary>
    ''' Result text of the latest answer, "Correct" or "Incorrect", set in txtYear_Validated just
    ''' before it is copied into column 5 of Quizarray.
    ''' </summary>
    Dim Shared rightwrong As String

    ''' <summary>
    ''' Log of answers given, rows 0 to 199 with six columns: the five SHFarray columns of the row
    ''' shown, then rightwrong. txtYear_Validated writes only while Quizcounter is below 200, so
    ''' later answers still count in the totals but are not logged here.
    ''' </summary>
    Dim Shared Quizarray(199, 5) As String
    ''' <summary>
    ''' Running quiz totals. Quizcounter is the number of answers graded so far and also the next
    ''' free Quizarray row. Being Shared, the totals carry over into any later frmSHFD opened in the
    ''' same run.
    ''' </summary>
    Dim Shared Quizcounter As Integer = 0
    Dim Shared quizright As Integer = 0
    Dim Shared quizwrong As Integer = 0
    ''' <summary>
    ''' Percent right as a whole number. The Double from the division in txtYear_Validated is
    ''' rounded when it is stored here.
    ''' </summary>
    Dim Shared quizpct As Integer = 0

    Dim Shared myPath As String = "C:\Documents and Settings\Evvotro\My Documents\vp\Hallmarks\Data\SHFD\"
#End Region

    ''' <summary>
    ''' Picks a random row and loads its four mark pictures from the Data\SHFD folder under the
    ''' program's folder. It declares no return type and returns nothing useful; both callers, the
    ''' constructor and btnNext_Click, ignore the result. Each picture loads in its own Try, so one
    ''' missing file does not stop the others from loading.
    ''' </summary>
    Public Function ShowMarks()
        ' The image each box showed before; it is disposed once the new one has loaded.
        Dim old As Image

        '                   Shows Pictures on front screen

        Randomize()
        ' Rnd returns a value from 0 up to but not including 1. Multiplying by 227 and
        ' truncating gives a row from 0 to 226, the last filled row. For example, Rnd() = 0.5
        ' gives Int(113.5) = 113, which is the 1886 row.
        rndvalue = CInt(Int(227 * Rnd()))

        'CityMark
        Try
            ' Image.FromFile comes from the Imports of System.Drawing.Image. The path is built
            ' from the base directory, the folder of the program file, whatever the process's
            ' working directory is. For the 1887 row the name is SHFC1834, giving
            ' "\Data\SHFD\SHFC1834.jpg".
            old = pctCity.Image
            pctCity.Image = FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/SHFD/" & SHFarray(rndvalue, SHFsub1) & ".jpg")
            If Not old Is Nothing Then old.Dispose()
        Catch ex As Exception
            ' The error text is the message, the program folder, the folder and the base name
            ' joined end to end, without ".jpg". It is shown in a box titled "error", and then the
            ' method carries on with the next picture.
            Msga = "There was an error with image file!"
            Msgb = AppDomain.CurrentDomain.BaseDirectory
            Msgc = "\Data\SHFD\"
            Msgd = SHFarray(rndvalue, SHFsub1)
            Msg = Msga & Msgb & Msgc & Msgd
            MsgBox(Msg, 0, "error")
        End Try

        'Standardmark
        Try
            ' Same load as the city picture, but it reads column 2 of the chosen row and puts the
            ' image in pctStandard.
            old = pctStandard.Image
            pctStandard.Image = FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/SHFD/" & SHFarray(rndvalue, SHFsub2) & ".jpg")
            If Not old Is Nothing Then old.Dispose()
        Catch ex As Exception
            Msga = "There was an error with image file!"
            Msgb = AppDomain.CurrentDomain.BaseDirectory
            Msgc = "\Data\SHFD\"
            Msgd = SHFarray(rndvalue, SHFsub2)
            Msg = Msga & Msgb & Msgc & Msgd
            MsgBox(Msg, 0, "error")
        End Try

        'LetterMark

        Try
            ' The letter image name is built from the year rather than taken from column 4. For
            ' example, row 114 has the year "1887", so the file is "SHF1887.jpg".
            fname = "SHF" & SHFarray(rndvalue, SHFsub0)
            old = pctLetter.Image
            pctLetter.Image = FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/SHFD/" & fname & ".jpg")
            If Not old Is Nothing Then old.Dispose()
        Catch ex As Exception
            Msga = "There was an error with image file!"
            Msgb = AppDomain.CurrentDomain.BaseDirectory
            Msgc = "\Data\SHFD\"

            ' The reported name is fname, which is already set before the load that threw, so the
            ' message names the exact file that failed.
            Msg = Msga & Msgb & Msgc & fname

            MsgBox(Msg, 0, "error")
        End Try

        'DutyMark
        Try
            ' Duty picture from column 3. Rows from 1891 on have an empty entry, so the path is
            ' only the folder followed by ".jpg".
            old = pctDuty.Image
            pctDuty.Image = FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/SHFD/" & SHFarray(rndvalue, SHFsub3) & ".jpg")
            If Not old Is Nothing Then old.Dispose()
        Catch ex As Exception
            ' On a failed load, any duty picture left over from the previous question is disposed
            ' and cleared so that it is not shown with the new marks. Unlike the other three
            ' pictures, no message is shown here.
            If Not (pctDuty.Image Is Nothing) Then
                pctDuty.Image.Dispose()
                pctDuty.Image = Nothing
            End If
        End Try

    End Function

    ''' <summary>
    ''' Builds the form, fills SHFarray and shows the first question. InitializeComponent must run
    ''' before ShowMarks because it creates the picture boxes that ShowMarks assigns to.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()

        '                           Sheffield 1773-1999

        'Sheffield 1773 to 1784
        SHFarray(0, 0) = "1773" : SHFarray(0, 1) = "SHFS1773" : SHFarray(0, 2) = "SHFC1773" : SHFarray(0, 3) = "" : SHFarray(0, 4) = "A"
        ' The row index is the year minus 1773; for example, row 1 is 1774. Rows in one block
        ' share the same city and standard image names, and only the year and letter change.
        SHFarray(1, 0) = "1774" : SHFarray(1, 1) = "SHFS1773" : SHFarray(1, 2) = "SHFC1773" : SHFarray(1, 3) = "" : SHFarray(1, 4) = "B"
        SHFarray(2, 0) = "1775" : SHFarray(2, 1) = "SHFS1773" : SHFarray(2, 2) = "SHFC1773" : SHFarray(2, 3) = "" : SHFarray(2, 4) = "C"
        SHFarray(3, 0) = "1776" : SHFarray(3, 1) = "SHFS1773" : SHFarray(3, 2) = "SHFC1773" : SHFarray(3, 3) = "" : SHFarray(3, 4) = "D"
        SHFarray(4, 0) = "1777" : SHFarray(4, 1) = "SHFS1773" : SHFarray(4, 2) = "SHFC1773" : SHFarray(4, 3) = "" : SHFarray(4, 4) = "E"
        SHFarray(5, 0) = "1778" : SHFarray(5, 1) = "SHFS1773" : SHFarray(5, 2) = "SHFC1773" : SHFarray(5, 3) = "" : SHFarray(5, 4) = "F"
        SHFarray(6, 0) = "1779" : SHFarray(6, 1) = "SHFS1773" : SHFarray(6, 2) = "SHFC1773" : SHFarray(6, 3) = "" : SHFarray(6, 4) = "G"
        SHFarray(7, 0) = "1780" : SHFarray(7, 1) = "SHFS1773" : SHFarray(7, 2) = "SHFC1773" : SHFarray(7, 3) = "" : SHFarray(7, 4) = "H"
        SHFarray(8, 0) = "1781" : SHFarray(8, 1) = "SHFS1773" : SHFarray(8, 2) = "SHFC1773" : SHFarray(8, 3) = "" : SHFarray(8, 4) = "I"
        SHFarray(9, 0) = "1782" : SHFarray(9, 1) = "SHFS1773" : SHFarray(9, 2) = "SHFC1773" : SHFarray(9, 3) = "" : SHFarray(9, 4) = "K"
        SHFarray(10, 0) = "1783" : SHFarray(10, 1) = "SHFS1773" : SHFarray(10, 2) = "SHFC1773" : SHFarray(10, 3) = "" : SHFarray(10, 4) = "L"
        ' From 1784 (row 11) column 3 holds a duty image name, so pctDuty shows a picture for this
        ' row and the rows after it.
        SHFarray(11, 0) = "1784" : SHFarray(11, 1) = "SHFS1773" : SHFarray(11, 2) = "SHFC1773" : SHFarray(11, 3) = "SHFD1784" : SHFarray(11, 4) = "M"


        'Sheffield 1785 to 1834
        SHFarray(12, 0) = "1785" : SHFarray(12, 1) = "SHFS1773" : SHFarray(12, 2) = "SHFC1773" : SHFarray(12, 3) = "SHFD1784" : SHFarray(12, 4) = "N"
        ' The duty image name changes to SHFD1786 from row 13 and stays the same through row 94,
        ' apart from the blocks that replace it further down.
        SHFarray(13, 0) = "1786" : SHFarray(13, 1) = "SHFS1773" : SHFarray(13, 2) = "SHFC1773" : SHFarray(13, 3) = "SHFD1786" : SHFarray(13, 4) = "O"
        SHFarray(14, 0) = "1787" : SHFarray(14, 1) = "SHFS1773" : SHFarray(14, 2) = "SHFC1773" : SHFarray(14, 3) = "SHFD1786" : SHFarray(14, 4) = "P"
        SHFarray(15, 0) = "1788" : SHFarray(15, 1) = "SHFS1773" : SHFarray(15, 2) = "SHFC1773" : SHFarray(15, 3) = "SHFD1786" : SHFarray(15, 4) = "Q"
        SHFarray(16, 0) = "1789" : SHFarray(16, 1) = "SHFS1773" : SHFarray(16, 2) = "SHFC1773" : SHFarray(16, 3) = "SHFD1786" : SHFarray(16, 4) = "R"
        SHFarray(17, 0) = "1790" : SHFarray(17, 1) = "SHFS1773" : SHFarray(17, 2) = "SHFC1773" : SHFarray(17, 3) = "SHFD1786" : SHFarray(17, 4) = "S"
        SHFarray(18, 0) = "1791" : SHFarray(18, 1) = "SHFS1773" : SHFarray(18, 2) = "SHFC1773" : SHFarray(18, 3) = "SHFD1786" : SHFarray(18, 4) = "T"
        SHFarray(19, 0) = "1792" : SHFarray(19, 1) = "SHFS1773" : SHFarray(19, 2) = "SHFC1773" : SHFarray(19, 3) = "SHFD1786" : SHFarray(19, 4) = "U"
        SHFarray(20, 0) = "1793" : SHFarray(20, 1) = "SHFS1773" : SHFarray(20, 2) = "SHFC1773" : SHFarray(20, 3) = "SHFD1786" : SHFarray(20, 4) = "V"
        SHFarray(21, 0) = "1794" : SHFarray(21, 1) = "SHFS1773" : SHFarray(21, 2) = "SHFC1773" : SHFarray(21, 3) = "SHFD1786" : SHFarray(21, 4) = "W"
        SHFarray(22, 0) = "1795" : SHFarray(22, 1) = "SHFS1773" : SHFarray(22, 2) = "SHFC1773" : SHFarray(22, 3) = "SHFD1786" : SHFarray(22, 4) = "X"
        SHFarray(23, 0) = "1796" : SHFarray(23, 1) = "SHFS1773" : SHFarray(23, 2) = "SHFC1773" : SHFarray(23, 3) = "SHFD1786" : SHFarray(23, 4) = "Y"
        SHFarray(24, 0) = "1797" : SHFarray(24, 1) = "SHFS1773" : SHFarray(24, 2) = "SHFC1773" : SHFarray(24, 3) = "SHFD1786" : SHFarray(24, 4) = "Z"
        ' The letter column returns to "A" after the "Z" in 1797 (row 24). A letter alone
        ' therefore repeats across cycles, and only the year in column 0 is unique.
        SHFarray(25, 0) = "1798" : SHFarray(25, 1) = "SHFS1773" : SHFarray(25, 2) = "SHFC1773" : SHFarray(25, 3) = "SHFD1786" : SHFarray(25, 4) = "A"
        SHFarray(26, 0) = "1799" : SHFarray(26, 1) = "SHFS1773" : SHFarray(26, 2) = "SHFC1773" : SHFarray(26, 3) = "SHFD1786" : SHFarray(26, 4) = "B"
        SHFarray(27, 0) = "1800" : SHFarray(27, 1) = "SHFS1773" : SHFarray(27, 2) = "SHFC1773" : SHFarray(27, 3) = "SHFD1786" : SHFarray(27, 4) = "C"
        SHFarray(28, 0) = "1801" : SHFarray(28, 1) = "SHFS1773" : SHFarray(28, 2) = "SHFC1773" : SHFarray(28, 3) = "SHFD1786" : SHFarray(28, 4) = "D"
        SHFarray(29, 0) = "1802" : SHFarray(29, 1) = "SHFS1773" : SHFarray(29, 2) = "SHFC1773" : SHFarray(29, 3) = "SHFD1786" : SHFarray(29, 4) = "E"
        SHFarray(30, 0) = "1803" : SHFarray(30, 1) = "SHFS1773" : SHFarray(30, 2) = "SHFC1773" : SHFarray(30, 3) = "SHFD1786" : SHFarray(30, 4) = "F"
        SHFarray(31, 0) = "1804" : SHFarray(31, 1) = "SHFS1773" : SHFarray(31, 2) = "SHFC1773" : SHFarray(31, 3) = "SHFD1786" : SHFarray(31, 4) = "G"
        SHFarray(32, 0) = "1805" : SHFarray(32, 1) = "SHFS1773" : SHFarray(32, 2) = "SHFC1773" : SHFarray(32, 3) = "SHFD1786" : SHFarray(32, 4) = "H"
        SHFarray(33, 0) = "1806" : SHFarray(33, 1) = "SHFS1773" : SHFarray(33, 2) = "SHFC1773" : SHFarray(33, 3) = "SHFD1786" : SHFarray(33, 4) = "I"
        SHFarray(34, 0) = "1807" : SHFarray(34, 1) = "SHFS1773" : SHFarray(34, 2) = "SHFC1773" : SHFarray(34, 3) = "SHFD1786" : SHFarray(34, 4) = "J"
        SHFarray(35, 0) = "1808" : SHFarray(35, 1) = "SHFS1773" : SHFarray(35, 2) = "SHFC1773" : SHFarray(35, 3) = "SHFD1786" : SHFarray(35, 4) = "K"
        ' Visual Basic identifiers are not case sensitive, so SHFArray here is the same array as
        ' SHFarray.
        SHFarray(36, 0) = "1809" : SHFarray(36, 1) = "SHFS1773" : SHFarray(36, 2) = "SHFC1773" : SHFarray(36, 3) = "SHFD1786" : SHFArray(36, 4) = "L"
        SHFarray(37, 0) = "1810" : SHFarray(37, 1) = "SHFS1773" : SHFarray(37, 2) = "SHFC1773" : SHFarray(37, 3) = "SHFD1786" : SHFArray(37, 4) = "M"
        SHFarray(38, 0) = "1811" : SHFarray(38, 1) = "SHFS1773" : SHFarray(38, 2) = "SHFC1773" : SHFarray(38, 3) = "SHFD1786" : SHFArray(38, 4) = "N"
        SHFarray(39, 0) = "1812" : SHFarray(39, 1) = "SHFS1773" : SHFarray(39, 2) = "SHFC1773" : SHFarray(39, 3) = "SHFD1786" : SHFArray(39, 4) = "O"
        SHFarray(40, 0) = "1813" : SHFarray(40, 1) = "SHFS1773" : SHFarray(40, 2) = "SHFC1773" : SHFarray(40, 3) = "SHFD1786" : SHFArray(40, 4) = "P"
        SHFarray(41, 0) = "1814" : SHFarray(41, 1) = "SHFS1773" : SHFarray(41, 2) = "SHFC1773" : SHFarray(41, 3) = "SHFD1786" : SHFArray(41, 4) = "Q"
        SHFarray(42, 0) = "1815" : SHFarray(42, 1) = "SHFS1773" : SHFarray(42, 2) = "SHFC1773" : SHFarray(42, 3) = "SHFD1786" : SHFArray(42, 4) = "R"
        SHFarray(43, 0) = "1816" : SHFarray(43, 1) = "SHFS1773" : SHFarray(43, 2) = "SHFC1773" : SHFarray(43, 3) = "SHFD1786" : SHFArray(43, 4) = "S"
        SHFarray(44, 0) = "1817" : SHFarray(44, 1) = "SHFS1773" : SHFarray(44, 2) = "SHFC1773" : SHFarray(44, 3) = "SHFD1786" : SHFArray(44, 4) = "T"
        SHFarray(45, 0) = "1818" : SHFarray(45, 1) = "SHFS1773" : SHFarray(45, 2) = "SHFC1773" : SHFarray(45, 3) = "SHFD1786" : SHFArray(45, 4) = "U"
        SHFarray(46, 0) = "1819" : SHFarray(46, 1) = "SHFS1773" : SHFarray(46, 2) = "SHFC1773" : SHFarray(46, 3) = "SHFD1786" : SHFArray(46, 4) = "V"
        SHFarray(47, 0) = "1820" : SHFarray(47, 1) = "SHFS1773" : SHFarray(47, 2) = "SHFC1773" : SHFarray(47, 3) = "SHFD1786" : SHFArray(47, 4) = "W"
        SHFarray(48, 0) = "1821" : SHFarray(48, 1) = "SHFS1773" : SHFarray(48, 2) = "SHFC1773" : SHFarray(48, 3) = "SHFD1786" : SHFArray(48, 4) = "X"
        SHFarray(49, 0) = "1822" : SHFarray(49, 1) = "SHFS1773" : SHFarray(49, 2) = "SHFC1773" : SHFarray(49, 3) = "SHFD1786" : SHFArray(49, 4) = "Y"
        SHFarray(50, 0) = "1823" : SHFarray(50, 1) = "SHFS1773" : SHFarray(50, 2) = "SHFC1773" : SHFarray(50, 3) = "SHFD1786" : SHFArray(50, 4) = "Z"
        SHFarray(51, 0) = "1824" : SHFarray(51, 1) = "SHFS1773" : SHFarray(51, 2) = "SHFC1773" : SHFarray(51, 3) = "SHFD1786" : SHFArray(51, 4) = "A"
        SHFarray(52, 0) = "1825" : SHFarray(52, 1) = "SHFS1773" : SHFarray(52, 2) = "SHFC1773" : SHFarray(52, 3) = "SHFD1786" : SHFArray(52, 4) = "B"
        SHFarray(53, 0) = "1826" : SHFarray(53, 1) = "SHFS1773" : SHFarray(53, 2) = "SHFC1773" : SHFarray(53, 3) = "SHFD1786" : SHFArray(53, 4) = "C"
        SHFarray(54, 0) = "1827" : SHFarray(54, 1) = "SHFS1773" : SHFarray(54, 2) = "SHFC1773" : SHFarray(54, 3) = "SHFD1786" : SHFArray(54, 4) = "D"
        SHFarray(55, 0) = "1828" : SHFarray(55, 1) = "SHFS1773" : SHFarray(55, 2) = "SHFC1773" : SHFarray(55, 3) = "SHFD1786" : SHFArray(55, 4) = "E"
        SHFarray(56, 0) = "1829" : SHFarray(56, 1) = "SHFS1773" : SHFarray(56, 2) = "SHFC1773" : SHFarray(56, 3) = "SHFD1786" : SHFArray(56, 4) = "F"
        SHFarray(57, 0) = "1830" : SHFarray(57, 1) = "SHFS1773" : SHFarray(57, 2) = "SHFC1773" : SHFarray(57, 3) = "SHFD1786" : SHFArray(57, 4) = "G"
        SHFarray(58, 0) = "1831" : SHFarray(58, 1) = "SHFS1773" : SHFarray(58, 2) = "SHFC1773" : SHFarray(58, 3) = "SHFD1786" : SHFArray(58, 4) = "H"
        SHFarray(59, 0) = "1832" : SHFarray(59, 1) = "SHFS1773" : SHFarray(59, 2) = "SHFC1773" : SHFarray(59, 3) = "SHFD1786" : SHFArray(59, 4) = "I"
        SHFarray(60, 0) = "1833" : SHFarray(60, 1) = "SHFS1773" : SHFarray(60, 2) = "SHFC1773" : SHFarray(60, 3) = "SHFD1786" : SHFArray(60, 4) = "K"

        'Sheffield 1834 to 1868
        SHFarray(61, 0) = "1834" : SHFarray(61, 1) = "SHFS1834" : SHFarray(61, 2) = "SHFC1834" : SHFarray(61, 3) = "SHFD1834" : SHFArray(61, 4) = "L"
        SHFarray(62, 0) = "1835" : SHFarray(62, 1) = "SHFS1834" : SHFarray(62, 2) = "SHFC1834" : SHFarray(62, 3) = "SHFD1834" : SHFArray(62, 4) = "M"
        SHFarray(63, 0) = "1836" : SHFarray(63, 1) = "SHFS1834" : SHFarray(63, 2) = "SHFC1834" : SHFarray(63, 3) = "SHFD1834" : SHFArray(63, 4) = "N"
        SHFarray(64, 0) = "1837" : SHFarray(64, 1) = "SHFS1834" : SHFarray(64, 2) = "SHFC1834" : SHFarray(64, 3) = "SHFD1834" : SHFArray(64, 4) = "O"
        ' From 1838 (row 65) the duty name is SHFD1838. From 1840 (row 67) it is SHFD1840, until
        ' it changes again at 1868.
        SHFarray(65, 0) = "1838" : SHFarray(65, 1) = "SHFS1834" : SHFarray(65, 2) = "SHFC1834" : SHFarray(65, 3) = "SHFD1838" : SHFArray(65, 4) = "P"
        SHFarray(66, 0) = "1839" : SHFarray(66, 1) = "SHFS1834" : SHFarray(66, 2) = "SHFC1834" : SHFarray(66, 3) = "SHFD1838" : SHFArray(66, 4) = "Q"
        SHFarray(67, 0) = "1840" : SHFarray(67, 1) = "SHFS1834" : SHFarray(67, 2) = "SHFC1834" : SHFarray(67, 3) = "SHFD1840" : SHFArray(67, 4) = "R"
        SHFarray(68, 0) = "1841" : SHFarray(68, 1) = "SHFS1834" : SHFarray(68, 2) = "SHFC1834" : SHFarray(68, 3) = "SHFD1840" : SHFArray(68, 4) = "S"
        SHFarray(69, 0) = "1842" : SHFarray(69, 1) = "SHFS1834" : SHFarray(69, 2) = "SHFC1834" : SHFarray(69, 3) = "SHFD1840" : SHFArray(69, 4) = "T"
        SHFarray(70, 0) = "1843" : SHFarray(70, 1) = "SHFS1834" : SHFarray(70, 2) = "SHFC1834" : SHFarray(70, 3) = "SHFD1840" : SHFArray(70, 4) = "U"
        SHFarray(71, 0) = "1844" : SHFarray(71, 1) = "SHFS1834" : SHFarray(71, 2) = "SHFC1834" : SHFarray(71, 3) = "SHFD1840" : SHFarray(71, 4) = "V"
        SHFarray(72, 0) = "1845" : SHFarray(72, 1) = "SHFS1834" : SHFarray(72, 2) = "SHFC1834" : SHFarray(72, 3) = "SHFD1840" : SHFarray(72, 4) = "W"
        SHFarray(73, 0) = "1846" : SHFarray(73, 1) = "SHFS1834" : SHFarray(73, 2) = "SHFC1834" : SHFarray(73, 3) = "SHFD1840" : SHFarray(73, 4) = "X"
        SHFarray(74, 0) = "1847" : SHFarray(74, 1) = "SHFS1834" : SHFarray(74, 2) = "SHFC1834" : SHFarray(74, 3) = "SHFD1840" : SHFarray(74, 4) = "Y"
        SHFarray(75, 0) = "1848" : SHFarray(75, 1) = "SHFS1834" : SHFarray(75, 2) = "SHFC1834" : SHFarray(75, 3) = "SHFD1840" : SHFarray(75, 4) = "Z"
        SHFarray(76, 0) = "1849" : SHFarray(76, 1) = "SHFS1834" : SHFarray(76, 2) = "SHFC1834" : SHFarray(76, 3) = "SHFD1840" : SHFarray(76, 4) = "A"
        SHFarray(77, 0) = "1850" : SHFarray(77, 1) = "SHFS1834" : SHFarray(77, 2) = "SHFC1834" : SHFarray(77, 3) = "SHFD1840" : SHFarray(77, 4) = "B"
        SHFarray(78, 0) = "1851" : SHFarray(78, 1) = "SHFS1834" : SHFarray(78, 2) = "SHFC1834" : SHFarray(78, 3) = "SHFD1840" : SHFarray(78, 4) = "C"
        SHFarray(79, 0) = "1852" : SHFarray(79, 1) = "SHFS1834" : SHFarray(79, 2) = "SHFC1834" : SHFarray(79, 3) = "SHFD1840" : SHFarray(79, 4) = "D"
        SHFarray(80, 0) = "1853" : SHFarray(80, 1) = "SHFS1834" : SHFarray(80, 2) = "SHFC1834" : SHFarray(80, 3) = "SHFD1840" : SHFarray(80, 4) = "E"
        SHFarray(81, 0) = "1854" : SHFarray(81, 1) = "SHFS1834" : SHFarray(81, 2) = "SHFC1834" : SHFarray(81, 3) = "SHFD1840" : SHFarray(81, 4) = "F"
        SHFarray(82, 0) = "1855" : SHFarray(82, 1) = "SHFS1834" : SHFarray(82, 2) = "SHFC1834" : SHFarray(82, 3) = "SHFD1840" : SHFarray(82, 4) = "G"
        SHFarray(83, 0) = "1856" : SHFarray(83, 1) = "SHFS1834" : SHFarray(83, 2) = "SHFC1834" : SHFarray(83, 3) = "SHFD1840" : SHFarray(83, 4) = "H"
        SHFarray(84, 0) = "1857" : SHFarray(84, 1) = "SHFS1834" : SHFarray(84, 2) = "SHFC1834" : SHFarray(84, 3) = "SHFD1840" : SHFarray(84, 4) = "I"
        SHFarray(85, 0) = "1858" : SHFarray(85, 1) = "SHFS1834" : SHFarray(85, 2) = "SHFC1834" : SHFarray(85, 3) = "SHFD1840" : SHFarray(85, 4) = "J"
        SHFarray(86, 0) = "1859" : SHFarray(86, 1) = "SHFS1834" : SHFarray(86, 2) = "SHFC1834" : SHFarray(86, 3) = "SHFD1840" : SHFarray(86, 4) = "K"
        SHFarray(87, 0) = "1860" : SHFarray(87, 1) = "SHFS1834" : SHFarray(87, 2) = "SHFC1834" : SHFarray(87, 3) = "SHFD1840" : SHFArray(87, 4) = "L"
        SHFarray(88, 0) = "1861" : SHFarray(88, 1) = "SHFS1834" : SHFarray(88, 2) = "SHFC1834" : SHFarray(88, 3) = "SHFD1840" : SHFArray(88, 4) = "M"
        SHFarray(89, 0) = "1862" : SHFarray(89, 1) = "SHFS1834" : SHFarray(89, 2) = "SHFC1834" : SHFarray(89, 3) = "SHFD1840" : SHFArray(89, 4) = "N"
        SHFarray(90, 0) = "1863" : SHFarray(90, 1) = "SHFS1834" : SHFarray(90, 2) = "SHFC1834" : SHFarray(90, 3) = "SHFD1840" : SHFArray(90, 4) = "O"
        SHFarray(91, 0) = "1864" : SHFarray(91, 1) = "SHFS1834" : SHFarray(91, 2) = "SHFC1834" : SHFarray(91, 3) = "SHFD1840" : SHFArray(91, 4) = "P"
        SHFarray(92, 0) = "1865" : SHFarray(92, 1) = "SHFS1834" : SHFarray(92, 2) = "SHFC1834" : SHFarray(92, 3) = "SHFD1840" : SHFArray(92, 4) = "Q"
        SHFarray(93, 0) = "1866" : SHFarray(93, 1) = "SHFS1834" : SHFarray(93, 2) = "SHFC1834" : SHFarray(93, 3) = "SHFD1840" : SHFArray(93, 4) = "R"
        SHFarray(94, 0) = "1867" : SHFarray(94, 1) = "SHFS1834" : SHFarray(94, 2) = "SHFC1834" : SHFarray(94, 3) = "SHFD1840" : SHFArray(94, 4) = "S"
        ' From 1868 (row 95) column 1 holds the SHFC name and column 2 the SHFS name, the reverse
        ' of the earlier rows. Because ShowMarks loads column 1 into pctCity and column 2 into
        ' pctStandard, these two pictures swap which image they show from this row on. The duty
        ' name becomes SHFD1868.
        SHFarray(95, 0) = "1868" : SHFarray(95, 1) = "SHFC1834" : SHFarray(95, 2) = "SHFS1834" : SHFarray(95, 3) = "SHFD1868" : SHFArray(95, 4) = "T"
        SHFarray(96, 0) = "1869" : SHFarray(96, 1) = "SHFC1834" : SHFarray(96, 2) = "SHFS1834" : SHFarray(96, 3) = "SHFD1868" : SHFArray(96, 4) = "U"
        SHFarray(97, 0) = "1870" : SHFarray(97, 1) = "SHFC1834" : SHFarray(97, 2) = "SHFS1834" : SHFarray(97, 3) = "SHFD1868" : SHFArray(97, 4) = "V"
        SHFarray(98, 0) = "1871" : SHFarray(98, 1) = "SHFC1834" : SHFarray(98, 2) = "SHFS1834" : SHFarray(98, 3) = "SHFD1868" : SHFArray(98, 4) = "W"
        SHFarray(99, 0) = "1872" : SHFarray(99, 1) = "SHFC1834" : SHFarray(99, 2) = "SHFS1834" : SHFarray(99, 3) = "SHFD1868" : SHFarray(99, 4) = "X"
        SHFarray(100, 0) = "1873" : SHFarray(100, 1) = "SHFC1834" : SHFarray(100, 2) = "SHFS1834" : SHFarray(100, 3) = "SHFD1868" : SHFarray(100, 4) = "Y"
        SHFarray(101, 0) = "1874" : SHFarray(101, 1) = "SHFC1834" : SHFarray(101, 2) = "SHFS1834" : SHFarray(101, 3) = "SHFD1868" : SHFarray(101, 4) = "Z"
        SHFarray(102, 0) = "1875" : SHFarray(102, 1) = "SHFC1834" : SHFarray(102, 2) = "SHFS1834" : SHFarray(102, 3) = "SHFD1868" : SHFarray(102, 4) = "A"
        SHFarray(103, 0) = "1876" : SHFarray(103, 1) = "SHFC1834" : SHFarray(103, 2) = "SHFS1834" : SHFarray(103, 3) = "SHFD1868" : SHFarray(103, 4) = "B"
        SHFarray(104, 0) = "1877" : SHFarray(104, 1) = "SHFC1834" : SHFarray(104, 2) = "SHFS1834" : SHFarray(104, 3) = "SHFD1868" : SHFarray(104, 4) = "C"
        SHFarray(105, 0) = "1878" : SHFarray(105, 1) = "SHFC1834" : SHFarray(105, 2) = "SHFS1834" : SHFarray(105, 3) = "SHFD1868" : SHFarray(105, 4) = "D"
        SHFarray(106, 0) = "1879" : SHFarray(106, 1) = "SHFC1834" : SHFarray(106, 2) = "SHFS1834" : SHFarray(106, 3) = "SHFD1868" : SHFarray(106, 4) = "E"
        SHFarray(107, 0) = "1880" : SHFarray(107, 1) = "SHFC1834" : SHFarray(107, 2) = "SHFS1834" : SHFarray(107, 3) = "SHFD1868" : SHFarray(107, 4) = "F"
        SHFarray(108, 0) = "1881" : SHFarray(108, 1) = "SHFC1834" : SHFarray(108, 2) = "SHFS1834" : SHFarray(108, 3) = "SHFD1868" : SHFarray(108, 4) = "G"
        SHFarray(109, 0) = "1882" : SHFarray(109, 1) = "SHFC1834" : SHFarray(109, 2) = "SHFS1834" : SHFarray(109, 3) = "SHFD1868" : SHFarray(109, 4) = "H"
        SHFarray(110, 0) = "1883" : SHFarray(110, 1) = "SHFC1834" : SHFarray(110, 2) = "SHFS1834" : SHFarray(110, 3) = "SHFD1868" : SHFarray(110, 4) = "I"
        SHFarray(111, 0) = "1884" : SHFarray(111, 1) = "SHFC1834" : SHFarray(111, 2) = "SHFS1834" : SHFarray(111, 3) = "SHFD1868" : SHFarray(111, 4) = "K"
        SHFarray(112, 0) = "1885" : SHFarray(112, 1) = "SHFC1834" : SHFarray(112, 2) = "SHFS1834" : SHFarray(112, 3) = "SHFD1868" : SHFarray(112, 4) = "L"
        SHFarray(113, 0) = "1886" : SHFarray(113, 1) = "SHFC1834" : SHFarray(113, 2) = "SHFS1834" : SHFarray(113, 3) = "SHFD1868" : SHFarray(113, 4) = "M"
        SHFarray(114, 0) = "1887" : SHFarray(114, 1) = "SHFC1834" : SHFarray(114, 2) = "SHFS1834" : SHFarray(114, 3) = "SHFD1868" : SHFarray(114, 4) = "N"
        SHFarray(115, 0) = "1888" : SHFarray(115, 1) = "SHFC1834" : SHFarray(115, 2) = "SHFS1834" : SHFarray(115, 3) = "SHFD1868" : SHFarray(115, 4) = "O"
        SHFarray(116, 0) = "1889" : SHFarray(116, 1) = "SHFC1834" : SHFarray(116, 2) = "SHFS1834" : SHFarray(116, 3) = "SHFD1868" : SHFarray(116, 4) = "P"
        SHFarray(117, 0) = "1890" : SHFarray(117, 1) = "SHFC1834" : SHFarray(117, 2) = "SHFS1834" : SHFarray(117, 3) = "SHFD1868" : SHFarray(117, 4) = "Q"

        'Sheffield 1891 to 1914
        SHFarray(118, 0) = "1891" : SHFarray(118, 1) = "SHFC1891" : SHFarray(118, 2) = "SHFS1891" : SHFarray(118, 3) = "" : SHFarray(118, 4) = "R"
        ' From 1891 (row 118) the duty column is empty, so ShowMarks reaches the duty catch block
        ' and clears pctDuty for these years and all later ones.
        SHFarray(119, 0) = "1892" : SHFarray(119, 1) = "SHFC1891" : SHFarray(119, 2) = "SHFS1891" : SHFarray(119, 3) = "" : SHFarray(119, 4) = "S"
        SHFarray(120, 0) = "1893" : SHFarray(120, 1) = "SHFC1891" : SHFarray(120, 2) = "SHFS1891" : SHFarray(120, 3) = "" : SHFarray(120, 4) = "T"
        SHFarray(121, 0) = "1894" : SHFarray(121, 1) = "SHFC1891" : SHFarray(121, 2) = "SHFS1891" : SHFarray(121, 3) = "" : SHFarray(121, 4) = "U"
        SHFarray(122, 0) = "1895" : SHFarray(122, 1) = "SHFC1891" : SHFarray(122, 2) = "SHFS1891" : SHFarray(122, 3) = "" : SHFarray(122, 4) = "V"
        SHFarray(123, 0) = "1896" : SHFarray(123, 1) = "SHFC1891" : SHFarray(123, 2) = "SHFS1891" : SHFarray(123, 3) = "" : SHFarray(123, 4) = "W"
        SHFarray(124, 0) = "1897" : SHFarray(124, 1) = "SHFC1891" : SHFarray(124, 2) = "SHFS1891" : SHFarray(124, 3) = "" : SHFarray(124, 4) = "X"
        SHFarray(125, 0) = "1898" : SHFarray(125, 1) = "SHFC1891" : SHFarray(125, 2) = "SHFS1891" : SHFarray(125, 3) = "" : SHFarray(125, 4) = "Y"
        SHFarray(126, 0) = "1899" : SHFarray(126, 1) = "SHFC1891" : SHFarray(126, 2) = "SHFS1891" : SHFarray(126, 3) = "" : SHFarray(126, 4) = "Z"
        SHFarray(127, 0) = "1900" : SHFarray(127, 1) = "SHFC1891" : SHFarray(127, 2) = "SHFS1891" : SHFarray(127, 3) = "" : SHFarray(127, 4) = "A"
        SHFarray(128, 0) = "1901" : SHFarray(128, 1) = "SHFC1891" : SHFarray(128, 2) = "SHFS1891" : SHFarray(128, 3) = "" : SHFarray(128, 4) = "B"
        SHFarray(129, 0) = "1902" : SHFarray(129, 1) = "SHFC1891" : SHFarray(129, 2) = "SHFS1891" : SHFarray(129, 3) = "" : SHFarray(129, 4) = "C"
        SHFarray(130, 0) = "1903" : SHFarray(130, 1) = "SHFC1891" : SHFarray(130, 2) = "SHFS1891" : SHFarray(130, 3) = "" : SHFarray(130, 4) = "D"
        SHFarray(131, 0) = "1904" : SHFarray(131, 1) = "SHFC1891" : SHFarray(131, 2) = "SHFS1891" : SHFarray(131, 3) = "" : SHFarray(131, 4) = "E"
        SHFarray(132, 0) = "1905" : SHFarray(132, 1) = "SHFC1891" : SHFarray(132, 2) = "SHFS1891" : SHFarray(132, 3) = "" : SHFarray(132, 4) = "F"
        SHFarray(133, 0) = "1906" : SHFarray(133, 1) = "SHFC1891" : SHFarray(133, 2) = "SHFS1891" : SHFarray(133, 3) = "" : SHFarray(133, 4) = "G"
        SHFarray(134, 0) = "1907" : SHFarray(134, 1) = "SHFC1891" : SHFarray(134, 2) = "SHFS1891" : SHFarray(134, 3) = "" : SHFarray(134, 4) = "H"
        SHFarray(135, 0) = "1908" : SHFarray(135, 1) = "SHFC1891" : SHFarray(135, 2) = "SHFS1891" : SHFarray(135, 3) = "" : SHFarray(135, 4) = "I"
        SHFarray(136, 0) = "1909" : SHFarray(136, 1) = "SHFC1891" : SHFarray(136, 2) = "SHFS1891" : SHFarray(136, 3) = "" : SHFarray(136, 4) = "K"
        SHFarray(137, 0) = "1910" : SHFarray(137, 1) = "SHFC1891" : SHFarray(137, 2) = "SHFS1891" : SHFarray(137, 3) = "" : SHFarray(137, 4) = "L"
        SHFarray(138, 0) = "1911" : SHFarray(138, 1) = "SHFC1891" : SHFarray(138, 2) = "SHFS1891" : SHFarray(138, 3) = "" : SHFarray(138, 4) = "M"
        SHFarray(139, 0) = "1912" : SHFarray(139, 1) = "SHFC1891" : SHFarray(139, 2) = "SHFS1891" : SHFarray(139, 3) = "" : SHFarray(139, 4) = "N"
        SHFarray(140, 0) = "1913" : SHFarray(140, 1) = "SHFC1891" : SHFarray(140, 2) = "SHFS1891" : SHFarray(140, 3) = "" : SHFarray(140, 4) = "O"
        ' Row 141, the year 1914, already uses the SHFC1914 and SHFS1914 names, so it belongs with
        ' the 1915 to 1917 rows that follow rather than with the block above it.
        SHFarray(141, 0) = "1914" : SHFarray(141, 1) = "SHFC1914" : SHFarray(141, 2) = "SHFS1914" : SHFarray(141, 3) = "" : SHFarray(141, 4) = "P"


        'Sheffield 1914 - 1918
        SHFarray(142, 0) = "1915" : SHFarray(142, 1) = "SHFC1914" : SHFarray(142, 2) = "SHFS1914" : SHFarray(142, 3) = "" : SHFarray(142, 4) = "Q"
        SHFarray(143, 0) = "1916" : SHFarray(143, 1) = "SHFC1914" : SHFarray(143, 2) = "SHFS1914" : SHFarray(143, 3) = "" : SHFarray(143, 4) = "R"
        SHFarray(144, 0) = "1917" : SHFarray(144, 1) = "SHFC1914" : SHFarray(144, 2) = "SHFS1914" : SHFarray(144, 3) = "" : SHFarray(144, 4) = "S"
        'Sheffield 1918
        SHFarray(145, 0) = "1918" : SHFarray(145, 1) = "SHFC1918" : SHFarray(145, 2) = "SHFS1918" : SHFarray(145, 3) = "" : SHFarray(145, 4) = "T"
        ' From 1918 (row 145) to 1974 (row 201) every row uses SHFC1918 and SHFS1918, the longest
        ' block in the table.
        SHFarray(146, 0) = "1919" : SHFarray(146, 1) = "SHFC1918" : SHFarray(146, 2) = "SHFS1918" : SHFarray(146, 3) = "" : SHFarray(146, 4) = "U"
        SHFarray(147, 0) = "1920" : SHFarray(147, 1) = "SHFC1918" : SHFarray(147, 2) = "SHFS1918" : SHFarray(147, 3) = "" : SHFarray(147, 4) = "V"
        SHFarray(148, 0) = "1921" : SHFarray(148, 1) = "SHFC1918" : SHFarray(148, 2) = "SHFS1918" : SHFarray(148, 3) = "" : SHFarray(148, 4) = "W"
        SHFarray(149, 0) = "1922" : SHFarray(149, 1) = "SHFC1918" : SHFarray(149, 2) = "SHFS1918" : SHFarray(149, 3) = "" : SHFarray(149, 4) = "X"
        SHFarray(150, 0) = "1923" : SHFarray(150, 1) = "SHFC1918" : SHFarray(150, 2) = "SHFS1918" : SHFarray(150, 3) = "" : SHFarray(150, 4) = "Y"
        SHFarray(151, 0) = "1924" : SHFarray(151, 1) = "SHFC1918" : SHFarray(151, 2) = "SHFS1918" : SHFarray(151, 3) = "" : SHFarray(151, 4) = "Z"
        SHFarray(152, 0) = "1925" : SHFarray(152, 1) = "SHFC1918" : SHFarray(152, 2) = "SHFS1918" : SHFarray(152, 3) = "" : SHFarray(152, 4) = "A"
        SHFarray(153, 0) = "1926" : SHFarray(153, 1) = "SHFC1918" : SHFarray(153, 2) = "SHFS1918" : SHFarray(153, 3) = "" : SHFarray(153, 4) = "B"
        SHFarray(154, 0) = "1927" : SHFarray(154, 1) = "SHFC1918" : SHFarray(154, 2) = "SHFS1918" : SHFarray(154, 3) = "" : SHFarray(154, 4) = "C"
        SHFarray(155, 0) = "1928" : SHFarray(155, 1) = "SHFC1918" : SHFarray(155, 2) = "SHFS1918" : SHFarray(155, 3) = "" : SHFarray(155, 4) = "D"
        SHFarray(156, 0) = "1929" : SHFarray(156, 1) = "SHFC1918" : SHFarray(156, 2) = "SHFS1918" : SHFarray(156, 3) = "" : SHFarray(156, 4) = "E"
        SHFarray(157, 0) = "1930" : SHFarray(157, 1) = "SHFC1918" : SHFarray(157, 2) = "SHFS1918" : SHFarray(157, 3) = "" : SHFarray(157, 4) = "F"
        SHFarray(158, 0) = "1931" : SHFarray(158, 1) = "SHFC1918" : SHFarray(158, 2) = "SHFS1918" : SHFarray(158, 3) = "" : SHFarray(158, 4) = "G"
        SHFarray(159, 0) = "1932" : SHFarray(159, 1) = "SHFC1918" : SHFarray(159, 2) = "SHFS1918" : SHFarray(159, 3) = "" : SHFarray(159, 4) = "H"
        SHFarray(160, 0) = "1933" : SHFarray(160, 1) = "SHFC1918" : SHFarray(160, 2) = "SHFS1918" : SHFarray(160, 3) = "" : SHFarray(160, 4) = "J"
        SHFarray(161, 0) = "1934" : SHFarray(161, 1) = "SHFC1918" : SHFarray(161, 2) = "SHFS1918" : SHFarray(161, 3) = "" : SHFarray(161, 4) = "K"
        SHFarray(162, 0) = "1935" : SHFarray(162, 1) = "SHFC1918" : SHFarray(162, 2) = "SHFS1918" : SHFarray(162, 3) = "" : SHFarray(162, 4) = "L"
        SHFarray(163, 0) = "1936" : SHFarray(163, 1) = "SHFC1918" : SHFarray(163, 2) = "SHFS1918" : SHFarray(163, 3) = "" : SHFarray(163, 4) = "M"
        SHFarray(164, 0) = "1937" : SHFarray(164, 1) = "SHFC1918" : SHFarray(164, 2) = "SHFS1918" : SHFarray(164, 3) = "" : SHFarray(164, 4) = "N"
        SHFarray(165, 0) = "1938" : SHFarray(165, 1) = "SHFC1918" : SHFarray(165, 2) = "SHFS1918" : SHFarray(165, 3) = "" : SHFarray(165, 4) = "O"
        SHFarray(166, 0) = "1939" : SHFarray(166, 1) = "SHFC1918" : SHFarray(166, 2) = "SHFS1918" : SHFarray(166, 3) = "" : SHFarray(166, 4) = "P"
        SHFarray(167, 0) = "1940" : SHFarray(167, 1) = "SHFC1918" : SHFarray(167, 2) = "SHFS1918" : SHFarray(167, 3) = "" : SHFarray(167, 4) = "Q"
        SHFarray(168, 0) = "1941" : SHFarray(168, 1) = "SHFC1918" : SHFarray(168, 2) = "SHFS1918" : SHFarray(168, 3) = "" : SHFarray(168, 4) = "R"
        SHFarray(169, 0) = "1942" : SHFarray(169, 1) = "SHFC1918" : SHFarray(169, 2) = "SHFS1918" : SHFarray(169, 3) = "" : SHFarray(169, 4) = "S"
        SHFarray(170, 0) = "1943" : SHFarray(170, 1) = "SHFC1918" : SHFarray(170, 2) = "SHFS1918" : SHFarray(170, 3) = "" : SHFarray(170, 4) = "T"
        SHFarray(171, 0) = "1944" : SHFarray(171, 1) = "SHFC1918" : SHFarray(171, 2) = "SHFS1918" : SHFarray(171, 3) = "" : SHFarray(171, 4) = "U"
        SHFarray(172, 0) = "1945" : SHFarray(172, 1) = "SHFC1918" : SHFarray(172, 2) = "SHFS1918" : SHFarray(172, 3) = "" : SHFarray(172, 4) = "V"
        SHFarray(173, 0) = "1946" : SHFarray(173, 1) = "SHFC1918" : SHFarray(173, 2) = "SHFS1918" : SHFarray(173, 3) = "" : SHFarray(173, 4) = "W"
        SHFarray(174, 0) = "1947" : SHFarray(174, 1) = "SHFC1918" : SHFarray(174, 2) = "SHFS1918" : SHFarray(174, 3) = "" : SHFarray(174, 4) = "X"
        SHFarray(175, 0) = "1948" : SHFarray(175, 1) = "SHFC1918" : SHFarray(175, 2) = "SHFS1918" : SHFarray(175, 3) = "" : SHFarray(175, 4) = "Y"
        SHFarray(176, 0) = "1949" : SHFarray(176, 1) = "SHFC1918" : SHFarray(176, 2) = "SHFS1918" : SHFarray(176, 3) = "" : SHFarray(176, 4) = "Z"
        SHFarray(177, 0) = "1950" : SHFarray(177, 1) = "SHFC1918" : SHFarray(177, 2) = "SHFS1918" : SHFarray(177, 3) = "" : SHFarray(177, 4) = "A"
        SHFarray(178, 0) = "1951" : SHFarray(178, 1) = "SHFC1918" : SHFarray(178, 2) = "SHFS1918" : SHFarray(178, 3) = "" : SHFarray(178, 4) = "B"
        SHFarray(179, 0) = "1952" : SHFarray(179, 1) = "SHFC1918" : SHFarray(179, 2) = "SHFS1918" : SHFarray(179, 3) = "" : SHFarray(179, 4) = "C"
        SHFarray(180, 0) = "1953" : SHFarray(180, 1) = "SHFC1918" : SHFarray(180, 2) = "SHFS1918" : SHFarray(180, 3) = "" : SHFarray(180, 4) = "D"
        SHFarray(181, 0) = "1954" : SHFarray(181, 1) = "SHFC1918" : SHFarray(181, 2) = "SHFS1918" : SHFarray(181, 3) = "" : SHFarray(181, 4) = "E"
        SHFarray(182, 0) = "1955" : SHFarray(182, 1) = "SHFC1918" : SHFarray(182, 2) = "SHFS1918" : SHFarray(182, 3) = "" : SHFarray(182, 4) = "F"
        SHFarray(183, 0) = "1956" : SHFarray(183, 1) = "SHFC1918" : SHFarray(183, 2) = "SHFS1918" : SHFarray(183, 3) = "" : SHFarray(183, 4) = "G"
        SHFarray(184, 0) = "1957" : SHFarray(184, 1) = "SHFC1918" : SHFarray(184, 2) = "SHFS1918" : SHFarray(184, 3) = "" : SHFarray(184, 4) = "H"
        SHFarray(185, 0) = "1958" : SHFarray(185, 1) = "SHFC1918" : SHFarray(185, 2) = "SHFS1918" : SHFarray(185, 3) = "" : SHFarray(185, 4) = "J"
        SHFarray(186, 0) = "1959" : SHFarray(186, 1) = "SHFC1918" : SHFarray(186, 2) = "SHFS1918" : SHFarray(186, 3) = "" : SHFarray(186, 4) = "K"
        SHFarray(187, 0) = "1960" : SHFarray(187, 1) = "SHFC1918" : SHFarray(187, 2) = "SHFS1918" : SHFarray(187, 3) = "" : SHFarray(187, 4) = "L"
        SHFarray(188, 0) = "1961" : SHFarray(188, 1) = "SHFC1918" : SHFarray(188, 2) = "SHFS1918" : SHFarray(188, 3) = "" : SHFarray(188, 4) = "M"
        SHFarray(189, 0) = "1962" : SHFarray(189, 1) = "SHFC1918" : SHFarray(189, 2) = "SHFS1918" : SHFarray(189, 3) = "" : SHFarray(189, 4) = "N"
        SHFarray(190, 0) = "1963" : SHFarray(190, 1) = "SHFC1918" : SHFarray(190, 2) = "SHFS1918" : SHFarray(190, 3) = "" : SHFarray(190, 4) = "O"
        SHFarray(191, 0) = "1964" : SHFarray(191, 1) = "SHFC1918" : SHFarray(191, 2) = "SHFS1918" : SHFarray(191, 3) = "" : SHFarray(191, 4) = "P"
        SHFarray(192, 0) = "1965" : SHFarray(192, 1) = "SHFC1918" : SHFarray(192, 2) = "SHFS1918" : SHFarray(192, 3) = "" : SHFarray(192, 4) = "Q"
        SHFarray(193, 0) = "1966" : SHFarray(193, 1) = "SHFC1918" : SHFarray(193, 2) = "SHFS1918" : SHFarray(193, 3) = "" : SHFarray(193, 4) = "R"
        SHFarray(194, 0) = "1967" : SHFarray(194, 1) = "SHFC1918" : SHFarray(194, 2) = "SHFS1918" : SHFarray(194, 3) = "" : SHFarray(194, 4) = "S"
        SHFarray(195, 0) = "1968" : SHFarray(195, 1) = "SHFC1918" : SHFarray(195, 2) = "SHFS1918" : SHFarray(195, 3) = "" : SHFarray(195, 4) = "T"
        SHFarray(196, 0) = "1969" : SHFarray(196, 1) = "SHFC1918" : SHFarray(196, 2) = "SHFS1918" : SHFarray(196, 3) = "" : SHFarray(196, 4) = "U"
        SHFarray(197, 0) = "1970" : SHFarray(197, 1) = "SHFC1918" : SHFarray(197, 2) = "SHFS1918" : SHFarray(197, 3) = "" : SHFarray(197, 4) = "V"
        SHFarray(198, 0) = "1971" : SHFarray(198, 1) = "SHFC1918" : SHFarray(198, 2) = "SHFS1918" : SHFarray(198, 3) = "" : SHFarray(198, 4) = "W"
        SHFarray(199, 0) = "1972" : SHFarray(199, 1) = "SHFC1918" : SHFarray(199, 2) = "SHFS1918" : SHFarray(199, 3) = "" : SHFarray(199, 4) = "X"
        SHFarray(200, 0) = "1973" : SHFarray(200, 1) = "SHFC1918" : SHFarray(200, 2) = "SHFS1918" : SHFarray(200, 3) = "" : SHFarray(200, 4) = "Y"
        SHFarray(201, 0) = "1974" : SHFarray(201, 1) = "SHFC1918" : SHFarray(201, 2) = "SHFS1918" : SHFarray(201, 3) = "" : SHFarray(201, 4) = "Z"

        'Sheffield 1975 - 1983
        SHFarray(202, 0) = "1975" : SHFarray(202, 1) = "SHFC1975" : SHFarray(202, 2) = "SHFS1975" : SHFarray(202, 3) = "" : SHFarray(202, 4) = "A"
        ' From 1975 (row 202) the rows use SHFC1975 and SHFS1975 through to the end of the table.
        SHFarray(203, 0) = "1976" : SHFarray(203, 1) = "SHFC1975" : SHFarray(203, 2) = "SHFS1975" : SHFarray(203, 3) = "" : SHFarray(203, 4) = "B"
        SHFarray(204, 0) = "1977" : SHFarray(204, 1) = "SHFC1975" : SHFarray(204, 2) = "SHFS1975" : SHFarray(204, 3) = "" : SHFarray(204, 4) = "C"
        SHFarray(205, 0) = "1978" : SHFarray(205, 1) = "SHFC1975" : SHFarray(205, 2) = "SHFS1975" : SHFarray(205, 3) = "" : SHFarray(205, 4) = "D"
        SHFarray(206, 0) = "1979" : SHFarray(206, 1) = "SHFC1975" : SHFarray(206, 2) = "SHFS1975" : SHFarray(206, 3) = "" : SHFarray(206, 4) = "E"
        SHFarray(207, 0) = "1980" : SHFarray(207, 1) = "SHFC1975" : SHFarray(207, 2) = "SHFS1975" : SHFarray(207, 3) = "" : SHFarray(207, 4) = "F"
        SHFarray(208, 0) = "1981" : SHFarray(208, 1) = "SHFC1975" : SHFarray(208, 2) = "SHFS1975" : SHFarray(208, 3) = "" : SHFarray(208, 4) = "G"
        SHFarray(209, 0) = "1982" : SHFarray(209, 1) = "SHFC1975" : SHFarray(209, 2) = "SHFS1975" : SHFarray(209, 3) = "" : SHFarray(209, 4) = "H"
        SHFarray(210, 0) = "1983" : SHFarray(210, 1) = "SHFC1975" : SHFarray(210, 2) = "SHFS1975" : SHFarray(210, 3) = "" : SHFarray(210, 4) = "J"
        'Sheffield 1984 - 1999
        SHFarray(211, 0) = "1984" : SHFarray(211, 1) = "SHFC1975" : SHFarray(211, 2) = "SHFS1975" : SHFarray(211, 3) = "" : SHFarray(211, 4) = "K"
        SHFarray(212, 0) = "1985" : SHFarray(212, 1) = "SHFC1975" : SHFarray(212, 2) = "SHFS1975" : SHFarray(212, 3) = "" : SHFarray(212, 4) = "L"
        SHFarray(213, 0) = "1986" : SHFarray(213, 1) = "SHFC1975" : SHFarray(213, 2) = "SHFS1975" : SHFarray(213, 3) = "" : SHFarray(213, 4) = "M"
        SHFarray(214, 0) = "1987" : SHFarray(214, 1) = "SHFC1975" : SHFarray(214, 2) = "SHFS1975" : SHFarray(214, 3) = "" : SHFarray(214, 4) = "N"
        SHFarray(215, 0) = "1988" : SHFarray(215, 1) = "SHFC1975" : SHFarray(215, 2) = "SHFS1975" : SHFarray(215, 3) = "" : SHFarray(215, 4) = "O"
        SHFarray(216, 0) = "1989" : SHFarray(216, 1) = "SHFC1975" : SHFarray(216, 2) = "SHFS1975" : SHFarray(216, 3) = "" : SHFarray(216, 4) = "P"
        SHFarray(217, 0) = "1990" : SHFarray(217, 1) = "SHFC1975" : SHFarray(217, 2) = "SHFS1975" : SHFarray(217, 3) = "" : SHFarray(217, 4) = "Q"
        SHFarray(218, 0) = "1991" : SHFarray(218, 1) = "SHFC1975" : SHFarray(218, 2) = "SHFS1975" : SHFarray(218, 3) = "" : SHFarray(218, 4) = "R"
        SHFarray(219, 0) = "1992" : SHFarray(219, 1) = "SHFC1975" : SHFarray(219, 2) = "SHFS1975" : SHFarray(219, 3) = "" : SHFarray(219, 4) = "S"
        SHFarray(220, 0) = "1993" : SHFarray(220, 1) = "SHFC1975" : SHFarray(220, 2) = "SHFS1975" : SHFarray(220, 3) = "" : SHFarray(220, 4) = "T"
        SHFarray(221, 0) = "1994" : SHFarray(221, 1) = "SHFC1975" : SHFarray(221, 2) = "SHFS1975" : SHFarray(221, 3) = "" : SHFarray(221, 4) = "U"
        SHFarray(222, 0) = "1995" : SHFarray(222, 1) = "SHFC1975" : SHFarray(222, 2) = "SHFS1975" : SHFarray(222, 3) = "" : SHFarray(222, 4) = "V"
        SHFarray(223, 0) = "1996" : SHFarray(223, 1) = "SHFC1975" : SHFarray(223, 2) = "SHFS1975" : SHFarray(223, 3) = "" : SHFarray(223, 4) = "W"
        SHFarray(224, 0) = "1997" : SHFarray(224, 1) = "SHFC1975" : SHFarray(224, 2) = "SHFS1975" : SHFarray(224, 3) = "" : SHFarray(224, 4) = "X"
        SHFarray(225, 0) = "1998" : SHFarray(225, 1) = "SHFC1975" : SHFarray(225, 2) = "SHFS1975" : SHFarray(225, 3) = "" : SHFarray(225, 4) = "Y"
        ' Row 226 is the last filled row. The random range in ShowMarks stops at 226, so adding a
        ' year means adding a row here and raising the 227 in ShowMarks to match.
        SHFarray(226, 0) = "1999" : SHFarray(226, 1) = "SHFC1975" : SHFarray(226, 2) = "SHFS1975" : SHFarray(226, 3) = "" : SHFarray(226, 4) = "Z"

        ' Shows the first set of marks so that a question is on screen as soon as the form opens.
        ' This also sets rndvalue before any answer can be graded.
        ShowMarks()

    End Sub

#Region "Menu Buttons"

    ''' <summary>
    ''' Opens a new frmSHFD_marks window each time the Show Marks button is clicked. Show does not
    ''' block, so the quiz form stays usable while that window is open.
    ''' </summary>
    Private Sub btnShowMarks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowMarks.Click
        Dim frmSHFD_marks As frmSHFD_marks = New frmSHFD_marks
        frmSHFD_marks.Show()
    End Sub

    ''' <summary>
    ''' Handles the Home button by disposing the components container when the form is already
    ''' being disposed, and then closing the quiz.
    ''' </summary>
    Private Sub btnHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHome.Click
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        Me.Close()
    End Sub

#End Region

#Region "QUIZ MENU"

    ''' <summary>
    ''' Grades an answer when txtYear passes validation after losing focus, once for each set of
    ''' marks: while txtScore shows its verdict, leaving the box again changes nothing. The
    ''' comparison is an exact text match against column 0. Extra spaces or the "What Year" prompt
    ''' count as wrong, and MaxLength 4 in the designer limits what can be typed.
    ''' </summary>
    Private Sub txtYear_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtYear.Validated
        If txtScore.Text <> "" Then Exit Sub

        ' Compares the typed text with the year string of the row on screen; no number conversion
        ' is done.
        If txtYear.Text = SHFarray(rndvalue, SHFsub0) Then
            txtScore.Text = "Correct"
            rightwrong = "Correct"
            quizright = quizright + 1
        Else
            ' On a wrong answer the score box also shows the correct year, for example "Incorrect
            ' 1887".
            txtScore.Text = "Incorrect " & SHFarray(rndvalue, SHFsub0)
            rightwrong = "Incorrect"
            quizwrong = quizwrong + 1
        End If

        ' The Integer totals are converted to text when assigned to the read-only boxes.
        ' Quizcounter + 1 includes the answer just graded, because the counter is not incremented
        ' until the end of this method.
        txtRight.Text = quizright
        txtWrong.Text = quizwrong
        txtShown.Text = Quizcounter + 1
        ' The division gives a Double that is rounded when stored in quizpct. For example, with 2
        ' right out of 3 shown: 2 / 3 * 100 = 66.67, which is stored and shown as 67.
        quizpct = (quizright / (Quizcounter + 1)) * 100
        txtPct.Text = quizpct

        ' Quizarray has rows 0 to 199, so this check keeps the write in range. From the 201st
        ' answer on, only the totals change.
        If Quizcounter < 200 Then

            ' Copies all five columns of the graded row into the log at position Quizcounter,
            ' before the counter moves on.
            Quizarray(Quizcounter, 0) = SHFarray(rndvalue, SHFsub0)
            Quizarray(Quizcounter, 1) = SHFarray(rndvalue, SHFsub1)
            Quizarray(Quizcounter, 2) = SHFarray(rndvalue, SHFsub2)
            Quizarray(Quizcounter, 3) = SHFarray(rndvalue, SHFsub3)
            Quizarray(Quizcounter, 4) = SHFarray(rndvalue, SHFsub4)
            ' Column 5 stores rightwrong, which is set in the If block above, so the log records
            ' the result of this answer.
            Quizarray(Quizcounter, 5) = rightwrong

        End If

        ' Incremented last so that the same value serves as the log index above and, plus one, as
        ' the shown count.
        Quizcounter = Quizcounter + 1

    End Sub

    ''' <summary>
    ''' Moves to a new question. A new random row is picked, the previous answer text is cleared and
    ''' the focus goes back to txtYear, so the next time it loses focus the new row is graded.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' The wait cursor covers the four image loads in ShowMarks, and the default cursor is
        ' restored once they finish.
        btnNext.Cursor = Cursors.WaitCursor
        ShowMarks()
        btnNext.Cursor = Cursors.Default
        ' Resets the year box to a prompt text. If it is left unchanged when focus moves, this
        ' text is graded like any other wrong answer.
        txtYear.Text = "What Year"
        txtScore.Text = ""
        ' Putting the focus in txtYear is what makes the next focus change fire Validated on it
        ' and grade the answer.
        ActiveControl = txtYear

    End Sub

#End Region

End Class
