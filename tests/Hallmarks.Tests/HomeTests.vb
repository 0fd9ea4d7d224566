' Drives frmHome and frmFileTest through the shared Ui helpers, with the current directory set to
' the exe folder before each test and every open form disposed after it, so one test's windows
' never reach the next. The button test clicks each home button in turn and finds the single form
' it opened. The file tests build frmFileTest directly. The missing-file test renames an installed
' image and puts it back in Finally.
Imports System.IO

Public Class HomeTests
    Implements IDisposable

    ''' <summary>The installed copy of the Sheffield data that frmFileTest reads.</summary>
    Private Shared ReadOnly Installed As String = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "/vp/Hallmarks/Data/SHFD/"

    ''' <summary>
    ''' xUnit builds a fresh instance for each test, so every test starts in the exe folder.
    ''' </summary>
    Public Sub New()
        Directory.SetCurrentDirectory(ExeDir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub HomeButtonsOpenEachQuizAndTheFileTest()
        Dim home As New Hallmarks.frmHome
        home.Show()
        For Each name In {"frmBGHM", "frmEDIN", "frmLOND", "frmSHFD", "frmFileTest"}
            ' The button name comes from the form name: frmBGHM gives btnBGHM and frmFileTest
            ' gives btnFileTest. A message box raised by the click fails the assertion instead of
            ' blocking the test.
            Assert.Empty(Messages(AddressOf CType(Ctl(home, "btn" & name.Substring(3)), Button).PerformClick))
            ' Single fails on zero or several matches, so each opened form is disposed before the
            ' next click.
            Dim opened As Form = Application.OpenForms.Cast(Of Form).Single(Function(o) o.GetType().Name = name)
            Assert.True(opened.Visible)
            opened.Dispose()
        Next
    End Sub

    <Fact>
    Public Sub FileTestLoadsEveryInstalledSheffieldRowEachTimeItOpens()
        ' Two File Test clicks in one run: the second walks all the rows again.
        For Each time In {1, 2}
            Dim f As Hallmarks.frmFileTest = Nothing
            Assert.Empty(Messages(Sub() f = New Hallmarks.frmFileTest))
            For Each box In {"pctCity", "pctStandard", "pctLetter"}
                Assert.NotNull(CType(Ctl(f, box), PictureBox).Image)
            Next
            ' After loading, the duty picture is expected to stay empty while the other three are
            ' filled.
            Assert.Null(CType(Ctl(f, "pctDuty"), PictureBox).Image)
        Next
    End Sub

    <Fact>
    Public Sub FileTestNamesAMissingInstalledFile()
        File.Move(Installed & "SHF1999.jpg", Installed & "SHF1999.away")
        Dim f As Form = Nothing
        Try
            ' The expected text uses backslashes and no extension, while Installed is built with
            ' forward slashes.
            Assert.Equal({"There was an error with image file!" & Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\vp\Hallmarks\Data\SHFD\SHF1999"},
                         Messages(Sub() f = New Hallmarks.frmFileTest))
        Finally
            File.Move(Installed & "SHF1999.away", Installed & "SHF1999.jpg")
        End Try
    End Sub

End Class
