''' <summary>
''' One guide page: a subtitle and the ordered clsGuideSentence entries that clsGuidePageData fills
''' in.
''' </summary>
Public Class clsGuidePage
    Public subTitle As String = ""
    Public Material As clsDangerousGood

    Public GuideSentences As New ArrayList
End Class
