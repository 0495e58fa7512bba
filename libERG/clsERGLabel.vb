''' <summary>
''' Plain field holder for one caption on the placard, rail car and road trailer panels.
''' </summary>
Public Class clsERGLabel

    Public ERGLabelText As String = ""
    Public ERGPanel As Integer
    Public ERGXCoord As Integer
    Public ERGYCoord As Integer
    Public ERGSize As Size
    Public ERGFontSize As Single
    Public ERGBold As Boolean
    Public ERGCentered As Boolean
    Public ERGUnderlined As Boolean

End Class
