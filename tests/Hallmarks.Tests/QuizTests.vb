' Exercises the four office quiz forms built from the shared Quizzes list: scoring a drawn row,
' the Next button, the chart viewer, missing data and the help file. Forms open through Ui.Open,
' which fails if construction raises a message box. Year reads the right answer from the form's
' own private static table at row rndvalue, so the checks follow whatever row the form drew.
' Dispose resets the current directory, which one test changes, then disposes every open form.
Imports System.IO
Imports System.Text.RegularExpressions

Public Class QuizTests
    Implements IDisposable

    ''' <summary>
    ''' Factories rather than instances, so each test and each loop pass gets new forms.
    ''' </summary>
    Public Shared ReadOnly Quizzes As Func(Of Form)() = {
        Function() New Hallmarks.frmBGHM, Function() New Hallmarks.frmEDIN,
        Function() New Hallmarks.frmLOND, Function() New Hallmarks.frmSHFD}

    Public Sub New()
        Directory.SetCurrentDirectory(ExeDir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.SetCurrentDirectory(ExeDir)
        CloseAll()
    End Sub

    ''' <summary>
    ''' ValidateChildren runs the year box's validation as leaving the box would, and that is when
    ''' the score text is filled.
    ''' </summary>
    Private Shared Function Answer(ByVal f As Form, ByVal year As String) As String
        Ctl(f, "txtYear").Text = year
        f.ValidateChildren()
        Return Ctl(f, "txtScore").Text
    End Function

    ''' <summary>The year of the row on screen, read from the quiz's own table.</summary>
    Private Shared Function Year(ByVal f As Form) As String
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static
        ' Takes the one non-public static field ending in "array" other than Quizarray. Single
        ' throws if there is none or more than one. Column 0 of that table holds the year.
        Dim table As String(,) = f.GetType().GetFields(flags).Single(Function(x) x.Name.EndsWith("array") AndAlso x.Name <> "Quizarray").GetValue(Nothing)
        Return table(CInt(f.GetType().GetField("rndvalue", flags).GetValue(Nothing)), 0)
    End Function

    Private Shared Function Totals(ByVal f As Form) As String()
        ' The order is right, wrong, shown, percent, and the indices below depend on it.
        Return {"txtRight", "txtWrong", "txtShown", "txtPct"}.Select(Function(n) Ctl(f, n).Text).ToArray()
    End Function

    <Fact>
    Public Sub EachQuizScoresEachDrawOnceAndDrawsAgain()
        For Each make In Quizzes
            Dim f As Form = Open(make)
            Assert.Equal("What Year", Ctl(f, "txtYear").Text)
            For Each box In {"pctCity", "pctLetter"}
                Assert.NotNull(CType(Ctl(f, box), PictureBox).Image)
            Next

            ' "0000" is expected to be wrong for the drawn row, and the score text then names the
            ' correct year.
            Dim wrong As String = Answer(f, "0000")
            Assert.Equal("Incorrect " & Year(f), wrong)
            Dim before As String() = Totals(f)
            Dim right As Integer = CInt(before(0)), wrongs As Integer = CInt(before(1)), shown As Integer = CInt(before(2))
            ' Leaving the box again before Next, even with the right year, scores nothing more.
            Assert.Equal(wrong, Answer(f, Year(f)))
            Assert.Equal(before, Totals(f))

            Dim letter As Image = CType(Ctl(f, "pctLetter"), PictureBox).Image
            Assert.Empty(Messages(AddressOf CType(Ctl(f, "btnNext"), Button).PerformClick))
            Assert.NotSame(letter, CType(Ctl(f, "pctLetter"), PictureBox).Image)
            Assert.Equal("What Year", Ctl(f, "txtYear").Text)
            Assert.Equal("", Ctl(f, "txtScore").Text)

            Assert.Equal("Correct", Answer(f, Year(f)))
            ' The percent is right over shown, times 100, through CInt. For example, totals of
            ' right 0 and shown 1 become 1 and 2, giving CInt(0.5 * 100) = 50. CInt uses banker's
            ' rounding, so 2 of 3 gives 67.
            Assert.Equal({CStr(right + 1), CStr(wrongs), CStr(shown + 1), CStr(CInt((right + 1) / (shown + 1) * 100))}, Totals(f))
        Next
    End Sub

    <Fact>
    Public Sub ShowMarksOpensAChartViewerWhoseEveryRangeShowsItsChart()
        ' Another current directory: the quiz and its charts still load from the program's folder.
        Directory.SetCurrentDirectory(Path.GetTempPath())
        For Each make In Quizzes
            Dim f As Form = Open(make)
            CType(Ctl(f, "btnShowMarks"), Button).PerformClick()
            ' The chart viewer's type name is the quiz's type name followed by "_marks".
            Dim chart As Form = Application.OpenForms.Cast(Of Form).Single(Function(o) o.GetType().Name = f.GetType().Name & "_marks")
            Assert.Equal("Select Range", chart.Menu.MenuItems(0).Text)
            ' Each range item must put a different Image object into the picture box, not just any
            ' image.
            For Each range As MenuItem In chart.Menu.MenuItems(0).MenuItems
                Dim before As Image = CType(Ctl(chart, "PictureBox1"), PictureBox).Image
                range.PerformClick()
                Assert.NotNull(CType(Ctl(chart, "PictureBox1"), PictureBox).Image)
                Assert.NotSame(before, CType(Ctl(chart, "PictureBox1"), PictureBox).Image)
            Next
            chart.Dispose()
        Next
    End Sub

    <Fact>
    Public Sub MissingPictureNamesTheFile()
        Dim data As String = Path.Combine(ExeDir, "Data")
        ' With Data moved away, every picture load in construction fails. Finally restores it even
        ' when an assertion throws.
        Directory.Move(data, data & ".away")
        Try
            Dim letters As String() = {"BGHM\BGM", "EDIN\EDI", "LOND\LON", "SHFD\SHF"}
            For i As Integer = 0 To 3
                Dim make As Func(Of Form) = Quizzes(i), letter As String = letters(i)
                Dim texts As List(Of String) = Messages(Sub() make())
                ' Contains, not Equal, because a form may raise several boxes. The pattern expects
                ' the office folder and file prefix followed by four digits, with no extension.
                Assert.Contains(texts, Function(t) Regex.IsMatch(t, "^There was an error with image file!" & Regex.Escape(ExeDir & "\Data\" & letter) & "\d{4}"))
            Next
        Finally
            Directory.Move(data & ".away", data)
        End Try
    End Sub

    <Fact>
    Public Sub HomeClosesTheQuiz()
        For Each make In Quizzes
            Dim f As Form = Open(make)
            CType(Ctl(f, "btnHome"), Button).PerformClick()
            ' DoEvents lets any queued close or hide work run before Visible is checked.
            Application.DoEvents()
            Assert.False(f.Visible)
        Next
    End Sub

    <Fact>
    Public Sub EachQuizNamesAHelpFileBesideTheExe()
        For Each make In Quizzes
            Dim f As Form = Open(make)
            ' The designer's HelpProvider1 is read as a non-public instance property. Its
            ' HelpNamespace is resolved against ExeDir and is passed as the failure message.
            Dim help As HelpProvider = f.GetType().GetProperty("HelpProvider1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
            Assert.True(File.Exists(Path.Combine(ExeDir, help.HelpNamespace)), help.HelpNamespace)
        Next
    End Sub

End Class
