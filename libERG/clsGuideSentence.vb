''' <summary>
''' Plain record of one guide sentence with its category, formatting flags and footnote.
''' </summary>
Public Class clsGuideSentence

    Public Category As String
    Public SubCategory As String
    Public GroupText As String
    Public Sentence As String
    Public Bullet As Boolean
    Public Bold As Boolean
    Public Footnote As String

End Class
