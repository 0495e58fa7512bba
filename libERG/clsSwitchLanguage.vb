''' <summary>
''' Carries a dangerous good and the selected list name, which is empty by default.
''' </summary>
Public Class clsSwitchLanguage

    Public DangerousGood As New clsDangerousGood
    Public SelectedList As String = ""

End Class
