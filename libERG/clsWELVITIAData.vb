''' <summary>
''' Entry point to the reference data. The constructor opens the reference and history data sources,
''' builds one loader per table and puts their tables into a single DataSet. Each table is keyed by
''' the name its loader gives it. Lookups answer from that DataSet or from the loaders. History
''' calls go through HistoryData, and refreshHistory reloads the history table. Clear closes both
''' sources and drops every reference, so no member that reads them works afterwards.
''' </summary>
Public Class clsWELVITIAData
    Private WELVITIADataSet As New DataSet

    Private ERGData As libVELVATECData.clsVELVATECData
    Private GuidePageData As clsGuidePageData
    Private HistoryData As libVELVATECData.clsVELVATECData

    Private Orange As clsOrange
    Private TIH As clsTIH
    Private Table3 As clsTable3
    Private Material As clsMaterial
    Private Water As clsWater
    Private Chemical As clsChemical
    Private History As clsHistory
    Private Images As clsERGImages
    Private Footnote As clsFootnote
    Private selectedLanguage As String
    Private GuideArray As New ArrayList

    ''' <summary>
    ''' Build order matters: Water is given Material, and Chemical filters Material's table, so
    ''' Material must exist first.
    ''' </summary>
    Sub New(ByVal connectionStr As String, ByVal historyConnection As String, ByVal language As String)
        selectedLanguage = language

        Try
            ERGData = New clsTDGSQLCE.clsSQLCEData(connectionStr, selectedLanguage)
            HistoryData = New clsTDGSQLCE.clsSQLCEData(historyConnection, selectedLanguage)

            Orange = New clsOrange(ERGData, selectedLanguage)
            TIH = New clsTIH(ERGData, selectedLanguage)
            Table3 = New clsTable3(ERGData, selectedLanguage)
            Material = New clsMaterial(ERGData, selectedLanguage)
            Water = New clsWater(ERGData, selectedLanguage, Material)
            Chemical = New clsChemical(Material.GetMaterialTable, selectedLanguage)
            History = New clsHistory(HistoryData, selectedLanguage)
            Images = New clsERGImages(ERGData, selectedLanguage)
            Footnote = New clsFootnote(ERGData, selectedLanguage)

            ' A DataSet rejects a second table with the same name, so every loader's table name
            ' must be unique.
            WELVITIADataSet.Tables.Add(Orange.GetOrangeTable)
            WELVITIADataSet.Tables.Add(Table3.GetTable3Table)
            WELVITIADataSet.Tables.Add(TIH.GetTIHTable)
            WELVITIADataSet.Tables.Add(Material.GetMaterialTable)
            WELVITIADataSet.Tables.Add(Water.GetWaterTable)
            WELVITIADataSet.Tables.Add(Chemical.GetChemicalTable)
            WELVITIADataSet.Tables.Add(History.GetHistoryTable)
            WELVITIADataSet.Tables.Add(Images.GetImagesTable)
            WELVITIADataSet.Tables.Add(Footnote.GetFootnoteTable)


            ' The guide table is fetched back by the name "orange", so clsOrange has to name its
            ' table that way.
            GuidePageData = New clsGuidePageData(WELVITIADataSet.Tables("orange"), selectedLanguage)

            ' checkGuide accepts only the 62 strings "111" through "172"; "0111" or "111 " would
            ' not match.
            For index As Integer = 111 To 172
                GuideArray.Add(index.ToString)
            Next

        Catch ex As Exception
            Select Case selectedLanguage
                Case "ENG"
                    Throw New Exception("-11010: An error occured while initializing a WELVITIAData class, " & ex.Message)
                Case "FRA"
                    Throw New Exception("-11010: Une erreur s'est produite lors de l'initialisation d'une WELVITIAData classe, " & ex.Message)
                Case "SPA"
                    Throw New Exception("-11010: Se ha producido un error mientras se inicializa un WELVITIAData clase, " & ex.Message)
                ' Unlike the loaders, this still rethrows (in English) for an unrecognised
                ' language.
                Case Else
                    Throw New Exception("-11010: An error occured while initializing a WELVITIAData class, " & ex.Message)
            End Select
        Finally
        End Try

    End Sub
    Public Sub Clear()
        GuidePageData = Nothing
        selectedLanguage = Nothing
        Orange = Nothing
        TIH = Nothing
        Material = Nothing
        Water = Nothing
        Chemical = Nothing
        History = Nothing
        Images = Nothing
        Footnote = Nothing
        GuideArray = Nothing
        WELVITIADataSet = Nothing
        ' The connections are closed after the other references are dropped; both sources must
        ' still be open when Clear is called.
        ERGData.Close()
        ERGData = Nothing
        HistoryData.Close()
        HistoryData = Nothing
    End Sub
    Public ReadOnly Property GetDataSet() As DataSet
        Get
            Return WELVITIADataSet
        End Get
    End Property

    ''' <summary>
    ''' Exact, case-sensitive match against clsMaterial's ID list.
    ''' </summary>
    Public Function CheckID(ByVal IDNumber As String) As Boolean
        Dim IDs As ArrayList = Material.IDCheckArray

        If IDs.Contains(IDNumber) Then
            Return True
        End If

        Return False
    End Function

    Public Function CheckName(ByVal MaterialName As String) As Boolean
        Dim tempMaterialTable As DataTable = Material.GetMaterialTable
        Dim returnRows() As DataRow

        Try
            ' Single quotes are doubled for the DataTable expression, so "A'b" becomes like
            ' '%A''b%'. % and * act as wildcards in this syntax, and errors from the expression
            ' come back as -11011.
            returnRows = tempMaterialTable.Select("dangerous_good_name_txt like '%" & Replace(MaterialName, "'", "''") & "%'")

            If returnRows.Length > 0 Then
                Return True
            End If

            Return False
        Catch ex As Exception
            Throw New Exception("-11011: An error occured while initializing a WELVITIAData class, " & ex.Message)
        End Try
    End Function
    Public Function checkGuide(ByVal GuideNumber As String) As Boolean
        If GuideArray.Contains(GuideNumber) Then
            Return True
        End If
        Return False
    End Function
    Public Function GetGuidePage(ByVal GuideNumber As String) As clsGuidePage
        Return GuidePageData.GetGuidePage(GuideNumber, selectedLanguage)
    End Function
    Public Function GetTIHInfo(ByVal dangerousGood As clsDangerousGood) As clsTIHInfo
        Dim tempDG As New clsDangerousGood
        Dim TIHDR As DataRow
        Dim TIHInfo As clsTIHInfo

        Try
            ' Later branches overwrite earlier ones, so Weapon beats Water-without-spill, which
            ' beats Spilled, which beats the plain TIH case. Example: TIH and Spilled True, others
            ' False gives code 0 and then 1, so 1 is used. If no branch applies, TIHDR stays
            ' Nothing and the read below throws.
            If dangerousGood.TIH = True And dangerousGood.Water = False And dangerousGood.Weapon = False Then
                ' DangerID is not quoted, so it must be numeric text. Select(...)(0) throws when
                ' no row matches, and both failures surface as -11030.
                TIHDR = WELVITIADataSet.Tables("tih").Select("dangerous_good_id=" & dangerousGood.DangerID & " and circumstance_type_cd=0")(0)
            End If
            If dangerousGood.Spilled = True Then
                TIHDR = WELVITIADataSet.Tables("tih").Select("dangerous_good_id=" & dangerousGood.DangerID & " and circumstance_type_cd=1")(0)
            End If

            If dangerousGood.Spilled = False And dangerousGood.Water = True Then
                TIHDR = WELVITIADataSet.Tables("tih").Select("dangerous_good_id=" & dangerousGood.DangerID & " and circumstance_type_cd=2")(0)
            End If

            If dangerousGood.Weapon = True Then
                TIHDR = WELVITIADataSet.Tables("tih").Select("dangerous_good_id=" & dangerousGood.DangerID & " and circumstance_type_cd=3")(0)
            End If

            ' Values are copied as text into the TIHInfo of a throwaway clsDangerousGood, so the
            ' caller's object is left unchanged.
            With tempDG.TIHInfo
                .Circumstance = TIHDR.Item("circumstance_type_txt").ToString
                .SmallIsolateM = TIHDR.Item("simetric").ToString
                .SmallDayProtectM = TIHDR.Item("spdmetric").ToString
                .SmallNightProtectM = TIHDR.Item("spnmetric").ToString
                .LargeIsolateM = TIHDR.Item("limetric").ToString
                .LargeDayProtectM = TIHDR.Item("lpdmetric").ToString
                .LargeNightProtectM = TIHDR.Item("lpnmetric").ToString
                .SmallIsolateI = TIHDR.Item("siimperial").ToString
                .SmallDayProtectI = TIHDR.Item("spdimperial").ToString
                .SmallNightProtectI = TIHDR.Item("spnimperial").ToString
                .LargeIsolateI = TIHDR.Item("liimperial").ToString
                .LargeDayProtectI = TIHDR.Item("lpdimperial").ToString
                .LargeNightProtectI = TIHDR.Item("lpnimperial").ToString
            End With
            TIHInfo = tempDG.TIHInfo

        Catch ex As Exception
            ' For an unlisted language the exception is swallowed and Nothing is returned.
            Select Case selectedLanguage
                Case "ENG"
                    Throw New Exception("-11030: An error occured while retrieving TIH info, " & ex.Message)
                Case "FRA"
                    Throw New Exception("-11030: Une erreur s'est produite lors de la récupération des infos TIH, " & ex.Message)
                Case "SPA"
                    Throw New Exception("-11030: Se ha producido un error a la hora de buscar información TIH, " & ex.Message)
            End Select
        End Try
        tempDG = Nothing
        TIHDR = Nothing

        Return TIHInfo
    End Function
    ''' <summary>
    ''' No value is ever assigned, so the result is always 0.
    ''' </summary>
    Public Function writeHistory(ByVal dangerousGood As clsDangerousGood) As Integer
        History.Write(HistoryData, dangerousGood)
    End Function
    Public Sub refreshHistory()
        ' The old table is removed by name first, since the DataSet would reject a second table
        ' named "history".
        WELVITIADataSet.Tables.Remove("history")
        History = Nothing
        History = New clsHistory(HistoryData, selectedLanguage)

        WELVITIADataSet.Tables.Add(History.GetHistoryTable)
    End Sub

    Public ReadOnly Property GasArray() As Collection
        Get
            Return Water.GasArray
        End Get
    End Property
    Public Function CheckHistory(ByVal dangerousGood As clsDangerousGood) As Boolean
        If History.CheckHistory(dangerousGood) Then
            Return True
        End If

        Return False
    End Function
    Public Sub deleteHistory(ByVal dangerousGood As clsDangerousGood)
        ' The name "ERGAllHistory" acts as a flag: it routes to DeleteAll instead of deleting one
        ' entry.
        If dangerousGood.Name.ToString = "ERGAllHistory" Then
            History.DeleteAll(HistoryData)
        Else
            History.Delete(HistoryData, dangerousGood)
        End If

    End Sub
    Public Function GetName(ByVal dangerousGood As clsDangerousGood) As String
        ' The DangerID is compared unquoted. With no matching row, (0) throws, and it is not
        ' caught here.
        Dim row As DataRow = WELVITIADataSet.Tables("material").Select("dangerous_good_id=" & dangerousGood.DangerID)(0)

        Return row("dangerous_good_name_txt").ToString
    End Function
    Public Function GetFootnote(ByVal guideNum As String) As String
        Dim FootnoteArray As ArrayList = Footnote.GetFootnoteArray

        ' The list check avoids indexing an empty Select result. Only the first footnote row for
        ' the guide is returned, and "" means the guide has none.
        If FootnoteArray.Contains(guideNum) Then
            Dim footnoteRow As DataRow = WELVITIADataSet.Tables("footnote").Select("guide_number_cd=" & guideNum)(0)

            Return footnoteRow.Item("footnote_txt").ToString

        End If
        Return ""
    End Function
End Class
