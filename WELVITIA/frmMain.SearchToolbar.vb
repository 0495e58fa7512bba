' Handles the main form's search box, toolbar buttons and tab-dependent menu state, and restarts
' the form in another language. Toolbar buttons choose a tab or a sort order and then re-run the
' search, and releasing a key in the search box runs a basic search. UpdateDatagrid turns the
' search text, or the advanced criteria list, into RowFilter expressions on the shared DataViews
' and resizes the grids. It then rebuilds the guide page list from the filtered material rows.
' SetLanguage clears the data, the views and the panel controls, saves the new language, and only
' then calls Initialize to reload everything.
Imports libERG


Partial Public Class frmMain
    Inherits Form

    ''' <summary>
    ''' Print is shown only when appPrintMenu is set. When it is shown, the selected tab's Tag
    ''' string decides whether Print and the search box are enabled and which control gets focus.
    ''' That Tag must be set, because ToString is called on it directly. A Tag matching none of the
    ''' cases leaves both enabled states as they were.
    ''' </summary>
    Private Sub SetPrintMenu()
        If appPrintMenu Then
            PrintToolStripMenuItem.Visible = True
            ' Only the search, tih, water and chemical tabs enable the search box. Only the white
            ' and guidepage tabs enable printing.
            Select Case TabControl1.SelectedTab.Tag.ToString()
                Case "placards"
                    PrintToolStripMenuItem.Enabled = False
                    tstxtSearch.Enabled = False
                Case "white"
                    PrintToolStripMenuItem.Enabled = True
                    tstxtSearch.Enabled = False
                Case "search"
                    PrintToolStripMenuItem.Enabled = False
                    tstxtSearch.Enabled = True
                    tstxtSearch.Focus()
                Case "guidepage"
                    PrintToolStripMenuItem.Enabled = True
                    tstxtSearch.Enabled = False
                    rtbGuidePage.Focus()
                Case "tih"
                    PrintToolStripMenuItem.Enabled = False
                    tstxtSearch.Enabled = True
                    tstxtSearch.Focus()
                Case "water"
                    PrintToolStripMenuItem.Enabled = False
                    tstxtSearch.Enabled = True
                    tstxtSearch.Focus()
                Case "chemical"
                    PrintToolStripMenuItem.Enabled = False
                    tstxtSearch.Enabled = True
                    tstxtSearch.Focus()
                Case "history"
                    PrintToolStripMenuItem.Enabled = False
                    tstxtSearch.Enabled = False
            End Select
        Else
            PrintToolStripMenuItem.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The UI is hidden and a restart message is shown while data, views and panel controls are
    ''' released. The order matters: the message is worded from selectedLanguage before that field
    ''' is overwritten, and Initialize runs only after the new language is stored.
    ''' </summary>
    Private Sub SetLanguage(ByVal language As String)
        TabControl1.Visible = False
        ToolStrip1.Visible = False
        MenuStrip1.Visible = False

        ToolStripStatusLabel1.Text = ""
        ToolStripStatusLabel1.Visible = False

        ToolStripStatusLabel2.Visible = True

        If pnlSearch.Visible Then
            pnlSearch.Visible = False
            AdvSearchMode = False
        End If
        ' The search tab's background colour is set by ChangeOrder, so it shows which order is
        ' active. Here that order is recorded as "yellow" or "blue" in
        ' switchLanguage.SelectedList.
        If tabSearch.BackColor = Color.Yellow Then
            switchLanguage.SelectedList = "yellow"
        Else
            switchLanguage.SelectedList = "blue"
        End If

        Me.dgvBlue.Columns.Clear()

        'clear the previous data
        'If English Or French data was previously used and you switch Or not.
        If Not IsNothing(WELVITIAData) Then
            WELVITIAData.Clear()
            WELVITIAData = Nothing
        End If
        ' Clears slots 0 through 63, which is 64 entries, so guidePages must hold at least 64
        ' elements.
        Dim i = 0
        Do While i <= 63
            guidePages(i) = Nothing
            i += 1
        Loop

        txtxtDocument.Text = ""
        lblTextLarge.Text = ""

        txtCriteria.Text = ""
        txtSearchCriteria.Text = ""

        picLarge.Image = Nothing

        dvMaterial = Nothing
        dvTIH = Nothing
        dvTable3 = Nothing
        dvWater = Nothing
        dvChemical = Nothing
        dgvCellstyle = Nothing
        WaterArray = Nothing
        blankMaterial = Nothing

        WELVITIAMessage = Nothing
        TOCArray = Nothing

        tstxtSearch.Text = ""
        lblTextLarge.Text = ""

        pnlTOC.Controls.Clear()

        picLarge.Image = Nothing
        lblTextLarge.Text = ""

        Dim c As Control
        For Each c In pnlPlacards1.Controls
            c = Nothing
        Next
        For Each c In pnlPlacards2.Controls
            c = Nothing
        Next
        For Each c In pnlRail.Controls
            c = Nothing
        Next
        For Each c In pnlRail2.Controls
            c = Nothing
        Next
        For Each c In pnlRoad.Controls
            c = Nothing
        Next
        For Each c In pnlRoad2.Controls
            c = Nothing
        Next
        For Each c In pnlRoad3.Controls
            c = Nothing
        Next
        c = Nothing

        ' Each panel is emptied by disposing its children, which also takes them out of the
        ' panel's Controls collection.
        DisposePanelControls(pnlPlacards1)
        DisposePanelControls(pnlPlacards2)
        DisposePanelControls(pnlRail)
        DisposePanelControls(pnlRoad)
        DisposePanelControls(pnlRail2)
        DisposePanelControls(pnlRoad2)
        DisposePanelControls(pnlRoad3)

        pnlPlacards1.Controls.Clear()
        pnlPlacards2.Controls.Clear()

        pnlRail.Controls.Clear()
        pnlRoad.Controls.Clear()

        pnlRail2.Controls.Clear()
        pnlRoad2.Controls.Clear()
        pnlRoad3.Controls.Clear()

        ' The message is written in the language being left and names the target language. For
        ' example, going from ENG to FRA gives "Restarting in French". If the target equals the
        ' current language, word stays "" and the text reads "Restarting in ".
        Select Case selectedLanguage
            Case "ENG"
                Dim word As String = ""
                Select Case language
                    Case "FRA"
                        word = "French"
                    Case "SPA"
                        word = "Spanish"
                End Select

                ToolStripStatusLabel2.Text = "Restarting in " + word
                word = Nothing

            Case "FRA"
                Dim word As String = ""
                Select Case language
                    Case "ENG"
                        word = "anglais"
                    Case "SPA"
                        word = "espagnol"
                End Select

                ToolStripStatusLabel2.Text = "Redémarrage en " + word
                word = Nothing

            Case "SPA"
                Dim word As String = ""
                Select Case language
                    Case "ENG"
                        word = "Inglés"
                    Case "FRA"
                        word = "Francés"
                End Select

                ToolStripStatusLabel2.Text = "Reiniciar en " + word
                word = Nothing
        End Select

        ' The new language is stored in both the field and My.Settings, and pagesLoaded is reset,
        ' before Initialize runs.
        selectedLanguage = language

        My.Settings.language = language

        pagesLoaded = False

        GC.Collect()

        Initialize()
        ResizeDataGridRows()
    End Sub

    ''' <summary>
    ''' Always disposes the first child. Disposing a WinForms control removes it from its parent, so
    ''' Count drops by one on each pass and the loop ends when the panel is empty.
    ''' </summary>
    Private Sub DisposePanelControls(ByVal pnl As Control)
        Do While pnl.Controls.Count > 0
            pnl.Controls(0).Dispose()
        Loop
    End Sub

    ''' <summary>
    ''' Sizes rows to fit only the cells currently on screen, in all four grids.
    ''' </summary>
    Private Sub ResizeDataGridRows()
        dgvBlue.AutoResizeRows(System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders)
        dgvTable1.AutoResizeRows(System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders)
        dgvWater.AutoResizeRows(System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders)
        dgvChemical.AutoResizeRows(System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders)
    End Sub

    ''' <summary>
    ''' Rearranges dgvBlue's columns and sort for the two index orders, and colours the search tab.
    ''' SetLanguage later reads that colour back. For "blue": name goes to display index 0, guide to
    ''' 2, polymerization to 3 and id to 4, sorted by sort_order_num. For "yellow": id goes to 0,
    ''' guide to 1, polymerization to 3 and name to 4, sorted by un_number. Any other value leaves
    ''' the columns and sort unchanged. dgvBlue.DataSource must be a DataView.
    ''' </summary>
    Private Sub ChangeOrder(ByVal sortOrder As String)
        FormatDGV = True
        Dim dgvCol1, dgvCol2, dgvCol3 As DataGridViewColumn
        Dim dv As DataView = dgvBlue.DataSource

        Select Case sortOrder
            Case "blue"
                dgvCol1 = dgvBlue.Columns("dangerous_good_name_txt")
                SetDisplayIndex(dgvCol1, 0)
                dgvCol2 = dgvBlue.Columns("guide_number_cd")
                SetDisplayIndex(dgvCol2, 2)
                dgvCol3 = dgvBlue.Columns("id_number")
                SetDisplayIndex(dgvCol3, 4)
                SetDisplayIndex(dgvBlue.Columns("polymerization"), 3)
                dv.Sort = "sort_order_num asc"
                tabSearch.BackColor = Color.LightSteelBlue
            Case "yellow"
                dgvCol1 = dgvBlue.Columns("dangerous_good_name_txt")
                SetDisplayIndex(dgvCol1, 4)
                dgvCol2 = dgvBlue.Columns("guide_number_cd")
                SetDisplayIndex(dgvCol2, 1)
                dgvCol3 = dgvBlue.Columns("id_number")
                SetDisplayIndex(dgvCol3, 0)
                SetDisplayIndex(dgvBlue.Columns("polymerization"), 3)
                dv.Sort = "un_number asc"
                tabSearch.BackColor = Color.Yellow
        End Select
        dgvBlue.ClearSelection()
        dgvBlue.DataSource = dv
        dgvCol1 = Nothing
        dgvCol2 = Nothing
        dgvCol3 = Nothing
        dv = Nothing
    End Sub

#Region "--Search--"

    ''' <summary>
    ''' Marks Enter and Left Control as handled on key down so the text box does not process them.
    ''' The search itself runs on key up.
    ''' </summary>
    Private Sub tstxtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tstxtSearch.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                e.SuppressKeyPress = True
            Case Keys.LControlKey
                e.SuppressKeyPress = True
        End Select

    End Sub

    ''' <summary>
    ''' A basic search runs only while the box is enabled, and SetPrintMenu sets that per tab.
    ''' </summary>
    Private Sub tstxtSearch_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tstxtSearch.KeyUp
        ' Enter is ignored on release. Any other key release, including arrow keys,
        ' re-runs the basic search.
        If e.KeyValue = Keys.Enter Then
            Exit Sub
        End If
        If tstxtSearch.Enabled Then
            UpdateDatagrid("basic")
        End If

    End Sub

    'Handles the search guide page show/hiding
    Private Sub UpdateGuidePageList(ByRef listTable As DataTable, Optional ByVal guidenumber As String = "")
        ' Fills lstGuidePages with one entry per distinct guide_number_cd in listTable. When the
        ' title Tag is "showall", it reloads the full list instead. It then selects either the
        ' first entry or the entry for guidenumber.
        Dim tmpGP As clsGuidePageNumber
        Dim tmpGuideBase As String = ""
        Dim dr As DataRow

        Dim guideList As New ArrayList
        lstGuidePages.Items.Clear()

        'Guide Number based on the language
        Select Case selectedLanguage
            ' The label prefix must match the text LoadGuidePageList gives its entries, because
            ' FindString below searches by this prefix.
            Case "ENG"
                tmpGuideBase = "Guide "
            Case "FRA"
                tmpGuideBase = "Guide "
            Case "SPA"
                tmpGuideBase = "Guía "
        End Select

        If Not UcGuidePageTitle1.Tag = "showall" Then
            For Each dr In listTable.Rows
                tmpGP = New clsGuidePageNumber
                tmpGP.GuideTitle = tmpGuideBase + dr("guide_number_cd").ToString
                tmpGP.GuideNumber = dr("guide_number_cd").ToString

                'Prevent same guidepages into the listbox
                If Not guideList.Contains(tmpGP.GuideNumber) Then
                    guideList.Add(tmpGP.GuideNumber)
                    lstGuidePages.Items.Add(tmpGP)
                End If
                tmpGP = Nothing

            Next
        Else 'if all are show
            UcGuidePageTitle1.Tag = "" 'Reset Title
            lstGuidePages.Tag = ""
            ' A list that already holds 62 or more entries is treated as complete and is not
            ' reloaded.
            If lstGuidePages.Items.Count < 62 Then
                LoadGuidePageList()
            End If
        End If

        lstGuidePages.Sorted = True
        lstGuidePages.Tag = "" 'reset tag 'noaction stops the form from generating new guidepages based on item selected

        If guidenumber = "" Then 'no guide number specific
            If lstGuidePages.Items.Count > 0 Then 'There result are at least one
                rtbGuidePage.Enabled = False 'Visually set update to control

                ' The Tag reads "noaction" only while the old selection is cleared. It is emptied
                ' again before index 0 is selected, so only that final selection counts as a real
                ' change.
                lstGuidePages.Tag = "noaction"
                lstGuidePages.ClearSelected()
                lstGuidePages.Tag = ""
                lstGuidePages.SelectedIndex = 0
                rtbGuidePage.Enabled = True
                rtbGuidePage.Focus()
            Else
                ' With no matching rows, the Tag stays "noaction" and the title and page text are
                ' cleared instead of anything being selected.
                rtbGuidePage.Enabled = False 'Visually set update to control

                lstGuidePages.Tag = "noaction"
                UcGuidePageTitle1.Clear()
                rtbGuidePage.Clear()
                rtbGuidePage.Enabled = True
                rtbGuidePage.Focus()
            End If
        Else
            rtbGuidePage.Enabled = False 'Visually set update to control
            lstGuidePages.Tag = "noaction"
            lstGuidePages.ClearSelected()
            lstGuidePages.Tag = ""

            Dim idx As Integer = 0
            Dim tmpg As String = tmpGuideBase & guidenumber
            ' FindString returns the first entry whose text starts with the prefix, ignoring case,
            ' for example "Guide 128". If none matches it returns -1, and setting SelectedIndex to
            ' -1 leaves nothing selected.
            idx = lstGuidePages.FindString(tmpg)
            lstGuidePages.SelectedIndex = idx
            rtbGuidePage.Enabled = True
            rtbGuidePage.Focus()
        End If
        tmpGuideBase = Nothing
        dr = Nothing
        guideList = Nothing
        tmpGP = Nothing
    End Sub

    ''' <summary>
    ''' Prepares text for a DataView LIKE pattern. Asterisks are stripped and single quotes are
    ''' doubled. Brackets and percent signs are wrapped in brackets so they match literally. ¢ and ¤
    ''' act as temporary markers so the wrapping brackets are not escaped again. For example, "50%"
    ''' becomes "50¢%¤" and then "50[%]", and "[a]" ends as "[[]a[]]". Input of only "*" returns "".
    ''' </summary>
    Private Function EscapeSQL(ByVal Criteria As String) As String
        Dim temp As String = Criteria

        If temp.Contains("*") Then
            temp = temp.Replace("*", "")
        End If
        ' ¢ is removed from the input because it is used as a marker below.
        If temp.Contains("¢") Then
            temp = temp.Replace("¢", "")
        End If
        If temp.Contains("'") Then
            temp = temp.Replace("'", "''")
        End If
        If temp.Contains("[") Then
            temp = temp.Replace("[", "¢[¤")
        End If
        If temp.Contains("]") Then
            temp = temp.Replace("]", "¢]¤")
        End If
        If temp.Contains("%") Then
            temp = temp.Replace("%", "¢%¤")
        End If
        If temp.Contains("¢") Then
            temp = temp.Replace("¢", "[")
        End If
        If temp.Contains("¤") Then
            temp = temp.Replace("¤", "]")
        End If
        Return temp
    End Function

    ''' <summary>
    ''' Maps each listed accented letter to its plain lowercase form, including the capitals, so
    ''' "Éther" becomes "ether". Unaccented capitals and unlisted letters such as ç or ñ pass
    ''' through unchanged.
    ''' </summary>
    Private Function RemoveAccentSearch(ByVal tmpSearchCriteria As String)
        Dim temp As String = tmpSearchCriteria
        'e
        If temp.Contains("é") Then
            temp = temp.Replace("é", "e")
        End If
        If temp.Contains("É") Then
            temp = temp.Replace("É", "e")
        End If
        If temp.Contains("è") Then
            temp = temp.Replace("è", "e")
        End If
        If temp.Contains("È") Then
            temp = temp.Replace("È", "e")
        End If
        If temp.Contains("ê") Then
            temp = temp.Replace("ê", "e")
        End If
        If temp.Contains("Ê") Then
            temp = temp.Replace("Ê", "e")
        End If
        If temp.Contains("ë") Then
            temp = temp.Replace("ë", "e")
        End If
        If temp.Contains("Ë") Then
            temp = temp.Replace("Ë", "e")
        End If
        'a
        If temp.Contains("à") Then
            temp = temp.Replace("à", "a")
        End If
        If temp.Contains("À") Then
            temp = temp.Replace("À", "a")
        End If
        If temp.Contains("á") Then
            temp = temp.Replace("á", "a")
        End If
        'i
        If temp.Contains("î") Then
            temp = temp.Replace("î", "i")
        End If
        If temp.Contains("Î") Then
            temp = temp.Replace("Î", "i")
        End If
        If temp.Contains("ï") Then
            temp = temp.Replace("ï", "i")
        End If
        If temp.Contains("Ï") Then
            temp = temp.Replace("Ï", "i")
        End If
        If temp.Contains("í") Then
            temp = temp.Replace("í", "i")
        End If
        'o
        If temp.Contains("ó") Then
            temp = temp.Replace("ó", "o")
        End If
        'u
        If temp.Contains("ú") Then
            temp = temp.Replace("ú", "u")
        End If
        If temp.Contains("û") Then
            temp = temp.Replace("û", "u")
        End If
        If temp.Contains("Û") Then
            temp = temp.Replace("Û", "u")
        End If
        If temp.Contains("ü") Then
            temp = temp.Replace("ü", "u")
        End If
        If temp.Contains("Ü") Then
            temp = temp.Replace("Ü", "u")
        End If

        Return temp
    End Function

    Private Sub UpdateDatagrid(ByVal mode As String, Optional ByVal guidenumber As String = "")
        ' The search timer stays stopped while the filters change and is started again only after
        ' the guide list has been rebuilt.
        timerSearch.Stop()

        Select Case mode
            ' A basic search discards any advanced criteria by replacing the list with an empty
            ' one.
            Case "basic"
                AdvSearchMode = False
                searchCriteria = Nothing
                searchCriteria = New ArrayList
                txtSearchCriteria.Text = ""
                ' The text length picks the filter. Empty clears the filters and asks for all
                ' guide pages. One to three characters always give a name match, even if they are
                ' digits. Four or more digits with no comma, hyphen or dot filter by UN number, so
                ' "1017" becomes "un_number=1017". Anything else, such as "acid" or "10.5", gives
                ' a name match.
                Select Case tstxtSearch.Text.Length
                    Case 0
                        dvMaterial.RowFilter = ""
                        dvTIH.RowFilter = ""
                        dvWater.RowFilter = ""
                        dvChemical.RowFilter = ""
                        UcGuidePageTitle1.Tag = "showall" 'Set Title
                        dgvBlue.Tag = ""
                        dgvTable1.Tag = ""
                        dgvWater.Tag = ""
                        dgvChemical.Tag = ""
                    Case 1, 2, 3
                        Dim escapedName As String = EscapeSQL(tstxtSearch.Text)
                        ' If escaping leaves nothing, for example for the input "*", the previous
                        ' filters are kept.
                        If escapedName <> "" Then
                            ' Matches a substring of the accent-free name column.
                            dvMaterial.RowFilter = "dangerous_good_name_txt_no_accent like '%" + escapedName + "%'"
                            dvTIH.RowFilter = "dangerous_good_name_txt_no_accent like '%" + escapedName + "%'"
                            dvWater.RowFilter = "dangerous_good_name_txt_no_accent like '%" + escapedName + "%'"
                            dvChemical.RowFilter = "dangerous_good_name_txt_no_accent like '%" + escapedName + "%'"
                        End If
                        escapedName = Nothing

                    Case Is >= 4
                        ' Check if UN
                        If IsNumeric(tstxtSearch.Text) And ((tstxtSearch.Text.Contains(",") Or tstxtSearch.Text.Contains("-") Or tstxtSearch.Text.Contains("."))) = False Then
                            dvMaterial.RowFilter = "un_number=" + tstxtSearch.Text
                            dvTIH.RowFilter = "un_number=" + tstxtSearch.Text
                            ' dvTable3 is filtered only in this UN-number case. In the empty and
                            ' name cases its filter stays as last set.
                            dvTable3.RowFilter = "un_number=" + tstxtSearch.Text
                            dvWater.RowFilter = "un_number=" + tstxtSearch.Text
                            dvChemical.RowFilter = "un_number=" + tstxtSearch.Text
                        Else

                            Dim tmpSearch As String = EscapeSQL(tstxtSearch.Text)
                            If tmpSearch <> "" Then
                                dvMaterial.RowFilter = "dangerous_good_name_txt_no_accent like '%" + tmpSearch + "%'"
                                dvTIH.RowFilter = "dangerous_good_name_txt_no_accent like '%" + tmpSearch + "%'"
                                dvWater.RowFilter = "dangerous_good_name_txt_no_accent like '%" + tmpSearch + "%'"
                                dvChemical.RowFilter = "dangerous_good_name_txt_no_accent like '%" + tmpSearch + "%'"
                            End If
                            tmpSearch = Nothing
                        End If
                End Select
                dgvBlue.AutoResizeRows(System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders)
                dgvTable1.AutoResizeRows(System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders)
                dgvWater.AutoResizeRows(System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders)
                dgvChemical.AutoResizeRows(System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders)

                dgvBlue.ClearSelection()
                dgvTable1.ClearSelection()
                dgvWater.ClearSelection()
                dgvChemical.ClearSelection()

            ' Builds one filter from searchCriteria. The first criterion starts the expression,
            ' and each later one is joined by its SearchOperation. The field is recognised by its
            ' label in any of the three languages. For example, name "acid" followed by and guide
            ' "15" gives "dangerous_good_name_txt like '%acid%' and guide_number_cd like '%15%'".
            ' A later criterion whose operation is neither "or" nor "and" adds nothing.
            Case "advanced"
                Dim rowFilter As String = ""
                Dim i As Integer = 0
                Dim sc As clsCriteria
                For Each sc In searchCriteria
                    i += 1

                    Select Case sc.SearchField
                        Case "Name of Material", "Nom de la matière", "Nombre del material" 'name
                            If i > 1 Then
                                Select Case sc.SearchOperation
                                    Case "or"
                                        rowFilter += " or dangerous_good_name_txt like '%" + sc.SearchCriteria + "%'"
                                    Case "and"
                                        rowFilter += " and dangerous_good_name_txt like '%" + sc.SearchCriteria + "%'"
                                End Select
                            Else
                                rowFilter = "dangerous_good_name_txt like '%" + sc.SearchCriteria + "%'"
                            End If
                        Case "Guide No.", "Guide", "Guía" 'guide number
                            If i > 1 Then
                                Select Case sc.SearchOperation
                                    Case "or"
                                        rowFilter += " or guide_number_cd like '%" + sc.SearchCriteria + "%'"
                                    Case "and"
                                        rowFilter += " and guide_number_cd like '%" + sc.SearchCriteria + "%'"
                                End Select
                            Else
                                rowFilter = "guide_number_cd like '%" + sc.SearchCriteria + "%'"
                            End If
                        Case "ID No.", "NIP" 'id/un number
                            If i > 1 Then
                                Select Case sc.SearchOperation
                                    Case "or"
                                        ' ID values are inserted as a number comparison, unquoted
                                        ' and not passed through EscapeSQL.
                                        rowFilter += " or un_number=" + sc.SearchCriteria
                                    Case "and"
                                        rowFilter += " and un_number=" + sc.SearchCriteria
                                End Select
                            Else
                                rowFilter = "un_number=" + sc.SearchCriteria

                            End If
                    End Select
                    ' The filter is applied and the grids are resized inside the loop, once per
                    ' criterion. The last pass applies the complete expression. An empty criteria
                    ' list leaves the filters untouched.
                    dvMaterial.RowFilter = rowFilter
                    dvTIH.RowFilter = rowFilter
                    dvTable3.RowFilter = rowFilter
                    dvWater.RowFilter = rowFilter
                    dvChemical.RowFilter = rowFilter
                    dgvBlue.Tag = "results"
                    dgvTable1.Tag = "results"
                    dgvWater.Tag = "results"
                    dgvChemical.Tag = "results"


                    dgvBlue.AutoResizeRows(System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders)
                    ' Here dgvTable1 is sized on all its rows, not just the displayed ones.
                    dgvTable1.AutoResizeRows(System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders)
                    dgvWater.AutoResizeRows(System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders)
                    dgvChemical.AutoResizeRows(System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders)

                    dgvBlue.ClearSelection()
                    dgvTable1.ClearSelection()
                    dgvWater.ClearSelection()
                    dgvChemical.ClearSelection()
                Next
        End Select


        ' When more than one Table3 row matches, the combo selects position i, where Table3UN(i)
        ' equals the first row's UN number. This relies on Table3UN lining up with the rows of
        ' Table3distinctUN. With zero or one match, the combo is left unchanged.
        If dvTable3.Count > 1 Then
            For i As Integer = 0 To Table3distinctUN.Rows.Count - 1
                If dvTable3(0)("un_number") = Table3UN(i) Then
                    cmbUNTable3.SelectedIndex = i
                    Exit For
                End If
            Next

        End If


        ' ToTable copies only the rows passing the current filter, so the guide list shows only
        ' guides of the matched materials.
        Dim materialTable As DataTable = dvMaterial.ToTable

        ShowStatusCaption()

        ' Marked "noaction" so that rebuilding the list does not count as the user picking a guide
        ' page.
        lstGuidePages.Tag = "noaction"

        UpdateGuidePageList(materialTable, guidenumber)
        timerSearch.Start()
        materialTable = Nothing
    End Sub

    ''' <summary>
    ''' Closes the main form.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

#End Region

    'Change Blue Order
    Private Sub tsbtnBlueOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnBlueOrder.Click
        ' Re-sorts the index in blue order and shows the search tab. All guide pages are asked for
        ' only when both the search box and the criteria list are empty. The last search is then
        ' re-run, advanced if criteria exist and basic otherwise, so the grid matches the new
        ' order.
        ChangeOrder("blue")
        tsbtnAdvSearch.Enabled = True
        TabControl1.SelectedTab = tabSearch

        If tstxtSearch.Text = "" And searchCriteria.Count = 0 Then
            UcGuidePageTitle1.Tag = "showall"
        Else
            UcGuidePageTitle1.Tag = ""
        End If

        If searchCriteria.Count > 0 Then
            UpdateDatagrid("advanced")
        Else
            UpdateDatagrid("basic")
        End If
        If AdvSearchMode Then
            AdvSearchShow(True)
        Else
            tstxtSearch.Focus()
        End If

        CheckResultsMessage()

        ResizeDataGridRows()
        ShowStatusCaption()
    End Sub

    'Change Yellow order
    Private Sub tsbtnYellowOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnYellowOrder.Click
        ' Same flow as the blue button, but in yellow order, with rows sorted by UN number.
        ChangeOrder("yellow")
        tsbtnAdvSearch.Enabled = True
        TabControl1.SelectedTab = tabSearch
        If tstxtSearch.Text = "" And searchCriteria.Count = 0 Then
            UcGuidePageTitle1.Tag = "showall"
        Else
            UcGuidePageTitle1.Tag = ""
        End If

        If searchCriteria.Count > 0 Then
            UpdateDatagrid("advanced")
        Else
            UpdateDatagrid("basic")
        End If
        If AdvSearchMode Then
            AdvSearchShow(True)
        Else
            tstxtSearch.Focus()
        End If

        CheckResultsMessage()

        ResizeDataGridRows()
        ShowStatusCaption()
    End Sub

    ''' <summary>
    ''' Advanced search is disabled, and its panel hidden if open, before switching to the guide
    ''' page tab.
    ''' </summary>
    Private Sub tsbtnOrangePage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnOrangePage.Click
        tsbtnAdvSearch.Enabled = False
        If pnlSearch.Visible Then
            AdvSearchShow(False)
        End If
        TabControl1.SelectedTab = tabGuidePage

        CheckResultsMessage()

        ResizeDataGridRows()
        ShowStatusCaption()
    End Sub

    ''' <summary>
    ''' Opens the placards tab and clicks btnRail1 in code, so that button's handler fills the view.
    ''' </summary>
    Private Sub tsbtnRail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnRail.Click
        tsbtnAdvSearch.Enabled = False
        If pnlSearch.Visible Then
            AdvSearchShow(False)
        End If
        TabControl1.SelectedTab = tabPlacards
        btnRail1.PerformClick()
    End Sub

    ''' <summary>
    ''' Same as the rail button, but it clicks btnRoad1.
    ''' </summary>
    Private Sub tsbtnRoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnRoad.Click
        tsbtnAdvSearch.Enabled = False
        If pnlSearch.Visible Then
            AdvSearchShow(False)
        End If
        TabControl1.SelectedTab = tabPlacards
        btnRoad1.PerformClick()
    End Sub

    ''' <summary>
    ''' Unlike the blue and yellow buttons, this does not re-run the search, so the TIH grid keeps
    ''' the filter last applied to dvTIH.
    ''' </summary>
    Private Sub tsbtnTIH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnTIH.Click
        tsbtnAdvSearch.Enabled = True
        TabControl1.SelectedTab = tabTIH
        If AdvSearchMode Then
            AdvSearchShow(True)
        Else
            tstxtSearch.Focus()
        End If


        CheckResultsMessage()

        ResizeDataGridRows()
        ShowStatusCaption()
    End Sub

End Class
