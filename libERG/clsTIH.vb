' Loads the TIH rows for one supported language and adds computed string columns for display.
' These are a name that carries its circumstance, two imperial distances with their units, and an
' id_number copy of un_number. DataTable expressions compute them, so they follow the source
' columns with no further code. An unsupported language throws -17011 with an English message; a
' load failure throws -17010 in the selected language.
Imports libVELVATECData

Public Class clsTIH


    Private TIHDataTable As DataTable
    Private Language As String

    Public Sub New(ByRef ERGData As libVELVATECData.clsVELVATECData,
                      ByVal selectedLanguage As String)

        Language = selectedLanguage
        Select Case Language

            Case "ENG", "FRA", "SPA"

                Dim TIHSQL As String = My.Settings.TIHSQL.ToString

                Dim TIHNameColumn As DataColumn
                Dim LIImperialUnitColumn As DataColumn
                Dim SIImperialUnitColumn As DataColumn

                TIHNameColumn = New DataColumn
                SIImperialUnitColumn = New DataColumn
                LIImperialUnitColumn = New DataColumn
                Try

                    TIHSQL += " where language_cd='" + Language + "'"

                    TIHDataTable = ERGData.GetDataTable(TIHSQL)
                    TIHDataTable.TableName = "tih"

                    'creates a table info name field to be used when populating the list
                    TIHNameColumn.DataType = GetType(String)

                    ' When circumstance_type_cd is above 0, the value is the name, a carriage
                    ' return, then the circumstance in bold tags. For example, name X with
                    ' circumstance Y gives "X", CR, " <b>(Y)</b> ". Otherwise the value is the
                    ' plain name.
                    TIHNameColumn.Expression = "iif(circumstance_type_cd>0, dangerous_good_name_txt + '" & vbCr & "' + ' <b>(' + circumstance_type_txt +')</b> ',dangerous_good_name_txt)"

                    TIHNameColumn.ColumnName = "NameCircumstance"

                    TIHDataTable.Columns.Add(TIHNameColumn)

                    SIImperialUnitColumn.DataType = GetType(String)
                    ' A unit of 'feet' is shortened to ' ft', and any other unit is kept after a
                    ' space; for example siimperial '500' with 'feet' gives '500 ft'.
                    SIImperialUnitColumn.Expression = "iif(siimperialunit='feet',siimperial + ' ft',siimperial + ' ' + siimperialunit)"
                    SIImperialUnitColumn.ColumnName = "SIIMPERIALU"

                    TIHDataTable.Columns.Add(SIImperialUnitColumn)

                    LIImperialUnitColumn.DataType = GetType(String)
                    ' Applies the same rule as SIIMPERIALU to the liimperial and liimperialunit
                    ' columns.
                    LIImperialUnitColumn.Expression = "iif(liimperialunit='feet',liimperial + ' ft', liimperial + ' ' + liimperialunit)"
                    LIImperialUnitColumn.ColumnName = "LIIMPERIALU"

                    TIHDataTable.Columns.Add(LIImperialUnitColumn)
                    ' The grid shows the ID number under id_number, as the material table names it. It
                    ' comes last, so the grid's cell merging keeps its column numbers.
                    TIHDataTable.Columns.Add("id_number", GetType(String), "un_number")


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

                TIHSQL = Nothing
                TIHNameColumn = Nothing

            Case Else

                Throw New Exception("-17011: An error occured while retrieving the TIH table, an invalid language was entered")

        End Select

    End Sub


    ''' <summary>
    ''' Returns the constructor's table, including the four computed columns.
    ''' </summary>
    Public ReadOnly Property GetTIHTable As DataTable
        Get

            Return TIHDataTable


        End Get
    End Property


End Class
