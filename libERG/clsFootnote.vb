''' <summary>
''' Loads the footnote rows for one language into a table named "footnote". It also collects each
''' guide number that has a footnote into a list. clsWELVITIAData.GetFootnote tests that list before
''' it queries the table.
''' </summary>
Public Class clsFootnote
    Private FootnoteDataTable As DataTable
    ''' <summary>
    ''' Typed Object, but it only ever holds the validated selectedLanguage string.
    ''' </summary>
    Private Language As Object
    Private FootnoteArray As New ArrayList

    Public Sub New(ByRef ERGData As libVELVATECData.clsVELVATECData, ByVal selectedLanguage As String)
        Dim sql As String

        Language = selectedLanguage
        ' The code is checked before the query runs, because it is pasted into the SQL text and
        ' picks the error language. Any other code fails at once with -19011.
        Select Case Language
            Case "ENG", "FRA", "SPA"
            Case Else
                Throw New Exception("-19011: An error occured while retrieving the list of footnotes, an invalid language was specified")
        End Select

        sql = My.Settings.FootnoteSQL.ToString

        Try
            ' The settings query must end where a WHERE clause can follow, because one is appended
            ' here.
            sql = sql & " where language_cd='" & Language & "'"
            FootnoteDataTable = ERGData.GetDataTable(sql)
            FootnoteDataTable.TableName = "footnote"
            For Each row As DataRow In FootnoteDataTable.Rows
                ' Each guide number is kept once, in the order first seen, even when several
                ' footnote rows share it.
                If FootnoteArray.Contains(row.Item("guide_number_cd")) = False Then
                    FootnoteArray.Add(row.Item("guide_number_cd"))
                End If
            Next


        Catch ex As Exception
            Select Case Language
                Case "ENG"
                    Throw New Exception("-19010: An error occured while retrieving the list of footnotes, " & ex.Message)
                Case "FRA"
                    Throw New Exception("-19010: Une erreur s'est produite lors de la récupération de la liste de note de bas de page, " & ex.Message)
                Case "SPA"
                    Throw New Exception("-19010: Se ha producido un error a la hora de buscar la lista de nota de pie de página, " & ex.Message)
            End Select
        End Try
        sql = Nothing
    End Sub
    Public ReadOnly Property GetFootnoteTable() As DataTable
        Get
            Return FootnoteDataTable
        End Get
    End Property

    ''' <summary>
    ''' Returns the list itself, not a copy.
    ''' </summary>
    Public ReadOnly Property GetFootnoteArray() As ArrayList
        Get
            Return FootnoteArray
        End Get
    End Property
End Class
