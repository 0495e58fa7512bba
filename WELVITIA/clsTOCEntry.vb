''' <summary>
''' One row of the white pages' table of contents: LoadTOC turns each entry into a label whose Tag
''' is EntryEvent (an RTF path or a keyword such as "placards").
''' </summary>
Public Class clsTOCEntry
    Public Property Title As Boolean
    Public Property Indent As Boolean
    Public Property DisplayText As String
    Public Property EntryEvent As String
    ''' <summary>
    ''' Left unset, it stays Color.Empty and the label takes the panel's colour.
    ''' </summary>
    Public Property Colour As Color
End Class
