' Loads all dangerous goods for one language into a table and adds two display columns computed by
' DataColumn expressions. It also builds a list of distinct UN numbers that callers use for
' lookups. GetMaterialInfo filters a DataView over that table to build a clsDangerousGood for one
' dangerous_good_id. The view's filter and sort stay set after each lookup, and only
' GetMaterialInfo uses the view. Failures are rethrown with a -150xx code, in the selected
' language for load and lookup errors.
Imports libVELVATECData

Public Class clsMaterial

    Private MaterialDataTable As DataTable
    Private MaterialDataView As DataView
    Private Language As String

    ''' <summary>
    ''' Distinct raw un_number strings in first-seen row order. A "-1" value is kept as it is,
    ''' unlike in the id_number column.
    ''' </summary>
    Private IDArray As New ArrayList

    Public Sub New(ByRef ERGData As libVELVATECData.clsVELVATECData,
                   ByVal selectedLanguage As String)


        Language = selectedLanguage

        Select Case Language


            Case "ENG", "FRA", "SPA"

                Dim MaterialSQL As String = My.Settings.MaterialSQL.ToString

                Dim MaterialIDColumn As New DataColumn
                Dim PolymerizationColumn As New DataColumn
                Dim MaterialRow As DataRow

                Try

                    ' Only rows whose language_cd equals the chosen code are loaded. The setting's
                    ' SQL must end where a WHERE clause can follow.
                    MaterialSQL += " where language_cd='" + Language + "'"

                    MaterialDataTable = ERGData.GetDataTable(MaterialSQL)
                    MaterialDataTable.TableName = "material"

                    'add an ID column that shows no number where the UN number is -1
                    MaterialIDColumn.ColumnName = "id_number"
                    MaterialIDColumn.DataType = System.Type.GetType("System.String")
                    MaterialIDColumn.AllowDBNull = True
                    ' A un_number of '-1' shows as an empty string and any other value shows as
                    ' itself; for example '1005' stays '1005'.
                    MaterialIDColumn.Expression = "iif(un_number='-1','',un_number)"

                    MaterialDataTable.Columns.Add(MaterialIDColumn)

                    'add a polymerization flag column
                    PolymerizationColumn.ColumnName = "polymerization"
                    PolymerizationColumn.DataType = System.Type.GetType("System.String")
                    PolymerizationColumn.AllowDBNull = True
                    ' Rows with polymerization_ind 1 show 'P'; every other value shows an empty
                    ' string.
                    PolymerizationColumn.Expression = "iif(polymerization_ind=1,'P','')"

                    MaterialDataTable.Columns.Add(PolymerizationColumn)


                    ' The view wraps this same table, so the two computed columns are visible
                    ' through it.
                    MaterialDataView = New DataView(MaterialDataTable)


                    For Each MaterialRow In MaterialDataTable.Rows

                        ' ArrayList.Contains scans the whole list, so building it costs time in
                        ' proportion to rows times distinct numbers.
                        If Not IDArray.Contains(MaterialRow.Item("un_number").ToString) Then


                            IDArray.Add(MaterialRow.Item("un_number").ToString)

                        End If

                    Next

                Catch ex As Exception

                    Select Case Language

                        Case "ENG"
                            Throw New Exception("-15010: An error occured while retrieving the list of dangerous goods, " _
                                                & ex.Message)
                        Case "FRA"
                            Throw New Exception("-15010: Une erreur s'est produite lors de la récupération de la liste des marchandises dangereuses, " _
                                                & ex.Message)

                        Case "SPA"
                            Throw New Exception("-15010: Se ha producido un error a la hora de buscar la lista de mercancías peligrosas, " _
                                                & ex.Message)

                    End Select

                End Try

                MaterialSQL = Nothing
                MaterialIDColumn = Nothing
                PolymerizationColumn = Nothing
                MaterialRow = Nothing



            Case Else

                Throw New Exception("-15011: An error occured while retrieving the list of dangerous goods, an invalid language was specified")

        End Select


    End Sub


    Public ReadOnly Property GetMaterialTable As DataTable
        Get

            Return MaterialDataTable

        End Get
    End Property


    Public ReadOnly Property IDCheckArray As ArrayList
        Get

            Return IDArray

        End Get
    End Property

    ''' <summary>
    ''' Builds a clsDangerousGood from the matching row with the highest sort_order_num. If no row
    ''' matches, Rows(0) fails and the error surfaces as -15020. Only the fields set below are
    ''' filled; the rest keep whatever clsDangerousGood gives them by default.
    ''' </summary>
    Public Function GetMaterialInfo(ByVal DangerGoodID As String) As clsDangerousGood


        Dim dangerousGoodTable As DataTable
        Dim dangerousGood As New clsDangerousGood

        Try

            ' The ID is compared as quoted text. The filter stays on the shared view after this
            ' call returns.
            MaterialDataView.RowFilter = "dangerous_good_id" + "='" + DangerGoodID + "'"
            ' The descending sort makes Rows(0) the row with the largest sort_order_num when
            ' several rows share this ID.
            MaterialDataView.Sort = "sort_order_num desc"

            dangerousGoodTable = MaterialDataView.ToTable

            dangerousGood.Name = dangerousGoodTable.Rows(0).Item("dangerous_good_name_txt").ToString
            dangerousGood.NameNoAccent = dangerousGoodTable.Rows(0).Item("dangerous_good_name_txt_no_accent").ToString
            dangerousGood.GuideNumber = dangerousGoodTable.Rows(0).Item("guide_number_cd").ToString
            ' Only a value equal to 1 sets the flag; 0 or any other value gives False.
            dangerousGood.Polymerization = IIf(dangerousGoodTable.Rows(0).Item("polymerization_ind") = "1",
                                               True, False)

            dangerousGood.DangerID = dangerousGoodTable.Rows(0).Item("dangerous_good_id").ToString
            dangerousGood.UN = dangerousGoodTable.Rows(0).Item("un_number").ToString


            ' tih values "0" and "2" mark the good as TIH; for example "1" gives False.
            dangerousGood.TIH = IIf((dangerousGoodTable.Rows(0).Item("tih") = "0" Or
                                     dangerousGoodTable.Rows(0).Item("tih") = "2"),
                                     True, False)

            GetMaterialInfo = dangerousGood

        Catch ex As Exception

            Select Case Language

                Case "ENG"
                    Throw New Exception("-15020: An error occured while retrieving information on the dangerous good, " _
                                        & ex.Message)
                Case "FRA"
                    Throw New Exception("-15020: Une erreur s'est produite lors de la recherche de l'information sur la marchandise dangereuse, " _
                                        & ex.Message)

                Case "SPA"
                    Throw New Exception("-15020: Se ha producido un error a la hora de buscar información sobre la peligrosa buena, " _
                                        & ex.Message)

            End Select

        End Try

        dangerousGoodTable = Nothing
        dangerousGood = Nothing

    End Function


End Class
