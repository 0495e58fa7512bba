' Renders the guide page for one dangerous good into a rich text box, and keeps the guide list,
' the background page cache and the unit settings in step with it. createGuidePage reads its
' sentences from the guidePages cache once the background worker has set pagesLoaded, and from
' WELVITIAData before that. It then lays out the TIH, Table 3, water-reactive and weapon panels
' above the text and builds a single RTF string for rtbGuidePage. The worker runs LoadPages to
' fill guidePages for guides 111 to 174, which land in slots 0 to 63. Setting lstGuidePages.Tag to
' "noaction" stops the selection handler from calling createGuidePage again while code changes the
' selection. SetUnits toggles appUnits and passes it to the TIH controls.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Resources
Imports System.ComponentModel
Imports libERG
Imports System.Text.RegularExpressions
Imports NorvoZo
Imports NorvoZo.Windows.Forms

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "GuidePage"

    ''' <summary>
    ''' Builds and shows the full guide page for one material. The guide list passes the shared
    ''' blankMaterial with only GuideNumber changed. GuideNumber is used as Val(GuideNumber) - 111
    ''' to index guidePages and the 64-entry list, so those lookups need a number from 111 to 174.
    ''' </summary>
    Public Sub createGuidePage(ByVal dangerousGood As clsDangerousGood)

        'Show a guide page with specific material information and hazards

        Dim currentGuidePage As New clsGuidePage
        Dim newGuidePage As New clsGuidePage
        Dim title As String = ""

        'set table 3 travel arrow visibility
        btnToTable3.Visible = False

        switchLanguage.dangerousgood = dangerousGood
        UcGuidePageTitle1.DangerousGood = dangerousGood

        'load guide page
        rtbGuidePage.Enabled = False

        ' pagesLoaded is set by RunWorkerCompleted. A fresh clsGuidePage takes the cached page's
        ' sentences and subtitle, so the Material assignment below lands on this object and not on
        ' the cached entry. For example, guide "128" gives 128 - 111 = index 17.
        If pagesLoaded Then
            newGuidePage.GuideSentences = guidePages(Val(dangerousGood.GuideNumber) - 111).GuideSentences
            newGuidePage.subTitle = guidePages(Val(dangerousGood.GuideNumber) - 111).subTitle
        Else
            ' Until the cache is ready, the page is read directly for this guide number.
            newGuidePage = WELVITIAData.GetGuidePage(dangerousGood.GuideNumber)
        End If
        newGuidePage.Material = dangerousGood

        UcGuidePageTitle1.SubTitle = newGuidePage.subTitle
        UcGuidePageTitle1.Refresh()

        ' The box stays hidden, and disabled, while the panels and text are rebuilt. It is shown
        ' again once the new RTF is in place.
        rtbGuidePage.Visible = False

        ' A material with an empty name skips every panel block below. Only the guide text, list
        ' selection and footnote are then updated.
        If Not dangerousGood.Name = "" Then


            'add TIH data, if required
            If newGuidePage.Material.TIH Then
                ' Each panel block below sets the title and text box positions itself, so when
                ' several blocks apply, the last one to run decides the final layout. Here the
                ' title sits 6 pixels under the TIH panel and the text box 5 pixels under the
                ' title. The text box height is the tab height minus both control heights and a
                ' fixed 101.
                newGuidePage.Material.TIHInfo = WELVITIAData.GetTIHInfo(newGuidePage.Material)
                UcTIH1.DangerousGood = newGuidePage.Material
                UcTIH1.Visible = True
                UcTIH1.ChangeUnit = appUnits

                UcGuidePageTitle1.Top = UcTIH1.Top + UcTIH1.Height + 6
                rtbGuidePage.Top = UcGuidePageTitle1.Top + UcGuidePageTitle1.Height + 5
                rtbGuidePage.Height = tabGuidePage.Height - UcTIH1.Height - UcGuidePageTitle1.Height - 101
            End If

            ' Scans Table3distinctUN row by row for this UN number; Exit For keeps the first
            ' match. A match stores the row in Table3UNcmbIndex, sets the button text for the
            ' current language, and leaves the button height plus 10 pixels below UcTIH1. Rows
            ' that don't match hide the button, so after the loop it is visible only if some row
            ' matched.
            For row = 0 To Table3distinctUN.Rows.Count - 1
                If newGuidePage.Material.UN = Table3distinctUN.Rows(row).Item("un_number") Then
                    UcTIH3.DangerousGood = newGuidePage.Material
                    Table3UNcmbIndex = row
                    btnToTable3.Visible = True

                    Select Case selectedLanguage
                        Case "ENG"
                            btnToTable3.Text = "CLICK HERE for TABLE 3"
                        Case "FRA"
                            btnToTable3.Text = "CLIQUEZ ICI pour le TABLEAU 3"
                        Case "SPA"
                            btnToTable3.Text = "Haga Clic Aquí para TABLA 3"
                    End Select

                    UcTIH3.ChangeUnit = appUnits
                    UcGuidePageTitle1.Top = UcTIH1.Top + UcTIH1.Height + btnToTable3.Height + 10
                    rtbGuidePage.Top = UcGuidePageTitle1.Top + UcGuidePageTitle1.Height + 5
                    rtbGuidePage.Height = tabGuidePage.Height - UcTIH1.Height - UcGuidePageTitle1.Height - 101
                    Exit For
                Else
                    btnToTable3.Visible = False
                End If
            Next row

            'add water reactive product data, if required
            If newGuidePage.Material.Water Then
                ' Only a water-reactive material that is also flagged as spilled gets the gas
                ' warning and panel from this block.
                If newGuidePage.Material.Spilled Then
                    Dim gasMaterial As clsDangerousGood
                    Dim waterKey As String
                    Dim message As String = ""
                    Dim gases As String = ""
                    Dim frm As frmMessageBox = Nothing

                    ' The key, built from UN number, guide number and name, looks up an entry in
                    ' WELVITIAData.GasArray, and that entry's Gas list is copied onto this
                    ' material. The lookup must find an entry, because .Gas is read from the
                    ' result directly.
                    waterKey = GenWaterKey(newGuidePage.Material.UN, newGuidePage.Material.GuideNumber, newGuidePage.Material.Name)
                    newGuidePage.Material.Gas = CType(WELVITIAData.GasArray(waterKey), clsDangerousGood).Gas

                    ' Each language branch builds the same message: a warning line, a blank line,
                    ' the material name and UN number, two line breaks, then one gas name per
                    ' line. For example, two gases put their two names on separate lines after the
                    ' blank line.
                    Select Case selectedLanguage
                        Case "ENG"
                            title = "Gas(es) Produced"
                            message = "WARNING: Toxic Inhalation Hazard!" & vbNewLine & vbNewLine
                            message = message & "When spilled in water, " & newGuidePage.Material.Name & ", ID No. " & newGuidePage.Material.UN & ", produces large amounts of toxic vapours of "
                            For Each gasMaterial In newGuidePage.Material.Gas
                                gases = gases & gasMaterial.Name & vbNewLine
                            Next
                            message = message & vbNewLine & vbNewLine & gases & vbNewLine

                            frm = New frmMessageBox(message, title, "OK", DialogResult.OK, "", DialogResult.Cancel, 250, 250, True, "ENG", False)

                        Case "FRA"
                            title = "Gaz produit(s)"
                            message = "ATTENTION: Toxique par inhalation!" & vbNewLine & vbNewLine
                            message = message & "Lors d'un déversement dans l'eau, " & newGuidePage.Material.Name & ", NIP " & newGuidePage.Material.UN & ", génère de grandes quantités de vapeurs toxiques de "
                            For Each gasMaterial In newGuidePage.Material.Gas
                                gases = gases & gasMaterial.Name & vbNewLine
                            Next
                            message = message & vbNewLine & vbNewLine & gases & vbNewLine

                            frm = New frmMessageBox(message, title, "OK", DialogResult.OK, "", DialogResult.Cancel, 250, 250, True, "ENG", False)

                        Case "SPA"
                            title = "Gas(es) producido(s)"
                            message = "PELIGRO: Riesgo de Inhalación Tóxica!" & vbNewLine & vbNewLine
                            message = message & "Cuando es derramado en agua, " & newGuidePage.Material.Name & ", NIP " & newGuidePage.Material.UN & ", produce grandes cantidades de vapores tóxicos de "
                            For Each gasMaterial In newGuidePage.Material.Gas
                                gases = gases & gasMaterial.Name & vbNewLine
                            Next
                            message = message & vbNewLine & vbNewLine & gases & vbNewLine

                            frm = New frmMessageBox(message, title, "OK", DialogResult.OK, "", DialogResult.Cancel, 250, 250, True, "ENG", False)

                    End Select

                    ' The dialog appears only while the guide page tab is selected. The gas and
                    ' TIH data below are loaded either way.
                    If TabControl1.SelectedTab.Tag = "guidepage" Then frm.ShowDialog()

                    ' Each produced gas gets its own TIH data, as does the material itself, before
                    ' UcTIH1 receives the material.
                    For Each gasMaterial In newGuidePage.Material.Gas
                        gasMaterial.TIHInfo = WELVITIAData.GetTIHInfo(gasMaterial)
                    Next

                    newGuidePage.Material.TIHInfo = WELVITIAData.GetTIHInfo(newGuidePage.Material)

                    UcTIH1.DangerousGood = newGuidePage.Material
                    UcTIH1.Visible = True
                    UcTIH1.ChangeUnit = appUnits

                    UcTIH3.ChangeUnit = appUnits
                    UcGuidePageTitle1.Top = UcTIH1.Top + UcTIH1.Height + 6
                    rtbGuidePage.Top = UcGuidePageTitle1.Top + UcGuidePageTitle1.Height + 5
                    rtbGuidePage.Height = tabGuidePage.Height - UcTIH1.Height - UcGuidePageTitle1.Height - 101
                    gasMaterial = Nothing
                    waterKey = Nothing

                End If
            End If

            'add weapon of mass destruction data, if required
            If newGuidePage.Material.Weapon Then
                ' Weapon materials use the same TIH panel layout as a TIH material, with the panel
                ' above the title.
                newGuidePage.Material.TIHInfo = WELVITIAData.GetTIHInfo(newGuidePage.Material)

                UcTIH1.DangerousGood = newGuidePage.Material
                UcTIH1.Visible = True
                UcTIH1.ChangeUnit = appUnits
                UcTIH3.ChangeUnit = appUnits
                UcGuidePageTitle1.Top = UcTIH1.Top + UcTIH1.Height + 6
                rtbGuidePage.Top = UcGuidePageTitle1.Top + UcGuidePageTitle1.Height + 5
                rtbGuidePage.Height = tabGuidePage.Height - UcTIH1.Height - UcGuidePageTitle1.Height - 101
            End If
        End If

        'add sentences to rich textbox
        rtbGuidePage.Text = ""

        ' SelectAll applies the tab stops and margin to the whole empty box, and the RTF below
        ' carries matching stops of its own. At 15 twips per pixel, \tx1125, \tx3675 and \tx10275
        ' equal 75, 245 and 685 pixels, the values set here.
        rtbGuidePage.SelectAll()


        rtbGuidePage.SelectionTabs = New Integer() {75, 245, 685}
        rtbGuidePage.Width = 728

        rtbGuidePage.RightMargin = 685

        ' The three last* strings remember the previous sentence's headings, so each heading is
        ' written once per run of sentences that share it. NoSpace is True right after a category
        ' header, which suppresses the thin separator before the first subcategory.
        Dim lastCategory As String = ""
        Dim lastSubCategory As String = ""
        Dim lastGroupText As String = ""
        Dim NoSpace As Boolean = False
        Dim gs As clsGuideSentence
        Dim sentenceCounter As Integer = 0
        Dim doc As String = ""

        doc = doc & "{\rtf1\ansi\ansicpg1252\deff0\deflang1033{\fonttbl{\f0\fnil Arial;}{\f1\fnil\fcharset0 Microsoft Sans Serif;}{\f2\fnil\fcharset2 Symbol;}}" & vbNewLine
        doc = doc & "{\colortbl ;\red255\green250\blue250;\red0\green0\blue0;\red192\green192\blue192;\red255\green255\blue255;\red10\green175\blue10;}" & vbNewLine
        doc = doc & "\viewkind4\uc1" & vbNewLine
        For Each gs In newGuidePage.GuideSentences

            sentenceCounter += 1

            'check if it is a new category type
            If gs.Category.Equals(lastCategory) = False Then
                NoSpace = True
                lastCategory = gs.Category.ToString

                'FIX GUIDE 121/167 - no category (burst carton/cylinder)
                If dangerousGood.GuideNumber = "167" OrElse dangerousGood.GuideNumber = "121" Then
                    ' These empty paragraphs are written before every category header of guides
                    ' 121 and 167, not only the first one.
                    doc = doc & "\par\par\par\par\par\par\par\par\par\par\par\par\par\par\par"
                End If

                ' A category header is bold 12-point text (\fs24 counts half-points), near-white
                ' on black. \pard first resets paragraph settings such as an earlier bullet's
                ' indent. Two tabs move the text to the second stop, and the closing tab extends
                ' the black band to the last stop.
                doc = doc & "\pard\tx1125\tx3675\tx10275\cf1\highlight2\f0\fs24\tab\tab\b " & gs.Category.ToString & "\b0\tab\par" & vbNewLine

            End If

            'check if it is a new subcategory type
            If gs.SubCategory.Equals(lastSubCategory) = False Then
                ' "-1" marks a sentence with no subcategory. It updates lastSubCategory but writes
                ' nothing, so a later real subcategory still differs and gets its header.
                lastSubCategory = gs.SubCategory
                If Not lastSubCategory = "-1" Then
                    If Not NoSpace Then
                        ' The separator is a 1-point (\fs2) underlined tab on white reaching the
                        ' last tab stop, drawn as a thin rule above the subcategory.
                        doc = doc & "\pard\tx10275\cf2\fs2\highlight4\ul\tab\ul0\par" & vbNewLine
                    End If
                    ' A subcategory header is bold 12-point black text on grey.
                    doc = doc & "\cf2\fs24\highlight3\b " & gs.SubCategory.ToString & "\b0\par" & vbNewLine

                    NoSpace = False

                End If
            End If

            'check if it is a new group text type
            If gs.GroupText.Equals("-1") = False And gs.GroupText.Equals(lastGroupText) = False Then
                ' "-1" means no group text and never updates lastGroupText. So a group text that
                ' returns after "-1" sentences, or carries over into a new category, is not
                ' written again.
                lastGroupText = gs.GroupText
                doc = doc & "\cf2\fs20\highlight4\b " & gs.GroupText.ToString & "\b0\par" & vbNewLine
                NoSpace = False
            End If

            'Add Sentence

            Dim stringseeTable1guide As Boolean = False
            Dim stringforhighlightedmaterials As Boolean = False
            Dim sentence1 As String = ""
            Dim sentence2 As String = ""
            Dim sentence3 As String = ""

            ' The condition reduces to: the sentence equals the English, Spanish or French Table 1
            ' reference. The replacement pieces come from selectedLanguage, not from which text
            ' matched, and they stay empty for any other language. Only the bullet, non-bold
            ' branch below uses them.
            If Not ((gs.Sentence <> "See Table 1 - Initial Isolation and Protective Action Distances.") AndAlso (gs.Sentence <> "Vea la Tabla 1 - Distancias de Aislamiento Inicial y Acción Protectora.")) OrElse (gs.Sentence = "Voir le Tableau 1 - Distances d'isolation initiale et d'activités de protection.") Then
                stringseeTable1guide = True

                If selectedLanguage = "ENG" Then
                    sentence1 = "See"
                    sentence2 = "Table 1 - Initial Isolation and Protective Action Distances."

                ElseIf selectedLanguage = "FRA" Then
                    sentence1 = "Voir le"
                    sentence2 = "Tableau 1 - Distances d'isolation initiale et d'activités de protection."

                ElseIf selectedLanguage = "SPA" Then
                    sentence1 = "Vea la"
                    sentence2 = "Tabla 1 - Distancias de Aislamiento Inicial y Acción Protectora."

                End If


            ElseIf Not ((gs.Sentence <> "For highlighted materials: see Table 1 - Initial Isolation and Protective Action Distances.") AndAlso (gs.Sentence <> "Para los materiales resaltados: vea la Tabla 1 - Distancias de Aislamiento Inicial y Acción Protectora.")) OrElse (gs.Sentence = "Pour les matières surlignées: voir le Tableau 1 - Distances d'isolation initiale et d'activités de protection.") Then
                ' Same test for the highlighted-materials reference. The text is split into three
                ' pieces so the middle phrase can be shown on green.
                stringforhighlightedmaterials = True
                If selectedLanguage = "ENG" Then
                    sentence1 = "For"
                    sentence2 = "highlighted materials"
                    sentence3 = ": see Table 1 - Initial Isolation and Protective Action Distances."

                ElseIf selectedLanguage = "FRA" Then
                    sentence1 = "Pour les"
                    sentence2 = "matières surlignées"
                    sentence3 = ": voir le Tableau 1 - Distances d'isolation initiale et d'activités de protection."

                ElseIf selectedLanguage = "SPA" Then
                    sentence1 = "Para los"
                    sentence2 = "materiales resaltados"
                    sentence3 = ": vea la Tabla 1 - Distancias de Aislamiento Inicial y Acción Protectora."

                End If

            End If

            'add bullet and highlight back - only if not a table
            If gs.Bullet = True And gs.Bold = False Then
                If stringseeTable1guide = True Then
                    ' \fi-140\li140 gives a 140-twip hanging indent, so wrapped lines align after
                    ' the escaped bullet character. The Table 1 title is set on \highlight5, the
                    ' green background.
                    doc = doc & String.Format("\cf2\fs20\fi-140\li140\highlight4\'b7 {0} \cf2\fs20\fi-140\li140\highlight5 {1}{2}", sentence1, sentence2, "\par")
                ElseIf stringforhighlightedmaterials = True Then
                    doc = doc & String.Format("\cf2\fs20\fi-140\li140\highlight4\'b7 {0} \cf2\fs20\fi-140\li140\highlight5 {1}\cf2\fs20\fi-140\li140\highlight4 {2}{3}", sentence1, sentence2, sentence3, "\par")
                Else
                    doc = doc & "\cf2\fs20\fi-140\li140\highlight4\'b7 " & gs.Sentence.ToString & "\par"

                End If

                'add space if not the last guide sentence
                If Not sentenceCounter = newGuidePage.GuideSentences.Count Then
                    ' RTF readers ignore line breaks in the source. The visible break comes from
                    ' \par, so this newline only separates the markup.
                    doc = doc & vbNewLine
                End If
                NoSpace = False

            ElseIf gs.Bullet = True And gs.Bold Then

                ' Bold bullet sentences use the same hanging indent and bullet, wrapped in \b and
                ' \b0.
                doc = doc & "\cf2\fs20\b\fi-140\li140\highlight4\'b7 " & gs.Sentence.ToString & "\b0\par" & vbNewLine
                NoSpace = False

            ElseIf gs.Bullet = False And gs.Bold Then
                doc = doc & "\cf2\fs20\b\highlight4 " & gs.Sentence.ToString & "\b0\par" & vbNewLine
                NoSpace = False

            Else
                ' Plain sentences get no bullet and no bold, just 10-point black text on white.
                doc = doc & "\cf2\fs20\highlight4 " & gs.Sentence.ToString & "\par"
                If Not sentenceCounter = newGuidePage.GuideSentences.Count Then
                    doc = doc & vbNewLine
                End If

                NoSpace = False
            End If
        Next


        ' Inline <sub> and <b> tags from the sentences become RTF control words. The space after
        ' each control word is taken as its delimiter, so no extra space appears in the text.
        doc = doc.Replace("<sub>", "\sub ")
        doc = doc.Replace("</sub>", "\nosupersub ")
        doc = doc.Replace("<b>", "\b ")
        doc = doc.Replace("</b>", "\b0 ")

        ' Each of the three language placeholders becomes a new paragraph holding the same
        ' embedded metafile picture. \picwgoal735 and \pichgoal405 size it at 735 by 405 twips,
        ' about 49 by 27 pixels.
        doc = doc.Replace("[FLAG]", "\par{\pict\wmetafile8\picw1296\pich714\picwgoal735\pichgoal405 010009000003ba00000000009100000000000400000003010800050000000b0200000000050000000c021b003100030000001e000400000007010400040000000701040091000000410b2000cc001b003100000000001b0031000000000028000000310000001b0000000100010000000000000000000000000000000000000000000000000000000000ffffff00ffffffffffff8001ffffffffffff8001ffffffffffff8001ffffffffffff8001800ffffff8008001800ffffff8008001800fff7ff8008001800fff7ff8008001800fff7ff8008001800fff7ff8008001800ff007f8008001800ff007f8008001800fc001f8008000800f800078008001800e000038008001800f000078008001800f000078008001800f000078008001800fe80bf8008001800ff80ff8008001800ff80ff8008001800ff637f8008001800ffe3ff8008001800fff7ff8008001800ffffff8008001800ffffff8008000ffffffffffff8000040000002701ffff030000000000}")
        doc = doc.Replace("[DRAPEAU]", "\par{\pict\wmetafile8\picw1296\pich714\picwgoal735\pichgoal405 010009000003ba00000000009100000000000400000003010800050000000b0200000000050000000c021b003100030000001e000400000007010400040000000701040091000000410b2000cc001b003100000000001b0031000000000028000000310000001b0000000100010000000000000000000000000000000000000000000000000000000000ffffff00ffffffffffff8001ffffffffffff8001ffffffffffff8001ffffffffffff8001800ffffff8008001800ffffff8008001800fff7ff8008001800fff7ff8008001800fff7ff8008001800fff7ff8008001800ff007f8008001800ff007f8008001800fc001f8008000800f800078008001800e000038008001800f000078008001800f000078008001800f000078008001800fe80bf8008001800ff80ff8008001800ff80ff8008001800ff637f8008001800ffe3ff8008001800fff7ff8008001800ffffff8008001800ffffff8008000ffffffffffff8000040000002701ffff030000000000}")
        doc = doc.Replace("[BANDERA]", "\par{\pict\wmetafile8\picw1296\pich714\picwgoal735\pichgoal405 010009000003ba00000000009100000000000400000003010800050000000b0200000000050000000c021b003100030000001e000400000007010400040000000701040091000000410b2000cc001b003100000000001b0031000000000028000000310000001b0000000100010000000000000000000000000000000000000000000000000000000000ffffff00ffffffffffff8001ffffffffffff8001ffffffffffff8001ffffffffffff8001800ffffff8008001800ffffff8008001800fff7ff8008001800fff7ff8008001800fff7ff8008001800fff7ff8008001800ff007f8008001800ff007f8008001800fc001f8008000800f800078008001800e000038008001800f000078008001800f000078008001800f000078008001800fe80bf8008001800ff80ff8008001800ff80ff8008001800ff637f8008001800ffe3ff8008001800fff7ff8008001800ffffff8008001800ffffff8008000ffffffffffff8000040000002701ffff030000000000}")

        ' Mono's RichTextBox reads an Rtf string as ASCII, so accented letters go in as \u escapes.
        doc = Regex.Replace(doc, "[^\x00-\x7F]", Function(m) "\u" & AscW(m.Value) & "?")
        rtbGuidePage.Rtf = doc
        rtbGuidePage.BackColor = Color.White

        'make sure to show beginning of document
        rtbGuidePage.Select(1, 0)
        rtbGuidePage.Visible = True
        ' "noaction" makes lstGuidePages_SelectedIndexChanged ignore the selection set below.
        ' Without it, selecting this page's list entry would rebuild the page from blankMaterial
        ' instead of the material just shown.
        lstGuidePages.Tag = "noaction"

        'select guide page in list box, if necessary
        If lstGuidePages.Items.Count = 64 Then
            ' A full list holds the 64 entries 111 to 174 from LoadGuidePageList, so a guide
            ' number maps straight to its index, for example 128 to 17. Any other count falls back
            ' to a text search for the title, and to the first entry if nothing matches.
            lstGuidePages.SelectedIndex = Val(newGuidePage.Material.GuideNumber) - 111
        Else
            Dim searchIndex As Integer = 0

            searchIndex = lstGuidePages.FindString(UcGuidePageTitle1.Title)
            If Not searchIndex < 0 Then
                lstGuidePages.SelectedIndex = searchIndex
            Else
                lstGuidePages.SelectedIndex = 0
            End If
            searchIndex = Nothing
        End If

        ' Clearing the tag lets later user picks in the list load pages again.
        lstGuidePages.Tag = ""

        Dim footnote As String = ""

        ' An empty footnote hides the label. FormatGuidePageTab checks the label's visibility to
        ' decide whether to move it.
        footnote = WELVITIAData.GetFootnote(dangerousGood.GuideNumber)
        If footnote = "" Then
            lblFootnote.Visible = False
        Else
            lblFootnote.Text = footnote
            lblFootnote.Visible = True
        End If

        ' Only materials with none of the TIH, Spilled or Weapon flags get the compact layout that
        ' hides UcTIH1. Materials that showed the panel keep the layout set above.
        If Not (newGuidePage.Material.TIH Or newGuidePage.Material.Spilled Or newGuidePage.Material.Weapon) Then FormatGuidePageTab()

        rtbGuidePage.Enabled = True
        rtbGuidePage.Focus()

        'dispose variables
        footnote = Nothing
        gs = Nothing
        currentGuidePage = Nothing
        newGuidePage = Nothing
        lastCategory = Nothing
        lastSubCategory = Nothing
        lastGroupText = Nothing
        NoSpace = Nothing
        title = Nothing
        sentenceCounter = Nothing

    End Sub


    ''' <summary>
    ''' Bolds, in rtbGuidePage's current RTF, each &lt;b&gt;...&lt;/b&gt; span found in sentence.
    ''' The lazy .*? makes "&lt;b&gt;a&lt;/b&gt; and &lt;b&gt;b&lt;/b&gt;" two matches rather than
    ''' one. Each match rewrites the whole Rtf string, so every occurrence of that span in the box
    ''' is converted at once.
    ''' </summary>
    Private Sub ReplaceBold(ByVal sentence As String)

        Dim originalString As String = sentence
        Dim replacedString As String = originalString
        Dim boldRegex As New Regex("<b>(.*?)</b>")
        Dim boldMatch As Match

        For Each boldMatch In boldRegex.Matches(originalString)
            replacedString = boldMatch.Value

            'Replace the font
            replacedString = replacedString.Replace("<b>", "\b ")
            replacedString = replacedString.Replace("</b>", "\b0 ")

            rtbGuidePage.Rtf = rtbGuidePage.Rtf.Replace(boldMatch.Value, replacedString)
        Next

        boldRegex = Nothing
        boldMatch = Nothing
        replacedString = Nothing
        originalString = Nothing
    End Sub

    ''' <summary>
    ''' The compact layout puts the title at the panel's top and the text box directly under it with
    ''' no gap. Its height is the tab height minus the title height and a fixed 92, the same in both
    ''' branches. The footnote is moved to 19 pixels below the box only when it is visible.
    ''' </summary>
    Private Sub FormatGuidePageTab()

        'hide unused TIH Tab
        UcTIH1.Visible = False

        'Update guide page orientation
        UcGuidePageTitle1.Top = UcTIH1.Top
        rtbGuidePage.Top = UcGuidePageTitle1.Top + UcGuidePageTitle1.Height

        If lblFootnote.Visible Then
            rtbGuidePage.Height = tabGuidePage.Height - UcGuidePageTitle1.Height - 92
            lblFootnote.Top = rtbGuidePage.Top + rtbGuidePage.Height + 19
        Else
            rtbGuidePage.Height = tabGuidePage.Height - UcGuidePageTitle1.Height - 92
        End If

    End Sub


    ''' <summary>
    ''' Refills lstGuidePages with one clsGuidePageNumber for each guide from 111 to 174, giving 64
    ''' entries, the count createGuidePage checks before mapping a number straight to an index. Tag
    ''' is set first so selection changes during the refill load nothing. GotFocus and
    ''' createGuidePage reset it.
    ''' </summary>
    Private Sub LoadGuidePageList()

        Dim x As Integer = 0
        Dim GuidePageNo As clsGuidePageNumber
        Dim pString As String = ""

        lstGuidePages.Tag = "noaction"

        lstGuidePages.Items.Clear()

        '//Load guide pages listbox   
        Select Case selectedLanguage
            Case "ENG"
                pString = "Guide "

            Case "FRA"
                pString = "Guide "

            Case "SPA"
                pString = "Guía "
        End Select

        ' The prefix comes from selectedLanguage. For any other language code it stays empty, and
        ' entries carry only the number.
        For x = 111 To 174

            GuidePageNo = New clsGuidePageNumber
            GuidePageNo.GuideTitle = pString & x.ToString
            GuidePageNo.GuideNumber = x
            lstGuidePages.Items.Add(GuidePageNo)
            GuidePageNo = Nothing


        Next

        'dispose variables
        x = Nothing
        GuidePageNo = Nothing
        pString = Nothing
    End Sub

#End Region

#Region "Events"

    ''' <summary>
    ''' Clears the noaction guard once the user focuses the list, so later selections load pages.
    ''' </summary>
    Private Sub lstGuidePages_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstGuidePages.GotFocus
        lstGuidePages.Tag = ""
    End Sub
    ''' <summary>
    ''' Loads the chosen guide by setting the shared blankMaterial's GuideNumber and passing it to
    ''' createGuidePage. The handler does nothing while Tag is "noaction", when code rather than the
    ''' user changes the selection.
    ''' </summary>
    Private Sub lstGuidePages_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstGuidePages.SelectedIndexChanged
        Dim GuideNumber As clsGuidePageNumber
        If Not lstGuidePages.Tag = "noaction" Then
            GuideNumber = CType(lstGuidePages.SelectedItem, clsGuidePageNumber)
            blankMaterial.GuideNumber = GuideNumber.GuideNumber
            createGuidePage(blankMaterial)
        End If
        'dispose variables
        GuideNumber = Nothing
    End Sub
    ''' <summary>
    ''' Receives the percentages LoadPages reports, which range from 16 to 95.
    ''' </summary>
    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        'Display the progress.
        ToolStripProgressBar1.Value = e.ProgressPercentage
    End Sub
    ''' <summary>
    ''' Marks the cache as ready, so from now on createGuidePage reads guidePages instead of
    ''' WELVITIAData. Also clears the progress bar and status text. The menu item for the current
    ''' language stays disabled and the other two become enabled.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        pagesLoaded = True

        ToolStripProgressBar1.Value = 0
        ToolStripStatusLabel1.Text = ""
        Select Case selectedLanguage
            Case "ENG"
                FrenchToolStripMenuItem.Enabled = True
                EnglishToolStripMenuItem.Enabled = False
                SpanishToolStripMenuItem.Enabled = True

            Case "FRA"
                FrenchToolStripMenuItem.Enabled = False
                EnglishToolStripMenuItem.Enabled = True
                SpanishToolStripMenuItem.Enabled = True

            Case "SPA"
                FrenchToolStripMenuItem.Enabled = True
                EnglishToolStripMenuItem.Enabled = True
                SpanishToolStripMenuItem.Enabled = False
        End Select
    End Sub
    ''' <summary>
    ''' Runs on the worker's thread. The BackgroundWorker is taken from sender so LoadPages can
    ''' report progress and check for cancellation.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)
        LoadPages(worker, e)

        worker = Nothing
    End Sub
    ''' <summary>
    ''' Fills guidePages for guides 111 to 174 in order, checking for cancellation before each
    ''' guide. On cancellation it sets e.Cancel and stops, leaving the remaining slots unchanged.
    ''' </summary>
    Private Sub LoadPages(ByVal worker As BackgroundWorker, ByVal e As DoWorkEventArgs)

        Dim guideNumber As Integer = 0
        Dim lastProgress As Integer = 0
        Dim loaded As Integer = 0

        For guideNumber = 111 To 174

            If worker.CancellationPending Then
                e.Cancel = True
                Exit For
            Else

                loaded = loaded + 1

                If guideNumber Mod 10 = 0 Then
                    ' Progress is only reported when guideNumber is 120, 130 … 170, so loaded is
                    ' 10 … 60. For example, 60 / 63 * 100 = 95.2 converts to 95, so the bar never
                    ' reaches 100 here. RunWorkerCompleted resets it to 0 instead.
                    Dim progress As Integer = loaded / 63 * 100

                    ' The first report is 10 / 63 * 100 = 15.87, converted to 16. Later values are
                    ' 32, 48, 63, 79 and 95, each larger than the last, so this check only
                    ' prevents repeated reports.
                    If progress > lastProgress Then
                        worker.ReportProgress(progress)
                        lastProgress = progress
                    End If

                End If

                'make sure the guidepage object is new!
                guidePages(guideNumber - 111) = New clsGuidePage
                ' The slot is guideNumber - 111, so guides 111 to 174 fill indices 0 to 63, and
                ' guidePages must hold at least 64 entries.
                guidePages(guideNumber - 111) = WELVITIAData.GetGuidePage(guideNumber)

            End If

        Next

        'dispose variables
        guideNumber = Nothing
        lastProgress = Nothing
        loaded = Nothing
    End Sub
#End Region

#Region "Menu Commands"

    ''' <summary>
    ''' All three unit commands call SetUnits, which flips the unit according to tsbtnUnits.Tag
    ''' rather than choosing the one clicked.
    ''' </summary>
    Private Sub tsbtnUnits_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnUnits.Click
        SetUnits()
    End Sub
    Private Sub MetricToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MetricToolStripMenuItem.Click
        SetUnits()
    End Sub
    Private Sub ImperialToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImperialToolStripMenuItem.Click
        SetUnits()
    End Sub
    ''' <summary>
    ''' Each language command passes its three-letter code to SetLanguage.
    ''' </summary>
    Private Sub EnglishToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EnglishToolStripMenuItem.Click
        SetLanguage("ENG")
    End Sub
    Private Sub FrenchToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrenchToolStripMenuItem.Click
        SetLanguage("FRA")
    End Sub
    Private Sub SpanishToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SpanishToolStripMenuItem.Click
        SetLanguage("SPA")
    End Sub

    ''' <summary>
    ''' Toggles between metric and imperial. tsbtnUnits.Tag names the unit the button switches to.
    ''' With Tag "IMPERIAL", appUnits becomes IMPERIAL and Tag becomes METRIC; the other branch does
    ''' the reverse. Button text and menu checks follow selectedLanguage.
    ''' </summary>
    Private Sub SetUnits()

        Dim materialText As String = ""

        ' The UcTIH3 material text is saved here and written back at the end, after the
        ' reformatting calls.
        materialText = UcTIH3.rtbMaterial.Text

        If tsbtnUnits.Tag = "IMPERIAL" Then
            tsbtnUnits.Tag = "METRIC"
            appUnits = "IMPERIAL"

            Select Case selectedLanguage
                Case "ENG"
                    tsbtnUnits.Enabled = True
                    tsbtnUnits.Visible = True
                    ImperialToolStripMenuItem.Enabled = True
                    tsbtnUnits.Text = "Metric"
                    tsbtnUnits.ToolTipText = "Metric"
                    MetricToolStripMenuItem.Checked = False

                ' French stays metric: appUnits is set back to METRIC, the button is hidden and
                ' the imperial item is disabled. Tag is left at METRIC, so the next call takes the
                ' metric branch.
                Case "FRA"
                    tsbtnUnits.Enabled = False
                    tsbtnUnits.Visible = False
                    appUnits = "METRIC"

                    ImperialToolStripMenuItem.Enabled = False
                    tsbtnUnits.Text = "Métriques"
                    tsbtnUnits.ToolTipText = "Métriques"
                    MetricToolStripMenuItem.Checked = True

                Case "SPA"
                    tsbtnUnits.Enabled = True
                    tsbtnUnits.Visible = True

                    ImperialToolStripMenuItem.Enabled = True
                    tsbtnUnits.Text = "Métrico"
                    tsbtnUnits.ToolTipText = "Métrico"
                    MetricToolStripMenuItem.Checked = False

            End Select
            ' Imperial is checked only when its item is enabled, so French keeps its previous
            ' checks.
            If ImperialToolStripMenuItem.Enabled = True Then
                ImperialToolStripMenuItem.Checked = True
                MetricToolStripMenuItem.Checked = False
            End If
        Else
            appUnits = "METRIC"
            Select Case selectedLanguage
                Case "ENG"
                    tsbtnUnits.Enabled = True
                    tsbtnUnits.Visible = True
                    tsbtnUnits.Tag = "IMPERIAL"
                    ImperialToolStripMenuItem.Enabled = True
                    tsbtnUnits.Text = "Imperial"
                    tsbtnUnits.ToolTipText = "Imperial"

                Case "FRA"
                    tsbtnUnits.Enabled = False
                    tsbtnUnits.Visible = False
                    tsbtnUnits.Tag = "IMPERIAL"

                    ImperialToolStripMenuItem.Enabled = False
                    tsbtnUnits.Text = "Imperial"
                    tsbtnUnits.ToolTipText = "Imperial"

                Case "SPA"
                    tsbtnUnits.Enabled = True
                    tsbtnUnits.Visible = True
                    tsbtnUnits.Tag = "IMPERIAL"

                    ImperialToolStripMenuItem.Enabled = True
                    tsbtnUnits.Text = "Imperial"
                    tsbtnUnits.ToolTipText = "Imperial"

            End Select
            MetricToolStripMenuItem.Checked = True
            ImperialToolStripMenuItem.Checked = False
        End If

        ' The new unit goes to both TIH controls before the TIH and Table 3 grids are reformatted.
        UcTIH1.ChangeUnit = appUnits

        UcTIH3.ChangeUnit = appUnits

        formatDGVTIH()
        formatDGVTable3()
        UcTIH3.setLanguage(appUnits)
        UcTIH3.rtbMaterial.Text = materialText
    End Sub

#End Region

End Class
