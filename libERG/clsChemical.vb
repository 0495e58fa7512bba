''' <summary>
''' Copies, from the material table, the rows whose chemwar column equals '3' for one language into
''' a new table named "chemical", and exposes it through a read-only property.
''' </summary>
Public Class clsChemical
    Private ChemicalDataTable As DataTable
    Public Sub New(ByVal MaterialTable As DataTable, ByVal language As String)
        Dim DTV As DataView = New DataView(MaterialTable)

        Try
            DTV.RowFilter = "chemwar='3' and language_cd='" & language & "'"

            ' ToTable returns a separate table. The caller can then put it in the same DataSet as
            ' the material table it was filtered from.
            ChemicalDataTable = DTV.ToTable
            ChemicalDataTable.TableName = "chemical"
        Catch ex As Exception
            ' There is no Case Else, so for any other language code the error is swallowed and
            ' ChemicalDataTable stays Nothing.
            Select Case language
                Case "ENG"
                    Throw New Exception("-10010: An error occured while retrieving the chemical weapons table, " & ex.Message)
                Case "FRA"
                    Throw New Exception("-10010: Une erreur s'est produite lors de la récupération des armes chimiques tableau, " & ex.Message)
                Case "SPA"
                    Throw New Exception("-10010: Se ha producido un error a la hora de buscar las armas químicas de mesa, " & ex.Message)
            End Select
        Finally
            DTV = Nothing
        End Try

    End Sub
    Public ReadOnly Property GetChemicalTable() As DataTable
        Get
            Return ChemicalDataTable
        End Get
    End Property

End Class
