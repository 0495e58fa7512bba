' Formats the two result grids on the main form and handles their events. dgvBlue lists materials
' with hidden flag columns, and dgvTable1 lists distance rows. formatDGVBlue and formatDGVTIH hide
' the raw data columns, order the visible ones through SetDisplayIndex, set header text by
' selectedLanguage, and make the grids read-only with single full-row selection. The
' CellFormatting handlers colour flagged rows in dgvBlue, and in dgvTable1 they change decimal
' separators and split one shared value across three cells. Double-clicking a dgvBlue row builds a
' clsDangerousGood from the hidden columns, asks follow-up questions, and passes it to
' WriteHistory and createGuidePage. The format routines look columns up by name, so they must run
' only after the grids have their columns.
Imports libERG

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the status-bar progress bar only while splashpage is true; otherwise the call does
    ''' nothing. The value must lie between the bar's Minimum and Maximum, or the
    ''' ToolStripProgressBar setter throws.
    ''' </summary>
    Public Sub IncrementProgress(ByVal progress As Int32)
        If splashpage Then ToolStripProgressBar1.Value = progress
    End Sub

#Region "Water Reactive"
    ''' <summary>
    ''' Colours a row when any of its hidden flag columns is set: tih "0" or "2", water "1", or
    ''' chemwar "3". The cell being formatted gets selectedColour through e.CellStyle, and the row's
    ''' three image cells get it through their own Style, so the whole visible row is highlighted
    ''' even though this event fires once per cell. Nothing happens unless FormatDGV is true, and
    ''' rows with no flag keep their default style.
    ''' </summary>
    Private Sub dgvBlue_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgvBlue.CellFormatting
        Dim cellValue As String = ""
        If FormatDGV Then

            ' The three image cells are looked up by name on every formatting call, so these
            ' columns must exist whenever FormatDGV is true.
            Dim cWater As DataGridViewCell = dgvBlue.Rows(e.RowIndex).Cells("Water_Image")

            Dim cTIH As DataGridViewCell = dgvBlue.Rows(e.RowIndex).Cells("TIH_Image")

            Dim cWeapon As DataGridViewCell = dgvBlue.Rows(e.RowIndex).Cells("Chemical_Image")

            ' DBNull is tested first because a flag column may hold a null, and a null flag is
            ' treated as not set.
            If dgvBlue.Rows(e.RowIndex).Cells("tih").Value IsNot DBNull.Value Then
                cellValue = dgvBlue.Rows(e.RowIndex).Cells("tih").Value
                If cellValue = "0" Or cellValue = "2" Then
                    dgvBlue.Rows(e.RowIndex).Cells("tih").ToolTipText = "TIH"
                    ' FormattingApplied tells the grid the handler has dealt with the cell. The
                    ' three blocks apply identical colours, so a row with several flags looks the
                    ' same as a row with one flag.
                    e.FormattingApplied = True
                    e.CellStyle.BackColor = selectedColour
                    e.CellStyle.SelectionBackColor = Color.DarkSeaGreen
                    cWater.Style.BackColor = selectedColour
                    cWater.Style.SelectionBackColor = Color.DarkSeaGreen
                    cTIH.Style.BackColor = selectedColour
                    cTIH.Style.SelectionBackColor = Color.DarkSeaGreen
                    cWeapon.Style.BackColor = selectedColour
                    cWeapon.Style.SelectionBackColor = Color.DarkSeaGreen
                End If
            End If

            If dgvBlue.Rows(e.RowIndex).Cells("water").Value IsNot DBNull.Value Then
                cellValue = dgvBlue.Rows(e.RowIndex).Cells("water").Value
                If cellValue = "1" Then
                    dgvBlue.Rows(e.RowIndex).Cells("water").ToolTipText = "WRM"
                    e.FormattingApplied = True
                    e.CellStyle.BackColor = selectedColour
                    e.CellStyle.SelectionBackColor = Color.DarkSeaGreen
                    cWater.Style.BackColor = selectedColour
                    cWater.Style.SelectionBackColor = Color.DarkSeaGreen
                    cTIH.Style.BackColor = selectedColour
                    cTIH.Style.SelectionBackColor = Color.DarkSeaGreen
                    cWeapon.Style.BackColor = selectedColour
                    cWeapon.Style.SelectionBackColor = Color.DarkSeaGreen
                End If
            End If

            If dgvBlue.Rows(e.RowIndex).Cells("chemwar").Value IsNot DBNull.Value Then
                cellValue = dgvBlue.Rows(e.RowIndex).Cells("chemwar").Value
                If cellValue = "3" Then
                    dgvBlue.Rows(e.RowIndex).Cells("chemwar").ToolTipText = "CWA"
                    e.FormattingApplied = True
                    e.CellStyle.BackColor = selectedColour
                    e.CellStyle.SelectionBackColor = Color.DarkSeaGreen
                    cWater.Style.BackColor = selectedColour
                    cWater.Style.SelectionBackColor = Color.DarkSeaGreen
                    cTIH.Style.BackColor = selectedColour
                    cTIH.Style.SelectionBackColor = Color.DarkSeaGreen
                    cWeapon.Style.BackColor = selectedColour
                    cWeapon.Style.SelectionBackColor = Color.DarkSeaGreen
                End If
            End If
            cWater = Nothing
            cTIH = Nothing
            cWeapon = Nothing
        End If
        cellValue = Nothing
    End Sub

    ''' <summary>
    ''' Moves a column to a display position as .NET does, the columns between shifting by one.
    ''' Mono puts it beside the column already at that position, on either side; the display order
    ''' is then laid anew, each column in turn set past the last.
    ''' </summary>
    Private Sub SetDisplayIndex(column As DataGridViewColumn, index As Integer)
        column.DisplayIndex = index
        ' If the platform already put the column at the wanted index, the grid has shifted the
        ' others itself and no rebuild is needed.
        If column.DisplayIndex = index Then Return
        ' Lists the other columns in their current display order, leaving out the column being
        ' moved.
        Dim order = column.DataGridView.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c IsNot column).OrderBy(Function(c) c.DisplayIndex).ToList()
        ' Inserting the moved column at the wanted index gives the target order: for columns A, B,
        ' C, D with D moved to 1, the list becomes A, D, B, C.
        order.Insert(index, column)
        ' Sending each column to the end in list order rebuilds the layout. A goes last first,
        ' then D after it, then B, then C, so the grid ends as A, D, B, C.
        For Each c In order
            c.DisplayIndex = order.Count
        Next
    End Sub

    ''' <summary>
    ''' Prepares dgvBlue after it is filled. It hides the raw key and flag columns, which the
    ''' formatting and double-click handlers still read by name. It then places and sizes the
    ''' visible columns, sets headers and the polymerization tooltip in the chosen language, and
    ''' locks the grid against editing, reordering and resizing.
    ''' </summary>
    Private Sub formatDGVBlue()
        Debug.WriteLine("Start formatDGVBlue " & Now.TimeOfDay.ToString)
        With dgvBlue
            .Columns("un_number").Visible = False
            .Columns("polymerization_ind").Visible = False
            .Columns("language_cd").Visible = False
            .Columns("tih").Visible = False
            .Columns("water").Visible = False
            .Columns("chemwar").Visible = False
            .Columns("sort_order_num").Visible = False
            .Columns("dangerous_good_id").Visible = False
            .Columns("dangerous_good_name_txt_no_accent").Visible = False
        End With

        Dim colDangerousGoodName As DataGridViewColumn = dgvBlue.Columns("dangerous_good_name_txt")
        ' The name goes to 0, the guide number to 2, the polymerization marker to 3 and the ID to
        ' 4. Each move shifts the columns lying between the old and new positions, so these calls
        ' must keep their order.
        SetDisplayIndex(colDangerousGoodName, 0)
        colDangerousGoodName.Width = 500
        colDangerousGoodName.DefaultCellStyle.Font = _defaultDGVFont

        Dim colGuideNumberCD As DataGridViewColumn = dgvBlue.Columns("guide_number_cd")
        SetDisplayIndex(colGuideNumberCD, 2)
        colGuideNumberCD.DefaultCellStyle.Font = _defaultDGVFont

        SetDisplayIndex(dgvBlue.Columns("polymerization"), 3)
        dgvBlue.Columns("polymerization").HeaderText = "P"
        dgvBlue.Columns("polymerization").Width = 20

        Dim colIDNUMBER As DataGridViewColumn = dgvBlue.Columns("id_number")
        SetDisplayIndex(colIDNUMBER, 4)
        colIDNUMBER.Width = 50
        colIDNUMBER.DefaultCellStyle.Font = _defaultDGVFont

        ' Only ENG, FRA and SPA set headers and the tooltip; any other value leaves them
        ' unchanged.
        Select Case selectedLanguage
            Case "ENG"
                colIDNUMBER.HeaderText = "ID No."
                With dgvBlue
                    .Columns("guide_number_cd").HeaderText = "Guide No."
                    .Columns("dangerous_good_name_txt").HeaderText = "Name Of Material"
                    .Columns("TIH_Image").HeaderText = "TIH"
                    .Columns("Water_Image").HeaderText = "WRM"
                    .Columns("Chemical_Image").HeaderText = "CWA"
                    .Columns("polymerization").ToolTipText = "Explosive Polymerization Hazard"
                End With

            Case "FRA"
                colIDNUMBER.HeaderText = "NIP"
                With dgvBlue
                    .Columns("guide_number_cd").HeaderText = "Guide"
                    .Columns("dangerous_good_name_txt").HeaderText = "Nom de la matière"
                    .Columns("TIH_Image").HeaderText = "TIH"
                    .Columns("Water_Image").HeaderText = "MRE"
                    .Columns("Chemical_Image").HeaderText = "AGC"
                    .Columns("polymerization").ToolTipText = "Risque de polymérisation explosive"
                End With

            Case "SPA"
                colIDNUMBER.HeaderText = "NIP"
                With dgvBlue
                    .Columns("guide_number_cd").HeaderText = "Número de guía"
                    .Columns("dangerous_good_name_txt").HeaderText = "Nombre del material"
                    .Columns("TIH_Image").HeaderText = "PTI"
                    .Columns("Water_Image").HeaderText = "MRA"
                    .Columns("Chemical_Image").HeaderText = "AQ"
                    .Columns("polymerization").ToolTipText = "Riesgo de polimerización explosiva"
                End With

        End Select
        With dgvBlue
            .Columns("guide_number_cd").DefaultCellStyle.Font = _defaultDGVFont
            .Columns("guide_number_cd").Width = 50
            .Columns("guide_number_cd").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            .Columns("id_number").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            .Columns("id_number").DefaultCellStyle.Font = _defaultDGVFont
            .Columns("dangerous_good_name_txt").DefaultCellStyle.Font = _defaultDGVFont
            ' This width replaces the 500 set earlier, so the name column stays at 600. Wrapping
            ' lets a long name grow the row height instead of being cut off.
            .Columns("dangerous_good_name_txt").Width = 600
            .Columns("dangerous_good_name_txt").DefaultCellStyle.WrapMode = DataGridViewTriState.True
            .Columns("TIH_Image").DefaultCellStyle.Font = _defaultDGVFont
            .Columns("Water_Image").DefaultCellStyle.Font = _defaultDGVFont
            .Columns("Chemical_Image").DefaultCellStyle.Font = _defaultDGVFont
            .Columns("polymerization").DefaultCellStyle.Font = _defaultDGVFont
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToOrderColumns = False
            ' Read-only mode with single full-row selection means a double-click always picks
            ' exactly one material row.
            .ReadOnly = True
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False
            .AllowUserToResizeColumns = False
            .AllowUserToResizeRows = False
            .RowHeadersVisible = False
        End With

        Debug.WriteLine("Start formatDGVBlue Disable Sorting " & Now.TimeOfDay.ToString)

        disableSorting(dgvBlue)

        Debug.WriteLine("End formatDGVBlue Disable Sorting " & Now.TimeOfDay.ToString)

        ' Clearing the selection stops the first row from showing as picked before the user
        ' chooses one.
        dgvBlue.ClearSelection()

        colIDNUMBER = Nothing
        colDangerousGoodName = Nothing
        colGuideNumberCD = Nothing
        Debug.WriteLine("End formatDGVBlue " & Now.TimeOfDay.ToString)
    End Sub

    ''' <summary>
    ''' Builds a clsDangerousGood from the double-clicked row. It warns about polymerization, asks
    ''' the water question when the material is water reactive, writes the history record, clears
    ''' WaterStack and then opens the guide page for the material.
    ''' </summary>
    Private Sub dgvBlue_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvBlue.CellMouseDoubleClick
        Dim objDangerousGood As New clsDangerousGood
        Dim strMsg As String = ""
        Dim polymerizationBox As frmMessageBox
        Dim strCaption As String = ""
        Dim strAcceptText As String = ""
        ' Check for valid row.
        If e.RowIndex >= 0 Then

            ' Values are read by column name from the hidden columns kept in formatDGVBlue. A
            ' double-click on the header row has RowIndex -1 and never reaches this point.
            objDangerousGood.DangerID = dgvBlue("dangerous_good_id", e.RowIndex).Value.ToString
            objDangerousGood.UN = dgvBlue("un_number", e.RowIndex).Value.ToString
            objDangerousGood.GuideNumber = dgvBlue("guide_number_cd", e.RowIndex).Value.ToString
            objDangerousGood.Name = dgvBlue("dangerous_good_name_txt", e.RowIndex).Value.ToString

            ' The flags use the same codes that dgvBlue_CellFormatting uses for colouring: tih "0"
            ' or "2", water "1", chemwar "3", and "1" in polymerization_ind. Any other text gives
            ' False; for example, "1" in tih does not set TIH.
            objDangerousGood.TIH = CType(IIf((dgvBlue("tih", e.RowIndex).Value.ToString = "2") Or (dgvBlue("tih", e.RowIndex).Value.ToString = "0"), True, False), Boolean)
            objDangerousGood.Water = CType(IIf(dgvBlue("water", e.RowIndex).Value.ToString = "1", True, False), Boolean)
            objDangerousGood.Weapon = CType(IIf(dgvBlue("chemwar", e.RowIndex).Value.ToString = "3", True, False), Boolean)
            objDangerousGood.Polymerization = CType(IIf(dgvBlue("polymerization_ind", e.RowIndex).Value.ToString = "1", True, False), Boolean)

            ' The polymerization warning is shown and closed before the water question, so a
            ' material with both flags shows the two prompts in that order.
            If objDangerousGood.Polymerization Then
                Select Case selectedLanguage
                    Case "ENG"
                        strCaption = "Explosive Polymerization Hazard"
                        strMsg = "WARNING: This material is prone to explosive polymerization."
                        strAcceptText = "OK"
                    Case "FRA"
                        strCaption = "Risque de polymérisation explosive"
                        strMsg = "ATTENTION: Ce produit peut se polymériser explosivement."
                        strAcceptText = "OK"
                    Case "SPA"
                        strCaption = "Riesgo de polimerización explosiva"
                        strMsg = "ADVERTENCIA: Este material tiende a presentar riesgo de polimerización explosiva."
                        strAcceptText = "OK"
                End Select
                ' The box is disposed right after ShowDialog because a form shown modally is only
                ' hidden when it closes, not disposed.
                polymerizationBox = New frmMessageBox(strMsg, strCaption, strAcceptText, DialogResult.OK, "", DialogResult.Cancel, 300, 120, True, "ENG", False)
                polymerizationBox.ShowDialog()
                polymerizationBox.Dispose()
            End If

            Select Case selectedLanguage

                Case "ENG"
                    ' WELVITIAMessage is one form shared by every prompt, so caption, button texts
                    ' and width set here stay on it unless mbReset changes them.
                    If objDangerousGood.Water Then
                        WELVITIAMessage.mbCaption = "Water Reactive Material"
                        WELVITIAMessage.mbCancelText = "No"
                        WELVITIAMessage.mbAcceptText = "Yes"
                        WELVITIAMessage.mbMessageText = "Was the material spilled in water?"

                        ' Spilled is True only when ShowDialog returns OK; any other result counts
                        ' as not spilled in water.
                        objDangerousGood.Spilled = CType(IIf(WELVITIAMessage.ShowDialog() = Windows.Forms.DialogResult.OK, True, False), Boolean)
                        ' mbReset runs straight after each prompt, before anything else can show
                        ' the shared form.
                        WELVITIAMessage.mbReset()
                    End If
                Case "FRA"
                    If objDangerousGood.Water Then
                        WELVITIAMessage.mbCaption = "Matière dangereuse réagissant à l'eau"
                        WELVITIAMessage.mbCancelText = "Non"
                        WELVITIAMessage.mbAcceptText = "Oui"
                        WELVITIAMessage.mbMessageText = "Le matériel a-t-il été déversé dans l'eau?"
                        ' Only the FRA and SPA prompts set a width; the ENG prompt uses whatever
                        ' width the shared form has at the time.
                        WELVITIAMessage.mbWidth = 275
                        objDangerousGood.Spilled = CType(IIf(WELVITIAMessage.ShowDialog() = Windows.Forms.DialogResult.OK, True, False), Boolean)
                        WELVITIAMessage.mbReset()
                    End If
                Case "SPA"
                    If objDangerousGood.Water Then
                        WELVITIAMessage.mbCaption = "Material Reactivo con el Agua"
                        WELVITIAMessage.mbCancelText = "No"
                        WELVITIAMessage.mbAcceptText = "Sí"
                        WELVITIAMessage.mbMessageText = "¿El producto se derramó en el agua?"
                        WELVITIAMessage.mbWidth = 225
                        objDangerousGood.Spilled = CType(IIf(WELVITIAMessage.ShowDialog() = Windows.Forms.DialogResult.OK, True, False), Boolean)
                        WELVITIAMessage.mbReset()
                    End If

            End Select

            'Write the History record
            WriteHistory(objDangerousGood)

            'Clear the WaterStack
            WaterStack.Clear()

            ' The tag and Language are set before the tab switch and createGuidePage, so any code
            ' those steps trigger already sees them.
            lstGuidePages.Tag = "noaction"
            objDangerousGood.Language = selectedLanguage

            AdvSearchShow(False)
            'Set the Tab to the Guide Page
            TabControl1.SelectedTab = TabControl1.TabPages("tabGuidePage")

            ' The page is built only after the guide tab is selected, and the status caption is
            ' refreshed last.
            createGuidePage(objDangerousGood)

            ShowStatusCaption()

        End If
        strMsg = Nothing
        objDangerousGood = Nothing
        polymerizationBox = Nothing
        strCaption = Nothing
        strAcceptText = Nothing
    End Sub

    Private Sub dgvBlue_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvBlue.CellMouseDown
        'This event picks up if the user clicks on the cell with both the left and right mouse button.
        'I added this event to create a pop-up menu when the user clicks the right mouse button.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' MousePosition is in screen coordinates. PointToClient converts it to grid
            ' coordinates, which is what cmsDataGridView.Show expects when dgvBlue is passed as
            ' the control.
            Dim pt As Point = dgvBlue.PointToClient(MousePosition)
            cmsDataGridView.Show(dgvBlue, pt)
        End If
    End Sub

    Private Sub dgvBlue_Scroll(sender As Object, e As ScrollEventArgs) Handles dgvBlue.Scroll
        ' Only the rows currently on screen are measured, so wrapped names get their height as
        ' they scroll into view without sizing every row.
        dgvBlue.AutoResizeRows(DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders)
    End Sub


#End Region

#Region "TIH2"

    ''' <summary>
    ''' Prepares dgvTable1. It hides the key, text and unit-label columns and shows the six distance
    ''' columns that match appUnits. It then orders the visible columns as ID, guide, description
    ''' and the distances, hides the column headers and locks the grid.
    ''' </summary>
    Private Sub formatDGVTIH()
        Debug.WriteLine("Start formatDGVTIH " & Now.TimeOfDay.ToString)
        With dgvTable1
            .Columns("dangerous_good_name_txt").Visible = False
            .Columns("dangerous_good_name_txt_no_accent").Visible = False
            .Columns("dangerous_good_id").Visible = False
            .Columns("language_cd").Visible = False
            .Columns("circumstance_type_cd").Visible = False
            .Columns("circumstance_type_txt").Visible = False
            .Columns("guide_number_cd").Visible = True
            .Columns("polymerization_ind").Visible = False
            .Columns("sort_order_num").Visible = False
            .Columns("siimperialunit").Visible = False
            .Columns("liimperialunit").Visible = False
            .Columns("siimperial").Visible = False
            .Columns("liimperial").Visible = False
            .Columns("un_number").Visible = False
        End With

        ' Only METRIC and IMPERIAL are handled; any other value leaves both sets of distance
        ' columns as they were.
        Select Case appUnits
            Case "METRIC"
                'We do not need to see the imperial units
                'Set the visibility of the Imperial Fields
                With dgvTable1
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

                    .Columns("simetric").Width = 70
                    .Columns("spdmetric").Width = 70
                    .Columns("spnmetric").Width = 70
                    .Columns("limetric").Width = 70
                    .Columns("lpdmetric").Width = 70
                    .Columns("lpnmetric").Width = 70
                    ' The distances take display positions 3 to 8 in a fixed order. The later
                    ' moves of the description, ID and guide columns shift the columns lying
                    ' between, so the final layout depends on running these calls first.
                    SetDisplayIndex(.Columns("simetric"), 3)
                    SetDisplayIndex(.Columns("spdmetric"), 4)
                    SetDisplayIndex(.Columns("spnmetric"), 5)
                    SetDisplayIndex(.Columns("limetric"), 6)
                    SetDisplayIndex(.Columns("lpdmetric"), 7)
                    SetDisplayIndex(.Columns("lpnmetric"), 8)
                    .Columns("simetric").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                    .Columns("spdmetric").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                    .Columns("spnmetric").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                    .Columns("limetric").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                    .Columns("lpdmetric").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                    .Columns("lpnmetric").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                    ' Only the spn and lpn columns get a grey background; the other four distance
                    ' columns keep the default colour.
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
                'We do not need to see the metric units
                'Set the visibility of the metric Fields 
                With dgvTable1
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

                    ' The imperial widths differ per column, from 72 to 79, while every metric
                    ' column is 70 wide.
                    .Columns("siimperialu").Width = 79
                    .Columns("spdimperial").Width = 72
                    .Columns("spnimperial").Width = 74
                    .Columns("liimperialu").Width = 75
                    .Columns("lpdimperial").Width = 75
                    .Columns("lpnimperial").Width = 75
                    SetDisplayIndex(.Columns("siimperialu"), 3)
                    SetDisplayIndex(.Columns("spdimperial"), 4)
                    SetDisplayIndex(.Columns("spnimperial"), 5)
                    SetDisplayIndex(.Columns("liimperialu"), 6)
                    SetDisplayIndex(.Columns("lpdimperial"), 7)
                    SetDisplayIndex(.Columns("lpnimperial"), 8)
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

        Dim colDescription As DataGridViewColumn = dgvTable1.Columns("NameCircumstance")
        With colDescription
            ' The description is placed at 2 before the ID moves to 0 and the guide to 1. Each of
            ' these moves shifts the columns in between, so reordering these three blocks changes
            ' the result.
            SetDisplayIndex(colDescription, 2)
            .Width = 427
            .DefaultCellStyle.WrapMode = DataGridViewTriState.True
            .DefaultCellStyle.Font = _defaultDGVFont
        End With
        Dim colIDNUMBER As DataGridViewColumn = dgvTable1.Columns("id_number")
        With colIDNUMBER
            SetDisplayIndex(colIDNUMBER, 0)
            .Width = 38
            .DefaultCellStyle.Font = _defaultDGVFont
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
        End With
        Dim colGuideNumber As DataGridViewColumn = dgvTable1.Columns("guide_number_cd")
        With colGuideNumber
            SetDisplayIndex(colGuideNumber, 1)
            .Width = 38
            .DefaultCellStyle.Font = _defaultDGVFont
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
        End With

        With dgvTable1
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
            ' With no column headers, this grid shows rows only, and ClearSelection leaves no row
            ' picked at first.
            .ColumnHeadersVisible = False
            .ClearSelection()
        End With

        colDescription = Nothing
        colIDNUMBER = Nothing
        colGuideNumber = Nothing
        UcTIH2.ShowParent = False
        Debug.WriteLine("End formatDGVTIH " & Now.TimeOfDay.ToString)
    End Sub

    ''' <summary>
    ''' For FRA, the four metric distance columns swap a period for a comma in the displayed text.
    ''' After that, six columns form two groups by position: 12, 13 and 14, and 21, 22 and 26. When
    ''' all three cells of a group hold the same text, each cell shows one space-separated piece of
    ''' it. These indexes are positions in Columns, not display positions, so SetDisplayIndex does
    ''' not change which cells are grouped.
    ''' </summary>
    Private Sub dgvTIH_CellFormatting(sender As Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgvTable1.CellFormatting
        'The Tables may contain text with a period
        'But the cultureinfo setting in the app.config
        'make the decimal symbol a comma
        'this event will replace the period with a comma
        'before it is displayed. 
        If selectedLanguage = "FRA" Then
            ' The column name is lowered before matching, so the match does not depend on how the
            ' name is cased.
            Select Case dgvTable1.Columns(e.ColumnIndex).Name.ToLower
                Case "spdmetric", "spnmetric", "lpdmetric", "lpnmetric"
                    ' Only the displayed e.Value changes; the cell's stored Value keeps the
                    ' period, and the group test below compares the stored text.
                    e.Value = e.Value.ToString.Replace(".", ",")
                Case Else

            End Select

        End If

        '-----------------------------------------------------------------------
        ' The next code set merges cell allowing the ginding of DG with same ID
        ' Only to presentation pourposed.
        '----------------------------------------------------------------------- 

        If e.ColumnIndex = 12 Or e.ColumnIndex = 13 Or e.ColumnIndex = 14 Or e.ColumnIndex = 26 Or e.ColumnIndex = 21 Or e.ColumnIndex = 22 Then
            Dim PivotCell As DataGridViewCell = Nothing
            Dim vTargetCell As DataGridViewCell = Nothing
            Dim vTargetCell2 As DataGridViewCell = Nothing
            ' Each branch picks the other two cells of the same group. 12 pairs with 13 and 14, 13
            ' with 14 and 12, and 14 with 13 and 12. In the second group, 26 pairs with 21 and 22,
            ' 21 with 26 and 22, and 22 with 26 and 21.
            If e.ColumnIndex = 12 Then
                PivotCell = dgvTable1(e.ColumnIndex, e.RowIndex)
                vTargetCell = dgvTable1(e.ColumnIndex + 1, e.RowIndex)
                vTargetCell2 = dgvTable1(e.ColumnIndex + 2, e.RowIndex)
            ElseIf e.ColumnIndex = 13 Then
                PivotCell = dgvTable1(e.ColumnIndex, e.RowIndex)
                vTargetCell = dgvTable1(e.ColumnIndex + 1, e.RowIndex)
                vTargetCell2 = dgvTable1(e.ColumnIndex - 1, e.RowIndex)
            ElseIf e.ColumnIndex = 14 Then
                PivotCell = dgvTable1(e.ColumnIndex, e.RowIndex)
                vTargetCell = dgvTable1(e.ColumnIndex - 1, e.RowIndex)
                vTargetCell2 = dgvTable1(e.ColumnIndex - 2, e.RowIndex)
            ElseIf e.ColumnIndex = 26 Then
                PivotCell = dgvTable1(e.ColumnIndex, e.RowIndex)
                vTargetCell = dgvTable1(e.ColumnIndex - 5, e.RowIndex)
                vTargetCell2 = dgvTable1(e.ColumnIndex - 4, e.RowIndex)
            ElseIf e.ColumnIndex = 21 Then
                PivotCell = dgvTable1(e.ColumnIndex, e.RowIndex)
                vTargetCell = dgvTable1(e.ColumnIndex + 5, e.RowIndex)
                vTargetCell2 = dgvTable1(e.ColumnIndex + 1, e.RowIndex)
            ElseIf e.ColumnIndex = 22 Then
                PivotCell = dgvTable1(e.ColumnIndex, e.RowIndex)
                vTargetCell = dgvTable1(e.ColumnIndex + 4, e.RowIndex)
                vTargetCell2 = dgvTable1(e.ColumnIndex - 1, e.RowIndex)
            End If

            ' The split happens only when all three stored texts are equal; otherwise each cell
            ' shows its own value.
            If PivotCell.Value.ToString = vTargetCell.Value.ToString AndAlso PivotCell.Value.ToString = vTargetCell2.Value.ToString Then

                ' Columns 13 and 21 read the second piece; like columns 14 and 22 with fewer pieces,
                ' they keep a one-word value whole.
                Dim lineArray() As String = vTargetCell.Value.ToString.Split(" "c)

                ' For "A B C", columns 12 and 26 show "A", 13 and 21 show "B", and 14 and 22 show
                ' "C". For "A B C D", columns 14 and 22 show "C D". For "A B", columns 14 and 22
                ' match no length case and keep "A B" whole.
                If e.ColumnIndex = 13 Or e.ColumnIndex = 21 Then
                    If lineArray.Length > 1 Then e.Value = lineArray(1)
                    e.FormattingApplied = True
                Else
                    If e.ColumnIndex = 12 Or e.ColumnIndex = 26 Then
                        e.Value = lineArray(0)
                    ElseIf e.ColumnIndex = 14 Or e.ColumnIndex = 22 Then
                        If lineArray.Length = 3 Then
                            e.Value = lineArray(2)
                        ElseIf lineArray.Length > 3 Then
                            e.Value = lineArray(2) & " " & lineArray(3)
                        End If
                    End If

                    e.FormattingApplied = True
                End If


            End If
        End If
    End Sub

    Private Sub dgvTIH_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvTable1.CellMouseClick


        ' Any click on a cell hides picIzone and picZone if they are showing.
        If picIzone.Visible Then
            picIzone.Visible = False
        End If
        If picZone.Visible Then
            picZone.Visible = False
        End If

    End Sub

#End Region

End Class
