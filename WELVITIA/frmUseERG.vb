''' <summary>
''' Shows a help document in a rich text box, chosen by a language code set through the write-only
''' Language property before the form loads. On Load, "ENG", "FRA" or "SPA" choose the title and an
''' RTF file under the application's startup folder. Any other code leaves the box empty and the
''' title unchanged. Closing clears the box and drops its reference.
''' </summary>
Public Class frmUseERG
    Dim selectedLanguage As String = ""

    Private Sub frmUseERG_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        rtbUseERG.Clear()
        rtbUseERG = Nothing
    End Sub

    Private Sub frmUseERG_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        With Me
            Select Case selectedLanguage
                Case "ENG"
                    .Text = "How to use ERGO 2020"
                    rtbUseERG.LoadFile(Application.StartupPath & "/english/readme.rtf")
                    rtbUseERG.BackColor = Color.White
                Case "FRA"
                    .Text = "Comment utilser ERGO 2020"
                    rtbUseERG.LoadFile(Application.StartupPath & "/francais/lisezmoi.rtf")
                    rtbUseERG.BackColor = Color.White
                Case "SPA"
                    .Text = "Como usar ERGO 2020"
                    rtbUseERG.LoadFile(Application.StartupPath & "/espanol/leidome.rtf")
                    rtbUseERG.BackColor = Color.White
            End Select
        End With
    End Sub

    Public WriteOnly Property Language As String
        Set(value As String)
            selectedLanguage = value
        End Set
    End Property

End Class
