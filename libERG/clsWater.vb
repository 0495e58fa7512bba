' Loads the water-reactive dangerous goods for one language and flattens them into a table with
' one row per material and up to three produced-gas column groups. The constructor checks the
' language code, appends a filter to the configured SQL, and fetches the rows through the data
' object. It then replaces that raw table with the output of ProcessWater. ProcessWater groups the
' raw rows by the key from GenWaterKey and keeps the grouped objects in waterArray, which GasArray
' exposes. It resolves each row's produced gas through the material reference, which the
' constructor stores before fetching.
Option Explicit On

Imports libVELVATECData
Imports System.Data
Public Class clsWater

    ''' <summary>
    ''' Holds the raw query result until ProcessWater returns, then holds the flattened table;
    ''' ProcessWater reads the raw rows from this field.
    ''' </summary>
    Private WaterDataTable As Data.DataTable
    Private MaterialTableRef As clsMaterial

    ''' <summary>
    ''' Grouped materials keyed by GenWaterKey output, in first-seen order; recreated on each
    ''' ProcessWater call.
    ''' </summary>
    Private waterArray As Collection
    Private Language As Object
    Public Sub New(ByRef ERGData As libVELVATECData.clsVELVATECData, ByVal selectedLanguage As String, ByRef MaterialTable As clsMaterial)
        Dim sql As String
        Dim validLanguage As Boolean

        Language = selectedLanguage
        ' Only these three codes are accepted; any other value throws -18011 with an English
        ' message, since no language is known to pick a translation.
        Select Case CStr(Language)
            Case "ENG", "FRA", "SPA"
                validLanguage = True
            Case Else
                validLanguage = False
        End Select
        If validLanguage Then
            sql = My.Settings.WaterSQL.ToString
            Try
                MaterialTableRef = MaterialTable
                ' The filter value is always one of the three accepted codes; ordering by UN
                ' number fixes the order in which materials enter waterArray and so the output row
                ' order.
                sql &= " where language_cd='" & Language & "' order by un_number"

                WaterDataTable = ERGData.GetDataTable(sql)
                WaterDataTable.TableName = "water"
                ' Must follow the fetch, because ProcessWater iterates the rows currently in
                ' WaterDataTable.
                WaterDataTable = ProcessWater()
            Catch ex As Exception
                ' Language was validated above, so one of these branches always rethrows; the
                ' inner message is kept after the -18010 prefix.
                Select Case Language
                    Case "ENG"
                        Throw New Exception("-18010: An error occured while retrieving the list of water reactives, " & ex.Message)
                    Case "FRA"
                        Throw New Exception("-18010: Une erreur s'est produite lors de la récupération de la liste des réactifs de l'eau, " & ex.Message)
                    Case "SPA"
                        Throw New Exception("-18010: Se ha producido un error a la hora de buscar la lista de agua reactivos, " & ex.Message)
                End Select
            End Try

            sql = Nothing
        Else
            Throw New Exception("-18011: An error occured while retrieving the list of water reactives, an invalid language was specified")
        End If

    End Sub

    Public ReadOnly Property GetWaterTable() As Data.DataTable
        Get
            Return WaterDataTable
        End Get
    End Property

    ''' <summary>
    ''' Two passes: first group raw rows into clsDangerousGood objects with their gas lists, then
    ''' write each group as one row of a fresh table.
    ''' </summary>
    Private Function ProcessWater() As DataTable

        Dim waterTable As New DataTable
        Try

            Dim gasMaterial As clsDangerousGood
            Dim gasDanger As clsDangerousGood
            Dim Dr As DataRow
            Dim currentWater As clsDangerousGood
            Dim currentKeyName As String = ""


            waterArray = Nothing
            waterArray = New Collection

            Dim waterNameList As New ArrayList
            For Each Dr In WaterDataTable.Rows
                currentWater = New clsDangerousGood
                ' The key is UN, guide and name joined with no separator, e.g. "1234", "139", "X"
                ' gives "1234139X".
                currentKeyName = GenWaterKey(CStr(Dr.Item("un_number")), CStr(Dr.Item("guide_number_cd")), CStr(Dr.Item("dangerous_good_name_txt")))
                gasDanger = New clsDangerousGood
                ' A repeated key only contributes its gas to the existing entry; the material
                ' fields of the first row seen are kept.
                If waterNameList.Contains(currentKeyName) Then
                    gasDanger.DangerID = Dr.Item("tih_gas_produced").ToString

                    ' The gas's guide, name and UN come from the material table, not from this
                    ' row; only the symbol is read from the row.
                    gasMaterial = MaterialTableRef.GetMaterialInfo(gasDanger.DangerID.ToString)
                    gasDanger.Symbol = Dr.Item("chemical_symbol").ToString
                    gasDanger.GuideNumber = gasMaterial.GuideNumber
                    gasDanger.Name = gasMaterial.Name
                    gasDanger.UN = gasMaterial.UN
                    gasDanger.TIH = True
                    CType(waterArray(currentKeyName), clsDangerousGood).Gas.Add(gasDanger)
                Else
                    currentWater.GuideNumber = Dr.Item("guide_number_cd").ToString
                    currentWater.UN = Dr.Item("un_number").ToString
                    currentWater.Name = Dr.Item("dangerous_good_name_txt").ToString
                    currentWater.NameNoAccent = Dr.Item("dangerous_good_name_txt_no_accent").ToString
                    currentWater.DangerID = Dr.Item("dangerous_good_id").ToString
                    ' polymerization_ind equal to "1" gives True, any other value gives False.
                    currentWater.Polymerization = IIf(Dr.Item("polymerization_ind") = "1", True, False)
                    gasDanger.DangerID = Dr.Item("tih_gas_produced").ToString

                    gasMaterial = MaterialTableRef.GetMaterialInfo(gasDanger.DangerID.ToString)
                    gasDanger.Symbol = Dr.Item("chemical_symbol").ToString
                    gasDanger.GuideNumber = gasMaterial.GuideNumber
                    gasDanger.Name = gasMaterial.Name
                    gasDanger.UN = gasMaterial.UN
                    gasDanger.TIH = True
                    currentWater.Gas.Add(gasDanger)
                    ' The key is added to waterNameList at the same time, so Collection.Add never
                    ' sees a duplicate key.
                    waterArray.Add(currentWater, currentKeyName)
                    waterNameList.Add(currentKeyName)
                End If

            Next

            Dr = Nothing
            currentWater = Nothing
            currentKeyName = Nothing
            gasDanger = Nothing
            waterNameList = Nothing
            gasMaterial = Nothing

            Dim DangerNameCol As New DataColumn("dangerous_good_name_txt", GetType(System.String))
            Dim NameNoAccentCol As New DataColumn("dangerous_good_name_txt_no_accent", GetType(System.String))
            Dim DangerIDCol As New DataColumn("dangerous_good_id", GetType(System.String))
            Dim UNnumberCol As New DataColumn("un_number", GetType(System.String))
            Dim PolymerizationIndCol As New DataColumn("polymerization_ind", GetType(System.String))
            Dim GuideNumberCol As New DataColumn("guide_number_cd", GetType(System.String))
            ' Three groups of four columns, indices 6 to 17; a material with a fourth gas would
            ' index column 18, which does not exist, and the error surfaces as -18020.
            Dim gas1 As New DataColumn("gas_1", GetType(System.String))
            Dim gas1Guide As New DataColumn("gasGuide_1", GetType(System.String))
            Dim gas1dgid As New DataColumn("gasDGID_1", GetType(System.String))
            Dim gas1dgUN As New DataColumn("gasDGUN_1", GetType(System.String))
            Dim gas2 As New DataColumn("gas_2", GetType(System.String))
            Dim gas2Guide As New DataColumn("gasGuide_2", GetType(System.String))
            Dim gas2dgid As New DataColumn("gasDGID_2", GetType(System.String))
            Dim gas2dgUN As New DataColumn("gasDGUN_2", GetType(System.String))
            Dim gas3 As New DataColumn("gas_3", GetType(System.String))
            Dim gas3Guide As New DataColumn("gasGuide_3", GetType(System.String))
            Dim gas3dgid As New DataColumn("gasDGID_3", GetType(System.String))
            Dim gas3dgUN As New DataColumn("gasDGUN_3", GetType(System.String))

            waterTable.Columns.Add(DangerNameCol)
            waterTable.Columns.Add(NameNoAccentCol)
            waterTable.Columns.Add(DangerIDCol)
            waterTable.Columns.Add(UNnumberCol)
            waterTable.Columns.Add(PolymerizationIndCol)
            waterTable.Columns.Add(GuideNumberCol)
            waterTable.Columns.Add(gas1)
            waterTable.Columns.Add(gas1Guide)
            waterTable.Columns.Add(gas1dgid)
            waterTable.Columns.Add(gas1dgUN)
            waterTable.Columns.Add(gas2)
            waterTable.Columns.Add(gas2Guide)
            waterTable.Columns.Add(gas2dgid)
            waterTable.Columns.Add(gas2dgUN)
            waterTable.Columns.Add(gas3)
            waterTable.Columns.Add(gas3Guide)
            waterTable.Columns.Add(gas3dgid)
            waterTable.Columns.Add(gas3dgUN)


            Dim gasArrayPosition As Integer


            currentWater = New clsDangerousGood
            gasDanger = New clsDangerousGood
            For Each currentWater In waterArray
                ' Column order from the Add calls matters: the six material columns take indices 0
                ' to 5, so gas groups start at 6.
                gasArrayPosition = 6 'Skip the 6 first column of the array, they are filled during row initialisation
                Dr = waterTable.NewRow
                Dr.Item("dangerous_good_name_txt") = currentWater.Name.ToString
                Dr.Item("dangerous_good_name_txt_no_accent") = currentWater.NameNoAccent.ToString
                Dr.Item("un_number") = currentWater.UN.ToString
                ' The Boolean is written into a String column, so it is stored as its text form.
                Dr.Item("polymerization_ind") = currentWater.Polymerization
                Dr.Item("guide_number_cd") = currentWater.GuideNumber.ToString
                Dr.Item("dangerous_good_id") = currentWater.DangerID.ToString
                For Each gasDanger In currentWater.Gas
                    ' Each gas fills four consecutive columns; the second gas, for example, starts
                    ' at 6 + 4 = 10 and fills 10 to 13.
                    Dr.Item(gasArrayPosition) = gasDanger.Name.ToString
                    Dr.Item(gasArrayPosition + 1) = gasDanger.GuideNumber.ToString
                    Dr.Item(gasArrayPosition + 2) = gasDanger.DangerID.ToString
                    Dr.Item(gasArrayPosition + 3) = gasDanger.UN.ToString
                    gasArrayPosition = gasArrayPosition + 4
                Next
                waterTable.Rows.Add(Dr)
            Next
            waterTable.TableName = "water"

            ' The result is assigned before the local is cleared, so setting waterTable to Nothing
            ' below does not affect what is returned.
            ProcessWater = waterTable


            DangerNameCol = Nothing
            DangerIDCol = Nothing
            UNnumberCol = Nothing
            PolymerizationIndCol = Nothing
            GuideNumberCol = Nothing
            gas1 = Nothing
            gas1Guide = Nothing
            gas1dgid = Nothing
            gas1dgUN = Nothing
            gas2 = Nothing
            gas2Guide = Nothing
            gas2dgid = Nothing
            gas2dgUN = Nothing
            gas3 = Nothing
            gas3Guide = Nothing
            gas3dgid = Nothing
            gas3dgUN = Nothing
            gasArrayPosition = Nothing
            Dr = Nothing
            waterTable = Nothing

        Catch ex As Exception
            ' When called from the constructor, this exception is caught again and wrapped as
            ' -18010, so the final message carries both codes.
            Select Case Language
                Case "ENG"
                    Throw New Exception("-18020: An error occured while processing water reactives, " & ex.Message)
                Case "FRA"
                    Throw New Exception("-18020: Une erreur s'est produite lors du traitement de l'eau réactifs, " & ex.Message)
                Case "SPA"
                    Throw New Exception("-18020: Se ha producido un error en el procesamiento de agua reactivos, " & ex.Message)
            End Select
        End Try

    End Function

    ''' <summary>
    ''' Replacing the collection does not rebuild the water table; GetWaterTable keeps returning the
    ''' table built earlier.
    ''' </summary>
    Public Property GasArray() As Collection
        Get
            Return waterArray

        End Get
        Set(ByVal value As Collection)
            waterArray = value
        End Set
    End Property
    ''' <summary>
    ''' Apostrophes are removed from the name before joining, so names differing only by apostrophes
    ''' map to the same key and are merged.
    ''' </summary>
    Private Function GenWaterKey(ByVal UnNumber As String, ByVal GuideNumber As String, ByVal DangerName As String) As String
        Dim ret As String = ""
        ret = DangerName
        If ret.Contains("'") Then
            ret = ret.Replace("'", "")
        End If
        Return UnNumber & GuideNumber & ret
    End Function

End Class
