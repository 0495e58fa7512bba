' After a search, the code checks whether the selected result tab came up empty and, if so, builds
' a caption and message in the current language from the search text. It shows them in a modal
' popup and then returns the user to the search tab. CheckResultsMessage picks the wording from
' the tab's Tag, the grid row counts and selectedLanguage, and passes it to ShowPopUp. ShowPopUp
' reflows the text around marker tokens before showing the dialog. The tab-change handler uses the
' same Tag values to enable printing and the toolbar search box, and ResetRowFilters clears the
' filters on five data views.
Imports System.Xml
Imports System.Data.OleDb
Imports NorvoZo

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Initialization and first loading methods"


    ''' <summary>
    ''' Reads row counts from the result grids, so it is only meaningful after the grids have been
    ''' filled for the current search. Every tab's Tag must be set, since ToString is called on it
    ''' without a check.
    ''' </summary>
    Private Sub CheckResultsMessage()

        ' True when the active tab's list is empty, meaning a message is due.
        Dim noResults As Boolean = False
        ' Stays empty if selectedLanguage is not ENG, FRA or SPA. In that case the popup is still
        ' shown when noResults is True, with a blank caption and text.
        Dim messageText As String = ""
        Dim messageCaption As String = ""
        Dim criteria As String = ""
        ' True only when the toolbar box is empty and the criteria come from txtSearchCriteria.
        ' ShowPopUp then uses a 175-pixel height instead of 150.
        Dim scrollPopup As Boolean = False

        ' The toolbar search text takes precedence, and txtSearchCriteria is used only when the
        ' toolbar box is empty.
        If tstxtSearch.Text = "" Then
            criteria = txtSearchCriteria.Text
            scrollPopup = True
        Else
            criteria = tstxtSearch.Text
        End If


        ' Tabs tagged placards, white or history have no case here, so noResults stays False and
        ' no popup appears for them.
        Select Case TabControl1.SelectedTab.Tag.ToString
            Case "search"
                ' On the main search tab, an empty dgvBlue means the search found nothing at all,
                ' so only the general message applies.
                If dgvBlue.RowCount = 0 Then
                    Select Case selectedLanguage
                        Case "ENG"
                            messageCaption = "Search criteria:"
                            messageText = criteria & " produced no results." & Environment.NewLine & "Verify your criteria."
                        Case "FRA"
                            messageCaption = "Critères de recherche:"
                            ' The IIf picks the same text as criteria, so the French message
                            ' matches the other languages' content.
                            messageText = "Aucun résultat pour " & IIf(tstxtSearch.Text = "", txtSearchCriteria.Text, tstxtSearch.Text) & "." & Environment.NewLine & "Vérifiez vos critères."
                        Case "SPA"
                            messageCaption = "Los criterios de búsqueda:"
                            messageText = criteria & " no ha producido resultados." & Environment.NewLine & "Verifique sus criterios."
                    End Select

                    noResults = True
                End If

            ' The check runs only while UcTIH1 is hidden. Exit Select leaves noResults False when
            ' the guide page list has any items.
            Case "guidepage"
                If UcTIH1.Visible = False Then
                    If lstGuidePages.Items.Count > 0 Then Exit Select
                    noResults = True

                    Select Case selectedLanguage
                        Case "ENG"
                            messageCaption = "Search criteria:"
                            messageText = criteria & " produced no results." & Environment.NewLine & "Verify your criteria."
                        Case "FRA"
                            messageCaption = "Critères de recherche:"
                            messageText = "Aucun résultat pour " & criteria & "." & Environment.NewLine & "Vérifiez vos critères."
                        Case "SPA"
                            messageCaption = "Los criterios de búsqueda:"
                            messageText = criteria & " no ha producido resultados." & Environment.NewLine & "Verifique sus criterios."
                    End Select
                End If

            Case "tih"
                ' Each subset tab (tih, water, chemical, table3) has two outcomes. If dgvBlue is
                ' also empty, the search found nothing and the general message is used. Otherwise
                ' the search found materials, but none of them appear in this tab's grid, so a
                ' tab-specific message is used.
                If dgvTable1.RowCount = 0 Then
                    noResults = True

                    If dgvBlue.RowCount = 0 Then
                        Select Case selectedLanguage
                            Case "ENG"
                                messageCaption = "Search criteria:"
                                messageText = criteria & " produced no results." & Environment.NewLine & "Verify your criteria."
                            Case "FRA"
                                messageCaption = "Critères de recherche:"
                                messageText = "Aucun résultat pour " & criteria & "." & Environment.NewLine & "Vérifiez vos critères."
                            Case "SPA"
                                messageCaption = "Los criterios de búsqueda:"
                                messageText = criteria & " no ha producido resultados." & Environment.NewLine & "Verifique sus criterios."
                        End Select
                    Else
                        Select Case selectedLanguage
                            Case "ENG"
                                messageCaption = "Search criteria:"
                                ' The "^" after the colon is a marker for ShowPopUp. This text is
                                ' over 30 characters, so the NewLines added here are stripped
                                ' there first. Then ":^" becomes a colon followed by a blank line.
                                ' For example, "...criteria:^" + NL + NL + "abc" becomes
                                ' "...criteria:^abc", and then "...criteria:" + NL + NL + "abc".
                                messageText = "There are no TIH results for this criteria:" & "^" & _
                                              Environment.NewLine & Environment.NewLine & _
                                              criteria
                            Case "FRA"
                                messageCaption = "Critères de recherche:"
                                messageText = "Ce critère de recherche ne génère aucun résultat pour TIH:" & "^" & _
                                              Environment.NewLine & Environment.NewLine & _
                                              criteria
                            Case "SPA"
                                messageCaption = "Los criterios de búsqueda:"
                                messageText = "No ha producido resultados para PTI:" & "^" & _
                                              Environment.NewLine & Environment.NewLine & _
                                              criteria
                        End Select
                    End If
                End If

            ' Same two-outcome pattern as the tih case, checked against dgvWater.
            Case "water"
                If dgvWater.RowCount = 0 Then
                    noResults = True

                    If dgvBlue.RowCount = 0 Then
                        Select Case selectedLanguage
                            Case "ENG"
                                messageCaption = "Search criteria:"
                                messageText = criteria & " produced no results." & Environment.NewLine & "Verify your criteria."
                            Case "FRA"
                                messageCaption = "Critères de recherche:"
                                messageText = "Aucun résultat pour " & criteria & "." & Environment.NewLine & "Vérifiez vos critères."
                            Case "SPA"
                                messageCaption = "Los criterios de búsqueda:"
                                messageText = criteria & " no ha producido resultados." & Environment.NewLine & "Verifique sus criterios."
                        End Select
                    Else
                        Select Case selectedLanguage
                            Case "ENG"
                                messageCaption = "Search criteria:"
                                messageText = "There are no Water Reactive results for this criteria:" & "^" & _
                                              Environment.NewLine & Environment.NewLine & _
                                              criteria
                            Case "FRA"
                                messageCaption = "Critères de recherche:"
                                messageText = "Ce critère de recherche ne génère aucun résultat pour Matières dangereuses réagissant à l'eau:" & "^" & _
                                              Environment.NewLine & Environment.NewLine & _
                                              criteria
                            Case "SPA"
                                messageCaption = "Los criterios de búsqueda:"
                                messageText = "No ha producido resultados para materiales reactivos al agua:" & "^" & _
                                              Environment.NewLine & Environment.NewLine & _
                                              criteria
                        End Select
                    End If
                End If

            ' Same two-outcome pattern, checked against dgvChemical.
            Case "chemical"
                If dgvChemical.RowCount = 0 Then
                    noResults = True

                    If dgvBlue.RowCount = 0 Then
                        Select Case selectedLanguage
                            Case "ENG"
                                messageCaption = "Search criteria:"
                                messageText = criteria & " produced no results." & Environment.NewLine & "Verify your criteria."
                            Case "FRA"
                                messageCaption = "Critères de recherche:"
                                messageText = "Aucun résultat pour " & criteria & "." & Environment.NewLine & "Vérifiez vos critères."
                            Case "SPA"
                                messageCaption = "Los criterios de búsqueda:"
                                messageText = criteria & " no ha producido resultados." & Environment.NewLine & "Verifique sus criterios."
                        End Select
                    Else
                        Select Case selectedLanguage
                            Case "ENG"
                                messageCaption = "Search criteria:"
                                messageText = "There are no Chemical Warfare results for this criteria:" & "^" & _
                                              Environment.NewLine & Environment.NewLine & _
                                              criteria
                            Case "FRA"
                                messageCaption = "Critères de recherche:"
                                messageText = "Ce critère de recherche ne génère aucun résultat pour Agents de guerre chimique:" & "^" & _
                                              Environment.NewLine & Environment.NewLine & _
                                              criteria
                            Case "SPA"
                                messageCaption = "Los criterios de búsqueda:"
                                messageText = "No ha producido resultados para Armas químicas:" & "^" & _
                                              Environment.NewLine & Environment.NewLine & _
                                              criteria
                        End Select
                    End If
                End If

            ' Same two-outcome pattern, checked against dgvTable3. The English text calls this
            ' table Common TIH.
            Case "table3"
                If dgvTable3.RowCount = 0 Then
                    noResults = True

                    If dgvBlue.RowCount = 0 Then
                        Select Case selectedLanguage
                            Case "ENG"
                                messageCaption = "Search criteria:"
                                messageText = criteria & " produced no results." & Environment.NewLine & "Verify your criteria."
                            Case "FRA"
                                messageCaption = "Critères de recherche:"
                                messageText = "Aucun résultat pour " & criteria & "." & Environment.NewLine & "Vérifiez vos critères."
                            Case "SPA"
                                messageCaption = "Los criterios de búsqueda:"
                                messageText = criteria & " no ha producido resultados." & Environment.NewLine & "Verifique sus criterios."
                        End Select
                    Else
                        Select Case selectedLanguage
                            Case "ENG"
                                messageCaption = "Search criteria:"
                                messageText = "There are no Common TIH results for this criteria:" & "^" & _
                                              Environment.NewLine & Environment.NewLine & _
                                              criteria
                            Case "FRA"
                                messageCaption = "Critères de recherche:"
                                messageText = "Ce critère de recherche ne génère aucun résultat pour TIH Communs:" & "^" & _
                                              Environment.NewLine & Environment.NewLine & _
                                              criteria
                            Case "SPA"
                                messageCaption = "Los criterios de búsqueda:"
                                messageText = "No ha producido resultados para PTI Comunes:" & "^" & _
                                              Environment.NewLine & Environment.NewLine & _
                                              criteria
                        End Select
                    End If
                End If

        End Select

        ' Show the results message:
        If noResults And (tstxtSearch.Text <> "" Or txtSearchCriteria.Text <> "") Then
            ' This runs only when a tab reported no rows and at least one search box has text, so
            ' an empty query never raises the popup. The popup is modal, so the tab switch below
            ' happens only after the user closes it. Selecting tabSearch from another tab raises
            ' SelectedIndexChanged, whose handler updates the print item and the search box.
            ShowPopUp(messageText, messageCaption, "OK", scrollPopup)
            ' Set the focus to the search results tab:
            TabControl1.SelectedTab = TabControl1.TabPages.Item("tabSearch")
            ' This is evaluated after the switch to the search tab. AdvSearchShow(True) is called
            ' only when pnlSearch is hidden and AdvSearchMode is set.
            If pnlSearch.Visible = False And AdvSearchMode Then AdvSearchShow(True)
        End If

        noResults = Nothing
        messageText = Nothing
        messageCaption = Nothing

    End Sub

    ''' <summary>
    ''' Messages of 30 characters or fewer are shown unchanged. Longer ones are rebuilt: all
    ''' existing NewLines are removed first, and then breaks are inserted only at the marker tokens.
    ''' The order matters, because stripping NewLines afterwards would undo the inserted breaks.
    ''' Each boolean token (English, French and Spanish forms) gets a leading space and a trailing
    ''' break. For example, "acid[OR]base" becomes "acid [OR]", a line break, then "base".
    ''' </summary>
    Private Sub ShowPopUp(ByVal popMessage As String, ByVal popCaption As String, ByVal popAccept As String, Optional ByVal popScroll As Boolean = False)
        Dim formHeight As Integer = 150

        ' Modify formatting:
        If popMessage.Length > 30 Then
            ' In the general no-results message, this also removes the break between its two
            ' sentences, leaving them on one line of text.
            popMessage = popMessage.Replace(Environment.NewLine, "")
            popMessage = popMessage.Replace(":^", ":" & Environment.NewLine & Environment.NewLine)
            popMessage = popMessage.Replace("[OR]", " [OR]" & Environment.NewLine)
            popMessage = popMessage.Replace("[AND]", " [AND]" & Environment.NewLine)
            popMessage = popMessage.Replace("[OU]", " [OU]" & Environment.NewLine)
            popMessage = popMessage.Replace("[ET]", " [ET]" & Environment.NewLine)
            ' "[O]" cannot match inside "[OR]" or "[OU]", because the closing bracket must
            ' directly follow the O. So the earlier replacements are not split by this one.
            popMessage = popMessage.Replace("[O]", " [O]" & Environment.NewLine)
            popMessage = popMessage.Replace("[Y]", " [Y]" & Environment.NewLine)
        End If

        ' Show the popup with a scroll bar, if needed:
        If popScroll Then formHeight = 175
        ' popAccept is paired with DialogResult.OK, and an empty label with DialogResult.Cancel.
        ' The size is 300 by formHeight, and the current language and scroll flag are also passed
        ' in.
        Dim popup As New frmMessageBox(popMessage, popCaption, popAccept, DialogResult.OK, "", DialogResult.Cancel, 300, formHeight, True, selectedLanguage, popScroll)
        popup.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so Dispose is called here
        ' explicitly once the dialog returns.
        popup.Dispose()
        popup = Nothing
    End Sub

    ''' <summary>
    ''' Uses the same Tag values as CheckResultsMessage. Printing is enabled only on the white and
    ''' guidepage tabs.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged


        Select Case TabControl1.SelectedTab.Tag.ToString
            Case "placards"
                PrintToolStripMenuItem.Enabled = False
                tstxtSearch.Enabled = False

            Case "white"
                PrintToolStripMenuItem.Enabled = True
                tstxtSearch.Enabled = False

            Case "search"
                PrintToolStripMenuItem.Enabled = False
                ' If pnlSearch is visible, the box is not touched and keeps whatever Enabled state
                ' it already had. In that case the next line may still focus it.
                If pnlSearch.Visible = False Then tstxtSearch.Enabled = True
                If tstxtSearch.Enabled Then tstxtSearch.Focus()

            Case "guidepage"
                PrintToolStripMenuItem.Enabled = True
                ' The guide page takes keyboard focus instead of the disabled toolbar box.
                tstxtSearch.Enabled = False
                rtbGuidePage.Focus()

            Case "tih"
                PrintToolStripMenuItem.Enabled = False
                If pnlSearch.Visible = False Then tstxtSearch.Enabled = True
                If tstxtSearch.Enabled Then tstxtSearch.Focus()

            Case "water"
                PrintToolStripMenuItem.Enabled = False
                If pnlSearch.Visible = False Then tstxtSearch.Enabled = True
                If tstxtSearch.Enabled Then tstxtSearch.Focus()

            Case "chemical"
                PrintToolStripMenuItem.Enabled = False
                If pnlSearch.Visible = False Then tstxtSearch.Enabled = True
                If tstxtSearch.Enabled Then tstxtSearch.Focus()

            ' Tags with no case here leave both the print item and the search box as they were.
            Case "history"
                PrintToolStripMenuItem.Enabled = False
                tstxtSearch.Enabled = False
            Case "table3"
                PrintToolStripMenuItem.Enabled = False
                If pnlSearch.Visible = False Then tstxtSearch.Enabled = True
                If tstxtSearch.Enabled Then tstxtSearch.Focus()

        End Select

    End Sub

    ''' <summary>
    ''' An empty RowFilter removes a DataView's filtering, so each of the five views shows all rows
    ''' of its table again, subject to any RowStateFilter.
    ''' </summary>
    Private Sub ResetRowFilters()

        dvMaterial.RowFilter = ""
        dvTIH.RowFilter = ""
        dvTable3.RowFilter = ""
        dvWater.RowFilter = ""
        dvChemical.RowFilter = ""

    End Sub

#End Region

End Class
