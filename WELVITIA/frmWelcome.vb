''' <summary>
''' A splash form whose constructor takes a language code, sets a matching title and loads a cover
''' image from a folder relative to the current directory. It then sizes the form to the image plus
''' fixed margins of 16 pixels in width and 63 in height. Only "ENG", "FRA" and "SPA" are matched.
''' </summary>
Public Class frmWelcome
    Public Sub New(ByVal language As String)
        Me.InitializeComponent()
        Me.StartPosition = FormStartPosition.CenterScreen
        ' Add any initialization after the InitializeComponent() call.
        With Me
            Select Case language
                Case "ENG"
                    .Text = "Emergency Response Guide 2020"
                    pbCover.Image = Image.FromFile("english/english.png")
                Case "FRA"
                    .Text = "Guide des mesures d'urgence 2020"
                    pbCover.Image = Image.FromFile("francais/francais.png")
                Case "SPA"
                    .Text = "Guía de Respuesta en Caso de Emergencia 2020"
                    pbCover.Image = Image.FromFile("espanol/espanol.png")
            End Select
            .Width = pbCover.Image.Width + 16
            .Height = pbCover.Image.Height + 63
        End With
    End Sub
End Class
