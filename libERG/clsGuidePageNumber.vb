''' <summary>
''' Pairs a guide number with its title. ToString returns the title and throws if GuideTitle was
''' never set.
''' </summary>
Public Class clsGuidePageNumber
    Public GuideTitle As String
    Public GuideNumber As String

    Public Overrides Function ToString() As String
        Return GuideTitle.ToString
    End Function
End Class
