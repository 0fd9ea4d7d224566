''' <summary>
''' Each menu handler below repeats one pattern on PictureBox1: release the image shown now, then
''' load the chart for its period from disk. Because the box is set to AutoSize and the form to
''' AutoScroll, the loaded picture keeps its full size and the form scrolls around it.
''' </summary>
Public Class frmBGHM_marks

    ''' <summary>
    ''' InitializeComponent must run first, because it creates the menu items and PictureBox1 that
    ''' the handlers below use.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        ' Image.FromFile keeps its source file open until the image is disposed, so the old chart
        ' is disposed before the next load. Clearing the property first leaves the box empty, not
        ' showing a disposed image, if the load below throws.
        If Not PictureBox1.Image Is Nothing Then
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
        End If
        ' The base directory is the program's folder, whatever the current directory is.
        ' Installed in C:\Apps, this reads C:\Apps\Data\BGHM\1773to1797.jpg. A missing or
        ' unreadable file raises an exception that nothing here catches.
        Me.PictureBox1.Image = System.Drawing.Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/BGHM/1773to1797.jpg")
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        If Not PictureBox1.Image Is Nothing Then
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
        End If
        ' The file name is the menu text with the dash replaced by "to", so "1798-1823" maps to
        ' 1798to1823.jpg.
        Me.PictureBox1.Image = System.Drawing.Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/BGHM/1798to1823.jpg")
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        If Not PictureBox1.Image Is Nothing Then
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
        End If
        Me.PictureBox1.Image = System.Drawing.Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/BGHM/1824to1848.jpg")
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        If Not PictureBox1.Image Is Nothing Then
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
        End If
        Me.PictureBox1.Image = System.Drawing.Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/BGHM/1849to1874.jpg")
    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        If Not PictureBox1.Image Is Nothing Then
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
        End If
        Me.PictureBox1.Image = System.Drawing.Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/BGHM/1875to1899.jpg")
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        If Not PictureBox1.Image Is Nothing Then
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
        End If
        Me.PictureBox1.Image = System.Drawing.Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/BGHM/1900to1924.jpg")
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        If Not PictureBox1.Image Is Nothing Then
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
        End If
        Me.PictureBox1.Image = System.Drawing.Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/BGHM/1925to1949.jpg")
    End Sub

    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        If Not PictureBox1.Image Is Nothing Then
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
        End If
        Me.PictureBox1.Image = System.Drawing.Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/BGHM/1950to1974.jpg")
    End Sub

    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        If Not PictureBox1.Image Is Nothing Then
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
        End If
        ' This is the last period. As with the others, choosing the same item again disposes the
        ' current image and reloads the same file.
        Me.PictureBox1.Image = System.Drawing.Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/BGHM/1975to1999.jpg")
    End Sub

End Class
