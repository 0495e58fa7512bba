' Loads the history of viewed dangerous goods once, at construction, and keeps both the result
' table and a list of dangerous good IDs for quick membership checks. Write, Delete and DeleteAll
' change history rows directly in the database. Reads go through a clsVELVATECData connection,
' while the writes take a clsSQLCEData connection, so a caller supplies both. The loaded table and
' ID list are not refreshed by any write or delete, so CheckHistory and GetHistoryTable report the
' state at construction until a new instance is built. Failures are rethrown with a -140xx code
' and a message in the selected language.
Imports libVELVATECData
Imports clsTDGSQLCE

Public Class clsHistory

    ''' <summary>
    ''' Filled only by the constructor; later writes and deletes leave it unchanged.
    ''' </summary>
    Private HistoryDataTable As DataTable
    ''' <summary>
    ''' Holds dangerous_good_id values as strings, newest history entry first; duplicates are kept.
    ''' </summary>
    Private HistoryArray As ArrayList
    Private Language As String

    Private HistoryData As libVELVATECData.clsVELVATECData
    Private HistoryConnection As String

    Public Sub New(ByRef ERGData As libVELVATECData.clsVELVATECData,
                   ByVal selectedLanguage As String)

        Language = selectedLanguage

        Select Case Language

            Case "ENG", "FRA", "SPA"


                Dim HistorySQL As String = My.Settings.HistorySQL.ToString
                Dim HistoryRow As DataRow

                Try
                    HistoryArray = New ArrayList
                    ' Descending order puts the most recent history_id first in both the table and
                    ' HistoryArray. The setting's SQL must end where an ORDER BY clause can
                    ' follow.
                    HistorySQL += " order by history_id desc"

                    HistoryDataTable = ERGData.GetDataTable(HistorySQL)
                    HistoryDataTable.TableName = "history"


                    For Each HistoryRow In HistoryDataTable.Rows

                        ' Entries are stored as strings, so CheckHistory matches only a DangerID
                        ' that equals one of these strings.
                        HistoryArray.Add(HistoryRow.Item("dangerous_good_id").ToString)

                    Next

                Catch ex As Exception

                    Select Case Language

                        Case "ENG"
                            Throw New Exception("-14010: An error occured while retrieving the history, " _
                                                & ex.Message)
                        Case "FRA"
                            Throw New Exception("-14010: Une erreur s'est produite lors de la récupération de l'histoire, " _
                                                & ex.Message)

                        Case "SPA"
                            Throw New Exception("-14010: Se ha producido un error a la hora de buscar la historia, " _
                                                & ex.Message)

                    End Select

                End Try

                HistorySQL = Nothing
                HistoryRow = Nothing

            Case Else

                Select Case Language

                    Case "ENG"
                        Throw New Exception("-14011: An error occured while retrieving the history, an invalid language was specified")
                    Case "FRA"
                        Throw New Exception("-14011: Une erreur s'est produite lors de la récupération de l'histoire, une langue non valide a été spécifiée")

                    Case "SPA"
                        Throw New Exception("-14011: Se ha producido un error a la hora de buscar la historia, un idioma no válido se especificó")

                End Select

        End Select


    End Sub


    Public ReadOnly Property GetHistoryTable As DataTable
        Get

            Return HistoryDataTable

        End Get
    End Property


    ''' <summary>
    ''' Inserts one history row for the dangerous good and returns execSQLstr's result converted
    ''' with CInt. The new history_id is the current maximum plus one, read just before the insert.
    ''' HistoryArray is not updated.
    ''' </summary>
    Public Function Write(ByRef ERGData As clsTDGSQLCE.clsSQLCEData,
                          ByVal dangerousGood As clsDangerousGood) As Integer


        Dim HistoryInsertSQL As String
        Dim returnValue As String = ""

        HistoryInsertSQL = "insert into history (history_id,material_id,GUIDE_NUMBER_CD,DANGEROUS_GOOD_ID,water,spilled,toxic,chemical,poly,dangerous_good_name_txt) values ("
        Dim HistoryMaxSQL As String = "select max(history_id) from history"

        Dim encapsulatedName As String = ""
        Try

            ' The literal result "error" is treated as having no usable maximum, so numbering
            ' restarts at 1.
            returnValue = ERGData.GetOneField(HistoryMaxSQL)

            If returnValue <> "error" Then
                ' Val turns the maximum into a number, and Str turns the sum back into text with a
                ' leading space for positive values: "41" gives " 42", which still reads as a
                ' number in the SQL. An empty result gives Val 0, so " 1".
                returnValue = Str(Val(returnValue) + 1)
            Else
                returnValue = "1"
            End If

            encapsulatedName = dangerousGood.Name
            ' Doubling single quotes keeps the name inside its SQL string literal; for example a'b
            ' becomes a''b.
            encapsulatedName = encapsulatedName.Replace("'", "''")

            ' Numbers go in unquoted. The five flags become 'Y' or 'N' in the order water,
            ' spilled, toxic, chemical, poly, taken from Water, Spilled, TIH, Weapon and
            ' Polymerization.
            HistoryInsertSQL &= returnValue & "," &
                dangerousGood.UN & "," & dangerousGood.GuideNumber & "," & dangerousGood.DangerID & ",'" & IIf(dangerousGood.Water, "Y", "N") & "','" &
                IIf(dangerousGood.Spilled, "Y", "N") & "','" & IIf(dangerousGood.TIH, "Y", "N") & "','" &
                IIf(dangerousGood.Weapon, "Y", "N") & "','" & IIf(dangerousGood.Polymerization, "Y", "N") & "','" &
                encapsulatedName & "')"

            ' execSQLstr's result replaces the new ID in returnValue and becomes the function's
            ' return value.
            returnValue = ERGData.execSQLstr(HistoryInsertSQL, False, "")

        Catch ex As Exception

            returnValue = -9999

            Select Case Language

                Case "ENG"
                    Throw New Exception("-14020: An error occured while writing the history, " _
                                        & ex.Message)
                Case "FRA"
                    Throw New Exception("-14020: Une erreur s'est produite lors de l'écriture de l'histoire, " _
                                        & ex.Message)

                Case "SPA"
                    Throw New Exception("-14020: Se ha producido un error al escribir la historia, " _
                                        & ex.Message)
            End Select

        End Try

        ' This conversion sits outside the Try, so a non-numeric execSQLstr result throws here
        ' without an error code.
        Dim WriteReturn As Integer = CInt(returnValue)

        returnValue = Nothing
        HistoryInsertSQL = Nothing
        HistoryMaxSQL = Nothing
        encapsulatedName = Nothing

        Return WriteReturn

    End Function

    ''' <summary>
    ''' Removes every history row for the good's dangerous_good_id. The in-memory table and
    ''' HistoryArray keep the entry until a new clsHistory is built.
    ''' </summary>
    Public Sub Delete(ByRef ERGData As clsTDGSQLCE.clsSQLCEData,
                      ByVal dangerousGood As clsDangerousGood)

        Dim HistoryDeleteSQL As String = My.Settings.HistoryDelSQL.ToString

        Try

            ' HistoryDelSQL must be a bare delete with no WHERE of its own, because this line
            ' appends one and DeleteAll runs the setting unchanged.
            HistoryDeleteSQL += " where dangerous_good_id =" + dangerousGood.DangerID.ToString

            ERGData.execSQLstr(HistoryDeleteSQL, False, "")

        Catch ex As Exception

            Select Case Language

                Case "ENG"
                    Throw New Exception("-14030: An error occured while deleting the history, " _
                                        & ex.Message)
                Case "FRA"
                    Throw New Exception("-14030: Une erreur s'est produite lors de la suppression de l'histoire, " _
                                        & ex.Message)

                Case "SPA"
                    Throw New Exception("-14030: Se ha producido un error al eliminar la historia, " _
                                        & ex.Message)

            End Select

        End Try

    End Sub

    ''' <summary>
    ''' Runs the HistoryDelSQL setting as it stands, with no WHERE clause, so every history row is
    ''' removed.
    ''' </summary>
    Public Sub DeleteAll(ByRef ERGdata As clsTDGSQLCE.clsSQLCEData)

        Dim HistoryDeleteSQL As String = My.Settings.HistoryDelSQL.ToString

        Try

            ERGdata.execSQLstr(HistoryDeleteSQL, False, "")

        Catch ex As Exception

            Select Case Language

                Case "ENG"
                    Throw New Exception("-14040: An error occured while deleting the history, " _
                                        & ex.Message)
                Case "FRA"
                    Throw New Exception("-14040: Une erreur s'est produite lors de la suppression de l'histoire, " _
                                        & ex.Message)

                Case "SPA"
                    Throw New Exception("-14040: Se ha producido un error al eliminar la historia, " _
                                        & ex.Message)

            End Select

        End Try

    End Sub

    ''' <summary>
    ''' Tests membership against the IDs loaded by the constructor, not the current database.
    ''' ArrayList.Contains compares with Equals against the stored strings.
    ''' </summary>
    Public Function CheckHistory(ByVal dangerousGood As clsDangerousGood) As Boolean

        If HistoryArray.Contains(dangerousGood.DangerID) Then

            Return True

        Else

            Return False

        End If

    End Function


End Class
