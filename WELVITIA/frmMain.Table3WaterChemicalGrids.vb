' Handles three hazard-lookup grids on the main form: dgvTable3, the water-reactive grid dgvWater
' and the chemical grid dgvChemical. The two format routines hide data columns and set widths,
' fonts, selection rules and headers for the water and chemical grids, with headers chosen by
' selectedLanguage. Each double-click handler copies the clicked row into a new
' libERG.clsDangerousGood and sets its circumstance flags. It shows a localized polymerization
' warning when the row is flagged. It then runs the same hand-off: WriteHistory, clearing
' WaterStack, tagging lstGuidePages, switching to the guide page tab and calling createGuidePage.
' Right-clicks on dgvTable3 and dgvWater open the shared cmsDataGridView menu, and scrolling
' re-sizes the rows now on screen.
Imports System.Data.OleDb
Imports System.Math


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Table 3: Chemical, TIH, Table 2: Water-Reactive"


    ''' <summary>
    ''' Builds a dangerous-good record from the double-clicked row of dgvTable3 and opens its guide
    ''' page. Any column of a data row works, while header clicks (RowIndex -1) skip everything.
    ''' </summary>
    Private Sub dgvTable3_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvTable3.CellMouseDoubleClick

        Dim mbMessageText As String = ""
        Dim workingDG As New libERG.clsDangerousGood
        Dim message As frmMessageBox

        Dim mbCaption As String = ""
        Dim mbAcceptTxt As String = ""

        If e.RowIndex >= 0 Then

            ' Cells are read by column name and turned into strings; these four values identify
            ' the material for WriteHistory and createGuidePage.
            workingDG.DangerID = dgvTable3("dangerous_good_id", e.RowIndex).Value.ToString
            workingDG.UN = dgvTable3("un_number", e.RowIndex).Value.ToString
            workingDG.GuideNumber = dgvTable3("guide_number_cd", e.RowIndex).Value.ToString
            workingDG.Name = dgvTable3("dangerous_good_name_txt", e.RowIndex).Value.ToString

            ' Flags set from the circumstance code: "1" gives Spilled and Water true with TIH
            ' false; "2" gives Water true, Spilled false and TIH true; "3" gives Weapon and TIH
            ' true and leaves Spilled and Water as the new object holds them; any other code also
            ' gives TIH true.
            Select Case dgvTable3("circumstance_type_cd", e.RowIndex).Value.ToString()
                Case "1"
                    'numeric 1 indicates both tih and spill circumstance exist
                    workingDG.Spilled = True
                    workingDG.Water = True

                Case "2"
                    'numeric 2 for Water-Reactive Materials Table 2
                    'spilled
                    workingDG.Spilled = False
                    workingDG.Water = True
            End Select

            workingDG.TIH = CBool(IIf(dgvTable3("circumstance_type_cd", e.RowIndex).Value.ToString() = "1", False, True))
            'numeric 3 for chemical weapon
            'weapon
            workingDG.Weapon = CBool(IIf(dgvTable3("circumstance_type_cd", e.RowIndex).Value.ToString() = "3", True, False))
            ' Only the exact string "1" counts as a polymerization hazard; any other value,
            ' including an empty cell, gives False.
            workingDG.Polymerization = CBool(IIf(dgvTable3("polymerization_ind", e.RowIndex).Value.ToString() = "1", True, False))

            If workingDG.Polymerization Then
                ' For a language other than ENG, FRA or SPA the three strings stay empty, and the
                ' dialog still opens with blank text.
                Select Case selectedLanguage

                    Case "ENG"
                        mbCaption = "Explosive Polymerization Hazard"
                        mbMessageText = "WARNING: This material is prone to explosive polymerization."
                        mbAcceptTxt = "OK"

                    Case "FRA"
                        mbCaption = "Risque de polymérisation explosive"
                        mbMessageText = "ATTENTION: Ce produit peut se polymériser explosivement."
                        mbAcceptTxt = "OK"

                    Case "SPA"
                        mbCaption = "Riesgo de polimerización explosiva"
                        mbMessageText = "ADVERTENCIA: Este material tiende a presentar riesgo de polimerización explosiva."
                        mbAcceptTxt = "OK"

                End Select
                ' The dialog is modal, so nothing further happens until the user closes the
                ' warning; it is created for each double-click and disposed right after.
                message = New frmMessageBox(mbMessageText, mbCaption, mbAcceptTxt, DialogResult.OK, "", _
                    DialogResult.Cancel, 300, 120, True, "ENG", False)

                message.ShowDialog()
                message.Dispose()
            End If

            'Write query and date to History.xml
            Call WriteHistory(workingDG)

            ' The stack is emptied and the marker put on lstGuidePages before createGuidePage
            ' runs, so both are in place while the new page is built.
            WaterStack.Clear()
            lstGuidePages.Tag = "noaction"

            ' Language has to be on the record before createGuidePage receives it.
            workingDG.Language = selectedLanguage
            AdvSearchShow(False)

            TabControl1.SelectedTab = TabControl1.TabPages("tabGuidePage")

            Call createGuidePage(workingDG)

            Call ShowStatusCaption()
        End If
        workingDG = Nothing
        mbMessageText = Nothing
        message = Nothing
        mbCaption = Nothing
        mbAcceptTxt = Nothing

    End Sub


    ''' <summary>
    ''' A right-click on any cell opens the shared context menu at the pointer. The screen position
    ''' from Control.MousePosition is converted to grid client coordinates because Show(control,
    ''' point) places the menu relative to the control passed in.
    ''' </summary>
    Private Sub dgvTable3_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvTable3.CellMouseDown


        Dim mousePosition As Point
        '       Check if the button clicked was the right button

        If e.Button = MouseButtons.Right Then
            'Compute the mouse position
            mousePosition = Me.dgvTable3.PointToClient(Control.MousePosition)
            'i.e. show the context menu
            Call Me.cmsDataGridView.Show(Me.dgvTable3, mousePosition)
        End If


    End Sub

    ''' <summary>
    ''' Custom painting for the "NameCircumstance" column draws the text one character at a time,
    ''' with the part wrapped in &lt;b&gt;…&lt;/b&gt; in bold; every other column is painted the
    ''' normal way. e.Handled is set in both branches so the grid does not paint the cell again over
    ''' this output.
    ''' </summary>
    Private Sub dgvTable3_CellPainting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs)

        Dim defaultFont As Font
        Dim boldFont As Font
        Dim stringToPrint As String = ""
        Dim outputFont As Font
        Dim cellLoc As Integer = 0
        Dim cellLine As Integer = 0
        Dim size As SizeF
        Dim startB As Integer = 0
        Dim endB As Integer = 0
        Dim thechar As String = ""

        'DANGEROUS_GOOD_NAME_TXT doesnt require special formatting like our named circumstance column
        If dgvTable3.Columns(e.ColumnIndex).Name = "NameCircumstance" Then

            e.PaintBackground(e.ClipBounds, True)

            ' InheritedStyle gives the font the cell really uses once the grid, column and row
            ' styles are combined.
            defaultFont = dgvTable3.Rows(e.RowIndex).Cells(e.ColumnIndex).InheritedStyle.Font

            outputFont = defaultFont
            boldFont = New Font(defaultFont, FontStyle.Bold)

            cellLoc = e.CellBounds.X
            cellLine = e.CellBounds.Y
            stringToPrint = e.Value.ToString

            If stringToPrint <> "" Then

                ' IndexOf returns -1 when a tag is missing, so startB becomes 0 and endB -3;
                ' neither matches a loop index from 1 and the whole string is drawn in the default
                ' font.
                startB = stringToPrint.IndexOf("<b>") + 1
                ' startB and endB are 1-based positions in the string after both tags are removed:
                ' startB is the first bold character and endB the first character after the bold
                ' run. Example: "A <b>Bc</b> d" has "<b>" at index 2 and "</b>" at 7, so startB =
                ' 3 and endB = 5; in "A Bc d" the B and c are bold and the font switches back at
                ' the following space. Later tag pairs are stripped too, but their text is drawn
                ' in the default font.
                endB = stringToPrint.IndexOf("</b>") - 2
                stringToPrint = stringToPrint.Replace("<b>", "")
                stringToPrint = stringToPrint.Replace("</b>", "")

                ' Mid is 1-based, which matches the loop counter and the positions computed above.
                For i As Integer = 1 To stringToPrint.Length
                    thechar = Mid(stringToPrint, i, 1)

                    If (i = startB) Then
                        outputFont = boldFont
                    End If
                    ' The end check comes after the start check, so if both land on the same
                    ' position the character is drawn in the default font.
                    If (i = endB) Then
                        outputFont = defaultFont
                    End If

                    e.Graphics.DrawString(thechar, outputFont, Brushes.Black, cellLoc, cellLine)

                    ' Each character is measured on its own, and 7 pixels are taken off every
                    ' measured width before advancing. Example: a measured width of 15 moves the x
                    ' position by 8.
                    size = TextRenderer.MeasureText(thechar, outputFont)
                    cellLoc = CInt(cellLoc + size.Width - 7)
                    ' When a line runs past the cell's right edge, drawing returns to the cell's
                    ' left edge and moves down by one character height.
                    If cellLoc >= e.CellBounds.Right Then

                        ' The edge test runs after a character is drawn, so the character that
                        ' crosses the edge stays on the current line and only the next one moves
                        ' down.
                        cellLine = CInt(cellLine + size.Height)
                        cellLoc = e.CellBounds.X
                    End If
                Next

            End If
            ' Only boldFont is disposed: it was created in this call, while defaultFont belongs to
            ' the cell style.
            boldFont.Dispose()
        Else
            'Paint the cell as usual
            e.PaintBackground(e.ClipBounds, True)
            e.PaintContent(e.ClipBounds)
        End If
        e.Handled = True

        defaultFont = Nothing
        stringToPrint = Nothing
        boldFont = Nothing
        outputFont = Nothing
        cellLoc = Nothing
        cellLine = Nothing
        size = Nothing
        startB = Nothing
        endB = Nothing
        thechar = Nothing

    End Sub

    ''' <summary>
    ''' Row heights are computed only for the cells now displayed, so each scroll re-sizes the rows
    ''' that have come into view, which wrapped names need.
    ''' </summary>
    Private Sub dgvTable3_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles dgvTable3.Scroll

        Me.dgvTable3.AutoResizeRows(DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders)

    End Sub

    ''' <summary>
    ''' Formatting for dgvWater
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub formatDGVWater()

        ' Columns are looked up by name; the column indexer returns Nothing for a missing name,
        ' and setting a property on it then throws, so every name here must exist in the bound
        ' data.
        Debug.WriteLine("Start formatDGVWater " & Now.TimeOfDay.ToString)

        With Me.dgvWater

            ' Hidden columns keep their values in each row: polymerization_ind and
            ' dangerous_good_id are still read by dgvWater_CellMouseDoubleClick.
            .Columns("dangerous_good_id").Visible = False
            .Columns("polymerization_ind").Visible = False
            .Columns("dangerous_good_name_txt_no_accent").Visible = False

            .Columns("gasGuide_1").Visible = False
            .Columns("gasGuide_2").Visible = False
            .Columns("gasGuide_3").Visible = False
            .Columns("gasDGID_1").Visible = False
            .Columns("gasDGID_2").Visible = False
            .Columns("gasDGID_3").Visible = False

            .Columns("gasDGUN_1").Visible = False
            .Columns("gasDGUN_2").Visible = False
            .Columns("gasDGUN_3").Visible = False

            ' Display positions 0, 1 and 2 go to un_number, guide_number_cd and
            ' dangerous_good_name_txt. DisplayIndex changes only what the user sees, and the click
            ' handlers test ColumnIndex, which stays the column's position in the collection.
            SetDisplayIndex(.Columns("guide_number_cd"), 1)
            .Columns("guide_number_cd").Width = 50
            .Columns("guide_number_cd").DefaultCellStyle.Font = _defaultDGVFont


            .Columns("gas_1").Width = 200
            .Columns("gas_1").DefaultCellStyle.Font = _defaultDGVFont
            .Columns("gas_2").Width = 180
            .Columns("gas_2").DefaultCellStyle.Font = _defaultDGVFont
            .Columns("gas_3").Width = 180
            .Columns("gas_3").DefaultCellStyle.Font = _defaultDGVFont

        End With

        With Me.dgvWater.Columns("dangerous_good_name_txt")
            SetDisplayIndex(Me.dgvWater.Columns("dangerous_good_name_txt"), 2)
            .Width = 260
            .DefaultCellStyle.WrapMode = DataGridViewTriState.True
            .DefaultCellStyle.Font = _defaultDGVFont
        End With

        With Me.dgvWater.Columns("un_number")
            SetDisplayIndex(Me.dgvWater.Columns("un_number"), 0)
            .Width = 50
            .DefaultCellStyle.Font = _defaultDGVFont
        End With

        ' Headers are set only for ENG, FRA and SPA; any other language leaves the headers as they
        ' were.
        Select Case selectedLanguage
            Case "ENG"
                Me.dgvWater.Columns("un_number").HeaderText = "ID" & vbCrLf & "No."
                Me.dgvWater.Columns("dangerous_good_name_txt").HeaderText = "Name of Material"
                With Me.dgvWater
                    .Columns("guide_number_cd").HeaderText = "Guide" & vbCrLf & "No."
                    .Columns("gas_1").HeaderText = "TIH Gas"
                    .Columns("gas_2").HeaderText = "TIH Gas"
                    .Columns("gas_3").HeaderText = "TIH Gas"
                End With

            Case "FRA"
                Me.dgvWater.Columns("un_number").HeaderText = "NIP"
                Me.dgvWater.Columns("dangerous_good_name_txt").HeaderText = "Nom de la matière"
                With Me.dgvWater
                    .Columns("guide_number_cd").HeaderText = "Guide"
                    .Columns("gas_1").HeaderText = "Gaz toxique (TIH)"
                    .Columns("gas_2").HeaderText = "Gaz toxique (TIH)"
                    .Columns("gas_3").HeaderText = "Gaz toxique (TIH)"
                End With

            Case "SPA"
                Me.dgvWater.Columns("un_number").HeaderText = "NIP"
                Me.dgvWater.Columns("dangerous_good_name_txt").HeaderText = "Nombre del material"
                With Me.dgvWater
                    .Columns("guide_number_cd").HeaderText = "Número" & vbCrLf & "de guía"
                    .Columns("gas_1").HeaderText = "Gas Tóxico (PTI) Producido"
                    .Columns("gas_2").HeaderText = "Gas Tóxico (PTI) Producido"
                    .Columns("gas_3").HeaderText = "Gas Tóxico (PTI) Producido"
                End With
        End Select

        With Me.dgvWater
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToOrderColumns = False
            .ReadOnly = True

            ' Cell selection with MultiSelect lets dgvWater_CellMouseClick keep three cells of one
            ' row selected at once.
            .SelectionMode = DataGridViewSelectionMode.CellSelect
            .MultiSelect = True
            .AllowUserToResizeColumns = False
            .AllowUserToResizeRows = False
            .RowHeadersVisible = False
            .ColumnHeadersVisible = True
        End With


        Call disableSorting(Me.dgvWater)
        ' The grid selects a cell when it is filled, so clearing here leaves nothing chosen on
        ' first display.
        Me.dgvWater.ClearSelection()

        Debug.WriteLine("End formatDGVWater " & Now.TimeOfDay.ToString)
    End Sub

    ''' <summary>
    ''' Light the corresponding row when a cell is clicked 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgvWater_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvWater.CellMouseClick


        'only select row when first, third and fifth column is clicked
        If e.RowIndex >= 0 AndAlso (e.ColumnIndex = 0 OrElse e.ColumnIndex = 3 OrElse e.ColumnIndex = 5) Then
            'first, third and fifth are the three id_number columns
            'we want to write back the right id to the clsDangerousGood class
            Me.dgvWater.Rows(e.RowIndex).Cells(0).Selected = True
            ' ColumnIndex is the collection position, not the display position. A click on column
            ' 0, 3 or 5 also selects cells 0, 2 and 4 of that row, added to the cell the click
            ' itself selected.
            Me.dgvWater.Rows(e.RowIndex).Cells(2).Selected = True
            Me.dgvWater.Rows(e.RowIndex).Cells(4).Selected = True
        End If

    End Sub


    ''' <summary>
    ''' Opens a guide page only when the double-click lands on column 0, 3 or 5 of a data row; other
    ''' columns do nothing. Whichever of the three was clicked, the record is filled from the row's
    ''' dangerous_good_id, un_number, guide_number_cd and dangerous_good_name_txt cells, with TIH
    ''' false and Water true.
    ''' </summary>
    Private Sub dgvWater_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvWater.CellMouseDoubleClick

        Dim mbMessageText As String = ""
        Dim workingDG As New libERG.clsDangerousGood
        Dim message As frmMessageBox

        Dim mbCaption As String = ""
        Dim mbAcceptTxt As String = ""

        If e.RowIndex >= 0 Then
            'check if double-clicked from UN indentifier column
            'or name of material column
            'or the guide number column
            Select Case e.ColumnIndex
                Case Is = 0, 3, 5

                    workingDG.DangerID = dgvWater("dangerous_good_id", e.RowIndex).Value.ToString
                    workingDG.UN = dgvWater("un_number", e.RowIndex).Value.ToString
                    workingDG.GuideNumber = dgvWater("guide_number_cd", e.RowIndex).Value.ToString
                    workingDG.Name = dgvWater("dangerous_good_name_txt", e.RowIndex).Value.ToString


                    workingDG.TIH = False
                    workingDG.Water = True
                    ' Here polymerization_ind is passed to CBool directly instead of being
                    ' compared with "1" as in the other grids, so any non-zero number or "True"
                    ' gives True.
                    workingDG.Polymerization = CBool(dgvWater("polymerization_ind", e.RowIndex).Value)


                    If workingDG.Polymerization = True Then
                        Select Case selectedLanguage
                            Case "ENG"
                                mbCaption = "Explosive Polymerization Hazard"
                                mbMessageText = "WARNING: This material is prone to explosive polymerization."
                                mbAcceptTxt = "OK"

                            Case "FRA"
                                mbCaption = "Risque de polymérisation explosive"
                                mbMessageText = "ATTENTION: Ce produit peut se polymériser explosivement."
                                mbAcceptTxt = "OK"

                            Case "SPA"
                                mbCaption = "Riesgo de polimerización explosiva"
                                mbMessageText = "ADVERTENCIA: Este material tiende a presentar riesgo de polimerización explosiva."
                                mbAcceptTxt = "OK"

                        End Select
                        message = New frmMessageBox(mbMessageText, mbCaption, mbAcceptTxt, DialogResult.OK, "", _
                        DialogResult.Cancel, 300, 120, True, "ENG", False)
                        message.ShowDialog()
                        message.Dispose()
                        message = Nothing
                    End If

                    ' Water is always True at this point, so the spill question is asked for ENG,
                    ' FRA and SPA. WELVITIAMessage is one shared dialog set up through its fields.
                    ' OK (the Yes button) makes Spilled true and any other result makes it false,
                    ' and mbReset is called right after each showing.
                    Select Case selectedLanguage
                        Case "ENG"
                            'Dialog box for water-reactive case
                            If workingDG.Water Then
                                WELVITIAMessage.mbCaption = "Water Reactive Material"
                                WELVITIAMessage.mbCancelText = "No"
                                WELVITIAMessage.mbAcceptText = "Yes"
                                WELVITIAMessage.mbMessageText = "Was the material spilled in water?"
                                workingDG.Spilled = CBool(IIf(WELVITIAMessage.ShowDialog() = Windows.Forms.DialogResult.OK, True, False))
                                WELVITIAMessage.mbReset()
                            End If
                        Case "FRA"
                            If workingDG.Water Then
                                WELVITIAMessage.mbCaption = "Matière dangereuse réagissant à l'eau"
                                WELVITIAMessage.mbCancelText = "Non"
                                WELVITIAMessage.mbAcceptText = "Oui"
                                WELVITIAMessage.mbMessageText = "Le matériel a-t-il été déversé dans l'eau?"
                                ' Only FRA and SPA set mbWidth; ENG leaves the width as the dialog
                                ' has it.
                                WELVITIAMessage.mbWidth = 275
                                workingDG.Spilled = CBool(IIf(WELVITIAMessage.ShowDialog() = Windows.Forms.DialogResult.OK, True, False))
                                WELVITIAMessage.mbReset()
                            End If
                        Case "SPA"
                            If workingDG.Water Then
                                WELVITIAMessage.mbCaption = "Material Reactivo con el Agua"
                                WELVITIAMessage.mbCancelText = "No"
                                WELVITIAMessage.mbAcceptText = "Sí"
                                WELVITIAMessage.mbMessageText = "¿El producto se derramó en el agua?"
                                WELVITIAMessage.mbWidth = 225
                                workingDG.Spilled = CBool(IIf(WELVITIAMessage.ShowDialog() = Windows.Forms.DialogResult.OK, True, False))
                                WELVITIAMessage.mbReset()
                            End If

                    End Select

                    'Write query and date to History.xml
                    Call WriteHistory(workingDG)

                    WaterStack.Clear()
                    lstGuidePages.Tag = "noaction"

                    workingDG.Language = selectedLanguage
                    TabControl1.SelectedTab = TabControl1.TabPages("tabGuidePage")
                    AdvSearchShow(False)

                    Call createGuidePage(workingDG)

                    ShowStatusCaption()
                    workingDG = Nothing
            End Select
        End If
        workingDG = Nothing
        mbMessageText = Nothing
        message = Nothing
        mbCaption = Nothing
        mbAcceptTxt = Nothing

    End Sub

    ''' <summary>
    ''' Same right-click handling as dgvTable3_CellMouseDown, with the shared cmsDataGridView menu
    ''' anchored to this grid.
    ''' </summary>
    Private Sub dgvWater_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvWater.CellMouseDown

        Dim mousePosition As Point

        If e.Button = MouseButtons.Right Then
            'Compute the mouse position
            mousePosition = Me.dgvWater.PointToClient(Control.MousePosition)

            Call Me.cmsDataGridView.Show(Me.dgvWater, mousePosition)
        End If
    End Sub


    ''' <summary>
    ''' Re-sizes only the rows now on screen after each scroll, as for dgvTable3.
    ''' </summary>
    Private Sub dgvWater_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles dgvWater.Scroll

        Me.dgvWater.AutoResizeRows(DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders)

    End Sub

#End Region

#Region "Formatting dgvChemical"

    ''' <summary>
    ''' Leaves only the material name and guide number visible, 650 and 50 pixels wide. The name
    ''' wraps and the guide number is centred at the top of its cell. The grid is read-only with
    ''' single full-row selection.
    ''' </summary>
    Private Sub formatDGVChemical()

        Debug.WriteLine("Start formatDGVChemical " & Now.TimeOfDay.ToString)

        With Me.dgvChemical
            'hide columns we don't need to show
            .Columns("polymerization_ind").Visible = False
            ' polymerization_ind, un_number and dangerous_good_id are hidden but still read by
            ' dgvChemical_CellMouseDoubleClick.
            .Columns("polymerization").Visible = False
            .Columns("un_number").Visible = False
            .Columns("language_cd").Visible = False
            .Columns("tih").Visible = False
            .Columns("water").Visible = False
            .Columns("chemwar").Visible = False
            .Columns("sort_order_num").Visible = False
            .Columns("dangerous_good_id").Visible = False
            .Columns("dangerous_good_name_txt_no_accent").Visible = False
            .Columns("id_number").Visible = False

            'set the columns we do need to show
            .Columns("dangerous_good_name_txt").Width = 650
            .Columns("guide_number_cd").Width = 50

            .Columns("dangerous_good_name_txt").DefaultCellStyle.Font = _defaultDGVFont
            .Columns("guide_number_cd").DefaultCellStyle.Font = _defaultDGVFont

            'horizontally center the guide number
            .Columns("dangerous_good_name_txt").DefaultCellStyle.WrapMode = DataGridViewTriState.True
            .Columns("guide_number_cd").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
        End With

        ' Headers are set only for ENG, FRA and SPA; any other language leaves them as they were.
        Select Case selectedLanguage
            Case "ENG"

                With Me.dgvChemical
                    .Columns("guide_number_cd").HeaderText = "Guide" & vbCrLf & "No."
                    .Columns("dangerous_good_name_txt").HeaderText = "Name of Material"
                End With
            Case "FRA"
                With Me.dgvChemical
                    .Columns("guide_number_cd").HeaderText = "Guide"
                    .Columns("dangerous_good_name_txt").HeaderText = "Nom de la matière"
                End With
            Case "SPA"
                With Me.dgvChemical
                    .Columns("guide_number_cd").HeaderText = "Número" & vbCrLf & "de guía"
                    .Columns("dangerous_good_name_txt").HeaderText = "Nombre del material"
                End With
        End Select


        With Me.dgvChemical
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToOrderColumns = False
            .ReadOnly = True
            ' FullRowSelect with MultiSelect off highlights the whole row of the one material
            ' clicked.
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False
            .AllowUserToResizeColumns = False
            .AllowUserToResizeRows = False
            .RowHeadersVisible = False
        End With

        Call disableSorting(Me.dgvChemical)
        Me.dgvChemical.ClearSelection()

        Debug.WriteLine("End formatDGVChemical " & Now.TimeOfDay.ToString)

    End Sub

    ''' <summary>
    ''' declared when dgvChemical clicks
    ''' guide page will be generated
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgvChemical_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvChemical.CellMouseDoubleClick

        ' Double-clicking any cell of a data row opens its guide page with TIH and Weapon true and
        ' Water false. Spilled is never assigned here, so it keeps the value a new
        ' clsDangerousGood starts with.
        Dim mbMessageText As String = ""
        Dim workingDG As New libERG.clsDangerousGood
        Dim message As frmMessageBox

        Dim mbCaption As String = ""
        Dim mbAcceptTxt As String = ""

        If e.RowIndex >= 0 Then

            workingDG.DangerID = dgvChemical("dangerous_good_id", e.RowIndex).Value.ToString
            workingDG.UN = dgvChemical("un_number", e.RowIndex).Value.ToString
            workingDG.GuideNumber = dgvChemical("guide_number_cd", e.RowIndex).Value.ToString
            workingDG.Name = dgvChemical("dangerous_good_name_txt", e.RowIndex).Value.ToString

            workingDG.TIH = True
            workingDG.Water = False
            workingDG.Weapon = True

            workingDG.Polymerization = CBool(IIf(dgvChemical("polymerization_ind", e.RowIndex).Value.ToString() = "1", True, False))

            If workingDG.Polymerization Then
                Select Case selectedLanguage
                    Case "ENG"
                        mbCaption = "Explosive Polymerization Hazard"
                        mbMessageText = "WARNING: This material is prone to explosive polymerization."
                        mbAcceptTxt = "OK"

                    Case "FRA"
                        mbCaption = "Risque de polymérisation explosive"
                        mbMessageText = "ATTENTION: Ce produit peut se polymériser explosivement."
                        mbAcceptTxt = "OK"

                    Case "SPA"
                        mbCaption = "Riesgo de polimerización explosiva"
                        mbMessageText = "ADVERTENCIA: Este material tiende a presentar riesgo de polimerización explosiva."
                        mbAcceptTxt = "OK"

                End Select
                message = New frmMessageBox(mbMessageText, mbCaption, mbAcceptTxt, DialogResult.OK, "", _
                    DialogResult.Cancel, 300, 120, True, "ENG", False)

                ' The warning is modal, so it must be closed before history is written and the
                ' guide page built.
                message.ShowDialog()
            End If


            'Write query and date to History.xml
            Call WriteHistory(workingDG)
            ' Same hand-off as the other two grids: history first, then the stack and list marker,
            ' the language, the tab switch and createGuidePage.
            WaterStack.Clear()
            lstGuidePages.Tag = "noaction"

            workingDG.Language = selectedLanguage

            TabControl1.SelectedTab = TabControl1.TabPages("tabGuidePage")
            AdvSearchShow(False)

            Call createGuidePage(workingDG)

            Call ShowStatusCaption()
        End If
        workingDG = Nothing
        mbMessageText = Nothing
        message = Nothing
        mbCaption = Nothing
        mbAcceptTxt = Nothing


    End Sub


#End Region

End Class
