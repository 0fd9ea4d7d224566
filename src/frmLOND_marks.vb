Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.FileSystem

''' <summary>
''' Shows one chart image at a time in PictureBox1, and each menu handler below swaps in the JPEG
''' for its range; the picture box auto-sizes to the image and the form auto-scrolls, so a large
''' chart gets scroll bars instead of being scaled down.
''' </summary>
Public Class frmLOND_marks
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first because it creates the WithEvents menu items, and
    ''' assigning them is what attaches the Handles clauses below, so no click can reach a handler
    ''' before its controls exist.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Every range handler follows the same three steps and only the file name differs: it is the
    ''' menu text with the hyphen replaced by "to", so 1658-1677 loads 1658to1677.jpg.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        ' Image.FromFile keeps the source file locked and holds GDI+ memory until the image is
        ' disposed, so the previous chart is released here; on the first click there is no image
        ' yet and this step is skipped.
        If Not (PictureBox1.Image Is Nothing) Then PictureBox1.Image.Dispose()
        ' The reference is cleared before loading so that if FromFile throws, for a missing file
        ' or an unreadable image, the box is left empty instead of holding a disposed image it
        ' would fail to paint.
        PictureBox1.Image = Nothing
        ' The path is built from the executable's folder, not the process working directory, so
        ' starting the program from another directory still finds the charts; with the program
        ' in C:\Charts this reads C:\Charts\Data\LOND\1658to1677.jpg.
        PictureBox1.Image = System.Drawing.Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/LOND/1658to1677.jpg")
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        If Not (PictureBox1.Image Is Nothing) Then PictureBox1.Image.Dispose()
        PictureBox1.Image = Nothing
        ' No handler catches exceptions, so a missing or bad chart file propagates out of the menu
        ' click event.
        PictureBox1.Image = System.Drawing.Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/LOND/1678to1696.jpg")
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        If Not (PictureBox1.Image Is Nothing) Then PictureBox1.Image.Dispose()
        PictureBox1.Image = Nothing
        PictureBox1.Image = System.Drawing.Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/LOND/1697to1715.jpg")
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        If Not (PictureBox1.Image Is Nothing) Then PictureBox1.Image.Dispose()
        PictureBox1.Image = Nothing
        PictureBox1.Image = System.Drawing.Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/LOND/1716to1735.jpg")
    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        If Not (PictureBox1.Image Is Nothing) Then PictureBox1.Image.Dispose()
        PictureBox1.Image = Nothing
        PictureBox1.Image = System.Drawing.Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/LOND/1736to1755.jpg")
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        If Not (PictureBox1.Image Is Nothing) Then PictureBox1.Image.Dispose()
        PictureBox1.Image = Nothing
        PictureBox1.Image = System.Drawing.Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/LOND/1756to1775.jpg")
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        If Not (PictureBox1.Image Is Nothing) Then PictureBox1.Image.Dispose()
        PictureBox1.Image = Nothing
        PictureBox1.Image = System.Drawing.Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/LOND/1776to1795.jpg")
    End Sub

    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        If Not (PictureBox1.Image Is Nothing) Then PictureBox1.Image.Dispose()
        PictureBox1.Image = Nothing
        ' Nothing is cached and each file is read at click time, so replacing a JPEG in Data\LOND
        ' takes effect the next time its menu item is clicked.
        PictureBox1.Image = System.Drawing.Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/LOND/1796to1815.jpg")
    End Sub

    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        If Not (PictureBox1.Image Is Nothing) Then PictureBox1.Image.Dispose()
        PictureBox1.Image = Nothing
        PictureBox1.Image = System.Drawing.Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/LOND/1816to1835.jpg")
    End Sub

    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        If Not (PictureBox1.Image Is Nothing) Then PictureBox1.Image.Dispose()
        PictureBox1.Image = Nothing
        PictureBox1.Image = System.Drawing.Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/LOND/1836to1855.jpg")
    End Sub

    Private Sub MenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem12.Click
        If Not (PictureBox1.Image Is Nothing) Then PictureBox1.Image.Dispose()
        PictureBox1.Image = Nothing
        PictureBox1.Image = System.Drawing.Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/LOND/1856to1875.jpg")
    End Sub

    Private Sub MenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem13.Click
        If Not (PictureBox1.Image Is Nothing) Then PictureBox1.Image.Dispose()
        PictureBox1.Image = Nothing
        PictureBox1.Image = System.Drawing.Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/LOND/1876to1895.jpg")
    End Sub

    Private Sub MenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem14.Click
        If Not (PictureBox1.Image Is Nothing) Then PictureBox1.Image.Dispose()
        PictureBox1.Image = Nothing
        PictureBox1.Image = System.Drawing.Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/LOND/1896to1915.jpg")
    End Sub

    Private Sub MenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem15.Click
        If Not (PictureBox1.Image Is Nothing) Then PictureBox1.Image.Dispose()
        PictureBox1.Image = Nothing
        PictureBox1.Image = System.Drawing.Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/LOND/1916to1935.jpg")
    End Sub

    Private Sub MenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem16.Click
        If Not (PictureBox1.Image Is Nothing) Then PictureBox1.Image.Dispose()
        PictureBox1.Image = Nothing
        PictureBox1.Image = System.Drawing.Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/LOND/1936to1955.jpg")
    End Sub

    Private Sub MenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem17.Click
        If Not (PictureBox1.Image Is Nothing) Then PictureBox1.Image.Dispose()
        PictureBox1.Image = Nothing
        ' This range spans nineteen years, 1956 to 1974, unlike the twenty-year ranges just before
        ' it; the file name still mirrors the menu text exactly.
        PictureBox1.Image = System.Drawing.Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/LOND/1956to1974.jpg")
    End Sub

    Private Sub MenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem18.Click
        If Not (PictureBox1.Image Is Nothing) Then PictureBox1.Image.Dispose()
        PictureBox1.Image = Nothing
        ' This is the last menu entry; adding a range needs a new MenuItem added to MenuItem1's
        ' list in InitializeComponent, plus a handler like this one that points at a matching file
        ' in Data\LOND.
        PictureBox1.Image = System.Drawing.Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/LOND/1975to1999.jpg")
    End Sub
End Class
