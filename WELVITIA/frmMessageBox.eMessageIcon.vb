Partial Public Class frmMessageBox
    ''' <summary>
    ''' Values for mbMessageIcon: 0 to 3 are the images of ilIcons, None shows no image and
    ''' Language shows the banner of the selected language.
    ''' </summary>
    Public Enum eMessageIcon
        Critical = 0
        Question = 1
        Exclamation = 2
        Information = 3
        None = 4
        Language = 5
    End Enum
End Class
