Imports System.IO
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Helpers for driving the real forms: the folder that holds Hallmarks.exe with its Data and help
''' file, a control found by its designer Name, and a watcher that closes the message boxes a step
''' raises and returns their texts, so that a failing step fails its test instead of waiting on a box.
''' </summary>
Public Module Ui

    Public ReadOnly Property ExeDir As String
        Get
            Return Path.GetDirectoryName(New Uri(GetType(Hallmarks.frmHome).Assembly.CodeBase).LocalPath)
        End Get
    End Property

    Public Function Ctl(ByVal f As Form, ByVal name As String) As Control
        Return f.Controls(name)
    End Function

    Public Function Messages(ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each box As Form In Application.OpenForms.Cast(Of Form).Where(Function(o) o.GetType().Name = "MessageBoxForm").ToList()
                    texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                    box.Close()
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return texts
    End Function

    ''' <summary>Creates a form, checks that it raised no message box, and shows it.</summary>
    Public Function Open(ByVal make As Func(Of Form)) As Form
        Dim f As Form = Nothing
        Assert.Empty(Messages(Sub() f = make()))
        f.Show()
        Return f
    End Function

    Public Sub CloseAll()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
    End Sub

End Module
