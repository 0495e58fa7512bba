Public Class frmTest

    Private Sub TabPage1_Click(sender As Object, e As EventArgs) Handles TabPage1.Click

    End Sub

    Private Sub btnCopyFrom_Click(sender As Object, e As EventArgs) Handles btnCopyFrom.Click
        ' Assigning Rtf parses the text as RTF, so malformed code throws.
        rtbTest.Rtf = txtRTF.Text
    End Sub
End Class
