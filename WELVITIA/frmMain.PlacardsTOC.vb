' Builds and runs the placard browser and the table of contents on the main form. LoadImages turns
' rows of the images table into picture controls, and AddLabel turns label objects into text
' labels. Each control is placed on one of seven panels by its panel code and coordinates.
' Hovering or clicking a control fills a shared preview (picLarge or lblTextLarge), and a guide
' number other than -99 opens the guide page. The panel buttons show one panel at a time, and the
' preview handlers set their offset from the first visible panel. LoadTOC stacks entry labels in
' pnlTOC, and TOCEntry_Click maps each label's tag to a tab, a panel, an overlay or an RTF
' document.
Imports libERG.clsWELVITIAData
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Variable Declarations"
#End Region

#Region "Adding ERG Objects"
    ''' <summary>
    ''' Builds a label from an ERG label object, styles it, wires the hover preview and attaches it
    ''' to the panel chosen by ERGPanel. A panel code outside the seven cases leaves the label
    ''' unattached, so it never appears.
    ''' </summary>
    Private Sub AddLabel(ByVal ERGlabel As clsERGLabel)
        Dim placardLabel As New Label
        Dim TextStyle As FontStyle = New FontStyle

        AddHandler placardLabel.MouseHover, AddressOf ERGText_Hover

        ' Underline is applied only together with bold. A label marked underlined but not bold is
        ' drawn regular.
        If ERGlabel.ERGBold Then
            TextStyle = FontStyle.Bold
            If ERGlabel.ERGUnderlined Then
                TextStyle = FontStyle.Bold Or FontStyle.Underline
            End If
        Else
            TextStyle = FontStyle.Regular
        End If

        With placardLabel
            .Size = ERGlabel.ERGSize
            .Font = (New Font("Arial", ERGlabel.ERGFontSize, TextStyle))
            .Location = New Point(ERGlabel.ERGXCoord, ERGlabel.ERGYCoord)
            ' IIf returns Object, so the chosen alignment is converted back to ContentAlignment
            ' when it is assigned.
            .TextAlign = IIf(ERGlabel.ERGCentered, Drawing.ContentAlignment.TopCenter, Drawing.ContentAlignment.TopLeft)
            .Text = ERGlabel.ERGLabelText
            .Tag = ERGlabel
        End With

        Select Case ERGlabel.ERGPanel
            Case clsERGENUM.PlacardPanels.TablePanel1
                pnlPlacards1.Controls.Add(placardLabel)
            Case clsERGENUM.PlacardPanels.TablePanel2
                pnlPlacards2.Controls.Add(placardLabel)
            Case clsERGENUM.PlacardPanels.RailPanel1
                pnlRail.Controls.Add(placardLabel)
            Case clsERGENUM.PlacardPanels.TruckPanel1
                pnlRoad.Controls.Add(placardLabel)
            Case clsERGENUM.PlacardPanels.RailPanel3
                pnlRail2.Controls.Add(placardLabel)
            Case clsERGENUM.PlacardPanels.TruckPanel3
                pnlRoad2.Controls.Add(placardLabel)
            Case clsERGENUM.PlacardPanels.TruckPanel4
                pnlRoad3.Controls.Add(placardLabel)
        End Select
        placardLabel = Nothing
        TextStyle = FontStyle.Regular
    End Sub

    ''' <summary>
    ''' Reads every row of the images table into a clsERGImage and hands it to AddImage one row at a
    ''' time. Any exception ends the loop, but images already added stay on their panels. The -20020
    ''' message is shown only for ENG, FRA or SPA, so any other language fails silently.
    ''' </summary>
    Private Sub LoadImages()
        Dim tempERGImage As libERG.clsERGImage
        Dim dtERGImages As DataTable
        Dim rowERGImages As DataRow

        Try
            dtERGImages = WELVITIAData.GetDataSet.Tables("images")

            For Each rowERGImages In dtERGImages.Rows
                tempERGImage = New libERG.clsERGImage
                With tempERGImage
                    ' Rows marked "no" always load from the english folder. Rows marked "yes" pick
                    ' the folder from selectedLanguage. Any other column value, or an unlisted
                    ' language, leaves ERGImage unset. The paths are relative, so they resolve
                    ' against the current working directory.
                    Select Case rowERGImages("language_specific")
                        Case "no"
                            .ERGImage = Drawing.Image.FromFile("english/" & rowERGImages("image_file_name").ToString)
                        Case "yes"
                            Select Case selectedLanguage
                                Case "ENG"
                                    .ERGImage = Drawing.Image.FromFile("english/" & rowERGImages("image_file_name").ToString)
                                Case "FRA"
                                    .ERGImage = Drawing.Image.FromFile("francais/" & rowERGImages("image_file_name").ToString)
                                Case "SPA"
                                    .ERGImage = Drawing.Image.FromFile("espanol/" & rowERGImages("image_file_name").ToString)
                            End Select
                    End Select
                    ' Val reads only the leading number and gives 0 for blank or non-numeric text.
                    ' For example, "120px" becomes 120 and "" becomes 0.
                    .ERGLarge = New Size(CInt(Val(rowERGImages("image_size_large_x"))), CInt(Val(rowERGImages("image_size_large_y"))))
                    .ERGSmall = New Size(CInt(Val(rowERGImages("image_size_small_x"))), CInt(Val(rowERGImages("image_size_small_y"))))
                    .ERGPanel = CInt(Val(rowERGImages("image_display_panel")))
                    .ERGXCoord = CInt(Val(rowERGImages("image_panel_x")))
                    .ERGYCoord = CInt(Val(rowERGImages("image_panel_y")))
                    ' -99 marks an image with no guide page. Both IIf branches yield the column's
                    ' Val, so a blank column stores 0, not -99.
                    .ERGGuideNumber = IIf(Val(rowERGImages("guide_number_cd")) <> -99, Val(rowERGImages("guide_number_cd")), -99)
                End With
                AddImage(tempERGImage)
            Next
        Catch ex As Exception
            Select Case selectedLanguage
                Case "ENG"
                    MessageBox.Show("-20020: An error occured while loading the images, " & ex.Message)
                Case "FRA"
                    MessageBox.Show("-20020: Une erreur s'est produite lors du chargement de l'image, " & ex.Message)
                Case "SPA"
                    MessageBox.Show("-20020: Se ha producido un error al cargar las imágenes, " & ex.Message)
            End Select
        End Try
        tempERGImage = Nothing
        dtERGImages = Nothing
        rowERGImages = Nothing

    End Sub

    ''' <summary>
    ''' Wraps the image in a ucPic and tags it with the source object so the handlers can recover it
    ''' from sender.Tag. Double-click opens the guide page, while right-click and hover both show
    ''' the preview.
    ''' </summary>
    Private Sub AddImage(ByVal ERGImage As libERG.clsERGImage)
        Dim tempPicture As PictureControl.ucPic

        tempPicture = New PictureControl.ucPic(ERGImage)

        tempPicture.Tag = ERGImage

        AddHandler tempPicture.PictureDoubleClick, AddressOf ERGPicture_Click
        AddHandler tempPicture.PictureRightClick, AddressOf ERGPicture_MouseHover
        AddHandler tempPicture.PictureMouseHover, AddressOf ERGPicture_MouseHover

        tempPicture.Location = New Point(ERGImage.ERGXCoord, ERGImage.ERGYCoord)
        Select Case ERGImage.ERGPanel
            Case clsERGENUM.PlacardPanels.TablePanel1
                pnlPlacards1.Controls.Add(tempPicture)
            Case clsERGENUM.PlacardPanels.TablePanel2
                pnlPlacards2.Controls.Add(tempPicture)
            Case clsERGENUM.PlacardPanels.RailPanel1
                pnlRail.Controls.Add(tempPicture)
            Case clsERGENUM.PlacardPanels.TruckPanel1
                pnlRoad.Controls.Add(tempPicture)
            Case clsERGENUM.PlacardPanels.RailPanel3
                pnlRail2.Controls.Add(tempPicture)
            Case clsERGENUM.PlacardPanels.TruckPanel3
                pnlRoad2.Controls.Add(tempPicture)
            Case clsERGENUM.PlacardPanels.TruckPanel4
                pnlRoad3.Controls.Add(tempPicture)
        End Select
        tempPicture = Nothing
    End Sub

    ''' <summary>
    ''' Switches the preview from text to picture. sender.Tag must hold a clsERGImage or the CType
    ''' throws. The preview's Left is the first visible panel's width plus 10; for example, a panel
    ''' 400 wide gives Left 410. If no panel is visible, Left keeps its last value.
    ''' </summary>
    Public Sub ERGPicture_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)

        lblTextLarge.Visible = False
        picLarge.Visible = True
        Dim tempImage As libERG.clsERGImage = CType(sender.tag, libERG.clsERGImage)


        picLarge.Image = tempImage.ERGImage
        picLarge.Tag = tempImage
        If pnlPlacards1.Visible Then
            picLarge.Left = pnlPlacards1.Width + 10
        ElseIf pnlPlacards2.Visible Then
            picLarge.Left = pnlPlacards2.Width + 10
        ElseIf pnlRoad.Visible Then
            picLarge.Left = pnlRoad.Width + 10
        ElseIf pnlRail.Visible Then
            picLarge.Left = pnlRail.Width + 10
        ElseIf pnlRail2.Visible Then
            picLarge.Left = pnlRail2.Width + 10
        ElseIf pnlRoad2.Visible Then
            picLarge.Left = pnlRoad2.Width + 10
        ElseIf pnlRoad3.Visible Then
            picLarge.Left = pnlRoad3.Width + 10
        End If
        tempImage = Nothing
    End Sub

    ''' <summary>
    ''' Updates the preview like the hover handler but leaves the visibility of picLarge and
    ''' lblTextLarge alone. It then jumps to the guide page unless the guide number is -99.
    ''' </summary>
    Public Sub ERGPicture_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        Dim tempImage As libERG.clsERGImage = CType(sender.tag, libERG.clsERGImage)

        picLarge.Image = tempImage.ERGImage
        picLarge.Tag = tempImage
        If pnlPlacards1.Visible Then
            picLarge.Left = pnlPlacards1.Width + 10
        ElseIf pnlPlacards2.Visible Then
            picLarge.Left = pnlPlacards2.Width + 10
        ElseIf pnlRoad.Visible Then
            picLarge.Left = pnlRoad.Width + 10
        ElseIf pnlRail.Visible Then
            picLarge.Left = pnlRail.Width + 10
        ElseIf pnlRail2.Visible Then
            picLarge.Left = pnlRail2.Width + 10
        ElseIf pnlRoad2.Visible Then
            picLarge.Left = pnlRoad2.Width + 10
        ElseIf pnlRoad3.Visible Then
            picLarge.Left = pnlRoad3.Width + 10
        End If
        ' Val of the text form makes the -99 test numeric, whether the number is stored as a
        ' string or a number.
        If Val(tempImage.ERGGuideNumber.ToString) = -99 Then
            'Do Nothing
        Else
            ' Clearing the search box and tagging the title "showall" come before UpdateDatagrid,
            ' so the grid is rebuilt for this guide number only.
            blankMaterial.GuideNumber = tempImage.ERGGuideNumber
            tstxtSearch.Text = ""
            UcGuidePageTitle1.Tag = "showall"
            UpdateDatagrid("basic", blankMaterial.GuideNumber)
            TabControl1.SelectedTab = TabControl1.TabPages("tabGuidePage")
        End If
        tempImage = Nothing
    End Sub

    ''' <summary>
    ''' Copies the hovered label's text into lblTextLarge at a fixed 10 point Arial. Only bold
    ''' carries over; underline and the original size are dropped.
    ''' </summary>
    Public Sub ERGText_Hover(ByVal sender As Object, ByVal e As System.EventArgs)
        picLarge.Visible = False
        lblTextLarge.Visible = True
        lblTextLarge.Text = sender.text
        If sender.font.bold Then
            lblTextLarge.Font = New Font("Arial", 10, FontStyle.Bold)
        Else
            lblTextLarge.Font = New Font("Arial", 10, FontStyle.Regular)
        End If
    End Sub
#End Region

#Region "click handlers"

#Region "Placards, Rail, Road"

    ''' <summary>
    ''' Each of the seven panel buttons shows only its own panel, hides the rest and clears both
    ''' preview contents. The preview handlers depend on this single visible panel to choose their
    ''' offset.
    ''' </summary>
    Private Sub btnPlacards1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlacards1.Click
        pnlPlacards2.Visible = False
        pnlPlacards1.Visible = True
        pnlRoad.Visible = False
        pnlRoad2.Visible = False
        pnlRoad3.Visible = False
        pnlRail.Visible = False
        pnlRail2.Visible = False
        lblTextLarge.Text = ""
        lblTextLarge.Visible = False
        picLarge.Image = Nothing
    End Sub

    Private Sub btnPlacards2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlacards2.Click
        pnlPlacards2.Visible = True
        pnlPlacards1.Visible = False
        pnlRoad.Visible = False
        pnlRoad2.Visible = False
        pnlRoad3.Visible = False
        pnlRail.Visible = False
        pnlRail2.Visible = False
        lblTextLarge.Text = ""
        lblTextLarge.Visible = False
        picLarge.Image = Nothing
    End Sub

    Private Sub btnRail1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRail1.Click
        pnlPlacards2.Visible = False
        pnlPlacards1.Visible = False
        pnlRoad.Visible = False
        pnlRoad2.Visible = False
        pnlRoad3.Visible = False
        pnlRail.Visible = True
        pnlRail2.Visible = False
        lblTextLarge.Text = ""
        lblTextLarge.Visible = False
        picLarge.Image = Nothing
    End Sub

    Private Sub btnRail2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRail2.Click
        pnlPlacards2.Visible = False
        pnlPlacards1.Visible = False
        pnlRoad.Visible = False
        pnlRoad2.Visible = False
        pnlRoad3.Visible = False
        pnlRail.Visible = False
        pnlRail2.Visible = True
        lblTextLarge.Text = ""
        lblTextLarge.Visible = False
        picLarge.Image = Nothing
    End Sub

    Private Sub btnRoad1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRoad1.Click
        pnlPlacards2.Visible = False
        pnlPlacards1.Visible = False
        pnlRoad.Visible = True
        pnlRoad2.Visible = False
        pnlRoad3.Visible = False
        pnlRail.Visible = False
        pnlRail2.Visible = False
        lblTextLarge.Text = ""
        lblTextLarge.Visible = False
        picLarge.Image = Nothing
    End Sub

    Private Sub btnRoad2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRoad2.Click
        pnlPlacards2.Visible = False
        pnlPlacards1.Visible = False
        pnlRoad.Visible = False
        pnlRoad2.Visible = True
        pnlRoad3.Visible = False
        pnlRail.Visible = False
        pnlRail2.Visible = False
        lblTextLarge.Text = ""
        lblTextLarge.Visible = False
        picLarge.Image = Nothing
    End Sub

    Private Sub btnRoad3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRoad3.Click
        pnlPlacards2.Visible = False
        pnlPlacards1.Visible = False
        pnlRoad.Visible = False
        pnlRoad2.Visible = False
        pnlRoad3.Visible = True
        pnlRail.Visible = False
        pnlRail2.Visible = False
        lblTextLarge.Text = ""
        lblTextLarge.Visible = False
        picLarge.Image = Nothing
    End Sub

#End Region

    ''' <summary>
    ''' Uses the Tag left on picLarge by the hover or click handlers. Unlike ERGPicture_Click, it
    ''' stores the guide number before the -99 test, so a -99 replaces blankMaterial.GuideNumber.
    ''' </summary>
    Private Sub picLarge_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picLarge.MouseDoubleClick
        Dim tempImage As libERG.clsERGImage = CType(sender.tag, libERG.clsERGImage)
        blankMaterial.GuideNumber = tempImage.ERGGuideNumber
        If Val(blankMaterial.GuideNumber.ToString) = -99 Then
            'Do Nothing
        Else
            tstxtSearch.Text = ""
            UcGuidePageTitle1.Tag = "showall"
            UpdateDatagrid("basic", blankMaterial.GuideNumber)
            TabControl1.SelectedTab = TabControl1.TabPages("tabGuidePage")
        End If
        tempImage = Nothing
    End Sub

#End Region

#Region "Table of Contents"

    ''' <summary>
    ''' Disables the advanced search button and closes the search panel if it is open. PerformClick
    ''' then runs btnPlacards1_Click, which resets the placard view to its first panel.
    ''' </summary>
    Private Sub tsbtnPlacards_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnPlacards.Click
        tsbtnAdvSearch.Enabled = False
        If pnlSearch.Visible = True Then
            AdvSearchShow(False)
        End If
        TabControl1.SelectedTab = tabPlacards
        btnPlacards1.PerformClick()
    End Sub

    ''' <summary>
    ''' The label's Tag holds the EntryEvent string set by LoadTOC, and that string selects the
    ''' action. "noaction" deliberately does nothing, and unmatched tags fall through to the RTF
    ''' check.
    ''' </summary>
    Private Sub TOCEntry_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim tempEntry As Label = CType(sender, Label)

        Try
            Select Case tempEntry.Tag

                Case "noaction"

                Case "placards"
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
                    ' Mid starting at Len-3 takes the last four characters; for example,
                    ' "guide.rtf" (9 characters) starts at 6 and gives ".rtf". A tag shorter than
                    ' four characters gives a start below 1, which makes Mid throw, and the error
                    ' is reported as -20030.
                    If Mid(tempEntry.Tag, Len(tempEntry.Tag) - 3, 4) = ".rtf" Then
                        ' Clearing first means the new file replaces the document rather than
                        ' adding to it.
                        txtxtDocument.Clear()
                        txtxtDocument.Load(tempEntry.Tag, NorvoZo.StreamType.RichTextFormat)
                        txtxtDocument.Focus()
                    End If

            End Select
        Catch ex As Exception
            Select Case selectedLanguage
                Case "ENG"
                    MessageBox.Show("-20030: An error occured in the mouse click event handler, " & ex.Message)
                Case "FRA"
                    MessageBox.Show("-20030: Une erreur s'est produite dans l'événement en un clic de souris, " & ex.Message)
                Case "SPA"
                    MessageBox.Show("-20030: Se ha producido un error en el manejador de evento clic del mouse, " & ex.Message)
            End Select
        End Try
        tempEntry = Nothing
    End Sub

    ''' <summary>
    ''' Shows lblFloat over the hovered entry with its trimmed text (so the indent spaces are
    ''' removed), its colour and its tag, on a white background. The pnlTOC offsets turn the panel
    ''' position into a form position. The label is centred vertically; for example, an entry at Top
    ''' 32 and Height 16, pnlTOC.Top 100 and lblFloat.Height 20 gives 32 + 100 - 10 + 8 = 130.
    ''' </summary>
    Private Sub TOCEntry_MouseHover(ByVal sender As Object, ByVal e As EventArgs)
        Dim tempLabel As Label = CType(sender, Label)

        lblFloat.Font = New Font("Microsoft Sans Serif", 10, FontStyle.Regular, GraphicsUnit.Point)
        lblFloat.Text = Trim(tempLabel.Text)
        lblFloat.Tag = tempLabel.Tag
        lblFloat.ForeColor = tempLabel.ForeColor
        lblFloat.BackColor = Color.White
        lblFloat.Left = tempLabel.Left + pnlTOC.Left + 2
        lblFloat.Top = tempLabel.Top + pnlTOC.Top - lblFloat.Height / 2 + tempLabel.Height / 2
        lblFloat.Visible = True
        tempLabel = Nothing
    End Sub

    ''' <summary>
    ''' Reapplies the same fonts LoadTOC uses: 9 point bold for bold labels and 8.25 point regular
    ''' for all others. A new Font is created on each leave.
    ''' </summary>
    Private Sub TOCEntry_MouseLeave(ByVal sender As Object, ByVal e As EventArgs)
        Dim tempLabel As Label = CType(sender, Label)
        If tempLabel.Font.Bold Then
            tempLabel.Font = New Font("Microsoft Sans Serif", 9, FontStyle.Bold, GraphicsUnit.Point)
        Else
            tempLabel.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular, GraphicsUnit.Point)
        End If
        tempLabel = Nothing
    End Sub

    ''' <summary>
    ''' Creates one label per TOCArray entry, in array order, and stacks them vertically in pnlTOC.
    ''' Title entries are bold and taller and get no handlers, so they cannot be clicked or hovered.
    ''' </summary>
    Private Sub LoadTOC()
        Dim tempTOCEntry As clsTOCEntry
        Dim tempLabel As Label
        Dim index As Integer = 0
        Dim FirstinTitled As Boolean = False
        Dim fontR As New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular, GraphicsUnit.Point)
        Dim fontT As New Font("Microsoft Sans Serif", 9, FontStyle.Bold, GraphicsUnit.Point)

        For Each tempTOCEntry In TOCArray
            tempLabel = New Label
            tempLabel.Height = 16
            If tempTOCEntry.Indent Then
                ' Indented entries get four leading spaces in their text instead of a Left offset,
                ' so every label sits at the same Left.
                tempLabel.Text = "    " & tempTOCEntry.DisplayText
            Else
                tempLabel.Text = tempTOCEntry.DisplayText
            End If

            tempLabel.AutoSize = True
            tempLabel.Tag = tempTOCEntry.EntryEvent

            If tempTOCEntry.Title = False Then
                tempLabel.Font = fontR
                tempLabel.ForeColor = tempTOCEntry.Colour
                AddHandler tempLabel.MouseHover, AddressOf TOCEntry_MouseHover
                AddHandler tempLabel.MouseLeave, AddressOf TOCEntry_MouseLeave
                AddHandler tempLabel.Click, AddressOf TOCEntry_Click
            Else
                FirstinTitled = True
                tempLabel.Height = 18
                tempLabel.Font = fontT
                tempLabel.ForeColor = tempTOCEntry.Colour

            End If

            ' index counts only the labels added here, so pnlTOC.Controls(index - 1) is the
            ' previous entry only if the panel starts empty.
            If index = 0 Then
                tempLabel.Top = 0
            Else
                ' A title gets 4 extra pixels above it. For example, after an entry at Top 32, a
                ' title goes to 32 + 18 + 4 = 54 and the next normal entry to 54 + 16 = 70.
                ' FirstinTitled is set for each title and cleared once used, so the gap applies to
                ' every title after the first position.
                If tempLabel.Height = 18 And FirstinTitled = True Then
                    tempLabel.Top = pnlTOC.Controls(index - 1).Top + tempLabel.Height + 4
                    FirstinTitled = False
                Else
                    tempLabel.Top = pnlTOC.Controls(index - 1).Top + tempLabel.Height
                End If

            End If

            pnlTOC.Controls.Add(tempLabel)
            index = index + 1

        Next
        index = 0
        FirstinTitled = False

        tempTOCEntry = Nothing
        tempLabel = Nothing
        fontT = Nothing
        fontR = Nothing

    End Sub

#End Region

    ''' <summary>
    ''' Pops the dangerous good pushed by ProductSelected and shows its guide page again. The parent
    ''' option is hidden because that level has been left.
    ''' </summary>
    Private Sub UcTIH1_ParentSelected() Handles UcTIH1.ParentSelected
        Dim parentGood As libERG.clsDangerousGood
        parentGood = WaterStack.Pop()
        UcTIH1.ShowParent = False
        createGuidePage(parentGood)
        parentGood = Nothing

    End Sub

    ''' <summary>
    ''' Pushes the current good before showing the reaction product so ParentSelected can return to
    ''' it. The two handlers work as a matched push/pop pair.
    ''' </summary>
    Private Sub UcTIH1_ProductSelected(ByVal waterGas As libERG.clsDangerousGood) Handles UcTIH1.ProductSelected
        WaterStack.Push(UcTIH1.DangerousGood)

        UcTIH1.ShowParent = True
        createGuidePage(waterGas)

    End Sub

    ''' <summary>
    ''' Toggles the Izone overlay. Opening it hides picZone so only one zone overlay shows at a
    ''' time. It is centred on the form; for example, a 400x300 picture on an 800x600 form lands at
    ''' (200, 150).
    ''' </summary>
    Private Sub Izone_Clicked() Handles UcTIH2.ShowIZone, UcTIH1.ShowIZone, UcTIH3.ShowIZone
        If picIzone.Visible = True Then
            picIzone.Visible = False
        Else
            picZone.Visible = False

            picIzone.Location = New Point((Me.Width - picIzone.Width) / 2, (Me.Height - picIzone.Height) / 2)
            picIzone.BringToFront()
            picIzone.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Toggles the BLEVE overlay, centred like the zone overlays, without hiding either zone
    ''' picture.
    ''' </summary>
    Private Sub BLEVE_Clicked() Handles UcTIH3.ShowBLEVE

        If picBLEVE.Visible = True Then
            picBLEVE.Visible = False
        Else
            picBLEVE.Location = New Point((Me.Width - picBLEVE.Width) / 2, (Me.Height - picBLEVE.Height) / 2)
            picBLEVE.BringToFront()
            picBLEVE.AutoSize = True
            picBLEVE.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Mirrors Izone_Clicked: opening it hides picIzone and centres picZone on the form.
    ''' </summary>
    Private Sub Zone_Clicked() Handles UcTIH2.ShowZone, UcTIH1.ShowZone, UcTIH3.ShowZone
        If picZone.Visible = True Then
            picZone.Visible = False
        Else
            picIzone.Visible = False
            picZone.Location = New Point((Me.Width - picZone.Width) / 2, (Me.Height - picZone.Height) / 2)
            picZone.BringToFront()
            picZone.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Clicking an overlay hides it, just as the toggle event does when the overlay is already
    ''' showing.
    ''' </summary>
    Private Sub picIzone_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picIzone.Click
        picIzone.Visible = False
    End Sub

    Private Sub picBLEVE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picBLEVE.Click
        picBLEVE.Visible = False
    End Sub

    Private Sub picZone_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picZone.Click
        picZone.Visible = False
    End Sub



End Class
