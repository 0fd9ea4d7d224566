''' <summary>
''' The startup window. Each office button creates a new quiz form for that assay office and shows
''' it, the same way the quiz forms open their chart viewers; File Test opens frmFileTest.
''' </summary>
Public Class frmHome

    Private Sub btnBGHM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBGHM.Click
        Dim f As New frmBGHM
        f.Show()
    End Sub

    Private Sub btnEDIN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEDIN.Click
        Dim f As New frmEDIN
        f.Show()
    End Sub

    Private Sub btnLOND_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLOND.Click
        Dim f As New frmLOND
        f.Show()
    End Sub

    Private Sub btnSHFD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSHFD.Click
        Dim f As New frmSHFD
        f.Show()
    End Sub

    Private Sub btnFileTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFileTest.Click
        Dim f As New frmFileTest
        f.Show()
    End Sub

End Class
