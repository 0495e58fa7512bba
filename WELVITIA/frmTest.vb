''' <summary>
''' Loads RTF markup typed into a text box into a rich text box, showing the error message if the
''' markup is rejected.
''' </summary>
Public Class frmTest

    Private Sub TabPage1_Click(sender As Object, e As EventArgs) Handles TabPage1.Click

    End Sub

    Private Sub btnCopyFrom_Click(sender As Object, e As EventArgs) Handles btnCopyFrom.Click
        Try
            rtbTest.Rtf = txtRTF.Text
        Catch ex As ArgumentException
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
