Public Class frmMain

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Shows the stored busy animation from the start.
        CheckRegistry.ReadRegistry()
    End Sub

    Private Sub btnSelectAni_Click(sender As Object, e As EventArgs) Handles btnSelectAni.Click
        ' The chosen animation plays while the dialog is open. Its Close button stops it again.
        picProgress.Enabled = True
        frmSelectAni.Show()
    End Sub

    Private Sub btnTest_Click(sender As Object, e As EventArgs) Handles btnTest.Click
        frmTest.Show()
    End Sub
End Class
