''' <summary>
''' Keeps a counter in txtTest that btnClick increments and btnReset sets to zero.
''' </summary>
Public Class frmTest

    Private Sub btnClick_Click(sender As Object, e As EventArgs) Handles btnClick.Click
        ' The text is added numerically, so "0" becomes "1".
        txtTest.Text += 1
    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        txtTest.Text = "0"
    End Sub
End Class
