''' <summary>
''' Plain field holder for one placard, rail car or road trailer picture and where it goes.
''' </summary>
Public Class clsERGImage

    Public ERGImage As Image
    Public ERGLarge As Size
    Public ERGSmall As Size
    Public ERGPanel As Integer
    Public ERGXCoord As Integer
    Public ERGYCoord As Integer
    Public ERGGuideNumber As Integer

End Class
