Option Strict Off
Option Explicit On 

Imports System.Drawing.Imaging
''' <summary>
''' Shows one scanned date-letter chart at a time, loaded from JPEGs under Data\EDIN in the
''' program's folder. The designer part builds a "Select Range" menu of twelve year spans and an
''' auto-sizing picture box on a scrolling form, so a chart larger than the window can be scrolled.
''' Each span's Click handler releases the chart already shown, then loads the file named after that
''' span. The picture box is the only shared state, and it holds either a live image or Nothing.
''' </summary>
Public Class frmEDIN_marks
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' No chart is loaded here, so the window stays empty until a range is picked.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Every handler below repeats this dispose-then-load pattern and differs only in the file
    ''' name.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        If Not PictureBox1.Image Is Nothing Then
            ' Image.FromFile keeps its file open until the image is disposed, so this frees the
            ' old chart's file handle and memory.
            PictureBox1.Image.Dispose()
            ' If the load below throws, the box then holds Nothing rather than a disposed image it
            ' would try to paint.
            PictureBox1.Image = Nothing
        End If
        ' The base directory is the program folder, not the working directory, so launching
        ' from elsewhere still finds the file; a missing file raises an exception that is not
        ' caught here. For example, the path becomes <program folder>\Data\EDIN\1705to1729.jpg.
        PictureBox1.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/EDIN/" & "1705to1729" & ".jpg")

    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        If Not PictureBox1.Image Is Nothing Then
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
        End If
        PictureBox1.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/EDIN/" & "1730to1754" & ".jpg")
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        If Not PictureBox1.Image Is Nothing Then
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
        End If
        PictureBox1.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/EDIN/" & "1755to1779" & ".jpg")

    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        If Not PictureBox1.Image Is Nothing Then
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
        End If
        PictureBox1.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/EDIN/" & "1780to1805" & ".jpg")
    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        If Not PictureBox1.Image Is Nothing Then
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
        End If
        PictureBox1.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/EDIN/" & "1806to1831" & ".jpg")
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        If Not PictureBox1.Image Is Nothing Then
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
        End If
        PictureBox1.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/EDIN/" & "1832to1856" & ".jpg")
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        If Not PictureBox1.Image Is Nothing Then
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
        End If
        PictureBox1.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/EDIN/" & "1857to1881" & ".jpg")
    End Sub

    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        If Not PictureBox1.Image Is Nothing Then
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
        End If
        PictureBox1.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/EDIN/" & "1882to1905" & ".jpg")
    End Sub

    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        If Not PictureBox1.Image Is Nothing Then
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
        End If
        PictureBox1.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/EDIN/" & "1906to1930" & ".jpg")
    End Sub

    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        If Not PictureBox1.Image Is Nothing Then
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
        End If
        PictureBox1.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/EDIN/" & "1931to1955" & ".jpg")
    End Sub

    Private Sub MenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem12.Click
        If Not PictureBox1.Image Is Nothing Then
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
        End If
        ' This span covers 19 years rather than about 25, and the file name uses the same years as
        ' its menu text.
        PictureBox1.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/EDIN/" & "1956to1974" & ".jpg")
    End Sub

    Private Sub MenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem13.Click
        If Not PictureBox1.Image Is Nothing Then
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
        End If
        ' A later span needs its own MenuItem in the designer's AddRange list plus a handler like
        ' this one.
        PictureBox1.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/EDIN/" & "1975to1999" & ".jpg")
    End Sub
End Class
