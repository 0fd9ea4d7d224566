''' <summary>
''' Shows one scanned date-letter chart at a time. Each of the eight items under Select Range
''' handles its own Click by releasing the image the picture box holds, then loading a fixed JPEG
''' for its period. The picture box sizes itself to the image and the form scrolls, so large charts
''' stay reachable.
''' </summary>
Public Class frmSHFD_marks
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Image.FromFile keeps the file open and holds GDI+ memory until the image is disposed, so the
    ''' old image is disposed first. Clearing the reference before loading means a failed load
    ''' leaves an empty box, not a disposed image that would fail on repaint.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        If PictureBox1.Image IsNot Nothing Then
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
        End If
        ' The path is built from the program's own folder, not the process's current directory. A
        ' missing file throws FileNotFoundException and an unreadable one OutOfMemoryException,
        ' and neither is caught here.
        PictureBox1.Image = System.Drawing.Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/SHFD/1773to1823.jpg")
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        If PictureBox1.Image IsNot Nothing Then
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
        End If
        PictureBox1.Image = System.Drawing.Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/SHFD/1824to1843.jpg")
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        If PictureBox1.Image IsNot Nothing Then
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
        End If
        PictureBox1.Image = System.Drawing.Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/SHFD/1844to1867.jpg")
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        If PictureBox1.Image IsNot Nothing Then
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
        End If
        PictureBox1.Image = System.Drawing.Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/SHFD/1868to1892.jpg")
    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        If PictureBox1.Image IsNot Nothing Then
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
        End If
        PictureBox1.Image = System.Drawing.Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/SHFD/1893to1917.jpg")
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        If PictureBox1.Image IsNot Nothing Then
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
        End If
        PictureBox1.Image = System.Drawing.Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/SHFD/1918to1942.jpg")
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        If PictureBox1.Image IsNot Nothing Then
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
        End If
        PictureBox1.Image = System.Drawing.Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/SHFD/1943to1967.jpg")
    End Sub

    ''' <summary>
    ''' Same release-then-load steps as the other items, with only the file name changed. A new
    ''' range needs a menu item, a handler and a matching JPEG.
    ''' </summary>
    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        If PictureBox1.Image IsNot Nothing Then
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
        End If
        PictureBox1.Image = System.Drawing.Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/SHFD/1968to1999.jpg")
    End Sub

End Class
