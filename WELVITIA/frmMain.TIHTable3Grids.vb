' Builds the dangerous-goods grids, turns a chosen row into a guide page, and lays out table 3 for
' the selected unit system. Double-clicking a row of dgvTable1 copies its cells into a
' clsDangerousGood. It may show a polymerization warning, records history and switches to the
' guide page tab. The dgvTable1 paint handlers merge equal neighbouring cells, draw the
' NameCircumstance text with partial bold, and resize rows when the last visible row changes. They
' share the lastIndex and lastUsedIndex fields. For table 3, picking a UN number filters dvTable3,
' fills the material name in UcTIH3 and then reformats dgvTable3 through formatDGVTable3. The cell
' formatting handler swaps decimal points for commas in French.
Imports libERG

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the guide page for the double-clicked row. It reads the row's cells into a new
    ''' clsDangerousGood, warns about explosive polymerization when the row is flagged, and then
    ''' hands the object to WriteHistory and createGuidePage.
    ''' </summary>
    Private Sub dgvTIH_CellMouseDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvTable1.CellMouseDoubleClick
        Dim dg As New clsDangerousGood, message As String = "", mess As frmMessageBox, title As String = "", button As String = ""

        ' Row index -1 is the column header row, so a double-click on a header does nothing.
        If e.RowIndex >= 0 Then
            ' Cells are looked up by column name, so dgvTable1 must expose these columns whether
            ' or not they are visible.
            dg.DangerID = dgvTable1.Item("dangerous_good_id", e.RowIndex).Value.ToString
            dg.UN = dgvTable1.Item("un_number", e.RowIndex).Value.ToString
            dg.GuideNumber = dgvTable1.Item("guide_number_cd", e.RowIndex).Value.ToString
            dg.Name = dgvTable1.Item("dangerous_good_name_txt", e.RowIndex).Value.ToString

            ' Code "1" sets Spilled and Water, and "2" sets Water only. Any other code, "3"
            ' included, leaves Spilled and Water at whatever clsDangerousGood starts with.
            Select Case dgvTable1.Item("circumstance_type_cd", e.RowIndex).Value.ToString
                Case "1"
                    dg.Spilled = True
                    dg.Water = True
                Case "2"
                    dg.Spilled = False
                    dg.Water = True
            End Select

            ' TIH is False only for code "1", so "2", "3" and any other value give True. Weapon is
            ' True only for "3". For example, a row with code "3" ends with TIH True and Weapon
            ' True.
            dg.TIH = CBool(IIf(dgvTable1.Item("circumstance_type_cd", e.RowIndex).Value.ToString = "1", False, True))
            dg.Weapon = CBool(IIf(dgvTable1.Item("circumstance_type_cd", e.RowIndex).Value.ToString = "3", True, False))

            ' Only the exact text "1" counts as flagged. Any other value, including an empty cell,
            ' gives False.
            dg.Polymerization = CBool(IIf(dgvTable1.Item("polymerization_ind", e.RowIndex).Value.ToString = "1", True, False))

            If dg.Polymerization Then

                ' For a language other than ENG, FRA or SPA, title, message and button keep their
                ' initial empty strings.
                Select Case selectedLanguage
                    Case "ENG"
                        title = "Explosive Polymerization Hazard"
                        message = "WARNING: This material is prone to explosive polymerization."
                        button = "OK"
                    Case "FRA"
                        title = "Risque de polymérisation explosive"
                        message = "ATTENTION: Ce produit peut se polymériser explosivement."
                        button = "OK"
                    Case "SPA"
                        title = "Riesgo de polimerización explosiva"
                        message = "ADVERTENCIA: Este material tiende a presentar riesgo de polimerización explosiva."
                        button = "OK"
                End Select

                ' The dialog is modal and is disposed as soon as it closes. The warning is
                ' therefore acknowledged before history is written and the guide page is built.
                mess = New frmMessageBox(message, title, button,
                    DialogResult.OK, "", DialogResult.Cancel,
                    300, 120, True, "ENG", False)
                mess.ShowDialog()
                mess.Dispose()
            End If

            ' History is recorded for every opened row, whether or not a warning was shown.
            WriteHistory(dg)
            WaterStack.Clear()

            ' The list's tag is set to "noaction" before the tab change and the page build that
            ' follow.
            lstGuidePages.Tag = "noaction"
            dg.Language = selectedLanguage

            AdvSearchShow(False)

            ' The guide page tab is selected before createGuidePage fills it, and the status
            ' caption is refreshed last.
            Me.TabControl1.SelectedTab = Me.TabControl1.TabPages("tabGuidePage")
            createGuidePage(dg)
            ShowStatusCaption()

        End If

        dg = Nothing
        message = Nothing
        mess = Nothing
        title = Nothing
        button = Nothing

    End Sub

    ''' <summary>
    ''' On a right mouse button press over any cell, the shared context menu opens at the cursor.
    ''' Other buttons are ignored.
    ''' </summary>
    Private Sub dgvTIH_CellMouseDown(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvTable1.CellMouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim p As New Point
            ' Control.MousePosition is in screen coordinates. Converting it to dgvTable1 client
            ' coordinates makes the menu appear under the cursor, because Show positions it
            ' relative to the grid.
            p = Me.dgvTable1.PointToClient(System.Windows.Forms.Control.MousePosition)
            cmsDataGridView.Show(dgvTable1, p)
        End If
    End Sub

    ''' <summary>
    ''' Créer un affichage d'aspect original
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgvTIH_CellPainting(sender As Object, e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgvTable1.CellPainting
        ' Paints every dgvTable1 cell itself. It first hides borders between equal cells in two
        ' column triples. It then draws NameCircumstance letter by letter with one bold span and
        ' paints all other cells normally. Because e.Handled is set for every cell, the grid never
        ' paints a cell by default.
        Dim strCirc As String = ""
        Dim regularFont As Font
        Dim letterFont, boldFont As Font
        Dim x1, y1 As Integer, size1 As SizeF
        Dim ibold, iunbold As Integer
        Dim strLetter As String = ""

        ' The columns form two triples, 12/13/14 and 26/21/22. Each branch below fetches the
        ' current cell plus the other two members of its triple.
        If e.ColumnIndex = 12 Or e.ColumnIndex = 13 Or e.ColumnIndex = 14 Or e.ColumnIndex = 26 Or e.ColumnIndex = 21 Or e.ColumnIndex = 22 Then
            Dim theDataGridViewCell1 As DataGridViewCell
            Dim theDataGridViewCell2 As DataGridViewCell
            Dim theDataGridViewCell3 As DataGridViewCell
            If e.ColumnIndex = 12 Then
                theDataGridViewCell1 = dgvTable1.Item(e.ColumnIndex, e.RowIndex)
                theDataGridViewCell2 = dgvTable1.Item(e.ColumnIndex + 1, e.RowIndex)
                theDataGridViewCell3 = dgvTable1.Item(e.ColumnIndex + 2, e.RowIndex)
            ElseIf e.ColumnIndex = 13 Then
                theDataGridViewCell1 = dgvTable1.Item(e.ColumnIndex, e.RowIndex)
                theDataGridViewCell2 = dgvTable1.Item(e.ColumnIndex + 1, e.RowIndex)
                theDataGridViewCell3 = dgvTable1.Item(e.ColumnIndex - 1, e.RowIndex)
            ElseIf e.ColumnIndex = 14 Then
                theDataGridViewCell1 = dgvTable1.Item(e.ColumnIndex, e.RowIndex)
                theDataGridViewCell2 = dgvTable1.Item(e.ColumnIndex - 1, e.RowIndex)
                theDataGridViewCell3 = dgvTable1.Item(e.ColumnIndex - 2, e.RowIndex)
            ElseIf e.ColumnIndex = 26 Then
                theDataGridViewCell1 = dgvTable1.Item(e.ColumnIndex, e.RowIndex)
                theDataGridViewCell2 = dgvTable1.Item(e.ColumnIndex - 5, e.RowIndex)
                theDataGridViewCell3 = dgvTable1.Item(e.ColumnIndex - 4, e.RowIndex)
            ElseIf e.ColumnIndex = 21 Then
                theDataGridViewCell1 = dgvTable1.Item(e.ColumnIndex, e.RowIndex)
                theDataGridViewCell2 = dgvTable1.Item(e.ColumnIndex + 5, e.RowIndex)
                theDataGridViewCell3 = dgvTable1.Item(e.ColumnIndex + 1, e.RowIndex)
            ElseIf e.ColumnIndex = 22 Then
                theDataGridViewCell1 = dgvTable1.Item(e.ColumnIndex, e.RowIndex)
                theDataGridViewCell2 = dgvTable1.Item(e.ColumnIndex + 4, e.RowIndex)
                theDataGridViewCell3 = dgvTable1.Item(e.ColumnIndex - 1, e.RowIndex)
            End If
            ' The borders are removed only when all three cells of a triple have the same text, so
            ' they look like one merged cell. Changing e.AdvancedBorderStyle here takes effect
            ' because PaintBackground below draws the borders.
            If theDataGridViewCell1.Value.ToString = theDataGridViewCell2.Value.ToString AndAlso
                    theDataGridViewCell1.Value.ToString = theDataGridViewCell3.Value.ToString Then
                ' The first member loses its right border, the middle one loses both, and the last
                ' one loses its left border. Column 26 is treated as the first member of its
                ' triple, with 21 in the middle and 22 last.
                If e.ColumnIndex = 12 Then
                    e.AdvancedBorderStyle.Right = DataGridViewAdvancedCellBorderStyle.None
                ElseIf e.ColumnIndex = 13 Then
                    e.AdvancedBorderStyle.Left = DataGridViewAdvancedCellBorderStyle.None
                    e.AdvancedBorderStyle.Right = DataGridViewAdvancedCellBorderStyle.None
                ElseIf e.ColumnIndex = 14 Then
                    e.AdvancedBorderStyle.Left = DataGridViewAdvancedCellBorderStyle.None
                ElseIf e.ColumnIndex = 26 Then
                    e.AdvancedBorderStyle.Right = DataGridViewAdvancedCellBorderStyle.None
                ElseIf e.ColumnIndex = 21 Then
                    e.AdvancedBorderStyle.Left = DataGridViewAdvancedCellBorderStyle.None
                    e.AdvancedBorderStyle.Right = DataGridViewAdvancedCellBorderStyle.None
                ElseIf e.ColumnIndex = 22 Then
                    e.AdvancedBorderStyle.Left = DataGridViewAdvancedCellBorderStyle.None
                End If
            End If
        End If

        ' NameCircumstance text may carry a <b>...</b> span. It cannot go through PaintContent, so
        ' each letter is drawn by hand starting at the cell's top-left corner.
        If dgvTable1.Columns(e.ColumnIndex).Name = "NameCircumstance" Then
            e.PaintBackground(e.ClipBounds, True)
            ' regularFont comes from the cell's inherited style and is not created here. Only
            ' boldFont is created, and it is disposed after drawing.
            regularFont = dgvTable1.Rows(e.RowIndex).Cells(e.ColumnIndex).InheritedStyle.Font
            letterFont = regularFont
            boldFont = New Font(regularFont, FontStyle.Bold)
            x1 = e.CellBounds.X
            y1 = e.CellBounds.Y
            ' TrimEnd with an empty character array removes trailing white space.
            strCirc = e.Value.ToString().TrimEnd(New Char() {})
            If strCirc <> "" Then
                ' Only the first <b>...</b> pair is honoured; later tags are stripped and their
                ' text drawn in whichever font is current. With no <b> in the text, ibold is 0
                ' and iunbold is -3, neither of which the 1-based loop index reaches, so the whole
                ' text stays regular.
                ibold = strCirc.IndexOf("<b>") + 1
                ' Example: for "ab<b>cd</b>ef", "<b>" is at index 2, so ibold is 3. "</b>" is at
                ' index 7, so iunbold is 5. After the tags are removed the text is "abcdef". Its
                ' 1-based letters 3 and 4 ("cd") are bold, and letter 5 ("e") switches back to
                ' regular.
                iunbold = strCirc.IndexOf("</b>") - 2
                strCirc = strCirc.Replace("<b>", "")
                strCirc = strCirc.Replace("</b>", "")
                ' Mid is 1-based, which matches how ibold and iunbold were computed.
                For i As Integer = 1 To strCirc.Length
                    strLetter = Mid(strCirc, i, 1)

                    ' The font is switched before the letter is drawn. The letter at ibold is
                    ' therefore already bold, and the letter at iunbold is already regular.
                    If i = ibold Then
                        letterFont = boldFont
                    End If
                    If i = iunbold Then
                        letterFont = regularFont
                    End If

                    e.Graphics.DrawString(strLetter, letterFont, Brushes.Black, x1, y1)
                    size1 = TextRenderer.MeasureText(strLetter, letterFont)
                    ' Each letter moves the pen by its measured width minus 7 pixels. For example,
                    ' a letter measured 15 pixels wide advances x1 by 8.
                    x1 = CInt(x1 + size1.Width - 7)
                    ' The wrap test compares x1, a grid coordinate, with the cell's right edge in
                    ' grid coordinates.
                    If x1 >= e.CellBounds.Right Then
                        ' A wrap moves down by the last letter's measured height and back to the
                        ' cell's left edge. It happens after any letter, not only at word
                        ' boundaries.
                        y1 = CInt(y1 + size1.Height)
                        x1 = e.CellBounds.X
                    End If
                Next
            End If
            ' boldFont is disposed only in this branch, the only one that creates it.
            boldFont.Dispose()
        Else
            ' All other cells get their background, borders and content, with any border changes
            ' made above. Since e.Handled is set, parts not requested here, such as the focus
            ' rectangle and error icon, are not drawn.
            e.PaintBackground(e.ClipBounds, True)
            e.PaintContent(e.ClipBounds)
        End If

        ' Setting Handled stops the grid's own painting for every cell, including the
        ' NameCircumstance cells drawn by hand above.
        e.Handled = True

        regularFont = Nothing
        strCirc = Nothing
        boldFont = Nothing
        letterFont = Nothing
        x1 = 0
        y1 = 0
        size1 = Nothing
        ibold = 0
        iunbold = 0
        strLetter = Nothing

    End Sub

    ''' <summary>
    ''' Auto-sizes the heights of the displayed rows once the last displayed row has painted. The
    ''' lastIndex and lastUsedIndex fields keep the resize from repeating for the same last row.
    ''' </summary>
    Private Sub dgvTable1_RowPostPaint(sender As Object, e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvTable1.RowPostPaint
        lastIndex = dgvTable1.Rows.GetLastRow(DataGridViewElementStates.Displayed)
        If e.RowIndex = lastIndex Then
            ' Resizing runs only when the last displayed row differs from the one recorded last
            ' time. For example, if rows 0-9 were shown, lastUsedIndex is 9, and scrolling until
            ' row 14 is last makes 14 differ from 9, so the rows are resized again. A repaint that
            ' still ends at row 9 skips the resize. A recorded value of 0 always lets the resize
            ' run.
            If (lastUsedIndex = 0 OrElse lastUsedIndex <> lastIndex) Then
                dgvTable1.AutoResizeRows(DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders)
                lastUsedIndex = lastIndex
            End If
        End If
    End Sub

    Private Sub dgvTIH_Scroll(sender As Object, e As System.Windows.Forms.ScrollEventArgs) Handles dgvTable1.Scroll
    End Sub

#Region "Table3"

    ''' <summary>
    ''' Procedure for Table 3
    ''' Hides and formats columns.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub formatDGVTable3()
        ' Lays out dgvTable3 for the form's unit setting. It hides the identifying data columns
        ' and places transport_container first. One set of seven distance columns is shown at
        ' display positions 2 to 8 and the other unit set is hidden. The grid is then locked as a
        ' read-only, single-row, header-less view.
        Dim column As DataGridViewColumn
        Dim column2 As DataGridViewColumn

        Debug.WriteLine("Start formatDGVTIH " & Now.TimeOfDay.ToString)

        'common hiding -----------------------------------------------------------------------------

        With dgvTable3
            .Columns("dangerous_good_name_txt").Visible = False
            .Columns("dangerous_good_name_txt_no_accent").Visible = False
            .Columns("un_number").Visible = False
            .Columns("dangerous_good_id").Visible = False
            .Columns("language_cd").Visible = False
            .Columns("circumstance_type_cd").Visible = False
            .Columns("circumstance_type_txt").Visible = False
            .Columns("guide_number_cd").Visible = False
            .Columns("polymerization_ind").Visible = False
            .Columns("sort_order_num").Visible = False

            ' transport_container is explicitly made visible, sized to 348 pixels and placed
            ' through SetDisplayIndex at position 1, ahead of the distance columns.
            .Columns("transport_container").Visible = True
            .Columns("transport_container").Width = 348
            SetDisplayIndex(.Columns("transport_container"), 1)
            .Columns("transport_container").DefaultCellStyle.BackColor = Color.LightGray

        End With

        ' Only "METRIC" and "IMPERIAL" are handled. Any other appUnits value leaves both unit sets
        ' with their current visibility and formatting.
        Select Case Me.appUnits
            Case "METRIC"
                With dgvTable3

                    .Columns("fidimperial").Visible = False
                    .Columns("pdlimperial").Visible = False
                    .Columns("pdmimperial").Visible = False
                    .Columns("pdhimperial").Visible = False
                    .Columns("pnlimperial").Visible = False
                    .Columns("pnmimperial").Visible = False
                    .Columns("pnhimperial").Visible = False

                    .Columns("fidmetric").DefaultCellStyle.Font = _defaultDGVFont
                    .Columns("pdlmetric").DefaultCellStyle.Font = _defaultDGVFont
                    .Columns("pdmmetric").DefaultCellStyle.Font = _defaultDGVFont
                    .Columns("pdhmetric").DefaultCellStyle.Font = _defaultDGVFont
                    .Columns("pnlmetric").DefaultCellStyle.Font = _defaultDGVFont
                    .Columns("pnmmetric").DefaultCellStyle.Font = _defaultDGVFont
                    .Columns("pnhmetric").DefaultCellStyle.Font = _defaultDGVFont

                    .Columns("fidmetric").Width = 79
                    .Columns("pdlmetric").Width = 67
                    .Columns("pdmmetric").Width = 67
                    .Columns("pdhmetric").Width = 67
                    .Columns("pnlmetric").Width = 67
                    .Columns("pnmmetric").Width = 67
                    .Columns("pnhmetric").Width = 67

                    SetDisplayIndex(.Columns("fidmetric"), 2)
                    SetDisplayIndex(.Columns("pdlmetric"), 3)
                    SetDisplayIndex(.Columns("pdmmetric"), 4)
                    SetDisplayIndex(.Columns("pdhmetric"), 5)
                    SetDisplayIndex(.Columns("pnlmetric"), 6)
                    SetDisplayIndex(.Columns("pnmmetric"), 7)
                    SetDisplayIndex(.Columns("pnhmetric"), 8)

                    .Columns("fidmetric").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                    .Columns("pdlmetric").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                    .Columns("pdmmetric").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                    .Columns("pdhmetric").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                    .Columns("pnlmetric").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                    .Columns("pnmmetric").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                    .Columns("pnhmetric").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter

                    .Columns("fidmetric").Visible = True
                    .Columns("pdlmetric").Visible = True
                    .Columns("pdmmetric").Visible = True
                    .Columns("pdhmetric").Visible = True
                    .Columns("pnlmetric").Visible = True
                    .Columns("pnmmetric").Visible = True
                    .Columns("pnhmetric").Visible = True

                    ' Of the seven columns, only the three pn columns get a light gray background,
                    ' matching the gray transport_container column.
                    .Columns("pnlmetric").DefaultCellStyle.BackColor = Color.LightGray
                    .Columns("pnmmetric").DefaultCellStyle.BackColor = Color.LightGray
                    .Columns("pnhmetric").DefaultCellStyle.BackColor = Color.LightGray

                End With

            Case "IMPERIAL"
                With dgvTable3

                    .Columns("fidmetric").Visible = False
                    .Columns("pdlmetric").Visible = False
                    .Columns("pdmmetric").Visible = False
                    .Columns("pdhmetric").Visible = False
                    .Columns("pnlmetric").Visible = False
                    .Columns("pnmmetric").Visible = False
                    .Columns("pnhmetric").Visible = False

                    .Columns("fidimperial").DefaultCellStyle.Font = _defaultDGVFont
                    .Columns("pdlimperial").DefaultCellStyle.Font = _defaultDGVFont
                    .Columns("pdmimperial").DefaultCellStyle.Font = _defaultDGVFont
                    .Columns("pdhimperial").DefaultCellStyle.Font = _defaultDGVFont
                    .Columns("pnlimperial").DefaultCellStyle.Font = _defaultDGVFont
                    .Columns("pnmimperial").DefaultCellStyle.Font = _defaultDGVFont
                    .Columns("pnhimperial").DefaultCellStyle.Font = _defaultDGVFont

                    .Columns("fidimperial").Width = 79
                    .Columns("pdlimperial").Width = 67
                    .Columns("pdmimperial").Width = 67
                    .Columns("pdhimperial").Width = 67
                    .Columns("pnlimperial").Width = 67
                    .Columns("pnmimperial").Width = 67
                    .Columns("pnhimperial").Width = 67

                    SetDisplayIndex(.Columns("fidimperial"), 2)
                    SetDisplayIndex(.Columns("pdlimperial"), 3)
                    SetDisplayIndex(.Columns("pdmimperial"), 4)
                    SetDisplayIndex(.Columns("pdhimperial"), 5)
                    SetDisplayIndex(.Columns("pnlimperial"), 6)
                    SetDisplayIndex(.Columns("pnmimperial"), 7)
                    SetDisplayIndex(.Columns("pnhimperial"), 8)

                    .Columns("fidimperial").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                    .Columns("pdlimperial").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                    .Columns("pdmimperial").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                    .Columns("pdhimperial").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                    .Columns("pnlimperial").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                    .Columns("pnmimperial").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                    .Columns("pnhimperial").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter

                    .Columns("fidimperial").Visible = True
                    .Columns("pdlimperial").Visible = True
                    .Columns("pdmimperial").Visible = True
                    .Columns("pdhimperial").Visible = True
                    .Columns("pnlimperial").Visible = True
                    .Columns("pnmimperial").Visible = True
                    .Columns("pnhimperial").Visible = True

                    .Columns("pnlimperial").DefaultCellStyle.BackColor = Color.LightGray
                    .Columns("pnmimperial").DefaultCellStyle.BackColor = Color.LightGray
                    .Columns("pnhimperial").DefaultCellStyle.BackColor = Color.LightGray

                End With
        End Select

        'common ending -----------------------------------------------------------------------------
        With dgvTable3
            ' These settings apply whichever unit branch ran. The grid becomes a read-only view
            ' with one full-row selection at a time, no user resizing or reordering, and no
            ' headers.
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToOrderColumns = False
            .ReadOnly = True
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False
            .AllowUserToResizeColumns = False
            .AllowUserToResizeRows = False
            .RowHeadersVisible = False
            .ColumnHeadersVisible = False
            ' Scroll bars are turned off, so rows beyond the grid's height cannot be scrolled into
            ' view.
            .ScrollBars = ScrollBars.None
            .ClearSelection()
        End With

        column2 = Nothing
        column = Nothing

        ' Table 3 formatting ends by setting UcTIH3.ShowParent to False.
        UcTIH3.ShowParent = False

        Debug.WriteLine("End formatDGVTIH " & Now.TimeOfDay.ToString)

    End Sub

    ''' <summary>
    ''' Alternative table 3 layout built on the si/li column sets. It places un_number at display
    ''' position 0 and NameCircumstance at position 1, wrapped at 240 pixels, followed by six
    ''' unit-specific columns at positions 2 to 7. Unlike formatDGVTable3, it leaves the scroll bar
    ''' setting unchanged.
    ''' </summary>
    Private Sub formatDGVTable32()
        Dim column As DataGridViewColumn
        Dim column2 As DataGridViewColumn

        Debug.WriteLine("Start formatDGVTIH " & Now.TimeOfDay.ToString)

        'common hiding -----------------------------------------------------------------------------

        With dgvTable3
            .Columns("dangerous_good_name_txt").Visible = False
            .Columns("dangerous_good_id").Visible = False
            .Columns("language_cd").Visible = False
            .Columns("circumstance_type_cd").Visible = False
            .Columns("circumstance_type_txt").Visible = False
            .Columns("guide_number_cd").Visible = False
            .Columns("polymerization_ind").Visible = False
            .Columns("sort_order_num").Visible = False

            ' These four imperial columns are hidden in both unit modes. The IMPERIAL branch shows
            ' the siimperialu and liimperialu columns instead.
            .Columns("siimperialunit").Visible = False
            .Columns("liimperialunit").Visible = False
            .Columns("siimperial").Visible = False
            .Columns("liimperial").Visible = False
        End With

        Select Case Me.appUnits
            Case "METRIC"
                With dgvTable3
                    ' In METRIC mode the six imperial columns are hidden, and the matching metric
                    ' columns are formatted and made visible.
                    .Columns("siimperialu").Visible = False
                    .Columns("spdimperial").Visible = False
                    .Columns("spnimperial").Visible = False
                    .Columns("liimperialu").Visible = False
                    .Columns("lpdimperial").Visible = False
                    .Columns("lpnimperial").Visible = False

                    .Columns("simetric").DefaultCellStyle.Font = _defaultDGVFont
                    .Columns("spdmetric").DefaultCellStyle.Font = _defaultDGVFont
                    .Columns("spnmetric").DefaultCellStyle.Font = _defaultDGVFont
                    .Columns("limetric").DefaultCellStyle.Font = _defaultDGVFont
                    .Columns("lpdmetric").DefaultCellStyle.Font = _defaultDGVFont
                    .Columns("lpnmetric").DefaultCellStyle.Font = _defaultDGVFont

                    .Columns("simetric").Width = 79
                    .Columns("spdmetric").Width = 72
                    .Columns("spnmetric").Width = 74
                    .Columns("limetric").Width = 78
                    .Columns("lpdmetric").Width = 72
                    .Columns("lpnmetric").Width = 75

                    ' Display positions are set directly on the columns here, not through
                    ' SetDisplayIndex as in formatDGVTable3.
                    .Columns("simetric").DisplayIndex = 2
                    .Columns("spdmetric").DisplayIndex = 3
                    .Columns("spnmetric").DisplayIndex = 4
                    .Columns("limetric").DisplayIndex = 5
                    .Columns("lpdmetric").DisplayIndex = 6
                    .Columns("lpnmetric").DisplayIndex = 7

                    .Columns("simetric").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                    .Columns("spdmetric").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                    .Columns("spnmetric").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                    .Columns("limetric").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                    .Columns("lpdmetric").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                    .Columns("lpnmetric").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter

                    ' Only the two pn columns get the gray background in this layout.
                    .Columns("spnmetric").DefaultCellStyle.BackColor = Color.LightGray
                    .Columns("lpnmetric").DefaultCellStyle.BackColor = Color.LightGray

                    .Columns("simetric").Visible = True
                    .Columns("spdmetric").Visible = True
                    .Columns("spnmetric").Visible = True
                    .Columns("limetric").Visible = True
                    .Columns("lpdmetric").Visible = True
                    .Columns("lpnmetric").Visible = True
                End With

            Case "IMPERIAL"
                With dgvTable3
                    .Columns("simetric").Visible = False
                    .Columns("spdmetric").Visible = False
                    .Columns("spnmetric").Visible = False
                    .Columns("limetric").Visible = False
                    .Columns("lpdmetric").Visible = False
                    .Columns("lpnmetric").Visible = False

                    .Columns("siimperialu").DefaultCellStyle.Font = _defaultDGVFont
                    .Columns("spdimperial").DefaultCellStyle.Font = _defaultDGVFont
                    .Columns("spnimperial").DefaultCellStyle.Font = _defaultDGVFont
                    .Columns("liimperialu").DefaultCellStyle.Font = _defaultDGVFont
                    .Columns("lpdimperial").DefaultCellStyle.Font = _defaultDGVFont
                    .Columns("lpnimperial").DefaultCellStyle.Font = _defaultDGVFont

                    .Columns("siimperialu").Width = 79
                    .Columns("spdimperial").Width = 72
                    .Columns("spnimperial").Width = 74
                    .Columns("liimperialu").Width = 75
                    .Columns("lpdimperial").Width = 75
                    .Columns("lpnimperial").Width = 75

                    .Columns("siimperialu").DisplayIndex = 2
                    .Columns("spdimperial").DisplayIndex = 3
                    .Columns("spnimperial").DisplayIndex = 4
                    .Columns("liimperialu").DisplayIndex = 5
                    .Columns("lpdimperial").DisplayIndex = 6
                    .Columns("lpnimperial").DisplayIndex = 7

                    .Columns("siimperialu").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                    .Columns("spdimperial").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                    .Columns("spnimperial").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                    .Columns("liimperialu").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                    .Columns("lpdimperial").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                    .Columns("lpnimperial").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter

                    .Columns("spnimperial").DefaultCellStyle.BackColor = Color.LightGray
                    .Columns("lpnimperial").DefaultCellStyle.BackColor = Color.LightGray

                    .Columns("siimperialu").Visible = True
                    .Columns("spdimperial").Visible = True
                    .Columns("spnimperial").Visible = True
                    .Columns("liimperialu").Visible = True
                    .Columns("lpdimperial").Visible = True
                    .Columns("lpnimperial").Visible = True

                End With
        End Select

        'common ending -----------------------------------------------------------------------------
        column2 = dgvTable3.Columns("NameCircumstance")

        ' NameCircumstance is the column dgvTable1's paint handler draws by hand. Here it is given
        ' a wrapping style, a width of 240 and position 1.
        With column2
            .DisplayIndex = 1
            .Width = 240
            .DefaultCellStyle.WrapMode = DataGridViewTriState.True
            .DefaultCellStyle.Font = _defaultDGVFont
        End With

        ' un_number is visible in this layout and is placed first, narrow and centred.
        ' formatDGVTable3 hides it.
        column = dgvTable3.Columns("un_number")
        With column
            .DisplayIndex = 0
            .Width = 38
            .DefaultCellStyle.Font = _defaultDGVFont
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
        End With

        With dgvTable3
            ' guide_number_cd stays hidden, as set at the start, but still receives alignment and
            ' font settings.
            .Columns("guide_number_cd").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            .Columns("guide_number_cd").DefaultCellStyle.Font = _defaultDGVFont
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToOrderColumns = False
            .ReadOnly = True
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False
            .AllowUserToResizeColumns = False
            .AllowUserToResizeRows = False
            .RowHeadersVisible = False
            .ColumnHeadersVisible = False
            .ClearSelection()
        End With

        column2 = Nothing
        column = Nothing

        UcTIH3.ShowParent = False

        Debug.WriteLine("End formatDGVTIH " & Now.TimeOfDay.ToString)

    End Sub
    ''' <summary>
    ''' Function that formats a cell with a "," instead of a "."
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgvTable3_CellFormatting(sender As Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgvTable3.CellFormatting
        ' Runs only when the selected language is FRA. The column name is lower-cased before
        ' matching, so names differing only in case still match.
        If selectedLanguage = "FRA" Then
            Dim colname As String = dgvTable3.Columns(e.ColumnIndex).Name.ToLower()
            Select Case colname
                ' Only these metric distance columns of both table 3 layouts are converted.
                ' For example, "0.5" becomes "0,5".
                ' Only the displayed value changes, not the bound data.
                Case "spdmetric", "spnmetric", "lpdmetric", "lpnmetric",
                     "fidmetric", "pdlmetric", "pdmmetric", "pdhmetric", "pnlmetric", "pnmmetric", "pnhmetric"
                    ' Every dot in the text is replaced, and e.Value becomes a String.
                    e.Value = e.Value.ToString().Replace(".", ",")
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Any click on a table 3 cell hides both the picIzone and picZone images if they are showing.
    ''' </summary>
    Private Sub dgvTable3_CellMouseClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvTable3.CellMouseClick
        If picIzone.Visible = True Then
            picIzone.Visible = False
        End If
        If picZone.Visible = True Then
            picZone.Visible = False
        End If
    End Sub

    Private Sub cmbUNTable3_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbUNTable3.SelectedIndexChanged
        Dim selectedUN

        ' CStr of Nothing gives "", so clearing the selection skips the filter and name update
        ' below.
        selectedUN = CStr(cmbUNTable3.SelectedItem)
        dgvTable3.Visible = True

        If selectedUN <> "" Then
            ' The UN text is appended unquoted. For example, "1005" gives the filter
            ' "un_number=1005". The filter replaces any earlier one.
            dvTable3.RowFilter = "un_number=" & selectedUN

            ' The material name is taken from the first row of the filtered view.
            Me.UcTIH3.rtbMaterial.Text = Me.dvTable3(0)("dangerous_good_name_txt")
        End If
        ' The grid is reformatted after every selection change, including one where no UN number
        ' was picked.
        formatDGVTable3()

    End Sub

#End Region

End Class
