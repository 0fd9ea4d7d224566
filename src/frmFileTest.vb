''' <summary>
''' The two Partial halves make one form: the designer half creates the four PictureBoxes, and this
''' half fills them. Every field below is Shared, so there is one copy for the whole process. Every
''' instance of the form reads and writes the same table, the same row index and the same message
''' strings, and a second instance sees whatever the first one left there.
''' </summary>
Public Class frmFileTest

    Shared SHFmax As Integer
    ''' <summary>
    ''' The date-letter table, 351 rows by 5 columns, because Visual Basic array bounds are
    ''' inclusive (0 to 350 and 0 to 4). The constructor fills rows 0 to 226, and the rest stay
    ''' Nothing. Column 0 is the year as text. Columns 1 and 2 are picture names loaded into pctCity
    ''' and pctStandard. Column 3 is the duty picture name, empty in rows without one. Column 4 is a
    ''' single letter.
    ''' </summary>
    Shared SHFarray(350, 4) As String
    Shared myPath As String = "C:\Documents and Settings\Evvotro\My Documents\vp\Hallmarks\Data\SHFD\"
    Shared Elements(4) As String
    Shared SHFmainsub As Integer = 0
    Shared SHFsub0 As Integer = 0
    ''' <summary>
    ''' SHFsub1, SHFsub2 and SHFsub3 are the column indexes ShowMarks reads for pctCity, pctStandard
    ''' and pctDuty. They are Shared variables rather than constants, so assigning one of them at
    ''' run time changes which column every later ShowMarks call loads into that box.
    ''' </summary>
    Shared SHFsub1 As Integer = 1
    Shared SHFsub2 As Integer = 2
    Shared SHFsub3 As Integer = 3
    Shared SHFsub4 As Integer = 4
    Shared Quizarray(199, 5) As String
    Shared Quizcounter As Integer = 0
    ''' <summary>
    ''' The current row of SHFarray. ShowMarks takes its row only from this field and has no
    ''' parameter, so the caller must set this field before each call. Only the constructor changes
    ''' it: it sets it to 0 before its loop and counts up from there, so every instance of the form
    ''' walks all the rows.
    ''' </summary>
    Shared rndvalue As Integer = 0
    Shared quizright As Integer = 0
    Shared quizwrong As Integer = 0
    Shared quizpct As Integer = 0

    Shared line As String
    ''' <summary>
    ''' Msg and Msga to Msgd are Shared scratch strings. Each catch block in ShowMarks rebuilds them
    ''' from scratch just before showing its message box. Nothing relies on their values between one
    ''' catch and the next, so they carry no state for the rest of the form.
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
    ''' The name of the letter picture, without folder or extension. It is built inside the third
    ''' Try so that the matching catch can report exactly the name that was tried, even though
    ''' FromFile has already thrown. It keeps the last name built after ShowMarks returns.
    ''' </summary>
    Shared fname As String
    Shared rightwrong As String

    ''' <summary>
    ''' Loads the four pictures of row rndvalue into the four boxes. Each load sits in its own Try,
    ''' so a missing or unreadable file costs only that one box and the others still load. The boxes
    ''' must already exist, which InitializeComponent ensures in the constructor. The Function
    ''' declares no return value and its caller ignores it: the only result is the images left in
    ''' the PictureBoxes.
    ''' </summary>
    Function ShowMarks()
        ' The image each box showed before; it is disposed once the new one has loaded.
        Dim old As Image
        Try
            ' The path is the Program Files folder of the running machine, then the fixed data
            ' subfolder, then the row's column 1 name, then .jpg. For row 0 that is <Program
            ' Files>\vp\Hallmarks\Data\SHFD\SHFS1773.jpg. If FromFile throws, the assignment never
            ' happens, so pctCity keeps whatever image it showed for an earlier row.
            old = pctCity.Image
            pctCity.Image = System.Drawing.Image.FromFile(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles) + "/vp/Hallmarks/Data/SHFD/" & SHFarray(rndvalue, SHFsub1) & ".jpg")
            If Not old Is Nothing Then old.Dispose()
        Catch ex As Exception
            ' The message is built from the folder and the column 1 name, so the user can tell
            ' which file failed. The name is shown without the .jpg extension that was actually
            ' requested.
            Msga = "There was an error with image file!"
            Msgb = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles)
            Msgc = "\vp\Hallmarks\Data\SHFD\"
            Msgd = SHFarray(rndvalue, SHFsub1)
            Msg = Msga & Msgb & Msgc & Msgd
            ' MsgBox is modal, so the constructor's loop stops on each failure until the user
            ' closes the box. One missing file that many rows share therefore gives one box per
            ' row. For example, SHFS1773 is the column 1 name in rows 0 to 60, so a missing
            ' SHFS1773.jpg raises 61 boxes for pctCity alone.
            MsgBox(Msg, , "error")
        End Try

        Try
            ' This is the same pattern as the town picture, but it reads column 2. Row 0 loads
            ' SHFC1773.jpg into pctStandard. On failure the box again keeps its previous picture.
            old = pctStandard.Image
            pctStandard.Image = System.Drawing.Image.FromFile(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles) + "/vp/Hallmarks/Data/SHFD/" & SHFarray(rndvalue, SHFsub2) & ".jpg")
            If Not old Is Nothing Then old.Dispose()
        Catch ex As Exception
            Msga = "There was an error with image file!"
            Msgb = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles)
            Msgc = "\vp\Hallmarks\Data\SHFD\"
            ' This reports the column 2 name for the current row, again without the extension. The
            ' folder part is rebuilt here rather than taken from the earlier catch.
            Msgd = SHFarray(rndvalue, SHFsub2)
            Msg = Msga & Msgb & Msgc & Msgd
            MsgBox(Msg, , "error")
        End Try

        Try
            ' The letter picture is named from the year in column 0 with SHF put in front. Row 0
            ' gives SHF1773, so the file tried is SHF1773.jpg, and row 226 gives SHF1999.jpg. Each
            ' row has a different year, so all 227 rows need their own letter file.
            fname = "SHF" & SHFarray(rndvalue, SHFsub0)
            ' This uses the same folder as the other three loads. Only the file name part differs,
            ' so moving the data folder means changing all four path expressions and the three
            ' message builders.
            old = pctLetter.Image
            pctLetter.Image = System.Drawing.Image.FromFile(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles) + "/vp/Hallmarks/Data/SHFD/" & fname & ".jpg")
            If Not old Is Nothing Then old.Dispose()
        Catch ex As Exception
            Msga = "There was an error with image file!"
            Msgb = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles)
            Msgc = "\vp\Hallmarks\Data\SHFD\"
            ' This uses fname instead of reading the table again, so the name reported is the one
            ' that was tried.
            Msg = Msga & Msgb & Msgc & fname
            MsgBox(Msg, , "error")
        End Try

        Try
            ' Column 3 names the duty picture. Rows 0 to 10 and rows 118 to 226 hold no name
            ' there, so for those rows the path ends in \SHFD\.jpg. Other rows load names such as
            ' SHFD1784.jpg.
            old = pctDuty.Image
            pctDuty.Image = System.Drawing.Image.FromFile(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles) + "/vp/Hallmarks/Data/SHFD/" & SHFarray(rndvalue, SHFsub3) & ".jpg")
            If Not old Is Nothing Then old.Dispose()
        Catch ex As Exception
            ' Unlike the other three catches, this one shows no message. It disposes the current
            ' duty image and clears the box instead. That way a row whose duty load fails does not
            ' go on showing the duty mark of an earlier row. The Nothing check covers a failure
            ' when the box has never held an image, such as the very first row, 1773.
            If Not (pctDuty.Image Is Nothing) Then
                ' Disposing releases the image's resources, including the hold on the file that
                ' Image.FromFile keeps while the image is alive. This happens before the reference
                ' is dropped by setting Image to Nothing.
                pctDuty.Image.Dispose()
                pctDuty.Image = Nothing
            End If
        End Try
    End Function


    ''' <summary>
    ''' Builds the form, fills the Shared table, then passes every row through ShowMarks before the
    ''' constructor returns, so all loading and all error boxes happen before the form is first
    ''' shown. InitializeComponent must run first, because ShowMarks writes to the PictureBoxes it
    ''' creates. If it ran later, the first ShowMarks call would find the boxes not yet created.
    ''' </summary>
    Sub New()
        InitializeComponent()


        ' Each row is written as five assignments: year, column 1 name, column 2 name, duty name
        ' and letter. Throughout the table the row index equals the year minus 1773, so row 11 is
        ' 1784 and row 226 is 1999. Keep that rule when adding or moving rows, because the loop at
        ' the end walks indexes, not years.
        SHFarray(0, 0) = "1773"
        SHFarray(0, 1) = "SHFS1773"
        SHFarray(0, 2) = "SHFC1773"
        ' An empty duty name here and in rows 1 to 10 gives ShowMarks the path ending \SHFD\.jpg
        ' for pctDuty. When that load throws, the box is cleared rather than reported.
        SHFarray(0, 3) = ""
        SHFarray(0, 4) = "A"

        SHFarray(1, 0) = "1774"
        ' The same two picture names repeat in columns 1 and 2 until row 60, so ShowMarks opens
        ' the same two files again for every one of these years. Only the year, the duty name and
        ' the letter change from row to row.
        SHFarray(1, 1) = "SHFS1773"
        SHFarray(1, 2) = "SHFC1773"
        SHFarray(1, 3) = ""
        SHFarray(1, 4) = "B"

        SHFarray(2, 0) = "1775"
        SHFarray(2, 1) = "SHFS1773"
        SHFarray(2, 2) = "SHFC1773"
        SHFarray(2, 3) = ""
        SHFarray(2, 4) = "C"

        SHFarray(3, 0) = "1776"
        SHFarray(3, 1) = "SHFS1773"
        SHFarray(3, 2) = "SHFC1773"
        SHFarray(3, 3) = ""
        SHFarray(3, 4) = "D"

        SHFarray(4, 0) = "1777"
        SHFarray(4, 1) = "SHFS1773"
        SHFarray(4, 2) = "SHFC1773"
        SHFarray(4, 3) = ""
        SHFarray(4, 4) = "E"

        SHFarray(5, 0) = "1778"
        SHFarray(5, 1) = "SHFS1773"
        SHFarray(5, 2) = "SHFC1773"
        SHFarray(5, 3) = ""
        SHFarray(5, 4) = "F"

        SHFarray(6, 0) = "1779"
        SHFarray(6, 1) = "SHFS1773"
        SHFarray(6, 2) = "SHFC1773"
        SHFarray(6, 3) = ""
        SHFarray(6, 4) = "G"

        SHFarray(7, 0) = "1780"
        SHFarray(7, 1) = "SHFS1773"
        SHFarray(7, 2) = "SHFC1773"
        SHFarray(7, 3) = ""
        SHFarray(7, 4) = "H"

        SHFarray(8, 0) = "1781"
        SHFarray(8, 1) = "SHFS1773"
        SHFarray(8, 2) = "SHFC1773"
        SHFarray(8, 3) = ""
        SHFarray(8, 4) = "I"

        SHFarray(9, 0) = "1782"
        SHFarray(9, 1) = "SHFS1773"
        SHFarray(9, 2) = "SHFC1773"
        SHFarray(9, 3) = ""
        SHFarray(9, 4) = "K"

        SHFarray(10, 0) = "1783"
        SHFarray(10, 1) = "SHFS1773"
        SHFarray(10, 2) = "SHFC1773"
        SHFarray(10, 3) = ""
        SHFarray(10, 4) = "L"

        SHFarray(11, 0) = "1784"
        SHFarray(11, 1) = "SHFS1773"
        SHFarray(11, 2) = "SHFC1773"
        ' This is the first row with a duty name. SHFD1784 is used by rows 11 and 12 only. Row 13
        ' switches to SHFD1786, which then stays until row 60.
        SHFarray(11, 3) = "SHFD1784"
        SHFarray(11, 4) = "M"

        SHFarray(12, 0) = "1785"
        SHFarray(12, 1) = "SHFS1773"
        SHFarray(12, 2) = "SHFC1773"
        SHFarray(12, 3) = "SHFD1784"
        SHFarray(12, 4) = "N"

        SHFarray(13, 0) = "1786"
        SHFarray(13, 1) = "SHFS1773"
        SHFarray(13, 2) = "SHFC1773"
        SHFarray(13, 3) = "SHFD1786"
        SHFarray(13, 4) = "O"

        SHFarray(14, 0) = "1787"
        SHFarray(14, 1) = "SHFS1773"
        SHFarray(14, 2) = "SHFC1773"
        SHFarray(14, 3) = "SHFD1786"
        SHFarray(14, 4) = "P"

        SHFarray(15, 0) = "1788"
        SHFarray(15, 1) = "SHFS1773"
        SHFarray(15, 2) = "SHFC1773"
        SHFarray(15, 3) = "SHFD1786"
        SHFarray(15, 4) = "Q"

        SHFarray(16, 0) = "1789"
        SHFarray(16, 1) = "SHFS1773"
        SHFarray(16, 2) = "SHFC1773"
        SHFarray(16, 3) = "SHFD1786"
        SHFarray(16, 4) = "R"

        SHFarray(17, 0) = "1790"
        SHFarray(17, 1) = "SHFS1773"
        SHFarray(17, 2) = "SHFC1773"
        SHFarray(17, 3) = "SHFD1786"
        SHFarray(17, 4) = "S"

        SHFarray(18, 0) = "1791"
        SHFarray(18, 1) = "SHFS1773"
        SHFarray(18, 2) = "SHFC1773"
        SHFarray(18, 3) = "SHFD1786"
        SHFarray(18, 4) = "T"

        SHFarray(19, 0) = "1792"
        SHFarray(19, 1) = "SHFS1773"
        SHFarray(19, 2) = "SHFC1773"
        SHFarray(19, 3) = "SHFD1786"
        SHFarray(19, 4) = "U"

        SHFarray(20, 0) = "1793"
        SHFarray(20, 1) = "SHFS1773"
        SHFarray(20, 2) = "SHFC1773"
        SHFarray(20, 3) = "SHFD1786"
        SHFarray(20, 4) = "V"

        SHFarray(21, 0) = "1794"
        SHFarray(21, 1) = "SHFS1773"
        SHFarray(21, 2) = "SHFC1773"
        SHFarray(21, 3) = "SHFD1786"
        SHFarray(21, 4) = "W"

        SHFarray(22, 0) = "1795"
        SHFarray(22, 1) = "SHFS1773"
        SHFarray(22, 2) = "SHFC1773"
        SHFarray(22, 3) = "SHFD1786"
        SHFarray(22, 4) = "X"

        SHFarray(23, 0) = "1796"
        SHFarray(23, 1) = "SHFS1773"
        SHFarray(23, 2) = "SHFC1773"
        SHFarray(23, 3) = "SHFD1786"
        SHFarray(23, 4) = "Y"

        SHFarray(24, 0) = "1797"
        SHFarray(24, 1) = "SHFS1773"
        SHFarray(24, 2) = "SHFC1773"
        SHFarray(24, 3) = "SHFD1786"
        SHFarray(24, 4) = "Z"

        SHFarray(25, 0) = "1798"
        SHFarray(25, 1) = "SHFS1773"
        SHFarray(25, 2) = "SHFC1773"
        SHFarray(25, 3) = "SHFD1786"
        ' The letters start again at A in row 25 (1798), after Z in row 24. The step between A
        ' rows is not fixed: rows 0, 25 and 51 hold A, a gap of 25 and then 26 rows. So no modulo
        ' of the year gives the letter, and each row must keep its own.
        SHFarray(25, 4) = "A"

        SHFarray(26, 0) = "1799"
        SHFarray(26, 1) = "SHFS1773"
        SHFarray(26, 2) = "SHFC1773"
        SHFarray(26, 3) = "SHFD1786"
        SHFarray(26, 4) = "B"

        SHFarray(27, 0) = "1800"
        SHFarray(27, 1) = "SHFS1773"
        SHFarray(27, 2) = "SHFC1773"
        SHFarray(27, 3) = "SHFD1786"
        SHFarray(27, 4) = "C"

        SHFarray(28, 0) = "1801"
        SHFarray(28, 1) = "SHFS1773"
        SHFarray(28, 2) = "SHFC1773"
        SHFarray(28, 3) = "SHFD1786"
        SHFarray(28, 4) = "D"

        SHFarray(29, 0) = "1802"
        SHFarray(29, 1) = "SHFS1773"
        SHFarray(29, 2) = "SHFC1773"
        SHFarray(29, 3) = "SHFD1786"
        SHFarray(29, 4) = "E"

        SHFarray(30, 0) = "1803"
        SHFarray(30, 1) = "SHFS1773"
        SHFarray(30, 2) = "SHFC1773"
        SHFarray(30, 3) = "SHFD1786"
        SHFarray(30, 4) = "F"

        SHFarray(31, 0) = "1804"
        SHFarray(31, 1) = "SHFS1773"
        SHFarray(31, 2) = "SHFC1773"
        SHFarray(31, 3) = "SHFD1786"
        SHFarray(31, 4) = "G"

        SHFarray(32, 0) = "1805"
        SHFarray(32, 1) = "SHFS1773"
        SHFarray(32, 2) = "SHFC1773"
        SHFarray(32, 3) = "SHFD1786"
        SHFarray(32, 4) = "H"

        SHFarray(33, 0) = "1806"
        SHFarray(33, 1) = "SHFS1773"
        SHFarray(33, 2) = "SHFC1773"
        SHFarray(33, 3) = "SHFD1786"
        SHFarray(33, 4) = "I"

        SHFarray(34, 0) = "1807"
        SHFarray(34, 1) = "SHFS1773"
        SHFarray(34, 2) = "SHFC1773"
        SHFarray(34, 3) = "SHFD1786"
        SHFarray(34, 4) = "J"

        SHFarray(35, 0) = "1808"
        SHFarray(35, 1) = "SHFS1773"
        SHFarray(35, 2) = "SHFC1773"
        SHFarray(35, 3) = "SHFD1786"
        SHFarray(35, 4) = "K"

        SHFarray(36, 0) = "1809"
        SHFarray(36, 1) = "SHFS1773"
        SHFarray(36, 2) = "SHFC1773"
        SHFarray(36, 3) = "SHFD1786"
        SHFarray(36, 4) = "L"

        SHFarray(37, 0) = "1810"
        SHFarray(37, 1) = "SHFS1773"
        SHFarray(37, 2) = "SHFC1773"
        SHFarray(37, 3) = "SHFD1786"
        SHFarray(37, 4) = "M"

        SHFarray(38, 0) = "1811"
        SHFarray(38, 1) = "SHFS1773"
        SHFarray(38, 2) = "SHFC1773"
        SHFarray(38, 3) = "SHFD1786"
        SHFarray(38, 4) = "N"

        SHFarray(39, 0) = "1812"
        SHFarray(39, 1) = "SHFS1773"
        SHFarray(39, 2) = "SHFC1773"
        SHFarray(39, 3) = "SHFD1786"
        SHFarray(39, 4) = "O"

        SHFarray(40, 0) = "1813"
        SHFarray(40, 1) = "SHFS1773"
        SHFarray(40, 2) = "SHFC1773"
        SHFarray(40, 3) = "SHFD1786"
        SHFarray(40, 4) = "P"

        SHFarray(41, 0) = "1814"
        SHFarray(41, 1) = "SHFS1773"
        SHFarray(41, 2) = "SHFC1773"
        SHFarray(41, 3) = "SHFD1786"
        SHFarray(41, 4) = "Q"

        SHFarray(42, 0) = "1815"
        SHFarray(42, 1) = "SHFS1773"
        SHFarray(42, 2) = "SHFC1773"
        SHFarray(42, 3) = "SHFD1786"
        SHFarray(42, 4) = "R"

        SHFarray(43, 0) = "1816"
        SHFarray(43, 1) = "SHFS1773"
        SHFarray(43, 2) = "SHFC1773"
        SHFarray(43, 3) = "SHFD1786"
        SHFarray(43, 4) = "S"

        SHFarray(44, 0) = "1817"
        SHFarray(44, 1) = "SHFS1773"
        SHFarray(44, 2) = "SHFC1773"
        SHFarray(44, 3) = "SHFD1786"
        SHFarray(44, 4) = "T"

        SHFarray(45, 0) = "1818"
        SHFarray(45, 1) = "SHFS1773"
        SHFarray(45, 2) = "SHFC1773"
        SHFarray(45, 3) = "SHFD1786"
        SHFarray(45, 4) = "U"

        SHFarray(46, 0) = "1819"
        SHFarray(46, 1) = "SHFS1773"
        SHFarray(46, 2) = "SHFC1773"
        SHFarray(46, 3) = "SHFD1786"
        SHFarray(46, 4) = "V"

        SHFarray(47, 0) = "1820"
        SHFarray(47, 1) = "SHFS1773"
        SHFarray(47, 2) = "SHFC1773"
        SHFarray(47, 3) = "SHFD1786"
        SHFarray(47, 4) = "W"

        SHFarray(48, 0) = "1821"
        SHFarray(48, 1) = "SHFS1773"
        SHFarray(48, 2) = "SHFC1773"
        SHFarray(48, 3) = "SHFD1786"
        SHFarray(48, 4) = "X"

        SHFarray(49, 0) = "1822"
        SHFarray(49, 1) = "SHFS1773"
        SHFarray(49, 2) = "SHFC1773"
        SHFarray(49, 3) = "SHFD1786"
        SHFarray(49, 4) = "Y"

        SHFarray(50, 0) = "1823"
        SHFarray(50, 1) = "SHFS1773"
        SHFarray(50, 2) = "SHFC1773"
        SHFarray(50, 3) = "SHFD1786"
        SHFarray(50, 4) = "Z"

        SHFarray(51, 0) = "1824"
        SHFarray(51, 1) = "SHFS1773"
        SHFarray(51, 2) = "SHFC1773"
        SHFarray(51, 3) = "SHFD1786"
        SHFarray(51, 4) = "A"

        SHFarray(52, 0) = "1825"
        SHFarray(52, 1) = "SHFS1773"
        SHFarray(52, 2) = "SHFC1773"
        SHFarray(52, 3) = "SHFD1786"
        SHFarray(52, 4) = "B"

        SHFarray(53, 0) = "1826"
        SHFarray(53, 1) = "SHFS1773"
        SHFarray(53, 2) = "SHFC1773"
        SHFarray(53, 3) = "SHFD1786"
        SHFarray(53, 4) = "C"

        SHFarray(54, 0) = "1827"
        SHFarray(54, 1) = "SHFS1773"
        SHFarray(54, 2) = "SHFC1773"
        SHFarray(54, 3) = "SHFD1786"
        SHFarray(54, 4) = "D"

        SHFarray(55, 0) = "1828"
        SHFarray(55, 1) = "SHFS1773"
        SHFarray(55, 2) = "SHFC1773"
        SHFarray(55, 3) = "SHFD1786"
        SHFarray(55, 4) = "E"

        SHFarray(56, 0) = "1829"
        SHFarray(56, 1) = "SHFS1773"
        SHFarray(56, 2) = "SHFC1773"
        SHFarray(56, 3) = "SHFD1786"
        SHFarray(56, 4) = "F"

        SHFarray(57, 0) = "1830"
        SHFarray(57, 1) = "SHFS1773"
        SHFarray(57, 2) = "SHFC1773"
        SHFarray(57, 3) = "SHFD1786"
        SHFarray(57, 4) = "G"

        SHFarray(58, 0) = "1831"
        SHFarray(58, 1) = "SHFS1773"
        SHFarray(58, 2) = "SHFC1773"
        SHFarray(58, 3) = "SHFD1786"
        SHFarray(58, 4) = "H"

        SHFarray(59, 0) = "1832"
        SHFarray(59, 1) = "SHFS1773"
        SHFarray(59, 2) = "SHFC1773"
        SHFarray(59, 3) = "SHFD1786"
        SHFarray(59, 4) = "I"

        SHFarray(60, 0) = "1833"
        SHFarray(60, 1) = "SHFS1773"
        SHFarray(60, 2) = "SHFC1773"
        SHFarray(60, 3) = "SHFD1786"
        SHFarray(60, 4) = "K"

        SHFarray(61, 0) = "1834"
        ' From row 61 (1834), columns 1 and 2 switch to the 1834 picture names, and the duty name
        ' becomes SHFD1834. Rows 61 to 64 share that duty picture.
        SHFarray(61, 1) = "SHFS1834"
        SHFarray(61, 2) = "SHFC1834"
        SHFarray(61, 3) = "SHFD1834"
        SHFarray(61, 4) = "L"

        SHFarray(62, 0) = "1835"
        SHFarray(62, 1) = "SHFS1834"
        SHFarray(62, 2) = "SHFC1834"
        SHFarray(62, 3) = "SHFD1834"
        SHFarray(62, 4) = "M"

        SHFarray(63, 0) = "1836"
        SHFarray(63, 1) = "SHFS1834"
        SHFarray(63, 2) = "SHFC1834"
        SHFarray(63, 3) = "SHFD1834"
        SHFarray(63, 4) = "N"

        SHFarray(64, 0) = "1837"
        SHFarray(64, 1) = "SHFS1834"
        SHFarray(64, 2) = "SHFC1834"
        SHFarray(64, 3) = "SHFD1834"
        SHFarray(64, 4) = "O"

        SHFarray(65, 0) = "1838"
        SHFarray(65, 1) = "SHFS1834"
        SHFarray(65, 2) = "SHFC1834"
        ' SHFD1838 is the duty name for rows 65 and 66 only. Row 67 moves on to SHFD1840, which
        ' lasts until row 94.
        SHFarray(65, 3) = "SHFD1838"
        SHFarray(65, 4) = "P"

        SHFarray(66, 0) = "1839"
        SHFarray(66, 1) = "SHFS1834"
        SHFarray(66, 2) = "SHFC1834"
        SHFarray(66, 3) = "SHFD1838"
        SHFarray(66, 4) = "Q"

        SHFarray(67, 0) = "1840"
        SHFarray(67, 1) = "SHFS1834"
        SHFarray(67, 2) = "SHFC1834"
        SHFarray(67, 3) = "SHFD1840"
        SHFarray(67, 4) = "R"

        SHFarray(68, 0) = "1841"
        SHFarray(68, 1) = "SHFS1834"
        SHFarray(68, 2) = "SHFC1834"
        SHFarray(68, 3) = "SHFD1840"
        SHFarray(68, 4) = "S"

        SHFarray(69, 0) = "1842"
        SHFarray(69, 1) = "SHFS1834"
        SHFarray(69, 2) = "SHFC1834"
        SHFarray(69, 3) = "SHFD1840"
        SHFarray(69, 4) = "T"

        SHFarray(70, 0) = "1843"
        SHFarray(70, 1) = "SHFS1834"
        SHFarray(70, 2) = "SHFC1834"
        SHFarray(70, 3) = "SHFD1840"
        SHFarray(70, 4) = "U"

        SHFarray(71, 0) = "1844"
        SHFarray(71, 1) = "SHFS1834"
        SHFarray(71, 2) = "SHFC1834"
        SHFarray(71, 3) = "SHFD1840"
        SHFarray(71, 4) = "V"

        SHFarray(72, 0) = "1845"
        SHFarray(72, 1) = "SHFS1834"
        SHFarray(72, 2) = "SHFC1834"
        SHFarray(72, 3) = "SHFD1840"
        SHFarray(72, 4) = "W"

        SHFarray(73, 0) = "1846"
        SHFarray(73, 1) = "SHFS1834"
        SHFarray(73, 2) = "SHFC1834"
        SHFarray(73, 3) = "SHFD1840"
        SHFarray(73, 4) = "X"

        SHFarray(74, 0) = "1847"
        SHFarray(74, 1) = "SHFS1834"
        SHFarray(74, 2) = "SHFC1834"
        SHFarray(74, 3) = "SHFD1840"
        SHFarray(74, 4) = "Y"

        SHFarray(75, 0) = "1848"
        SHFarray(75, 1) = "SHFS1834"
        SHFarray(75, 2) = "SHFC1834"
        SHFarray(75, 3) = "SHFD1840"
        SHFarray(75, 4) = "Z"

        SHFarray(76, 0) = "1849"
        SHFarray(76, 1) = "SHFS1834"
        SHFarray(76, 2) = "SHFC1834"
        SHFarray(76, 3) = "SHFD1840"
        SHFarray(76, 4) = "A"

        SHFarray(77, 0) = "1850"
        SHFarray(77, 1) = "SHFS1834"
        SHFarray(77, 2) = "SHFC1834"
        SHFarray(77, 3) = "SHFD1840"
        SHFarray(77, 4) = "B"

        SHFarray(78, 0) = "1851"
        SHFarray(78, 1) = "SHFS1834"
        SHFarray(78, 2) = "SHFC1834"
        SHFarray(78, 3) = "SHFD1840"
        SHFarray(78, 4) = "C"

        SHFarray(79, 0) = "1852"
        SHFarray(79, 1) = "SHFS1834"
        SHFarray(79, 2) = "SHFC1834"
        SHFarray(79, 3) = "SHFD1840"
        SHFarray(79, 4) = "D"

        SHFarray(80, 0) = "1853"
        SHFarray(80, 1) = "SHFS1834"
        SHFarray(80, 2) = "SHFC1834"
        SHFarray(80, 3) = "SHFD1840"
        SHFarray(80, 4) = "E"

        SHFarray(81, 0) = "1854"
        SHFarray(81, 1) = "SHFS1834"
        SHFarray(81, 2) = "SHFC1834"
        SHFarray(81, 3) = "SHFD1840"
        SHFarray(81, 4) = "F"

        SHFarray(82, 0) = "1855"
        SHFarray(82, 1) = "SHFS1834"
        SHFarray(82, 2) = "SHFC1834"
        SHFarray(82, 3) = "SHFD1840"
        SHFarray(82, 4) = "G"

        SHFarray(83, 0) = "1856"
        SHFarray(83, 1) = "SHFS1834"
        SHFarray(83, 2) = "SHFC1834"
        SHFarray(83, 3) = "SHFD1840"
        SHFarray(83, 4) = "H"

        SHFarray(84, 0) = "1857"
        SHFarray(84, 1) = "SHFS1834"
        SHFarray(84, 2) = "SHFC1834"
        SHFarray(84, 3) = "SHFD1840"
        SHFarray(84, 4) = "I"

        SHFarray(85, 0) = "1858"
        SHFarray(85, 1) = "SHFS1834"
        SHFarray(85, 2) = "SHFC1834"
        SHFarray(85, 3) = "SHFD1840"
        SHFarray(85, 4) = "J"

        SHFarray(86, 0) = "1859"
        SHFarray(86, 1) = "SHFS1834"
        SHFarray(86, 2) = "SHFC1834"
        SHFarray(86, 3) = "SHFD1840"
        SHFarray(86, 4) = "K"

        SHFarray(87, 0) = "1860"
        SHFarray(87, 1) = "SHFS1834"
        SHFarray(87, 2) = "SHFC1834"
        SHFarray(87, 3) = "SHFD1840"
        SHFarray(87, 4) = "L"

        SHFarray(88, 0) = "1861"
        SHFarray(88, 1) = "SHFS1834"
        SHFarray(88, 2) = "SHFC1834"
        SHFarray(88, 3) = "SHFD1840"
        SHFarray(88, 4) = "M"

        SHFarray(89, 0) = "1862"
        SHFarray(89, 1) = "SHFS1834"
        SHFarray(89, 2) = "SHFC1834"
        SHFarray(89, 3) = "SHFD1840"
        SHFarray(89, 4) = "N"

        SHFarray(90, 0) = "1863"
        SHFarray(90, 1) = "SHFS1834"
        SHFarray(90, 2) = "SHFC1834"
        SHFarray(90, 3) = "SHFD1840"
        SHFarray(90, 4) = "O"

        SHFarray(91, 0) = "1864"
        SHFarray(91, 1) = "SHFS1834"
        SHFarray(91, 2) = "SHFC1834"
        SHFarray(91, 3) = "SHFD1840"
        SHFarray(91, 4) = "P"

        SHFarray(92, 0) = "1865"
        SHFarray(92, 1) = "SHFS1834"
        SHFarray(92, 2) = "SHFC1834"
        SHFarray(92, 3) = "SHFD1840"
        SHFarray(92, 4) = "Q"

        SHFarray(93, 0) = "1866"
        SHFarray(93, 1) = "SHFS1834"
        SHFarray(93, 2) = "SHFC1834"
        SHFarray(93, 3) = "SHFD1840"
        SHFarray(93, 4) = "R"

        SHFarray(94, 0) = "1867"
        SHFarray(94, 1) = "SHFS1834"
        SHFarray(94, 2) = "SHFC1834"
        SHFarray(94, 3) = "SHFD1840"
        SHFarray(94, 4) = "S"

        SHFarray(95, 0) = "1868"
        SHFarray(95, 1) = "SHFC1834"
        SHFarray(95, 2) = "SHFS1834"
        ' SHFD1868 is the duty name for rows 95 to 117. These are the last rows with any duty
        ' name.
        SHFarray(95, 3) = "SHFD1868"
        SHFarray(95, 4) = "T"

        SHFarray(96, 0) = "1869"
        SHFarray(96, 1) = "SHFC1834"
        SHFarray(96, 2) = "SHFS1834"
        SHFarray(96, 3) = "SHFD1868"
        SHFarray(96, 4) = "U"

        SHFarray(97, 0) = "1870"
        SHFarray(97, 1) = "SHFC1834"
        SHFarray(97, 2) = "SHFS1834"
        SHFarray(97, 3) = "SHFD1868"
        SHFarray(97, 4) = "V"

        SHFarray(98, 0) = "1871"
        SHFarray(98, 1) = "SHFC1834"
        SHFarray(98, 2) = "SHFS1834"
        SHFarray(98, 3) = "SHFD1868"
        SHFarray(98, 4) = "W"

        SHFarray(99, 0) = "1872"
        SHFarray(99, 1) = "SHFC1834"
        SHFarray(99, 2) = "SHFS1834"
        SHFarray(99, 3) = "SHFD1868"
        SHFarray(99, 4) = "X"

        SHFarray(100, 0) = "1873"
        SHFarray(100, 1) = "SHFC1834"
        SHFarray(100, 2) = "SHFS1834"
        SHFarray(100, 3) = "SHFD1868"
        SHFarray(100, 4) = "Y"

        SHFarray(101, 0) = "1874"
        SHFarray(101, 1) = "SHFC1834"
        SHFarray(101, 2) = "SHFS1834"
        SHFarray(101, 3) = "SHFD1868"
        SHFarray(101, 4) = "Z"

        SHFarray(102, 0) = "1875"
        SHFarray(102, 1) = "SHFC1834"
        SHFarray(102, 2) = "SHFS1834"
        SHFarray(102, 3) = "SHFD1868"
        SHFarray(102, 4) = "A"

        SHFarray(103, 0) = "1876"
        SHFarray(103, 1) = "SHFC1834"
        SHFarray(103, 2) = "SHFS1834"
        SHFarray(103, 3) = "SHFD1868"
        SHFarray(103, 4) = "B"

        SHFarray(104, 0) = "1877"
        SHFarray(104, 1) = "SHFC1834"
        SHFarray(104, 2) = "SHFS1834"
        SHFarray(104, 3) = "SHFD1868"
        SHFarray(104, 4) = "C"

        SHFarray(105, 0) = "1878"
        SHFarray(105, 1) = "SHFC1834"
        SHFarray(105, 2) = "SHFS1834"
        SHFarray(105, 3) = "SHFD1868"
        SHFarray(105, 4) = "D"

        SHFarray(106, 0) = "1879"
        SHFarray(106, 1) = "SHFC1834"
        SHFarray(106, 2) = "SHFS1834"
        SHFarray(106, 3) = "SHFD1868"
        SHFarray(106, 4) = "E"

        SHFarray(107, 0) = "1880"
        SHFarray(107, 1) = "SHFC1834"
        SHFarray(107, 2) = "SHFS1834"
        SHFarray(107, 3) = "SHFD1868"
        SHFarray(107, 4) = "F"

        SHFarray(108, 0) = "1881"
        SHFarray(108, 1) = "SHFC1834"
        SHFarray(108, 2) = "SHFS1834"
        SHFarray(108, 3) = "SHFD1868"
        SHFarray(108, 4) = "G"

        SHFarray(109, 0) = "1882"
        SHFarray(109, 1) = "SHFC1834"
        SHFarray(109, 2) = "SHFS1834"
        SHFarray(109, 3) = "SHFD1868"
        SHFarray(109, 4) = "H"

        SHFarray(110, 0) = "1883"
        SHFarray(110, 1) = "SHFC1834"
        SHFarray(110, 2) = "SHFS1834"
        SHFarray(110, 3) = "SHFD1868"
        SHFarray(110, 4) = "I"

        SHFarray(111, 0) = "1884"
        SHFarray(111, 1) = "SHFC1834"
        SHFarray(111, 2) = "SHFS1834"
        SHFarray(111, 3) = "SHFD1868"
        SHFarray(111, 4) = "K"

        SHFarray(112, 0) = "1885"
        SHFarray(112, 1) = "SHFC1834"
        SHFarray(112, 2) = "SHFS1834"
        SHFarray(112, 3) = "SHFD1868"
        SHFarray(112, 4) = "L"

        SHFarray(113, 0) = "1886"
        SHFarray(113, 1) = "SHFC1834"
        SHFarray(113, 2) = "SHFS1834"
        SHFarray(113, 3) = "SHFD1868"
        SHFarray(113, 4) = "M"

        SHFarray(114, 0) = "1887"
        SHFarray(114, 1) = "SHFC1834"
        SHFarray(114, 2) = "SHFS1834"
        SHFarray(114, 3) = "SHFD1868"
        SHFarray(114, 4) = "N"

        SHFarray(115, 0) = "1888"
        SHFarray(115, 1) = "SHFC1834"
        SHFarray(115, 2) = "SHFS1834"
        SHFarray(115, 3) = "SHFD1868"
        SHFarray(115, 4) = "O"

        SHFarray(116, 0) = "1889"
        SHFarray(116, 1) = "SHFC1834"
        SHFarray(116, 2) = "SHFS1834"
        SHFarray(116, 3) = "SHFD1868"
        SHFarray(116, 4) = "P"

        SHFarray(117, 0) = "1890"
        SHFarray(117, 1) = "SHFC1834"
        SHFarray(117, 2) = "SHFS1834"
        SHFarray(117, 3) = "SHFD1868"
        SHFarray(117, 4) = "Q"

        SHFarray(118, 0) = "1891"
        SHFarray(118, 1) = "SHFC1891"
        SHFarray(118, 2) = "SHFS1891"
        ' From row 118 (1891) to the end, the duty column is empty again. Every remaining row
        ' therefore sends the path ending \SHFD\.jpg to the pctDuty load.
        SHFarray(118, 3) = ""
        SHFarray(118, 4) = "R"

        SHFarray(119, 0) = "1892"
        SHFarray(119, 1) = "SHFC1891"
        SHFarray(119, 2) = "SHFS1891"
        SHFarray(119, 3) = ""
        SHFarray(119, 4) = "S"

        SHFarray(120, 0) = "1893"
        SHFarray(120, 1) = "SHFC1891"
        SHFarray(120, 2) = "SHFS1891"
        SHFarray(120, 3) = ""
        SHFarray(120, 4) = "T"

        SHFarray(121, 0) = "1894"
        SHFarray(121, 1) = "SHFC1891"
        SHFarray(121, 2) = "SHFS1891"
        SHFarray(121, 3) = ""
        SHFarray(121, 4) = "U"

        SHFarray(122, 0) = "1895"
        SHFarray(122, 1) = "SHFC1891"
        SHFarray(122, 2) = "SHFS1891"
        SHFarray(122, 3) = ""
        SHFarray(122, 4) = "V"

        SHFarray(123, 0) = "1896"
        SHFarray(123, 1) = "SHFC1891"
        SHFarray(123, 2) = "SHFS1891"
        SHFarray(123, 3) = ""
        SHFarray(123, 4) = "W"

        SHFarray(124, 0) = "1897"
        SHFarray(124, 1) = "SHFC1891"
        SHFarray(124, 2) = "SHFS1891"
        SHFarray(124, 3) = ""
        SHFarray(124, 4) = "X"

        SHFarray(125, 0) = "1898"
        SHFarray(125, 1) = "SHFC1891"
        SHFarray(125, 2) = "SHFS1891"
        SHFarray(125, 3) = ""
        SHFarray(125, 4) = "Y"

        SHFarray(126, 0) = "1899"
        SHFarray(126, 1) = "SHFC1891"
        SHFarray(126, 2) = "SHFS1891"
        SHFarray(126, 3) = ""
        SHFarray(126, 4) = "Z"

        SHFarray(127, 0) = "1900"
        SHFarray(127, 1) = "SHFC1891"
        SHFarray(127, 2) = "SHFS1891"
        SHFarray(127, 3) = ""
        SHFarray(127, 4) = "A"

        SHFarray(128, 0) = "1901"
        SHFarray(128, 1) = "SHFC1891"
        SHFarray(128, 2) = "SHFS1891"
        SHFarray(128, 3) = ""
        SHFarray(128, 4) = "B"

        SHFarray(129, 0) = "1902"
        SHFarray(129, 1) = "SHFC1891"
        SHFarray(129, 2) = "SHFS1891"
        SHFarray(129, 3) = ""
        SHFarray(129, 4) = "C"

        SHFarray(130, 0) = "1903"
        SHFarray(130, 1) = "SHFC1891"
        SHFarray(130, 2) = "SHFS1891"
        SHFarray(130, 3) = ""
        SHFarray(130, 4) = "D"

        SHFarray(131, 0) = "1904"
        SHFarray(131, 1) = "SHFC1891"
        SHFarray(131, 2) = "SHFS1891"
        SHFarray(131, 3) = ""
        SHFarray(131, 4) = "E"

        SHFarray(132, 0) = "1905"
        SHFarray(132, 1) = "SHFC1891"
        SHFarray(132, 2) = "SHFS1891"
        SHFarray(132, 3) = ""
        SHFarray(132, 4) = "F"

        SHFarray(133, 0) = "1906"
        SHFarray(133, 1) = "SHFC1891"
        SHFarray(133, 2) = "SHFS1891"
        SHFarray(133, 3) = ""
        SHFarray(133, 4) = "G"

        SHFarray(134, 0) = "1907"
        SHFarray(134, 1) = "SHFC1891"
        SHFarray(134, 2) = "SHFS1891"
        SHFarray(134, 3) = ""
        SHFarray(134, 4) = "H"

        SHFarray(135, 0) = "1908"
        SHFarray(135, 1) = "SHFC1891"
        SHFarray(135, 2) = "SHFS1891"
        SHFarray(135, 3) = ""
        SHFarray(135, 4) = "I"

        SHFarray(136, 0) = "1909"
        SHFarray(136, 1) = "SHFC1891"
        SHFarray(136, 2) = "SHFS1891"
        SHFarray(136, 3) = ""
        SHFarray(136, 4) = "K"

        SHFarray(137, 0) = "1910"
        SHFarray(137, 1) = "SHFC1891"
        SHFarray(137, 2) = "SHFS1891"
        SHFarray(137, 3) = ""
        SHFarray(137, 4) = "L"

        SHFarray(138, 0) = "1911"
        SHFarray(138, 1) = "SHFC1891"
        SHFarray(138, 2) = "SHFS1891"
        SHFarray(138, 3) = ""
        SHFarray(138, 4) = "M"

        SHFarray(139, 0) = "1912"
        SHFarray(139, 1) = "SHFC1891"
        SHFarray(139, 2) = "SHFS1891"
        SHFarray(139, 3) = ""
        SHFarray(139, 4) = "N"

        SHFarray(140, 0) = "1913"
        SHFarray(140, 1) = "SHFC1891"
        SHFarray(140, 2) = "SHFS1891"
        SHFarray(140, 3) = ""
        SHFarray(140, 4) = "O"

        SHFarray(141, 0) = "1914"
        ' Columns 1 and 2 switch to the 1914 names for rows 141 to 144. They switch again to the
        ' 1918 names from row 145 to row 201, and to the 1975 names from row 202 to the end.
        SHFarray(141, 1) = "SHFC1914"
        SHFarray(141, 2) = "SHFS1914"
        SHFarray(141, 3) = ""
        SHFarray(141, 4) = "P"

        SHFarray(142, 0) = "1915"
        SHFarray(142, 1) = "SHFC1914"
        SHFarray(142, 2) = "SHFS1914"
        SHFarray(142, 3) = ""
        SHFarray(142, 4) = "Q"

        SHFarray(143, 0) = "1916"
        SHFarray(143, 1) = "SHFC1914"
        SHFarray(143, 2) = "SHFS1914"
        SHFarray(143, 3) = ""
        SHFarray(143, 4) = "R"

        SHFarray(144, 0) = "1917"
        SHFarray(144, 1) = "SHFC1914"
        SHFarray(144, 2) = "SHFS1914"
        SHFarray(144, 3) = ""
        SHFarray(144, 4) = "S"

        SHFarray(145, 0) = "1918"
        SHFarray(145, 1) = "SHFC1918"
        SHFarray(145, 2) = "SHFS1918"
        SHFarray(145, 3) = ""
        SHFarray(145, 4) = "T"

        SHFarray(146, 0) = "1919"
        SHFarray(146, 1) = "SHFC1918"
        SHFarray(146, 2) = "SHFS1918"
        SHFarray(146, 3) = ""
        SHFarray(146, 4) = "U"

        SHFarray(147, 0) = "1920"
        SHFarray(147, 1) = "SHFC1918"
        SHFarray(147, 2) = "SHFS1918"
        SHFarray(147, 3) = ""
        SHFarray(147, 4) = "V"

        SHFarray(148, 0) = "1921"
        SHFarray(148, 1) = "SHFC1918"
        SHFarray(148, 2) = "SHFS1918"
        SHFarray(148, 3) = ""
        SHFarray(148, 4) = "W"

        SHFarray(149, 0) = "1922"
        SHFarray(149, 1) = "SHFC1918"
        SHFarray(149, 2) = "SHFS1918"
        SHFarray(149, 3) = ""
        SHFarray(149, 4) = "X"

        SHFarray(150, 0) = "1923"
        SHFarray(150, 1) = "SHFC1918"
        SHFarray(150, 2) = "SHFS1918"
        SHFarray(150, 3) = ""
        SHFarray(150, 4) = "Y"

        SHFarray(151, 0) = "1924"
        SHFarray(151, 1) = "SHFC1918"
        SHFarray(151, 2) = "SHFS1918"
        SHFarray(151, 3) = ""
        SHFarray(151, 4) = "Z"

        SHFarray(152, 0) = "1925"
        SHFarray(152, 1) = "SHFC1918"
        SHFarray(152, 2) = "SHFS1918"
        SHFarray(152, 3) = ""
        SHFarray(152, 4) = "A"

        SHFarray(153, 0) = "1926"
        SHFarray(153, 1) = "SHFC1918"
        SHFarray(153, 2) = "SHFS1918"
        SHFarray(153, 3) = ""
        SHFarray(153, 4) = "B"

        SHFarray(154, 0) = "1927"
        SHFarray(154, 1) = "SHFC1918"
        SHFarray(154, 2) = "SHFS1918"
        SHFarray(154, 3) = ""
        SHFarray(154, 4) = "C"

        SHFarray(155, 0) = "1928"
        SHFarray(155, 1) = "SHFC1918"
        SHFarray(155, 2) = "SHFS1918"
        SHFarray(155, 3) = ""
        SHFarray(155, 4) = "D"

        SHFarray(156, 0) = "1929"
        SHFarray(156, 1) = "SHFC1918"
        SHFarray(156, 2) = "SHFS1918"
        SHFarray(156, 3) = ""
        SHFarray(156, 4) = "E"

        SHFarray(157, 0) = "1930"
        SHFarray(157, 1) = "SHFC1918"
        SHFarray(157, 2) = "SHFS1918"
        SHFarray(157, 3) = ""
        SHFarray(157, 4) = "F"

        SHFarray(158, 0) = "1931"
        SHFarray(158, 1) = "SHFC1918"
        SHFarray(158, 2) = "SHFS1918"
        SHFarray(158, 3) = ""
        SHFarray(158, 4) = "G"

        SHFarray(159, 0) = "1932"
        SHFarray(159, 1) = "SHFC1918"
        SHFarray(159, 2) = "SHFS1918"
        SHFarray(159, 3) = ""
        SHFarray(159, 4) = "H"

        SHFarray(160, 0) = "1933"
        SHFarray(160, 1) = "SHFC1918"
        SHFarray(160, 2) = "SHFS1918"
        SHFarray(160, 3) = ""
        SHFarray(160, 4) = "J"

        SHFarray(161, 0) = "1934"
        SHFarray(161, 1) = "SHFC1918"
        SHFarray(161, 2) = "SHFS1918"
        SHFarray(161, 3) = ""
        SHFarray(161, 4) = "K"

        SHFarray(162, 0) = "1935"
        SHFarray(162, 1) = "SHFC1918"
        SHFarray(162, 2) = "SHFS1918"
        SHFarray(162, 3) = ""
        SHFarray(162, 4) = "L"

        SHFarray(163, 0) = "1936"
        SHFarray(163, 1) = "SHFC1918"
        SHFarray(163, 2) = "SHFS1918"
        SHFarray(163, 3) = ""
        SHFarray(163, 4) = "M"

        SHFarray(164, 0) = "1937"
        SHFarray(164, 1) = "SHFC1918"
        SHFarray(164, 2) = "SHFS1918"
        SHFarray(164, 3) = ""
        SHFarray(164, 4) = "N"

        SHFarray(165, 0) = "1938"
        SHFarray(165, 1) = "SHFC1918"
        SHFarray(165, 2) = "SHFS1918"
        SHFarray(165, 3) = ""
        SHFarray(165, 4) = "O"

        SHFarray(166, 0) = "1939"
        SHFarray(166, 1) = "SHFC1918"
        SHFarray(166, 2) = "SHFS1918"
        SHFarray(166, 3) = ""
        SHFarray(166, 4) = "P"

        SHFarray(167, 0) = "1940"
        SHFarray(167, 1) = "SHFC1918"
        SHFarray(167, 2) = "SHFS1918"
        SHFarray(167, 3) = ""
        SHFarray(167, 4) = "Q"

        SHFarray(168, 0) = "1941"
        SHFarray(168, 1) = "SHFC1918"
        SHFarray(168, 2) = "SHFS1918"
        SHFarray(168, 3) = ""
        SHFarray(168, 4) = "R"

        SHFarray(169, 0) = "1942"
        SHFarray(169, 1) = "SHFC1918"
        SHFarray(169, 2) = "SHFS1918"
        SHFarray(169, 3) = ""
        SHFarray(169, 4) = "S"

        SHFarray(170, 0) = "1943"
        SHFarray(170, 1) = "SHFC1918"
        SHFarray(170, 2) = "SHFS1918"
        SHFarray(170, 3) = ""
        SHFarray(170, 4) = "T"

        SHFarray(171, 0) = "1944"
        SHFarray(171, 1) = "SHFC1918"
        SHFarray(171, 2) = "SHFS1918"
        SHFarray(171, 3) = ""
        SHFarray(171, 4) = "U"

        SHFarray(172, 0) = "1945"
        SHFarray(172, 1) = "SHFC1918"
        SHFarray(172, 2) = "SHFS1918"
        SHFarray(172, 3) = ""
        SHFarray(172, 4) = "V"

        SHFarray(173, 0) = "1946"
        SHFarray(173, 1) = "SHFC1918"
        SHFarray(173, 2) = "SHFS1918"
        SHFarray(173, 3) = ""
        SHFarray(173, 4) = "W"

        SHFarray(174, 0) = "1947"
        SHFarray(174, 1) = "SHFC1918"
        SHFarray(174, 2) = "SHFS1918"
        SHFarray(174, 3) = ""
        SHFarray(174, 4) = "X"

        SHFarray(175, 0) = "1948"
        SHFarray(175, 1) = "SHFC1918"
        SHFarray(175, 2) = "SHFS1918"
        SHFarray(175, 3) = ""
        SHFarray(175, 4) = "Y"

        SHFarray(176, 0) = "1949"
        SHFarray(176, 1) = "SHFC1918"
        SHFarray(176, 2) = "SHFS1918"
        SHFarray(176, 3) = ""
        SHFarray(176, 4) = "Z"

        SHFarray(177, 0) = "1950"
        SHFarray(177, 1) = "SHFC1918"
        SHFarray(177, 2) = "SHFS1918"
        SHFarray(177, 3) = ""
        SHFarray(177, 4) = "A"

        SHFarray(178, 0) = "1951"
        SHFarray(178, 1) = "SHFC1918"
        SHFarray(178, 2) = "SHFS1918"
        SHFarray(178, 3) = ""
        SHFarray(178, 4) = "B"

        SHFarray(179, 0) = "1952"
        SHFarray(179, 1) = "SHFC1918"
        SHFarray(179, 2) = "SHFS1918"
        SHFarray(179, 3) = ""
        SHFarray(179, 4) = "C"

        SHFarray(180, 0) = "1953"
        SHFarray(180, 1) = "SHFC1918"
        SHFarray(180, 2) = "SHFS1918"
        SHFarray(180, 3) = ""
        SHFarray(180, 4) = "D"

        SHFarray(181, 0) = "1954"
        SHFarray(181, 1) = "SHFC1918"
        SHFarray(181, 2) = "SHFS1918"
        SHFarray(181, 3) = ""
        SHFarray(181, 4) = "E"

        SHFarray(182, 0) = "1955"
        SHFarray(182, 1) = "SHFC1918"
        SHFarray(182, 2) = "SHFS1918"
        SHFarray(182, 3) = ""
        SHFarray(182, 4) = "F"

        SHFarray(183, 0) = "1956"
        SHFarray(183, 1) = "SHFC1918"
        SHFarray(183, 2) = "SHFS1918"
        SHFarray(183, 3) = ""
        SHFarray(183, 4) = "G"

        SHFarray(184, 0) = "1957"
        SHFarray(184, 1) = "SHFC1918"
        SHFarray(184, 2) = "SHFS1918"
        SHFarray(184, 3) = ""
        SHFarray(184, 4) = "H"

        SHFarray(185, 0) = "1958"
        SHFarray(185, 1) = "SHFC1918"
        SHFarray(185, 2) = "SHFS1918"
        SHFarray(185, 3) = ""
        SHFarray(185, 4) = "J"

        SHFarray(186, 0) = "1959"
        SHFarray(186, 1) = "SHFC1918"
        SHFarray(186, 2) = "SHFS1918"
        SHFarray(186, 3) = ""
        SHFarray(186, 4) = "K"

        SHFarray(187, 0) = "1960"
        SHFarray(187, 1) = "SHFC1918"
        SHFarray(187, 2) = "SHFS1918"
        SHFarray(187, 3) = ""
        SHFarray(187, 4) = "L"

        SHFarray(188, 0) = "1961"
        SHFarray(188, 1) = "SHFC1918"
        SHFarray(188, 2) = "SHFS1918"
        SHFarray(188, 3) = ""
        SHFarray(188, 4) = "M"

        SHFarray(189, 0) = "1962"
        SHFarray(189, 1) = "SHFC1918"
        SHFarray(189, 2) = "SHFS1918"
        SHFarray(189, 3) = ""
        SHFarray(189, 4) = "N"

        SHFarray(190, 0) = "1963"
        SHFarray(190, 1) = "SHFC1918"
        SHFarray(190, 2) = "SHFS1918"
        SHFarray(190, 3) = ""
        SHFarray(190, 4) = "O"

        SHFarray(191, 0) = "1964"
        SHFarray(191, 1) = "SHFC1918"
        SHFarray(191, 2) = "SHFS1918"
        SHFarray(191, 3) = ""
        SHFarray(191, 4) = "P"

        SHFarray(192, 0) = "1965"
        SHFarray(192, 1) = "SHFC1918"
        SHFarray(192, 2) = "SHFS1918"
        SHFarray(192, 3) = ""
        SHFarray(192, 4) = "Q"

        SHFarray(193, 0) = "1966"
        SHFarray(193, 1) = "SHFC1918"
        SHFarray(193, 2) = "SHFS1918"
        SHFarray(193, 3) = ""
        SHFarray(193, 4) = "R"

        SHFarray(194, 0) = "1967"
        SHFarray(194, 1) = "SHFC1918"
        SHFarray(194, 2) = "SHFS1918"
        SHFarray(194, 3) = ""
        SHFarray(194, 4) = "S"

        SHFarray(195, 0) = "1968"
        SHFarray(195, 1) = "SHFC1918"
        SHFarray(195, 2) = "SHFS1918"
        SHFarray(195, 3) = ""
        SHFarray(195, 4) = "T"

        SHFarray(196, 0) = "1969"
        SHFarray(196, 1) = "SHFC1918"
        SHFarray(196, 2) = "SHFS1918"
        SHFarray(196, 3) = ""
        SHFarray(196, 4) = "U"

        SHFarray(197, 0) = "1970"
        SHFarray(197, 1) = "SHFC1918"
        SHFarray(197, 2) = "SHFS1918"
        SHFarray(197, 3) = ""
        SHFarray(197, 4) = "V"

        SHFarray(198, 0) = "1971"
        SHFarray(198, 1) = "SHFC1918"
        SHFarray(198, 2) = "SHFS1918"
        SHFarray(198, 3) = ""
        SHFarray(198, 4) = "W"

        SHFarray(199, 0) = "1972"
        SHFarray(199, 1) = "SHFC1918"
        SHFarray(199, 2) = "SHFS1918"
        SHFarray(199, 3) = ""
        SHFarray(199, 4) = "X"

        SHFarray(200, 0) = "1973"
        SHFarray(200, 1) = "SHFC1918"
        SHFarray(200, 2) = "SHFS1918"
        SHFarray(200, 3) = ""
        SHFarray(200, 4) = "Y"

        SHFarray(201, 0) = "1974"
        SHFarray(201, 1) = "SHFC1918"
        SHFarray(201, 2) = "SHFS1918"
        SHFarray(201, 3) = ""
        SHFarray(201, 4) = "Z"

        SHFarray(202, 0) = "1975"
        SHFarray(202, 1) = "SHFC1975"
        SHFarray(202, 2) = "SHFS1975"
        SHFarray(202, 3) = ""
        SHFarray(202, 4) = "A"

        SHFarray(203, 0) = "1976"
        SHFarray(203, 1) = "SHFC1975"
        SHFarray(203, 2) = "SHFS1975"
        SHFarray(203, 3) = ""
        SHFarray(203, 4) = "B"

        SHFarray(204, 0) = "1977"
        SHFarray(204, 1) = "SHFC1975"
        SHFarray(204, 2) = "SHFS1975"
        SHFarray(204, 3) = ""
        SHFarray(204, 4) = "C"

        SHFarray(205, 0) = "1978"
        SHFarray(205, 1) = "SHFC1975"
        SHFarray(205, 2) = "SHFS1975"
        SHFarray(205, 3) = ""
        SHFarray(205, 4) = "D"

        SHFarray(206, 0) = "1979"
        SHFarray(206, 1) = "SHFC1975"
        SHFarray(206, 2) = "SHFS1975"
        SHFarray(206, 3) = ""
        SHFarray(206, 4) = "E"

        SHFarray(207, 0) = "1980"
        SHFarray(207, 1) = "SHFC1975"
        SHFarray(207, 2) = "SHFS1975"
        SHFarray(207, 3) = ""
        SHFarray(207, 4) = "F"

        SHFarray(208, 0) = "1981"
        SHFarray(208, 1) = "SHFC1975"
        SHFarray(208, 2) = "SHFS1975"
        SHFarray(208, 3) = ""
        SHFarray(208, 4) = "G"

        SHFarray(209, 0) = "1982"
        SHFarray(209, 1) = "SHFC1975"
        SHFarray(209, 2) = "SHFS1975"
        SHFarray(209, 3) = ""
        SHFarray(209, 4) = "H"

        SHFarray(210, 0) = "1983"
        SHFarray(210, 1) = "SHFC1975"
        SHFarray(210, 2) = "SHFS1975"
        SHFarray(210, 3) = ""
        SHFarray(210, 4) = "J"

        SHFarray(211, 0) = "1984"
        SHFarray(211, 1) = "SHFC1975"
        SHFarray(211, 2) = "SHFS1975"
        SHFarray(211, 3) = ""
        SHFarray(211, 4) = "K"

        SHFarray(212, 0) = "1985"
        SHFarray(212, 1) = "SHFC1975"
        SHFarray(212, 2) = "SHFS1975"
        SHFarray(212, 3) = ""
        SHFarray(212, 4) = "L"

        SHFarray(213, 0) = "1986"
        SHFarray(213, 1) = "SHFC1975"
        SHFarray(213, 2) = "SHFS1975"
        SHFarray(213, 3) = ""
        SHFarray(213, 4) = "M"

        SHFarray(214, 0) = "1987"
        SHFarray(214, 1) = "SHFC1975"
        SHFarray(214, 2) = "SHFS1975"
        SHFarray(214, 3) = ""
        SHFarray(214, 4) = "N"

        SHFarray(215, 0) = "1988"
        SHFarray(215, 1) = "SHFC1975"
        SHFarray(215, 2) = "SHFS1975"
        SHFarray(215, 3) = ""
        SHFarray(215, 4) = "O"

        SHFarray(216, 0) = "1989"
        SHFarray(216, 1) = "SHFC1975"
        SHFarray(216, 2) = "SHFS1975"
        SHFarray(216, 3) = ""
        SHFarray(216, 4) = "P"

        SHFarray(217, 0) = "1990"
        SHFarray(217, 1) = "SHFC1975"
        SHFarray(217, 2) = "SHFS1975"
        SHFarray(217, 3) = ""
        SHFarray(217, 4) = "Q"

        SHFarray(218, 0) = "1991"
        SHFarray(218, 1) = "SHFC1975"
        SHFarray(218, 2) = "SHFS1975"
        SHFarray(218, 3) = ""
        SHFarray(218, 4) = "R"

        SHFarray(219, 0) = "1992"
        SHFarray(219, 1) = "SHFC1975"
        SHFarray(219, 2) = "SHFS1975"
        SHFarray(219, 3) = ""
        SHFarray(219, 4) = "S"

        SHFarray(220, 0) = "1993"
        SHFarray(220, 1) = "SHFC1975"
        SHFarray(220, 2) = "SHFS1975"
        SHFarray(220, 3) = ""
        SHFarray(220, 4) = "T"

        SHFarray(221, 0) = "1994"
        SHFarray(221, 1) = "SHFC1975"
        SHFarray(221, 2) = "SHFS1975"
        SHFarray(221, 3) = ""
        SHFarray(221, 4) = "U"

        SHFarray(222, 0) = "1995"
        SHFarray(222, 1) = "SHFC1975"
        SHFarray(222, 2) = "SHFS1975"
        SHFarray(222, 3) = ""
        SHFarray(222, 4) = "V"

        SHFarray(223, 0) = "1996"
        SHFarray(223, 1) = "SHFC1975"
        SHFarray(223, 2) = "SHFS1975"
        SHFarray(223, 3) = ""
        SHFarray(223, 4) = "W"

        SHFarray(224, 0) = "1997"
        SHFarray(224, 1) = "SHFC1975"
        SHFarray(224, 2) = "SHFS1975"
        SHFarray(224, 3) = ""
        SHFarray(224, 4) = "X"

        SHFarray(225, 0) = "1998"
        SHFarray(225, 1) = "SHFC1975"
        SHFarray(225, 2) = "SHFS1975"
        SHFarray(225, 3) = ""
        SHFarray(225, 4) = "Y"

        SHFarray(226, 0) = "1999"
        SHFarray(226, 1) = "SHFC1975"
        SHFarray(226, 2) = "SHFS1975"
        SHFarray(226, 3) = ""
        ' This is the last filled row, index 226 for 1999. The loop below stops after this index,
        ' so a new row added here needs both its index and the loop limit raised together.
        SHFarray(226, 4) = "Z"
        ' Do … Loop While tests at the end, so the body always runs at least once. rndvalue starts
        ' at 0 on every instance, and rows 0 to 226 are shown in turn, which is 227
        ' ShowMarks calls. When the form appears, the boxes hold the pictures of the last row
        ' whose loads succeeded. For row 226 pctDuty goes through the clearing branch.
        rndvalue = 0
        Do

            ' ShowMarks reads rndvalue itself, so it must be called before the increment. Swapping
            ' the two lines would skip row 0 and run one call past row 226.
            ShowMarks()
            ' When the loop ends, rndvalue is 227. A later instance sets it back to 0 before its own
            ' loop.
            rndvalue = rndvalue + 1
        Loop While rndvalue <= 226

    End Sub

End Class
