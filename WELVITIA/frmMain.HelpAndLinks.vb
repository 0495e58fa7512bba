' Part of the main form that handles the advanced-search panel, the Help menu dialogs, hypertext
' link launching, the chemical grid's context menu and refresh, the delayed search timer, and
' moving between Table 3 and guide pages. AdvSearchMode, searchCriteria and selectedLanguage are
' form-level state read or changed across these handlers: searchCriteria decides whether a refresh
' runs in basic or advanced mode, and selectedLanguage picks the text of each dialog. Both Table 3
' handlers read row 0 of dgvTable3 into a clsDangerousGood. Each may then show a polymerization
' warning, records the material in history, closes the advanced panel through
' AdvSearchShow(False), and builds the guide page on the guide tab.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'declare form varaibles

    'Required by the Windows Form Designer

    Private Sub AdvSearchShow(ByVal show As Boolean)
        ' Showing the panel makes Enter press btnAdd and empties and disables the toolbar search
        ' box, so only the panel takes criteria. The tab control shrinks from 964 to 798 wide and
        ' moves from 3 to 169, so its right edge stays at 967 (169+798 = 3+964) while the panel
        ' fills the freed space on the left.
        If show = True Then 'show adv search pane

            AdvSearchMode = True
            Me.AcceptButton = btnAdd
            pnlSearch.Visible = True
            tstxtSearch.Enabled = False
            tstxtSearch.Text = ""

            ' These two values and the ones in the Else branch must keep the same right edge;
            ' change them as pairs.
            TabControl1.Width = 798
            TabControl1.Left = 169

            txtCriteria.Focus()

        Else
            'turn off adv search

            AdvSearchMode = False
            ' On hiding, the toolbar toggle is unchecked here so its state matches the hidden
            ' panel, whatever called this method.
            pnlSearch.Visible = False
            tsbtnAdvSearch.Checked = False

            ' The selected tab's Tag decides whether quick search applies: "search", "tih",
            ' "water" and "chemical" enable the toolbar box and focus it, while "placards",
            ' "guidepage", "white" and "history" disable it. A tag outside this list leaves both
            ' toolbar controls as they were.
            Select Case TabControl1.SelectedTab.Tag.ToString

                Case "placards"

                    tsbtnAdvSearch.Enabled = False
                    tstxtSearch.Enabled = False

                Case "search"

                    tsbtnAdvSearch.Enabled = True
                    tstxtSearch.Enabled = True
                    tstxtSearch.Focus()

                Case "guidepage"

                    tsbtnAdvSearch.Enabled = False
                    tstxtSearch.Enabled = False

                Case "tih"

                    tsbtnAdvSearch.Enabled = True
                    tstxtSearch.Enabled = True
                    tstxtSearch.Focus()

                Case "water"

                    tsbtnAdvSearch.Enabled = True
                    tstxtSearch.Enabled = True
                    tstxtSearch.Focus()

                Case "chemical"

                    tsbtnAdvSearch.Enabled = True
                    tstxtSearch.Enabled = True
                    tstxtSearch.Focus()

                Case "white"

                    tsbtnAdvSearch.Enabled = False
                    tstxtSearch.Enabled = False

                Case "history"

                    tsbtnAdvSearch.Enabled = False
                    tstxtSearch.Enabled = False

            End Select

            ' Restores full width once the panel is hidden; this runs for every tag, including
            ' ones not listed above.
            TabControl1.Width = 964
            TabControl1.Left = 3
        End If

    End Sub

#Region "MENU"

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        Dim strMessage As String = ""
        Dim newMsg As frmMessageBox

        Select Case selectedLanguage


            Case "ENG"
                strMessage = "Version " & Application.ProductVersion & vbNewLine & vbNewLine
                strMessage = strMessage & "This product is a software version of the Emergency Response Guidebook 2020 (ERG2020)." &
                    vbNewLine & vbNewLine
                strMessage = strMessage & "This software, supporting the Emergency Response Guidebook 2020, is subject to copyright by Her Majesty the Queen in Right of Canada, 2020, as presented by the Minister of Transport" &
                    vbNewLine & vbNewLine
                strMessage = strMessage & "This software may be used to access and view the ERG2020 data without " &
                    "further permission from the Minister of Transport, but it may not be used for any other " &
                    "purpose without written permission from the Minister of Transport." &
                    vbNewLine & vbNewLine
                strMessage = strMessage & "To the best of our knowledge, ERGO Version " & Application.ProductVersion & " is problem free and relies strictly on the information " &
                    "contained in the Emergency Response Guidebook 2020. However, given the nature of computer hardware " &
                    "and software, it is not intended to replace " &
                    "the Guidebook. During emergency situations, " &
                    "information provided by ERGO, such as the individual Emergency Response Guides, " &
                    "initial isolation and protective action distances, toxic by inhalation gases generated when a material is spilled in water, " &
                    "should be verified to insure that it corresponds to the ERG2020 except where errata have been published for the ERG2020."
                newMsg = New frmMessageBox(strMessage, "About SELVAZA ERGO 2020", "Close", DialogResult.OK,
                        "", DialogResult.Cancel, 450, 400, False, selectedLanguage, False)
            Case "FRA"
                strMessage = "Version " & Application.ProductVersion & vbNewLine & vbNewLine
                strMessage = strMessage & "Ce logiciel est une version électronique du Guide des mesures d'urgence 2020 (GMU2020)." &
                    vbNewLine & vbNewLine
                strMessage = strMessage & "Ce logiciel, conforme à la version du Guide des mesures d'urgence 2020, est assujetti aux droits d'auteur par Sa Majesté la Reine en Droit du Canada, 2020, telle que représentée par le Ministre des Transports" &
                    vbNewLine & vbNewLine
                strMessage = strMessage & "Ce logiciel peut être utilisé afin d'accéder et de consulter les données du GMU2020 sans permission additionnelle du Ministre des Transports " &
                    "mais " &
                     "ne peut être utilisé pour toute autre fin sans l'accord écrit du Ministre des Transports." &
                    vbNewLine & vbNewLine
                strMessage = strMessage & "À notre connaissance, ERGO 2020 Version " & Application.ProductVersion &
                    " est dépourvu d'erreur. Le logiciel a strictement été produit à partir de l'information contenue dans le Guide des mesures d'urgence 2020. Toutefois, étant donné la nature des composantes électroniques des ordinateurs et des logiciels, " &
                     "ERGO n'a pas la prétention de remplacer le Guide imprimé. En situation d'urgence, l'information générée " &
                     "par ERGO, telle que les guides de mesures d'urgence, les distances d'isolation initiales et d’activités de protection, " &
                     "et les gaz toxiques générés lors de déversement dans l'eau, devrait être vérifiée " &
                     "afin de s'assurer qu'il y ait concordance avec le GMU2020, " &
                     "sauf lorsque des errata ont été publiés pour le GMU2020."
                newMsg = New frmMessageBox(strMessage, "Au sujet de SELVAZA ERGO 2020", "Fermer", DialogResult.OK,
                        "", DialogResult.Cancel, 450, 425, False, selectedLanguage, False)
            Case "SPA"
                strMessage = "Versión " & Application.ProductVersion & vbNewLine & vbNewLine
                strMessage = strMessage & "Este producto es una versión electrónica de la Guía de Respuesta en Caso de Emergencia 2020 (GRE2020)." &
                    vbNewLine & vbNewLine
                strMessage &= "Este programa, contiene la Guía de Respuesta en Caso de Emergencia 2020, está sujeto a los derechos reservados de su Majestad la Reina en Derecho de Canadá, 2020, como fuera presentado por el Ministro de Transporte." &
                    vbNewLine & vbNewLine
                strMessage &= "Este software puede ser utilizado para consultar la GRE2020 sin permiso " &
                    "del Ministro de Transporte, pero no puede ser usado para ningún otro propósito, sin permiso " &
                    "por escrito del Ministro de Transporte." &
                    vbNewLine & vbNewLine

                strMessage &= "Para nuestro mejor conocimiento, ERGO 2020 Version " & Application.ProductVersion & " es un programa libre de problemas y cuenta " &
                    "estrictamente con la información contenida en la Guía de Respuesta en Caso de Emergencia 2020. " &
                    "Sin embargo, dada la naturaleza del software y hardware de la computadora, este programa no pretende reemplazar al " &
                    "libro Guía. Durante situaciones de emergencia, la información proporcionada por ERGO, en las Guías individuales de respuesta " &
                    "a emergencia, la Tabla de distancias de aislamiento inicial y acción protectora, La lista de materiales reactivos al agua que producen gases tóxicos, " &
                    "debe verificarse para asegurarse que " &
                    "corresponden a la GRE2020, excepto cuando fuera publicada una 'fe de errata' para la GRE2020."
                newMsg = New frmMessageBox(strMessage, "Acerca de la SELVAZA ERGO 2020", "Cerrar", DialogResult.OK,
                        "", DialogResult.Cancel, 450, 425, False, selectedLanguage, False)
        End Select
        ' The icon is set after the language branch so all three dialogs share it. A form shown
        ' with ShowDialog is not disposed when it closes, hence the explicit Dispose once it
        ' returns.
        newMsg.mbMessageIcon = frmMessageBox.eMessageIcon.Information
        newMsg.ShowDialog()
        newMsg.Dispose()
        newMsg = Nothing
        strMessage = Nothing

    End Sub

    ''' <summary>
    ''' Shows the support contact text in the selected language in a small 300 by 200 modal dialog,
    ''' built the same way as the About box.
    ''' </summary>
    Private Sub ContactUsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ContactUsToolStripMenuItem.Click
        Dim strMessage As String = ""
        Dim newMsg As frmMessageBox

        Select Case selectedLanguage

            Case "ENG"
                strMessage = "For comments, problems or questions, contact SELVAZA:" & vbNewLine & vbNewLine
                strMessage = strMessage & "By e-mail:  contact@helpdesk.example" & vbNewLine
                strMessage = strMessage & "By phone:  555-555-0100"
                newMsg = New frmMessageBox(strMessage, "Contact us - SELVAZA ERGO 2020", "Close", DialogResult.OK,
                        "", DialogResult.Cancel, 300, 200, False, selectedLanguage, False)
            Case "FRA"
                strMessage = "Pour commentaires, problèmes ou questions, contactez SELVAZA:" & vbNewLine & vbNewLine
                strMessage = strMessage & "Par courriel:  contact@helpdesk.example" & vbNewLine
                strMessage = strMessage & "Par téléphone:  555-555-0100"
                newMsg = New frmMessageBox(strMessage, "Contactez-nous - SELVAZA ERGO 2020", "Fermer", DialogResult.OK,
                        "", DialogResult.Cancel, 300, 200, False, selectedLanguage, False)
            Case "SPA"
                strMessage = "Por comentarios, problemas o preguntas, contacto SELVAZA:" & vbNewLine & vbNewLine
                strMessage = strMessage & "Correo electrónico:  contact@helpdesk.example" & vbNewLine
                strMessage = strMessage & "Teléfono:  555-555-0100"
                newMsg = New frmMessageBox(strMessage, "Contacto - SELVAZA ERGO 2020", "Cerrar", DialogResult.OK,
                        "", DialogResult.Cancel, 300, 200, False, selectedLanguage, False)
        End Select
        ' Dispose follows ShowDialog here too, because a modal form stays alive after it is
        ' closed.
        newMsg.mbMessageIcon = frmMessageBox.eMessageIcon.Information
        newMsg.ShowDialog()
        newMsg.Dispose()

        newMsg = Nothing
        strMessage = Nothing

    End Sub

    ''' <summary>
    ''' Opens the usage guide as a non-modal window, so the main form stays usable. Language is
    ''' assigned before Show so the window can load its text in the current language.
    ''' </summary>
    Private Sub HowToUseERGToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HowToUseERGToolStripMenuItem.Click
        Dim newUseERG As New frmUseERG

        newUseERG.Language = selectedLanguage
        newUseERG.Show()

        ' Clearing the local reference does not close the window; the open form stays alive until
        ' the user closes it.
        newUseERG = Nothing

    End Sub

#End Region


    Private Sub txtxtDocument_HypertextLinkClicked(sender As Object, e As NorvoZo.HypertextLinkEventArgs) Handles txtxtDocument.HypertextLinkClicked
        ' The link target goes straight to Process.Start, so the shell's default handler opens it,
        ' whether it is a URL or a file. Mono's shell execute no longer hands a target it cannot
        ' run to the desktop's opener, so there the target goes to xdg-open itself.
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            ' Quoting the target passes a path or URL that contains spaces to xdg-open as one
            ' argument.
            Process.Start("xdg-open", """" & e.HypertextLink.Target & """")
        Else
            Process.Start(e.HypertextLink.Target)
        End If

    End Sub


    ''' <summary>
    ''' Re-runs the grid query in the mode that matches the current criteria. "basic" is used when
    ''' no advanced criteria are held, and "advanced" when at least one is. The second argument is
    ''' passed empty in both cases.
    ''' </summary>
    Private Sub tsmiRefresh_Click(sender As Object, e As EventArgs) Handles tsmiRefresh.Click
        If searchCriteria.Count = 0 Then
            UpdateDatagrid("basic", "")
        Else
            UpdateDatagrid("advanced", "")
        End If
    End Sub

    ''' <summary>
    ''' A right click on any grid cell opens the grid's context menu at the pointer.
    ''' </summary>
    Private Sub dgvChemical_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvChemical.CellMouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' MousePosition is in screen coordinates, and ContextMenuStrip.Show(control, point)
            ' expects coordinates relative to the control, hence the conversion.
            Dim p As Point = dgvChemical.PointToClient(System.Windows.Forms.Control.MousePosition)
            cmsDataGridView.Show(dgvChemical, p)
        End If

    End Sub

    ''' <summary>
    ''' Drops every advanced criterion and clears all three search text boxes, so the refresh below
    ''' runs an unfiltered basic query.
    ''' </summary>
    Private Sub tsmiShowAll_Click(sender As Object, e As EventArgs) Handles tsmiShowAll.Click

        ' A fresh empty list replaces the old one, so searchCriteria.Count becomes 0 and a later
        ' Refresh also picks "basic".
        searchCriteria = Nothing
        searchCriteria = New ArrayList
        txtSearchCriteria.Text = ""
        tstxtSearch.Text = ""
        txtCriteria.Text = ""
        UcGuidePageTitle1.Tag = "showall"
        'Guide Page Title is used to demarcate datagridview
        UpdateDatagrid("basic", "")

    End Sub

    ''' <summary>
    ''' The timer is stopped first, so each start produces exactly one tick; this gives a delayed
    ''' check after typing rather than a repeating one.
    ''' </summary>
    Private Sub timerSearch_Tick(sender As Object, e As EventArgs) Handles timerSearch.Tick
        timerSearch.Stop()

        ' Results are checked only when the quick search holds at least 4 characters or the
        ' advanced panel is open. For example, "1005" triggers the check but "100" does not. Or
        ' evaluates both sides, which is harmless here because both are plain property reads.
        If tstxtSearch.Text.Length >= 4 Or pnlSearch.Visible Then
            CheckResultsMessage()
            ShowStatusCaption()
        End If

    End Sub

    ''' <summary>
    ''' Builds a lookup key by joining the UN number, guide number and danger name with no
    ''' separator, after removing apostrophes from the name. For example, "1005", "125" and
    ''' "Ammonia's" give "1005125Ammonias". Names that differ only by apostrophes therefore give the
    ''' same key.
    ''' </summary>
    Private Function GenWaterKey(ByVal UnNumber As String, ByVal GuideNumber As String, ByVal DangerName As String) As String
        Dim strDangerName As String = ""

        strDangerName = DangerName
        If strDangerName.Contains("'") Then
            strDangerName = strDangerName.Replace("'", "")
        End If

        Return UnNumber & GuideNumber & strDangerName

    End Function

    ''' <summary>
    ''' Table3UNcmbIndex must already hold a valid index into cmbUNTable3 before this runs.
    ''' UcTIH3.DangerousGood must also be set, because its Name is copied into the material box.
    ''' </summary>
    Private Sub btnToTable3_Click(sender As Object, e As EventArgs) Handles btnToTable3.Click
        'set the un cmb to match the criteria name employed in the TIH (highlight the material in ucTIH)
        cmbUNTable3.SelectedIndex = Table3UNcmbIndex
        UcTIH3.rtbMaterial.Text = UcTIH3.DangerousGood.Name
        TabControl1.SelectedTab = tabTable3
    End Sub

    ''' <summary>
    ''' Builds a guide-page request from the first row of dgvTable3, so that row must exist and hold
    ''' the listed columns. Its body is the same as btnBacktoGuides_Click, so a change to one should
    ''' be made in both.
    ''' </summary>
    Private Sub lnkGuides_Click(sender As Object, e As EventArgs)
        Dim DangerousGood As New libERG.clsDangerousGood
        Dim strMessage As String = ""
        Dim polyMSgBox As frmMessageBox
        Dim msgHeader As String = ""
        Dim msgOKText As String = ""

        DangerousGood.DangerID = dgvTable3.Item("dangerous_good_id", 0).Value.ToString
        DangerousGood.UN = dgvTable3.Item("un_number", 0).Value.ToString
        DangerousGood.GuideNumber = dgvTable3.Item("guide_number_cd", 0).Value.ToString
        DangerousGood.Name = dgvTable3.Item("dangerous_good_name_txt", 0).Value.ToString

        ' Circumstance "1" marks the material as spilled in water, and "2" marks it water-reactive
        ' without a spill. Any other code, such as "3", leaves Spilled and Water at whatever a new
        ' clsDangerousGood holds.
        Select Case dgvTable3.Item("circumstance_type_cd", 0).Value.ToString
            Case "1" 'is spilled
                DangerousGood.Spilled = True
                DangerousGood.Water = True
            Case "2" 'is water-reactive
                DangerousGood.Spilled = False
                DangerousGood.Water = True

        End Select

        ' TIH is False only for circumstance "1" and True for every other code. Weapon is True
        ' only for "3". For example, code "2" gives Spilled False, Water True, TIH True and Weapon
        ' False, and code "3" gives TIH True and Weapon True.
        DangerousGood.TIH = IIf(dgvTable3.Item("circumstance_type_cd", 0).Value.ToString = "1", False, True)
        DangerousGood.Weapon = IIf(dgvTable3.Item("circumstance_type_cd", 0).Value.ToString = "3", True, False)
        ' Only the exact text "1" in polymerization_ind turns the warning on; any other value,
        ' including an empty cell, leaves it off.
        DangerousGood.Polymerization = IIf(dgvTable3.Item("polymerization_ind", 0).Value.ToString = "1", True, False)

        ' The warning is modal and comes before the history write and guide build, so the user
        ' must acknowledge it before the guide page appears.
        If DangerousGood.Polymerization Then
            Select Case selectedLanguage
                Case "ENG"
                    msgHeader = "Explosive Polymerization Hazard"
                    strMessage = "WARNING: This material is prone to explosive polymerization."
                    msgOKText = "OK"
                Case "FRA"
                    msgHeader = "Risque de polymérisation explosive"
                    strMessage = "ATTENTION: Ce produit peut se polymériser explosivement."
                    msgOKText = "OK"
                Case "SPA"
                    msgHeader = "Riesgo de polimerización explosiva"
                    strMessage = "ADVERTENCIA: Este material tiende a presentar riesgo de polimerización explosiva."
                    msgOKText = "OK"
            End Select

            ' The box text follows selectedLanguage, while the language argument passed to the
            ' dialog itself is always "ENG".
            polyMSgBox =
                            New frmMessageBox(strMessage, msgHeader, msgOKText, DialogResult.OK, "",
                            DialogResult.Cancel, 300, 120, True, "ENG", False)
            polyMSgBox.ShowDialog()
            polyMSgBox.Dispose()

        End If

        ' History receives the material before Language is assigned below; Language is set only
        ' just before the guide page is built.
        WriteHistory(DangerousGood)

        DangerousGood.Language = selectedLanguage

        ' Closing the advanced panel first resets the toolbar search state and restores the tab
        ' control's full width before the guide tab is shown.
        AdvSearchShow(False)

        TabControl1.SelectedTab = TabControl1.TabPages.Item("tabGuidePage")

        createGuidePage(DangerousGood)
        ShowStatusCaption()


        DangerousGood = Nothing
        strMessage = Nothing
        polyMSgBox = Nothing
        msgHeader = Nothing
        msgOKText = Nothing


    End Sub

    ''' <summary>
    ''' Same steps as lnkGuides_Click: reads row 0 of dgvTable3, may warn about polymerization,
    ''' writes history, then opens the guide page.
    ''' </summary>
    Private Sub btnBacktoGuides_Click(sender As Object, e As EventArgs) Handles btnBacktoGuides.Click
        Dim DangerousGood As New libERG.clsDangerousGood
        Dim strMessage As String = ""
        Dim polyMSgBox As frmMessageBox
        Dim msgHeader As String = ""
        Dim msgOKText As String = ""

        DangerousGood.DangerID = dgvTable3.Item("dangerous_good_id", 0).Value.ToString
        DangerousGood.UN = dgvTable3.Item("un_number", 0).Value.ToString
        DangerousGood.GuideNumber = dgvTable3.Item("guide_number_cd", 0).Value.ToString
        DangerousGood.Name = dgvTable3.Item("dangerous_good_name_txt", 0).Value.ToString

        ' Circumstance codes map as in lnkGuides_Click: "1" sets spilled and water, "2" sets
        ' water-reactive only, and other codes leave both flags unchanged.
        Select Case dgvTable3.Item("circumstance_type_cd", 0).Value.ToString
            Case "1" 'is spilled
                DangerousGood.Spilled = True
                DangerousGood.Water = True
            Case "2" 'is water-reactive
                DangerousGood.Spilled = False
                DangerousGood.Water = True

        End Select

        ' TIH is False only for code "1", Weapon is True only for code "3", and the polymerization
        ' flag needs the exact text "1".
        DangerousGood.TIH = IIf(dgvTable3.Item("circumstance_type_cd", 0).Value.ToString = "1", False, True)
        DangerousGood.Weapon = IIf(dgvTable3.Item("circumstance_type_cd", 0).Value.ToString = "3", True, False)
        DangerousGood.Polymerization = IIf(dgvTable3.Item("polymerization_ind", 0).Value.ToString = "1", True, False)

        ' The modal warning must be dismissed before the history entry and the guide page are
        ' produced.
        If DangerousGood.Polymerization Then
            Select Case selectedLanguage
                Case "ENG"
                    msgHeader = "Explosive Polymerization Hazard"
                    strMessage = "WARNING: This material is prone to explosive polymerization."
                    msgOKText = "OK"
                Case "FRA"
                    msgHeader = "Risque de polymérisation explosive"
                    strMessage = "ATTENTION: Ce produit peut se polymériser explosivement."
                    msgOKText = "OK"
                Case "SPA"
                    msgHeader = "Riesgo de polimerización explosiva"
                    strMessage = "ADVERTENCIA: Este material tiende a presentar riesgo de polimerización explosiva."
                    msgOKText = "OK"
            End Select

            polyMSgBox =
                            New frmMessageBox(strMessage, msgHeader, msgOKText, DialogResult.OK, "",
                            DialogResult.Cancel, 300, 120, True, "ENG", False)
            polyMSgBox.ShowDialog()
            polyMSgBox.Dispose()

        End If

        ' The entry is written before Language is set, as in lnkGuides_Click.
        WriteHistory(DangerousGood)

        DangerousGood.Language = selectedLanguage

        ' Hiding the panel before the tab switch restores the layout that the guide page is shown
        ' in.
        AdvSearchShow(False)

        TabControl1.SelectedTab = TabControl1.TabPages.Item("tabGuidePage")

        createGuidePage(DangerousGood)
        ShowStatusCaption()


        DangerousGood = Nothing
        strMessage = Nothing
        polyMSgBox = Nothing
        msgHeader = Nothing
        msgOKText = Nothing


    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the component
        ' container throws. Components are released only when disposing is True, that is, when
        ' called from Dispose rather than from a finalizer.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
