''' <summary>
''' One criterion of the advanced search. SearchOperation is "and" or "or", joining it to the
''' criteria added before it.
''' </summary>
Public Class clsCriteria
    Public Property SearchCriteria As String
    Public Property DisplayCriteria As String
    Public Property SearchField As String
    Public Property SearchOperation As String
End Class
