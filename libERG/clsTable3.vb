' Loads the table3 rows for one supported language and adds a NameCircumstance display column
' built by a DataTable expression. Errors use the same -17010 and -17011 codes and messages as
' clsTIH, so the code alone does not show which of the two tables failed to load.
Imports libVELVATECData

Public Class clsTable3


    Private Table3DataTable As DataTable
    Private Language As String

    Public Sub New(ByRef ERGData As libVELVATECData.clsVELVATECData,
                      ByVal selectedLanguage As String)

        Language = selectedLanguage
        Select Case Language

            Case "ENG", "FRA", "SPA"

                Dim Table3SQL As String = My.Settings.Table3SQL.ToString

                Dim Table3NameColumn As DataColumn
                Dim Table3InfoColumn As DataColumn
                Dim Table3CombinedColumn As DataColumn

                Table3NameColumn = New DataColumn
                Table3CombinedColumn = New DataColumn
                Table3InfoColumn = New DataColumn
                Try

                    ' Only rows whose language_cd equals the chosen code are loaded. The setting's
                    ' SQL must end where a WHERE clause can follow.
                    Table3SQL += " where language_cd='" + Language + "'"

                    Table3DataTable = ERGData.GetDataTable(Table3SQL)
                    Table3DataTable.TableName = "table3"

                    'creates a table info name field to be used when populating the list
                    Table3NameColumn.DataType = GetType(String)
                    ' Like the column in clsTIH, but with no line break. Name X with circumstance
                    ' Y and a code above 0 gives "X <b>(Y)</b>"; a code of 0 or less gives the
                    ' plain name.
                    Table3NameColumn.Expression = "iif(circumstance_type_cd>0, dangerous_good_name_txt + ' <b>(' + circumstance_type_txt +')</b>',dangerous_good_name_txt)"
                    Table3NameColumn.ColumnName = "NameCircumstance"

                    Table3DataTable.Columns.Add(Table3NameColumn)


                Catch ex As Exception

                    Select Case Language

                        Case "ENG"
                            Throw New Exception("-17010: An error occured while retrieving the TIH table, " _
                                                & ex.Message)
                        Case "FRA"
                            Throw New Exception("-17010: Une erreur s'est produite lors de la récupération de la table de TIH, " _
                                                & ex.Message)

                        Case "SPA"
                            Throw New Exception("-17010: Se ha producido un error a la hora de buscar la mesa HIT, " _
                                         & ex.Message)

                    End Select

                End Try

                Table3SQL = Nothing
                Table3NameColumn = Nothing

            Case Else

                Throw New Exception("-17011: An error occured while retrieving the TIH table, an invalid language was entered")

        End Select

    End Sub



    Public ReadOnly Property GetTable3Table As DataTable
        Get

            ' Returns the constructor's table itself, so changes made by callers show here too.
            Return Table3DataTable


        End Get
    End Property

End Class
