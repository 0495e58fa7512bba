' Handles the toolbar buttons and tab clicks that switch the main form's tabs, builds the history
' tree, and reads and writes user preferences in ERGDefaults.xml under the current user's
' application data folder. ReadXML sets historyActive and historyDataSource, and LoadHistory
' relies on historyActive to decide whether to build the tree at all. LoadHistory turns each row
' of the "history" table into a tree node tagged with a clsDangerousGood. Mouse and menu handlers
' later read that tag to open a guide page or delete entries, then refresh the data and rebuild
' the tree. The tab handlers share AdvSearchMode and the advanced search panel, and each finishes
' with the same three refresh calls.
Imports System.Xml
Imports NorvoZo
Imports libERG

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Setting SelectedTab from code does not raise TabControl1.Click, so this handler does its own
    ''' search-state steps. The advanced search panel reopens only when AdvSearchMode is already
    ''' set; otherwise focus goes to the search box.
    ''' </summary>
    Private Sub tsbtnWater_Click(sender As Object, e As EventArgs) Handles tsbtnWater.Click
        Me.tsbtnAdvSearch.Enabled = True
        TabControl1.SelectedTab = tabWater
        If AdvSearchMode = True Then
            Me.AdvSearchShow(True)
        Else
            tstxtSearch.Focus()
        End If
        ' These three calls come after the tab change so that the message, row heights and status
        ' caption match the newly selected tab.
        CheckResultsMessage()
        ResizeDataGridRows()
        ShowStatusCaption()
    End Sub

    Private Sub tsbtnChemical_Click(sender As Object, e As EventArgs) Handles tsbtnChemical.Click
        Me.tsbtnAdvSearch.Enabled = True
        TabControl1.SelectedTab = tabChemical
        If AdvSearchMode = True Then
            Me.AdvSearchShow(True)
        Else
            tstxtSearch.Focus()
        End If
        CheckResultsMessage()
        ResizeDataGridRows()
        ShowStatusCaption()
    End Sub

    ''' <summary>
    ''' When the search box is empty, cmbUNTable3 is put back to Table3UNcmbIndex before the tab is
    ''' shown, so a blank search always shows that default selection.
    ''' </summary>
    Private Sub tsbtnTable3_Click(sender As Object, e As System.EventArgs) Handles tsbtnTable3.Click
        Me.tsbtnAdvSearch.Enabled = True
        If Me.tstxtSearch.TextLength = 0 Then
            Me.cmbUNTable3.SelectedIndex = Table3UNcmbIndex
        End If
        TabControl1.SelectedTab = tabTable3
        If AdvSearchMode = True Then
            Me.AdvSearchShow(True)
        Else
            tstxtSearch.Focus()
        End If
        CheckResultsMessage()
        ResizeDataGridRows()
        ShowStatusCaption()
    End Sub

    Private Sub LoadHistory()

        Debug.WriteLine("Start LoadHistory " & Now.TimeOfDay.ToString)

        ' When history is off the sub returns before clearing, so any nodes already in the tree
        ' stay as they were.
        If Not historyActive Then Exit Sub

        Dim prodrow As DataRow
        Dim historyTable As DataTable
        Dim tvnParentNode As TreeNode
        Dim tvnChildNode As TreeNode
        Dim dg As clsDangerousGood

        Dim wkKey As String = ""
        historyTable = WELVITIAData.GetDataSet.Tables("history")

        Dim gasArray As Collection
        gasArray = WELVITIAData.GasArray()

        trvHistory.Nodes.Clear()

        Dim dgTempParent As clsDangerousGood
        Dim dgTemp As clsDangerousGood
        Dim tvnGasNode As TreeNode

        ' selectedLanguage must be one of these three codes for tvnParentNode to be set.
        ' tsmiDelete_Click also compares against these same three root texts to recognise the root
        ' node.
        Select Case selectedLanguage
            Case "ENG"
                tvnParentNode = trvHistory.Nodes.Add("History")
            Case "FRA"
                tvnParentNode = trvHistory.Nodes.Add("Historique")
            Case "SPA"
                tvnParentNode = trvHistory.Nodes.Add("Historial")
        End Select
        tvnParentNode.ImageIndex = ImageList1.Images.IndexOfKey("Find_s.gif")
        tvnParentNode.SelectedImageIndex = ImageList1.Images.IndexOfKey("Find_s.gif")

        ' Each history row becomes a clsDangerousGood. A flag column counts as True only when it
        ' equals "Y", so "N", "y" or anything else gives False. GetName is called with the fields
        ' set up to that point.
        For Each prodrow In historyTable.Rows
            dg = New clsDangerousGood
            dg.UN = prodrow.Item("material_id").ToString
            dg.GuideNumber = prodrow.Item("guide_number_cd").ToString
            dg.Polymerization = CBool(IIf(prodrow.Item("poly") = "Y", True, False))
            dg.TIH = CBool(IIf(prodrow.Item("toxic") = "Y", True, False))
            dg.Spilled = CBool(IIf(prodrow.Item("spilled") = "Y", True, False))
            dg.Water = CBool(IIf(prodrow.Item("water") = "Y", True, False))
            dg.DangerID = prodrow.Item("dangerous_good_id").ToString
            dg.Name = WELVITIAData.GetName(dg)
            dg.Weapon = CBool(IIf(prodrow.Item("chemical") = "Y", True, False))

            ' The item is stored in Tag so the mouse and delete handlers can get it back from the
            ' clicked or selected node.
            tvnChildNode = tvnParentNode.Nodes.Add(dg.ToString("history", selectedLanguage))
            tvnChildNode.Tag = dg
            tvnChildNode.ImageIndex = ImageList1.Images.IndexOfKey("Find_s.gif")
            tvnChildNode.SelectedImageIndex = ImageList1.Images.IndexOfKey("Find_s.gif")
            ' The icon checks run in order and each one overwrites the last, so the weapon icon
            ' wins over water, and water wins over the TIH icon. For example, a row with toxic =
            ' "Y" and water = "Y" ends up showing water.gif.
            If dg.TIH Then
                tvnChildNode.ImageIndex = ImageList1.Images.IndexOfKey("tih.gif")
                tvnChildNode.SelectedImageIndex = ImageList1.Images.IndexOfKey("tih.gif")
            End If
            If dg.Water Then
                tvnChildNode.ImageIndex = ImageList1.Images.IndexOfKey("water.gif")
                tvnChildNode.SelectedImageIndex = ImageList1.Images.IndexOfKey("water.gif")

                ' The key built from UN, guide number and name must match an entry in the gas
                ' collection, because Collection.Item with a string key throws when the key is
                ' absent.
                wkKey = GenWaterKey(dg.UN, dg.GuideNumber, dg.Name)

                dgTempParent = CType(gasArray.Item(wkKey), clsDangerousGood)

                ' Every gas of the matching entry becomes a third-level node with the TIH icon.
                ' Its Tag holds the gas item, so a left click on it opens that gas's guide page.
                For Each dgTemp In dgTempParent.Gas

                    tvnGasNode = tvnChildNode.Nodes.Add(dgTemp.ToString("history", selectedLanguage))
                    tvnGasNode.ImageIndex = ImageList1.Images.IndexOfKey("tih.gif")
                    tvnGasNode.SelectedImageIndex = ImageList1.Images.IndexOfKey("tih.gif")
                    tvnGasNode.Tag = dgTemp

                Next

            End If
            If dg.Weapon Then
                tvnChildNode.ImageIndex = ImageList1.Images.IndexOfKey("chemical.gif")
                tvnChildNode.SelectedImageIndex = ImageList1.Images.IndexOfKey("chemical.gif")
            End If

        Next


        trvHistory.ExpandAll()

        Debug.WriteLine("End LoadHistory " & Now.TimeOfDay.ToString)

        historyTable = Nothing
        prodrow = Nothing
        tvnParentNode = Nothing
        tvnChildNode = Nothing
        dg = Nothing
        wkKey = Nothing
        gasArray = Nothing
        dgTempParent = Nothing
        dgTemp = Nothing
        tvnGasNode = Nothing
    End Sub

    ''' <summary>
    ''' Only an item for which CheckHistory returns False is written. The stored history is
    ''' refreshed before LoadHistory so the rebuild reads the new row. Clearing first still matters
    ''' when historyActive is False, because LoadHistory then exits early and leaves the tree empty.
    ''' </summary>
    Private Sub WriteHistory(ByVal DangerousGood As clsDangerousGood)


        If Not WELVITIAData.CheckHistory(DangerousGood) Then
            WELVITIAData.writeHistory(DangerousGood)
            WELVITIAData.refreshHistory()
            trvHistory.Nodes.Clear()
            LoadHistory()
        End If

    End Sub

    ''' <summary>
    ''' Right-clicking the root or a first-level node sets the context menu text and shows the menu.
    ''' Third-level gas nodes get no menu. A left click on any non-root node opens that node's guide
    ''' page.
    ''' </summary>
    Private Sub trvHistory_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles trvHistory.MouseDown

        Dim tvnHistoryLNode As TreeNode

        Dim dgTemp As clsDangerousGood
        Dim wkStringParent As String = ""
        Dim wkString As String = ""
        tvnHistoryLNode = trvHistory.GetNodeAt(e.X, e.Y)
        If Not tvnHistoryLNode Is Nothing Then
            Select Case e.Button
                Case Windows.Forms.MouseButtons.Right
                    ' The clicked node is selected because tsmiDelete_Click acts on
                    ' trvHistory.SelectedNode rather than on the mouse position.
                    trvHistory.SelectedNode = tvnHistoryLNode
                    Select Case selectedLanguage
                        Case "ENG"
                            wkStringParent = "Delete All?"
                            wkString = "Delete "
                        Case "FRA"
                            wkStringParent = "Supprimer tout?"
                            wkString = "Supprimer "
                        Case "SPA"
                            wkStringParent = "¿Eliminar todo?"
                            wkString = "¿Eliminar  "
                    End Select
                    Select Case tvnHistoryLNode.Level
                        Case 0
                            cmsHistory.Items("tsmiDelete").Text = wkStringParent
                            cmsHistory.Show(trvHistory, New Point(e.X, e.Y))
                        Case 1
                            dgTemp = CType(tvnHistoryLNode.Tag, clsDangerousGood)
                            ' For example, in ENG with an item named X, the menu reads "Delete
                            ' X?".
                            cmsHistory.Items("tsmiDelete").Text = wkString & dgTemp.Name.ToString + "?"
                            cmsHistory.Show(trvHistory, New Point(e.X, e.Y))
                    End Select
                Case Windows.Forms.MouseButtons.Left
                    If tvnHistoryLNode.Level > 0 Then
                        ' WaterStack is cleared and the item's Language set to the current one
                        ' before createGuidePage builds the page for it.
                        WaterStack.Clear()
                        dgTemp = CType(tvnHistoryLNode.Tag, clsDangerousGood)
                        dgTemp.Language = selectedLanguage
                        TabControl1.SelectedTab = TabControl1.TabPages("tabGuidePage")
                        createGuidePage(dgTemp)
                    End If
            End Select
        End If

        tvnHistoryLNode = Nothing
        dgTemp = Nothing
        wkStringParent = Nothing
        wkString = Nothing

    End Sub

    ''' <summary>
    ''' The root node is told apart by its localized text. For the root, a new item whose Name is
    ''' "ERGAllHistory" is passed to deleteHistory in place of a tagged item; any other node passes
    ''' its own tagged item.
    ''' </summary>
    Private Sub tsmiDelete_Click(sender As Object, e As EventArgs) Handles tsmiDelete.Click

        Dim tvnHistoryLNode As TreeNode
        Dim dgTemp As clsDangerousGood

        tvnHistoryLNode = trvHistory.SelectedNode

        Select Case tvnHistoryLNode.Text
            Case "History", "Historique", "Historial"
                dgTemp = New clsDangerousGood
                dgTemp.Name = "ERGAllHistory"
            Case Else
                dgTemp = CType(tvnHistoryLNode.Tag, clsDangerousGood)
        End Select

        WELVITIAData.deleteHistory(dgTemp)

        ' The tree is emptied and the stored history refreshed before LoadHistory reads it again.
        trvHistory.Nodes.Clear()
        WELVITIAData.refreshHistory()
        LoadHistory()

        tvnHistoryLNode = Nothing
        dgTemp = Nothing
    End Sub

    ''' <summary>
    ''' Loads the defaults file, replaces the text of /application/language with selectedLanguage
    ''' and saves it back in place. Any failure, such as a missing file or a missing node, is shown
    ''' in a message box and the file is left unsaved.
    ''' </summary>
    Private Sub WriteLanguage()
        Try
            Dim xmlDoc As System.Xml.XmlDocument
            Dim node As System.Xml.XmlNode

            xmlDoc = New System.Xml.XmlDocument
            ' With no resolver, the XmlDocument does not fetch external resources such as DTDs or
            ' entities while loading.
            xmlDoc.XmlResolver = Nothing
            xmlDoc.Load(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\ERGDefaults.xml")
            node = xmlDoc.DocumentElement.SelectSingleNode("/application/language")
            node.InnerText = Me.selectedLanguage
            xmlDoc.Save(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\ERGDefaults.xml")

            xmlDoc = Nothing
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same load, replace and save steps as WriteLanguage, but writes appUnits into
    ''' /application/unit.
    ''' </summary>
    Private Sub WriteUnits()
        Try
            Dim xmlDoc As System.Xml.XmlDocument
            Dim node As System.Xml.XmlNode

            xmlDoc = New System.Xml.XmlDocument
            xmlDoc.XmlResolver = Nothing
            xmlDoc.Load(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\ERGDefaults.xml")
            node = xmlDoc.DocumentElement.SelectSingleNode("/application/unit")
            node.InnerText = appUnits
            xmlDoc.Save(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\ERGDefaults.xml")

            xmlDoc = Nothing
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' applyLanguage controls whether the stored language is applied. When it is False, only the
    ''' other preferences are read.
    ''' </summary>
    Private Sub ReadXML(Optional ByVal applyLanguage As Boolean = False)
        ' All nodes are looked up first and then applied in order: language, splash, print, units,
        ' history. A missing node throws when its InnerText is read. The error is then shown,
        ' settings applied before it keep their new values, and the ones after it keep their old
        ' values.
        Try
            Dim xmlDoc = New System.Xml.XmlDocument
            Dim nodeLanguage, nodeHistory, nodeHistoryDS As XmlNode
            Dim nodeSplash, nodeToolBar, nodeUnits As XmlNode
            Dim nodePrint As XmlNode

            xmlDoc.XmlResolver = Nothing
            xmlDoc.Load(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\ERGDefaults.xml")

            nodeLanguage = xmlDoc.DocumentElement.SelectSingleNode("/application/language")
            nodeSplash = xmlDoc.DocumentElement.SelectSingleNode("/application/splash")
            nodePrint = xmlDoc.DocumentElement.SelectSingleNode("/application/print")
            nodeToolBar = xmlDoc.DocumentElement.SelectSingleNode("/application/toolbar")

            nodeUnits = xmlDoc.DocumentElement.SelectSingleNode("/application/unit")

            nodeHistory = xmlDoc.DocumentElement.SelectSingleNode("/application/history")
            nodeHistoryDS = xmlDoc.DocumentElement.SelectSingleNode("/application/historyDS")

            If applyLanguage Then
                ' An unrecognised code leaves both selectedLanguage and My.Settings.language
                ' unchanged.
                Select Case nodeLanguage.InnerText
                    Case "ENG"
                        Me.selectedLanguage = "ENG"
                        My.Settings.language = "ENG"
                    Case "FRA"
                        Me.selectedLanguage = "FRA"
                        My.Settings.language = "FRA"
                    Case "SPA"
                        Me.selectedLanguage = "SPA"
                        My.Settings.language = "SPA"
                End Select
            End If


            ' Only the exact lowercase text "true" turns the option on; "True" or "1" turn it off.
            If nodeSplash.InnerText = "true" Then
                Me.splashpage = True
            Else
                Me.splashpage = False
            End If


            If nodePrint.InnerText = "true" Then
                Me.appPrintMenu = True
            Else
                Me.appPrintMenu = False
            End If

            Me.appUnits = nodeUnits.InnerText
            ' The units string is also copied into the units button's Tag.
            tsbtnUnits.Tag = Me.appUnits

            ' History is active only when history is "true" and historyDS is non-empty. For
            ' example, history = "true" with an empty historyDS gives historyActive = False, so
            ' LoadHistory exits at once.
            If nodeHistory.InnerText = "true" Then
                Me.historyActive = True
                If nodeHistoryDS.InnerText <> "" Then
                    Me.historyDataSource = nodeHistoryDS.InnerText
                Else
                    Me.historyActive = False
                End If
            Else
                Me.historyActive = False
            End If


            xmlDoc = Nothing
            nodeLanguage = Nothing
            nodeSplash = Nothing
            nodePrint = Nothing
            nodeToolBar = Nothing
            nodeUnits = Nothing
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Sets every column of the given grid to NotSortable, so clicking a column header does not
    ''' reorder its rows.
    ''' </summary>
    Private Sub disableSorting(ByRef grid As System.Windows.Forms.DataGridView)
        Dim dgvColumn As DataGridViewColumn

        For Each dgvColumn In grid.Columns
            dgvColumn.SortMode = DataGridViewColumnSortMode.NotSortable
        Next dgvColumn


        dgvColumn = Nothing
    End Sub

    Private Sub TabControl1_Click(sender As Object, e As EventArgs) Handles TabControl1.Click

        ' Every tab page needs a non-Nothing Tag, because ToString is called on it directly.
        Dim tabTag As String = Me.TabControl1.SelectedTab.Tag.ToString

        If picIzone.Visible Then
            picIzone.Visible = False
        End If
        If picZone.Visible Then
            picZone.Visible = False
        End If

        ' The placards, guidepage, white and history tabs disable advanced search and hide its
        ' panel. The search, tih, water and chemical tabs set AdvSearchMode when their grid's Tag
        ' is "results", then either reopen the panel or focus the search box. This handler only
        ' ever sets AdvSearchMode to True, so the mode carries over to later tabs.
        Select Case tabTag
            Case "placards"
                Me.tsbtnAdvSearch.Enabled = False
                If pnlSearch.Visible = True Then
                    AdvSearchShow(False)
                End If
            Case "search"

                If Me.dgvBlue.Tag = "results" Then
                    AdvSearchMode = True
                End If
                Me.tsbtnAdvSearch.Enabled = True
                If AdvSearchMode = True Then
                    AdvSearchShow(True)
                Else
                    tstxtSearch.Focus()
                End If
            Case "guidepage"
                Me.tsbtnAdvSearch.Enabled = False
                Me.tstxtSearch.Enabled = False
                If pnlSearch.Visible = True Then
                    AdvSearchShow(False)
                End If

            Case "tih"
                If Me.dgvTable1.Tag = "results" Then
                    AdvSearchMode = True
                End If
                Me.tsbtnAdvSearch.Enabled = True
                If AdvSearchMode = True Then
                    AdvSearchShow(True)
                Else
                    tstxtSearch.Focus()
                End If
            Case "water"
                If Me.dgvWater.Tag = "results" Then
                    AdvSearchMode = True
                End If
                ' The water grid's selection is reset to cells 0, 2 and 4 of the first row, which
                ' requires at least five columns. The row-count guard skips this when the grid is
                ' empty.
                If Me.dgvWater.Rows.Count > 0 Then
                    Dim cell As DataGridViewCell
                    For Each cell In Me.dgvWater.SelectedCells
                        cell.Selected = False
                    Next cell

                    Me.dgvWater.Rows(0).Cells(0).Selected = True
                    Me.dgvWater.Rows(0).Cells(2).Selected = True
                    Me.dgvWater.Rows(0).Cells(4).Selected = True
                    cell = Nothing
                End If
                Me.tsbtnAdvSearch.Enabled = True

                If AdvSearchMode = True Then
                    AdvSearchShow(True)
                Else
                    tstxtSearch.Focus()
                End If
            Case "chemical"
                formatDGVChemical()
                If Me.dgvChemical.Tag = "results" Then
                    AdvSearchMode = True
                End If
                Me.tsbtnAdvSearch.Enabled = True
                If AdvSearchMode = True Then
                    AdvSearchShow(True)
                Else
                    tstxtSearch.Focus()
                End If
            Case "white"
                Me.tsbtnAdvSearch.Enabled = False
                If pnlSearch.Visible = True Then
                    AdvSearchShow(False)
                End If
                Me.txtxtDocument.Focus()
                ' The document is loaded only while the box holds exactly one line. The path is
                ' taken from the Tag of pnlTOC's control at index 1 and read as rich text.
                If Me.txtxtDocument.Lines.Count = 1 Then
                    Me.txtxtDocument.Load(Me.pnlTOC.Controls.Item(1).Tag, StreamType.RichTextFormat)
                End If
            Case "history"
                Me.tsbtnAdvSearch.Enabled = False
                If pnlSearch.Visible = True Then
                    AdvSearchShow(False)
                End If
                Me.tstxtSearch.Enabled = False
            Case "table3"
                Me.tsbtnAdvSearch.Enabled = False
                Me.tstxtSearch.Enabled = False

        End Select

        ' These calls run for every tab tag, including any tag not matched above.
        CheckResultsMessage()
        ResizeDataGridRows()
        ShowStatusCaption()

        tabTag = Nothing

    End Sub


End Class
