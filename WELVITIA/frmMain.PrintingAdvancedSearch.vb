' Handles the main form's printing, advanced search, status caption and floating-label navigation.
' Printing branches on the selected tab's Tag: the guide page is built up in rtbPrint and paged
' out by pdocGuide's BeginPrint and PrintPage handlers through the shared checkPrint offset, while
' the white tab is printed through txtxtDocument with a temporary clsPrintController. Advanced
' search checks each entry, adds a clsCriteria to the shared searchCriteria list and a block of
' lines to txtSearchCriteria, then calls UpdateDatagrid("advanced"); the clear handlers empty that
' list and call UpdateDatagrid("basic"). Every string the user sees is chosen by matching
' selectedLanguage against "ENG", "FRA" or "SPA".
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
#Region "Print - Press CTRL-S To Save Changes and Return To Visual Studio Mode"
    ''' <summary>
    ''' Prints what the current tab shows, but only when at least one printer is installed;
    ''' otherwise a localized error box appears. Only the "guidepage" and "white" tab tags have a
    ''' print path, so on any other tab nothing happens.
    ''' </summary>
    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        If Printing.PrinterSettings.InstalledPrinters.Count > 0 Then
            Dim printResult As DialogResult
            Select Case TabControl1.SelectedTab.Tag
                Case "guidepage" 'print the rtb
                    ' Works on a copy in rtbPrint, so the snapshots pasted below never change the
                    ' on-screen rtbGuidePage.
                    rtbPrint.Rtf = rtbGuidePage.Rtf
                    ' Collapsing the selection to position 0 makes each Paste below insert at the
                    ' top. Since the caret moves past each pasted image, the UcTIH1 snapshot ends
                    ' up first, then the title snapshot, then the guide text.
                    rtbPrint.Select(0, 0)
                    If UcTIH1.Visible = True Then
                        ' Captures the control's pixels as they are on screen: BitBlt with SRCCOPY
                        ' copies from the control's window DC into an off-screen bitmap of the
                        ' same size, so only what is currently painted and visible is captured.
                        Dim g = UcTIH1.CreateGraphics()
                        Dim Surface As New Bitmap(UcTIH1.Width, UcTIH1.Height, g)
                        Dim memDC = Graphics.FromImage(Surface)
                        Dim hdc1 = memDC.GetHdc()
                        Dim hdc2 = g.GetHdc()
                        UcTIH1.Select()
                        BitBlt(hdc1, 0, 0, UcTIH1.Width, UcTIH1.Height, hdc2, 0, 0, SRCCOPY)
                        ' Both HDCs are released before the Graphics objects are disposed, because
                        ' GDI+ calls on a Graphics fail while its HDC is held.
                        g.ReleaseHdc(hdc2)
                        memDC.ReleaseHdc(hdc1)
                        ' The bitmap reaches the RichTextBox through the clipboard and Paste,
                        ' which replaces whatever the user had on the clipboard.
                        Clipboard.SetDataObject(Surface, True)
                        rtbPrint.Paste()

                        g.Dispose()
                        memDC.Dispose()
                        Surface.Dispose()
                        g = Nothing
                        Surface = Nothing
                        memDC = Nothing
                        hdc1 = Nothing
                        hdc2 = Nothing
                    End If
                    ' The same capture-and-paste sequence runs for the guide title control, and
                    ' its image is inserted after the first snapshot.
                    If UcGuidePageTitle1.Visible = True Then
                        Dim g = UcGuidePageTitle1.CreateGraphics()
                        Dim Surface As New Bitmap(UcGuidePageTitle1.Width, UcGuidePageTitle1.Height, g)
                        Dim memDC = Graphics.FromImage(Surface)
                        Dim hdc1 = memDC.GetHdc()
                        Dim hdc2 = g.GetHdc()
                        BitBlt(hdc1, 0, 0, UcGuidePageTitle1.Width, UcGuidePageTitle1.Height, hdc2, 0, 0, SRCCOPY)
                        g.ReleaseHdc(hdc2)
                        memDC.ReleaseHdc(hdc1)
                        Clipboard.SetDataObject(Surface, True)
                        rtbPrint.Paste()
                        g.Dispose()
                        memDC.Dispose()
                        Surface.Dispose()
                        g = Nothing
                        Surface = Nothing
                        memDC = Nothing
                        hdc1 = Nothing
                        hdc2 = Nothing
                    End If
                    ' The preview dialog drives pdocGuide, whose BeginPrint and PrintPage handlers
                    ' below page through rtbPrint.
                    printResult = ppreviewGuide.ShowDialog()
                Case "white"
                    ' The white document is rendered once through clsPrintController, with this
                    ' form set as its parent. The controller is then swapped for a standard one
                    ' before the preview opens.
                    Dim clspController As New clsPrintController
                    setPrintLanguage(Me.ppreviewWhite)
                    clspController.SetParent(Me)
                    ' The same margin numbers go to the text control and to the PrintDocument,
                    ' whose Margins are in hundredths of an inch (40 gives 0.4 in at the sides, 50
                    ' gives 0.5 in at top and bottom), so both layouts agree.
                    txtxtDocument.PageMargins.Left = 40
                    txtxtDocument.PageMargins.Right = 40

                    txtxtDocument.PageMargins.Top = 50
                    txtxtDocument.PageMargins.Bottom = 50
                    pdocWhite.PrintController = clspController
                    pdocWhite.DefaultPageSettings.Margins.Left = 40
                    pdocWhite.DefaultPageSettings.Margins.Right = 40
                    pdocWhite.DefaultPageSettings.Margins.Top = 50
                    pdocWhite.DefaultPageSettings.Margins.Bottom = 50
                    txtxtDocument.Print(pdocWhite)
                    ' Restoring StandardPrintController means that printing later from the preview
                    ' dialog no longer goes through clsPrintController.
                    pdocWhite.PrintController = New Printing.StandardPrintController
                    ppreviewWhite.Document = pdocWhite
                    ppreviewWhite.ShowDialog()
                    clspController = Nothing
            End Select
            printResult = Nothing
        Else
            ' A selectedLanguage other than the three codes shows no message at all.
            Select Case selectedLanguage
                Case "ENG"
                    MessageBox.Show("No printers installed", "Print Error", MessageBoxButtons.OK)
                Case "FRA"
                    MessageBox.Show("Aucune imprimante installée", "Erreur d'impression", MessageBoxButtons.OK)
                Case "SPA"
                    MessageBox.Show("No impresoras instaladas", "Error de impresión", MessageBoxButtons.OK)
            End Select
        End If

    End Sub
    ''' <summary>
    ''' Resets the previewed document's PrintController to the standard one each time the dialog
    ''' activates. The sender is converted to PrintPreviewDialog, so it must be one with a Document
    ''' assigned.
    ''' </summary>
    Private Sub docPrintPreview_Activated(ByVal sender As Object, ByVal e As EventArgs)

        Dim printPreviewDialogInstance As Windows.Forms.PrintPreviewDialog = sender
        printPreviewDialogInstance.Document.PrintController = New Printing.StandardPrintController
    End Sub
    ''' <summary>
    ''' Resetting checkPrint to 0 at the start of every print job makes each preview render or real
    ''' print start from the first character of rtbPrint.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles pdocGuide.BeginPrint
        checkPrint = 0
    End Sub
    Private Sub pdocGuide_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pdocGuide.PrintPage

        ' rtbPrint.Print draws from the character at checkPrint, and its result is kept as the
        ' start of the next page. For example, with TextLength 5000, a first page returning 2100
        ' asks for another page starting at 2100; once the value reaches 5000 the job ends.
        checkPrint = rtbPrint.Print(checkPrint, rtbPrint.TextLength, e)

        ' Setting HasMorePages to True makes the PrintDocument raise PrintPage again; False ends
        ' the job.
        If checkPrint < rtbPrint.TextLength Then

            e.HasMorePages = True

        Else

            e.HasMorePages = False

        End If

    End Sub
    ''' <summary>
    ''' Localizes the preview dialog's caption and toolbar texts by reaching toolbar items at fixed
    ''' indexes. Items 2, 8 and 10 are left untouched, and a language that matches none of the cases
    ''' keeps the default texts.
    ''' </summary>
    Private Sub setPrintLanguage(ByRef printPreviewDialogInstance As PrintPreviewDialog)
        printPreviewDialogInstance.ShowIcon = False
        Dim toolStripCollection As ToolStrip = TryCast(printPreviewDialogInstance.Controls(1), ToolStrip)
        ' Mono's preview dialog holds a ToolBar there instead, which keeps its own texts.
        If toolStripCollection Is Nothing Then Exit Sub
        Select Case selectedLanguage
            Case "ENG"
                printPreviewDialogInstance.Text = "Print preview"
                toolStripCollection.Items(0).ToolTipText = "Print"
                toolStripCollection.Items(1).ToolTipText = "Zoom"
                toolStripCollection.Items(3).ToolTipText = "1 page"
                toolStripCollection.Items(4).ToolTipText = "2 pages"
                toolStripCollection.Items(5).ToolTipText = "3 pages"
                toolStripCollection.Items(6).ToolTipText = "4 pages"
                toolStripCollection.Items(7).ToolTipText = "6 pages"
                toolStripCollection.Items(9).Text = "Close"
                toolStripCollection.Items(9).ToolTipText = "Close"
                toolStripCollection.Items(11).Text = "Page"
                toolStripCollection.Items(11).ToolTipText = "Page"
            Case "FRA"
                printPreviewDialogInstance.Text = "Aperçu avant impression"
                toolStripCollection.Items(0).ToolTipText = "Imprimer"
                toolStripCollection.Items(1).ToolTipText = "Zoom"
                toolStripCollection.Items(3).ToolTipText = "1 page"
                toolStripCollection.Items(4).ToolTipText = "2 pages"
                toolStripCollection.Items(5).ToolTipText = "3 pages"
                toolStripCollection.Items(6).ToolTipText = "4 pages"
                toolStripCollection.Items(7).ToolTipText = "6 pages"
                toolStripCollection.Items(9).Text = "Fermer"
                toolStripCollection.Items(9).ToolTipText = "Fermer"
                toolStripCollection.Items(11).Text = "Page"
                toolStripCollection.Items(11).ToolTipText = "Page"
            Case "SPA"
                printPreviewDialogInstance.Text = "Vistar preliminar"
                toolStripCollection.Items(0).ToolTipText = "Imprimir"
                toolStripCollection.Items(1).ToolTipText = "Zoom"
                toolStripCollection.Items(3).ToolTipText = "1 página"
                toolStripCollection.Items(4).ToolTipText = "2 páginas"
                toolStripCollection.Items(5).ToolTipText = "3 páginas"
                toolStripCollection.Items(6).ToolTipText = "4 páginas"
                toolStripCollection.Items(7).ToolTipText = "6 páginas"
                toolStripCollection.Items(9).Text = "Cerrar"
                toolStripCollection.Items(9).ToolTipText = "Cerrar"
                toolStripCollection.Items(11).Text = "Página"
                toolStripCollection.Items(11).ToolTipText = "Página"
        End Select
        toolStripCollection = Nothing
    End Sub
#End Region

#Region "Guide Search |Search MSDS - Press CTRL-S To Save Changes and Return To Visual Studio Mode"
    ''' <summary>
    ''' Toggles the search panel and resizes dgvBlue to make room for it. Hidden gives width 945 at
    ''' left 8, shown gives width 768 at left 174. Showing the panel also makes Enter trigger
    ''' btnAdd.
    ''' </summary>
    Private Sub AdvanceSearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If pnlSearch.Visible = True Then
            pnlSearch.Visible = False
            dgvBlue.Width = 945
            dgvBlue.Left = 8
        Else
            Me.AcceptButton = Me.btnAdd
            pnlSearch.Visible = True
            dgvBlue.Width = 768
            dgvBlue.Left = 174
        End If
    End Sub
    ''' <summary>
    ''' Always hides the search panel through AdvSearchShow rather than toggling it.
    ''' </summary>
    Private Sub btnCloseSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseSearch.Click
        AdvSearchShow(False)
    End Sub
    ''' <summary>
    ''' Checks one criterion from txtCriteria for the field chosen in cmbSearchField. It then either
    ''' adds it to searchCriteria and refreshes the grid, or shows an error and puts focus back on
    ''' the input. Field names are matched in lower case against each language's labels; field text
    ''' that matches none of them skips the checks, and the criterion is still accepted.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim Criteria As New clsCriteria
        Dim check As Boolean = True
        Dim strTitle As String = ""
        Dim errorMessage As String = ""
        Dim searchOR As String = ""
        Dim searchAND As String = ""

        Select Case selectedLanguage
            Case "ENG"
                searchOR = "[OR]"
                searchAND = "[AND]"
                strTitle = "Advance Search Error"
                ' SearchCriteria may be escaped for the lookup, while DisplayCriteria keeps the
                ' raw text for messages and the summary box.
                Criteria.SearchCriteria = txtCriteria.Text
                Criteria.DisplayCriteria = txtCriteria.Text
                Select Case cmbSearchField.Text.ToLower()
                    Case "name of material"
                        ' An empty name fails with no message, so the handler only puts focus back
                        ' on the input box.
                        If txtCriteria.Text <> "" Then
                            ' Escaping happens before CheckName, so the lookup sees the same
                            ' escaped text that is stored in the criterion.
                            Criteria.SearchCriteria = EscapeSQL(Criteria.SearchCriteria)

                            If (WELVITIAData.CheckName(Criteria.SearchCriteria) = False) Then
                                check = False
                                errorMessage = "No results for " & Criteria.DisplayCriteria & " in ""Name of Material"" field. Verify your criteria."
                            End If
                        Else
                            check = False
                        End If
                    Case "guide no."
                        ' Guide and ID criteria must first pass IsNumeric and then be found by the
                        ' WELVITIAData check; each failure has its own message.
                        If IsNumeric(Criteria.SearchCriteria) Then
                            If WELVITIAData.checkGuide(Criteria.SearchCriteria) = False Then
                                check = False
                                errorMessage = "Not a valid Guide Number."
                            End If
                        Else
                            check = False
                            errorMessage = "Search criteria in ""Guide No."" field must be numeric. Verify your criteria."
                        End If
                    Case "id no."
                        If IsNumeric(Criteria.SearchCriteria) Then
                            If WELVITIAData.CheckID(Criteria.SearchCriteria) = False Then
                                check = False
                                errorMessage = "Not a valid ID Number."
                            End If
                        Else
                            check = False
                            errorMessage = "Search criteria in ""ID No."" field must be numeric. Verify your criteria."
                        End If
                End Select
            ' Operator labels and messages are French here, but the checks follow the English
            ' branch case by case.
            Case "FRA"
                searchOR = "[OU]"
                searchAND = "[ET]"
                strTitle = "Erreur dans la recherche avancée"
                Criteria.SearchCriteria = txtCriteria.Text
                Criteria.DisplayCriteria = txtCriteria.Text
                Select Case cmbSearchField.Text.ToLower()
                    Case "nom de la matière"
                        If txtCriteria.Text <> "" Then
                            Criteria.SearchCriteria = EscapeSQL(Criteria.SearchCriteria)
                            If (WELVITIAData.CheckName(Criteria.SearchCriteria) = False) Then
                                check = False
                                errorMessage = "Aucun résultat pour " & Criteria.DisplayCriteria & " dans le champ ""Nom de la matière"". Vérifiez vos critères."
                            End If
                        Else
                            check = False
                        End If
                    Case "guide"
                        If IsNumeric(Criteria.SearchCriteria) Then
                            If WELVITIAData.checkGuide(Criteria.SearchCriteria) = False Then
                                check = False
                                errorMessage = "Guide non valide"
                            End If
                        Else
                            check = False
                            errorMessage = "Critères de recherche dans le champ ""Guide"" doit être numérique. Vérifiez vos critères."
                        End If
                    Case "nip"
                        If IsNumeric(Criteria.SearchCriteria) Then
                            If WELVITIAData.CheckID(Criteria.SearchCriteria) = False Then
                                check = False
                                errorMessage = "Numéro d'identification (NIP) non valide"
                            End If
                        Else
                            check = False
                            errorMessage = "Critères de recherche dans le champ ""NIP"" doit être numérique. Vérifiez vos critères."
                        End If
                End Select

            ' Operator labels and messages are Spanish here; the checks again follow the English
            ' branch.
            Case "SPA"
                searchOR = "[O]"
                searchAND = "[Y]"
                strTitle = "Error en la búsqueda avanzada"
                Criteria.SearchCriteria = txtCriteria.Text
                Criteria.DisplayCriteria = txtCriteria.Text
                Select Case cmbSearchField.Text.ToLower()
                    Case "nombre del material"
                        ' Criteria.SearchCriteria still equals txtCriteria.Text at this point, so
                        ' this is the same emptiness test as in the other branches.
                        If Criteria.SearchCriteria <> "" Then
                            Criteria.SearchCriteria = EscapeSQL(Criteria.SearchCriteria)
                            If (WELVITIAData.CheckName(Criteria.SearchCriteria) = False) Then
                                check = False
                                errorMessage = Criteria.DisplayCriteria & " no ha producido resultados en el campo ""Nombre del Material"". Verifique sus criterios."
                            End If
                        Else
                            check = False
                        End If
                    Case "guía"
                        If IsNumeric(Criteria.SearchCriteria) Then
                            If WELVITIAData.checkGuide(Criteria.SearchCriteria) = False Then
                                check = False
                                errorMessage = "No es un Guía válido "
                            End If
                        Else
                            check = False
                            errorMessage = "El criterio de búsqueda en el campo ""Guía"" debe ser numérico. Verifique su criterio."
                        End If
                    Case "nip"
                        If IsNumeric(Criteria.SearchCriteria) Then
                            If WELVITIAData.CheckID(Criteria.SearchCriteria) = False Then
                                check = False
                                errorMessage = "No es un número de identificación (NIP) válido"
                            End If
                        Else
                            check = False
                            errorMessage = "El criterio de búsqueda en el campo ""NIP"" debe ser numérico. Verifique su criterio."
                        End If
                End Select
        End Select

        ' On success the toolbar quick-search box is cleared.
        If check = True Then
            tstxtSearch.Text = ""
            ' Operation and field are recorded only for non-empty input. If neither radio button
            ' is checked, SearchOperation keeps whatever value clsCriteria starts with.
            If txtCriteria.Text <> "" Then
                If rdaOr.Checked = True Then
                    Criteria.SearchOperation = "or"
                End If
                If rdaAnd.Checked = True Then
                    Criteria.SearchOperation = "and"
                End If
                Criteria.SearchField = cmbSearchField.Text
            End If
            ' The summary box lists criteria as blocks: the first has no operator line, and later
            ' ones are prefixed by the localized operator. For example, adding Guide No. 128 and
            ' then Guide No. 111 with OR in English gives the lines "Guide No. =", "128", "[OR]",
            ' "Guide No. =", "111".
            If txtSearchCriteria.Text = "" Then
                txtSearchCriteria.Text += Criteria.SearchField & " = " & vbNewLine
                txtSearchCriteria.Text += Criteria.DisplayCriteria & vbNewLine
            Else
                ' Any operation other than "or" is shown with the AND label.
                txtSearchCriteria.Text += IIf(Criteria.SearchOperation = "or", searchOR, searchAND) & vbNewLine
                txtSearchCriteria.Text += Criteria.SearchField & " = " & vbNewLine
                txtSearchCriteria.Text += Criteria.DisplayCriteria & vbNewLine
            End If
            txtCriteria.Text = ""
            ' The criterion joins the shared list before UpdateDatagrid runs, so the refresh
            ' includes it.
            searchCriteria.Add(Criteria)
            UpdateDatagrid("advanced", "") 'will update the datagrid
        Else
            If errorMessage <> "" Then
                ShowPopUp(errorMessage, strTitle, "OK", False)
            End If
            txtCriteria.Focus()
        End If
        Criteria = Nothing
        check = Nothing
        strTitle = Nothing
        errorMessage = Nothing
    End Sub
    ''' <summary>
    ''' Empties the criteria list and every search text box and tags UcGuidePageTitle1 with
    ''' "showall". It then reloads the unfiltered grid, refreshes the status count and leaves focus
    ''' in the criteria box.
    ''' </summary>
    Private Sub btnClearSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearSearch.Click
        searchCriteria = Nothing
        searchCriteria = New ArrayList
        txtSearchCriteria.Text = ""
        tstxtSearch.Text = ""
        txtCriteria.Text = ""
        UcGuidePageTitle1.Tag = "showall"
        UpdateDatagrid("basic", "") 'to return all results
        ShowStatusCaption()
        txtCriteria.Focus()
    End Sub
    ''' <summary>
    ''' Guide and ID searches are forced to OR with AND disabled, while name searches allow both.
    ''' Labels are compared with exact case here, whereas btnAdd_Click lowercases them first.
    ''' </summary>
    Private Sub cmbSearchField_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSearchField.SelectedIndexChanged
        Select Case cmbSearchField.Text
            Case "Name of Material", "Nom de la matière", "Nombre del material"
                rdaOr.Enabled = True
                rdaAnd.Enabled = True
            Case "Guide No.", "Guide", "Guía"
                rdaOr.Enabled = True
                rdaOr.Checked = True
                rdaAnd.Enabled = False
            Case "ID No.", "NIP"
                rdaOr.Enabled = True
                rdaOr.Checked = True
                rdaAnd.Enabled = False
        End Select
    End Sub
#End Region

#Region "Set Units, Language, Status Caption"
    Private Sub SetUnitsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetUnitsToolStripMenuItem.Click
        WriteUnits()
    End Sub
    Private Sub SetLanguageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetLanguageToolStripMenuItem.Click
        WriteLanguage()
    End Sub
    ''' <summary>
    ''' Writes a localized status line for the selected tab: a row count plus suffix for the grid
    ''' tabs and the guide page list, a hint for placards and history, and empty text for table3 and
    ''' white. With 12 rows in dgvWater under FRA it shows "12 résultat(s)". A language that matches
    ''' none of the cases leaves the suffix empty, so only the number appears.
    ''' </summary>
    Private Sub ShowStatusCaption()
        Dim captionResult As String = ""
        Dim captionMouseover As String = ""
        Dim captionRightClick As String = ""
        Select Case selectedLanguage
            Case "ENG"
                captionResult = " result(s)"
                captionMouseover = "Mouse over image to enlarge, double-click to go to Guide page"
                captionRightClick = "Right click to delete"
            Case "FRA"
                captionResult = " résultat(s)"
                captionMouseover = "Pointer la souris sur l'image pour l'agrandir, double cliquer pour accéder à la page Guide."
                captionRightClick = "Cliquer à droite pour supprimer"
            Case "SPA"
                captionResult = " resultado(s)"
                captionMouseover = "Para agrandar coloque el mouse sobre la imagen, y presione dos veces para la página de la Guía."
                captionRightClick = "Botón derecho para eliminar"
        End Select
        Select Case (TabControl1.SelectedTab.Tag)
            Case "search"
                ToolStripStatusLabel1.Text = dgvBlue.Rows.Count & captionResult
            Case "tih"
                ToolStripStatusLabel1.Text = dgvTable1.Rows.Count & captionResult
            Case "water"
                ToolStripStatusLabel1.Text = dgvWater.Rows.Count & captionResult
            Case "chemical"
                ToolStripStatusLabel1.Text = dgvChemical.Rows.Count & captionResult
            Case "table3"
                ToolStripStatusLabel1.Text = ""
            Case "placards"
                ToolStripStatusLabel1.Text = captionMouseover
            Case "guidepage"
                ToolStripStatusLabel1.Text = lstGuidePages.Items.Count & captionResult
            Case "white"
                ToolStripStatusLabel1.Text = ""
            Case "history"
                ToolStripStatusLabel1.Text = captionRightClick
        End Select
        captionResult = Nothing
        captionMouseover = Nothing
        captionRightClick = Nothing
    End Sub
#End Region

#Region "lblFloat"

    ''' <summary>
    ''' Performs the same reset as btnClearSearch_Click but without refreshing the status caption.
    ''' Focus goes to the criteria box when the search panel is open, otherwise to the toolbar
    ''' search box.
    ''' </summary>
    Private Sub tsbtnClearSearch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbtnClearSearch.Click

        searchCriteria = Nothing
        searchCriteria = New ArrayList
        txtSearchCriteria.Text = ""
        tstxtSearch.Text = ""
        txtCriteria.Text = ""
        UcGuidePageTitle1.Tag = "showall"
        UpdateDatagrid("basic", "") 'to return all results
        If pnlSearch.Visible = True Then
            txtCriteria.Focus()
        Else
            tstxtSearch.Focus()
        End If


    End Sub
    ''' <summary>
    ''' Acts on the floating label's Tag. Fixed keywords switch to a tab and, for some, click a
    ''' button or change the order there; any other tag ending in ".rtf" is loaded as a rich-text
    ''' file into txtxtDocument.
    ''' </summary>
    Private Sub lblFloat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblFloat.Click

        Try
            Select Case lblFloat.Tag
                Case "noaction"
                    'do nothing
                Case "placards"
                    ' Placard, road and rail tags all open tabPlacards and then raise a click on
                    ' the matching button, so that button's own handler sets up the view.
                    TabControl1.SelectedTab = tabPlacards
                    btnPlacards1.PerformClick()
                Case "road"
                    TabControl1.SelectedTab = tabPlacards
                    btnRoad1.PerformClick()
                Case "rail"
                    TabControl1.SelectedTab = tabPlacards
                    btnRail1.PerformClick()
                Case "yellow"
                    TabControl1.SelectedTab = tabSearch
                    ChangeOrder("yellow")
                Case "blue"
                    TabControl1.SelectedTab = tabSearch
                    ChangeOrder("blue")
                Case "water"
                    TabControl1.SelectedTab = tabWater
                Case "tiipad"
                    TabControl1.SelectedTab = tabTIH
                Case "guide"
                    TabControl1.SelectedTab = tabGuidePage
                Case "BLEVE"
                    UcTIH3.callShowBLEVE()
                Case "table3"
                    TabControl1.SelectedTab = tabTable3
                Case Else
                    ' Mid takes the last four characters: for a tag of length 10 it starts at
                    ' position 7 and reads positions 7 to 10. The comparison with ".rtf" is
                    ' case-sensitive.
                    If Mid(lblFloat.Tag, Len(lblFloat.Tag) - 3, 4) = ".rtf" Then
                        txtxtDocument.Clear()
                        txtxtDocument.Load(lblFloat.Tag, NorvoZo.StreamType.RichTextFormat)
                        txtxtDocument.Focus()

                    End If
            End Select
        Catch ex As Exception
            ' Any failure in the dispatch is reported with code -20030 and the exception message
            ' instead of being passed on.
            Select Case selectedLanguage
                Case "ENG"
                    MessageBox.Show("-20030: An error occured in the mouse click event handler, " & ex.Message)
                Case "FRA"
                    MessageBox.Show("-20030: Une erreur s'est produite dans l'événement en un clic de souris, " & ex.Message)
                Case "SPA"
                    MessageBox.Show("-20030: Se ha producido un error en el manejador de evento clic del mouse, " & ex.Message)
            End Select
        End Try
        ' The label is hidden after every click, including after an error or a "noaction" tag.
        lblFloat.Visible = False


    End Sub

    ''' <summary>
    ''' Moving the mouse off the label hides it.
    ''' </summary>
    Private Sub lblFloat_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblFloat.MouseLeave
        lblFloat.Visible = False
    End Sub

    ''' <summary>
    ''' Moving the mouse off pnlTOC also hides the floating label.
    ''' </summary>
    Private Sub pnlTOC_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlTOC.MouseLeave
        lblFloat.Visible = False
    End Sub


#End Region

    ''' <summary>
    ''' Shows or hides the search panel through AdvSearchShow, depending on whether it is visible
    ''' now.
    ''' </summary>
    Private Sub tsbtnAdvSearch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbtnAdvSearch.Click
        If pnlSearch.Visible Then
            AdvSearchShow(False)
        Else
            AdvSearchShow(True)
        End If
    End Sub
End Class
