Option Strict Off
Option Explicit On

Imports System.IO
Imports libERG

Partial Public Class frmMain
    Inherits Form

    ''' <summary>
    ''' Builds the whole main window for the language in selectedLanguage. It prepares the per-user
    ''' database and settings files, creates the data object, and wraps five tables in DataViews. It
    ''' sets every caption and the table-of-contents list in one of three language branches, then
    ''' binds and formats the grids and loads history, guide pages, images and placard text before
    ''' revealing the form. The order matters: WELVITIAData must exist before any lookup, the grids
    ''' must be bound before their columns are renamed and formatted, and TOCArray must be filled
    ''' before LoadTOC. Both database handlers rethrow, so a caller sees Initialize stop part-way.
    ''' </summary>
    Private Sub Initialize()
        ' Paired with the End Initialize line at the bottom, this writes the time of day at the
        ' start, so the two stamps bracket the whole method in the debug output. Debug.WriteLine
        ' has effect only when the DEBUG constant is defined, so a release run prints neither
        ' line.
        Debug.WriteLine("Start Initialize " & Now.TimeOfDay.ToString)
        ' The main form stays hidden while the welcome form is shown. Update paints the welcome
        ' form straight away, because the rest of this method runs on the UI thread before any
        ' message processing.
        If splashpage Then
            Me.Visible = False
            ' The welcome form is built in the chosen language, so selectedLanguage must already
            ' hold its code when Initialize starts. tmpWelcome is a form field rather than a local
            ' because the same instance is hidden and released in the closing block of this
            ' method, after all loading is done.
            tmpWelcome = New frmWelcome(selectedLanguage)
            tmpWelcome.Show()
            tmpWelcome.Update()
        Else
            ' Clearing the field keeps a welcome form from an earlier call from lingering. The
            ' closing block touches tmpWelcome only when splashpage is True, so with the splash
            ' page off the field stays Nothing for the whole run.
            tmpWelcome = Nothing
        End If

        ' Must be set in the Designer. Some locales change it.  
        TabControl1.Width = 964
        ' Width and Left are fixed pixel values applied at run time, after the designer layout has
        ' been applied. Whatever a locale did to the tab control's size is therefore overwritten
        ' before the form is shown.
        TabControl1.Left = 3

        SetPrintMenu()

        IncrementProgress(10)

        ' The search timer interval is in milliseconds (750 ms).
        timerSearch.Interval = 750

        ' blankMaterial is only constructed here. Its guide number and four flags are filled in
        ' near the end, just before it may be passed to createGuidePage when no material is
        ' carried over from the language switch.
        blankMaterial = New libERG.clsDangerousGood

        ' The message form is constructed once during start-up. Initialize itself never shows it,
        ' and its own database errors are reported with MessageBox instead.
        WELVITIAMessage = New frmMessageBox

        '   Create some cell styles for use in both dgvBlue and all the
        '   other DGVs. Can't just set the style of the cell, region, row or column. 
        dgvCellstyle = New DataGridViewCellStyle
        ' dgvCellstyle becomes the default style of dgvBlue and dgvCellstyle2 that of the other
        ' four grids. Both objects are created here but given their colours and font only after
        ' the database work. The grids receive them only after binding, so the styles are complete
        ' by the time any grid uses them.
        dgvCellstyle2 = New DataGridViewCellStyle

        '   Create a Stack for holding back tracking information
        WaterStack = New Stack

        ' TOCArray is recreated on each call, so it holds only the entries for the language chosen
        ' in this run.
        TOCArray = New ArrayList

        '   Creating the structure for the images in the pink table
        Dim tihColumn As clsStatusColumn = New clsStatusColumn
        ' These three image columns for dgvBlue are filled in by whichever language branch runs
        ' and added to the grid only after binding. Each branch gives them the same names, widths
        ' and DataPropertyName values and differs only in the description and tool tip text.
        Dim WaterColumn As clsStatusColumn = New clsStatusColumn
        Dim ChemicalColumn As clsStatusColumn = New clsStatusColumn
        ' One variable is reused for every table-of-contents entry. Each New clsTOCEntry creates a
        ' separate object before it is added, so every item in TOCArray is its own object even
        ' though the variable is shared.
        Dim tmpStrip As clsTOCEntry
        ' Padding in pixels on each side of an image column. It is read only by the column-width
        ' calculations in the language branches.
        Dim imgPadding As Integer = 6
        ' Both paths are initialised before the Try so the catch block can read dbPath whatever
        ' step failed.
        Dim dbPath As String = ""
        Dim dbHistoryPath As String = ""

        ' Everything that touches the file system or opens the databases is inside this Try. A
        ' missing source file beside the executable, a per-user file that cannot be deleted or a
        ' failure inside the clsWELVITIAData constructor all end in the same -20010 handler.
        Try
            ' The history database is copied only when the per-user file is absent, so saved
            ' history is kept across runs. A different file name here starts from a fresh copy of
            ' history.sdf instead of reusing an existing file.
            dbHistoryPath = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\history2016v2.sdf"
            If Not File.Exists(dbHistoryPath) Then
                ' File.Copy without an overwrite argument throws if the target already exists. The
                ' File.Exists test above is what keeps this call from failing on every run after
                ' the first. The target path is built again from the same pieces rather than taken
                ' from dbHistoryPath, so the file name has to be changed in both places together.
                File.Copy((Application.StartupPath & "\history.sdf"), My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\history2016v2.sdf")
            Else

            End If

            ' The reference database is replaced from the copy beside the executable on every
            ' start, whether or not a per-user copy exists, so nothing written to the per-user
            ' welvitia.sdf survives a restart.
            dbPath = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\welvitia.sdf"
            If Not File.Exists(dbPath) Then
                ' On a first run there is nothing to remove, so the reference database is simply
                ' copied from the application folder.
                File.Copy((Application.StartupPath & "\welvitia.sdf"), dbPath)
            Else
                ' This File.Copy also has no overwrite argument and would throw on an existing
                ' file, so the old copy is deleted first. If another process still has
                ' welvitia.sdf open, File.Delete throws an IOException and control passes to the
                ' -20010 handler.
                File.Delete(dbPath)
                File.Copy((Application.StartupPath & "\welvitia.sdf"), dbPath)
            End If

            ' The defaults file is seeded from ERGConfig.xml only once; after that the per-user
            ' ERGDefaults.xml is left as the user saved it.
            If Not File.Exists(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\ERGDefaults.xml") Then
                ' Source and target have different names: ERGConfig.xml in the application folder
                ' becomes ERGDefaults.xml in the user's application data folder. If ERGConfig.xml
                ' is absent, the FileNotFoundException lands in the handler below and is reported
                ' with the database connection message.
                File.Copy(Application.StartupPath & "\ERGConfig.xml", My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\ERGDefaults.xml")
            End If

            ' The "Data Source = " prefix is added only after the File.Exists and File.Copy calls,
            ' which need bare paths. Depending on where an exception is raised, the dbPath in the
            ' English error text is either the bare path or the full connection string.
            dbHistoryPath = "Data Source = " & dbHistoryPath
            dbPath = "Data Source = " & dbPath
            ' The data object receives both connection strings and selectedLanguage when it is
            ' built. GetName for the carried-over material and GetDataSet for the five views below
            ' both go through this one instance.
            WELVITIAData = New libERG.clsWELVITIAData(dbPath, dbHistoryPath, selectedLanguage)
        Catch ex As Exception
            ' The failure is reported and then rethrown, so Initialize stops here. Everything
            ' below, from GetName to the DataViews, assumes WELVITIAData was created. A language
            ' code other than ENG, FRA or SPA shows no message at all.
            Select Case selectedLanguage
                Case "ENG"

                    MessageBox.Show("-20010: An error occured while connecting to the database, " & ex.Message & vbNewLine & dbPath)
                Case "FRA"
                    MessageBox.Show("-20010: Une erreur s'est produite lors de la connexion à la base de données, " & ex.Message)
                Case "SPA"
                    MessageBox.Show("-20010: Se ha producido un error cuando se establece la conexión a la base de datos, " & ex.Message)
            End Select
            ' A bare Throw passes on the original exception with its stack trace intact, so the
            ' caller sees the underlying file or database error rather than a new exception raised
            ' here.
            Throw


        End Try


        '   First time run of IETM on the machine.  Otherwise, the language selected should
        '   be remembered from the last time we ran. 
        If switchLanguage.dangerousgood.Language <> selectedLanguage Then
            ' A carried-over material is renamed only when it has a DangerID. With an empty
            ' DangerID its Language is left different from selectedLanguage.
            If Not switchLanguage.dangerousgood.DangerID = "" Then
                ' GetName needs WELVITIAData, which is why this block sits after the database Try.
                ' The name is looked up first and Language is updated second, so a lookup that
                ' throws leaves the material still marked with its old language. In Visual Basic a
                ' DangerID of Nothing compares equal to the empty string, so such a material is
                ' skipped as well.
                switchLanguage.dangerousgood.Name = WELVITIAData.GetName(switchLanguage.dangerousgood)
                switchLanguage.dangerousgood.Language = selectedLanguage
            End If
        End If

        ' The three TIH user controls apply the language only after the data object exists. Only
        ' the third receives appUnits; the first two take no argument.
        UcTIH1.setLanguage()
        UcTIH2.setLanguage()
        UcTIH3.setLanguage(appUnits)

        ' The two styles differ only in their selection colours: light grey for dgvBlue and dark
        ' sea green for the other grids. Both keep black text on a selected row.
        dgvCellstyle.SelectionBackColor = Color.LightGray
        dgvCellstyle.SelectionForeColor = Color.Black

        dgvCellstyle2.SelectionBackColor = Color.DarkSeaGreen
        dgvCellstyle2.SelectionForeColor = Color.Black
        ' .NET fills a grid style's unset text colour and font with the default; Mono draws the
        ' colour transparent and cannot size a row whose hidden cells have no font.
        dgvCellstyle.ForeColor = SystemColors.ControlText
        dgvCellstyle2.ForeColor = SystemColors.ControlText
        ' Both styles take their font from dgvBlue, so the designer font of dgvBlue sets the text
        ' of all five grids once these styles are assigned to them.
        dgvCellstyle.Font = dgvBlue.Font
        dgvCellstyle2.Font = dgvBlue.Font

        '   May not be able to design all the variation in the pages, so we say
        '   set the language and some string have to be set dynamically. 

        UcGuidePageTitle1.Language = selectedLanguage

        ' The margins are applied equally on all four sides, in TX Text Control's own units.
        txtxtDocument.PageMargins = New NorvoZo.PageMargins(75, 75, 75, 75)
        ' Equal margins, page view and a single-line border present the guide document as pages.
        ' EditMode is set to ReadOnly, so the user cannot type into the guide text shown here.
        txtxtDocument.ViewMode = NorvoZo.ViewMode.PageView
        txtxtDocument.BorderStyle = NorvoZo.BorderStyle.FixedSingle
        txtxtDocument.EditMode = NorvoZo.EditMode.ReadOnly

        '   Bind the dgvs to the database
        Try
            ' The table names must match those in the DataSet returned by GetDataSet. A missing
            ' name leaves the DataView unset, and dvMaterial is used unguarded further down.
            dvMaterial = New DataView(WELVITIAData.GetDataSet.Tables("material"))
            ' GetDataSet is called once per table. Each DataView wraps the named DataTable, so a
            ' Sort or RowFilter set on a view changes only what that view shows, not the rows or
            ' their order in the table.
            dvTIH = New DataView(WELVITIAData.GetDataSet.Tables("tih"))
            dvTable3 = New DataView(WELVITIAData.GetDataSet.Tables("table3"))
            dvWater = New DataView(WELVITIAData.GetDataSet.Tables("water"))
            ' The five views are only created here. They are bound to their grids after the
            ' captions and table of contents are built, so nothing is displayed from them yet.
            dvChemical = New DataView(WELVITIAData.GetDataSet.Tables("chemical"))

        Catch ex As Exception
            Select Case selectedLanguage
                Case "ENG"

                    MessageBox.Show("-20011: An error occured while loading the tables, " & ex.Message)
                Case "FRA"
                    MessageBox.Show("-20011: Une erreur s'est produite lors du chargement des tableaux, " & ex.Message)
                Case "SPA"
                    MessageBox.Show("-20011: Se ha producido un error al cargar los cuadros, " & ex.Message)
            End Select
            ' As with the connection failure, the exception is rethrown unchanged after the
            ' message. None of the captions, grids or pages below are set up, and the form stays
            ' hidden if the splash page was on.
            Throw
        End Try

        ' Progress moves through 10, 30, 50, 70, 80, 90 and 100 over this method, then returns to
        ' 0 when the controls are first shown.
        IncrementProgress(30)


        '   Set the caption values in the selected language.
        Select Case selectedLanguage
            ' The three language branches set the same controls and each builds 40
            ' table-of-contents entries in the same order. They differ in text and in the language
            ' folder used for images and RTF files. A selectedLanguage other than ENG, FRA or SPA
            ' runs no branch, so captions keep their designer values, TOCArray stays empty and the
            ' three image columns are added with their default settings.
            Case "ENG"

                ' Items is indexed here by the item's Name. If a designer item is renamed, the
                ' lookup returns Nothing and setting Text throws a NullReferenceException, which
                ' nothing in this method catches.
                cmsDataGridView.Items("tsmiShowAll").Text = "Show All"
                cmsDataGridView.Items("tsmiRefresh").Text = "Refresh"
                tslblSearch.Text = "Search"
                txtSearchInfo.Text = "Double-click an entry to go to Guide page"
                txtChemicalInfo.Text = "Double-click an entry to go to Guide page"
                txtInfoWaterTab.Text = "Double-click an entry to go to Guide page"
                txtPlacardsInfo.Text = "Mouse over image to enlarge, double-click to go to Guide page"
                ' The window title is the same string in all three branches.
                Text = "SELVAZA ERGO 2020"
                tabSearch.Text = "Search Results"
                tabSearch.ToolTipText = "Search Results"
                tabWhitePages.Text = "Table of Contents"
                tabWhitePages.ToolTipText = "Table of Contents"
                tabPlacards.Text = "Placards"
                tabPlacards.ToolTipText = "Placards"
                tabTable3.Text = "Table 3 - Common TIH"
                tabTable3.ToolTipText = "Table 3 - Initial Isolation and Protective Action Distances for Different Quantities of Six Common TIH Gases"
                tabGuidePage.Text = "Emergency Response Guides"
                tabGuidePage.ToolTipText = "Emergency Response Guides"
                tabTIH.Text = "TIIPAD"
                tabTIH.ToolTipText = "Table of Initial Isolation and Protective Action Distances"
                tabWater.Text = "Water Reactive"
                tabWater.ToolTipText = "List of Water Reactive Materials"
                tabChemical.Text = "Chemical Warfare"
                tabChemical.ToolTipText = "Chemical Warfare Agents"
                ' The history tab gets its caption only when history is on. When it is off, the
                ' tab is removed further down, after the grids are formatted, so setting its text
                ' would have no visible effect.
                If historyActive Then
                    tabHistory.Text = "History"
                    tabHistory.ToolTipText = "History"
                End If
                tsbtnClearSearch.Text = "Show All"
                FileToolStripMenuItem.Text = "File"
                PrintToolStripMenuItem.Text = "Print"
                ExitToolStripMenuItem.Text = "Quit"
                LanguageToolStripMenuItem.Text = "Language"
                EnglishToolStripMenuItem.Text = "English"
                ' Each branch checks exactly the one language item that matches selectedLanguage
                ' and unchecks the other two. After the Select, all three are disabled, so the
                ' check marks only show the current language.
                EnglishToolStripMenuItem.Checked = True
                FrenchToolStripMenuItem.Text = "French"
                FrenchToolStripMenuItem.Checked = False
                SpanishToolStripMenuItem.Text = "Spanish"
                SpanishToolStripMenuItem.Checked = False
                SetLanguageToolStripMenuItem.Text = "Set default language"
                UnitsToolStripMenuItem.Text = "Units"
                MetricToolStripMenuItem.Text = "Metric"
                ImperialToolStripMenuItem.Text = "Imperial"
                ImperialToolStripMenuItem.Enabled = True
                ImperialToolStripMenuItem.Visible = True
                SetUnitsToolStripMenuItem.Text = "Set default"
                SetUnitsToolStripMenuItem.Enabled = True
                HelpToolStripMenuItem.Text = "Help"
                HowToUseERGToolStripMenuItem.Text = "How to use ERGO 2020"
                AboutToolStripMenuItem.Text = "About ERGO 2020"
                ContactUsToolStripMenuItem.Text = "Contact us"
                lblCriteria.Text = "Search for:"
                lblField.Text = "In:"
                ' Doubled quotes inside a Visual Basic string give one literal quote, so the label
                ' starts with the plus sign wrapped in quotes.
                TIIPADInfo.Text = """+"" means distance can be larger in certain atmospheric conditions"
                TIIPADInfo2.Text = "- Double-click to go to Guide page"
                btnBacktoGuides.Text = "Back to Emergency Response Guide"
                lblCommonTabDisclaimer.Text = """+"" means distance can be larger in certain atmospheric conditions"
                ' The list is cleared before the three fields are added, so a second call to
                ' Initialize replaces the entries instead of appending a second set.
                cmbSearchField.Items.Clear()
                cmbSearchField.Items.Add("Name of Material")
                cmbSearchField.Items.Add("Guide No.")
                cmbSearchField.Items.Add("ID No.")
                lblAddInfo.Text = "Press ENTER for results."
                rdaOr.Text = "Or"
                rdaAnd.Text = "And"
                btnAdd.Text = "Add"
                btnClearSearch.Text = "Clear"
                ' SetToolTip replaces any tip the control already had. Calling these again from
                ' another branch simply swaps the text on the same four controls.
                ERGToolTip.SetToolTip(rdaOr, """Or"" means the search can match any criteria")
                ERGToolTip.SetToolTip(rdaAnd, """And"" means the search must match all criteria")
                ERGToolTip.SetToolTip(btnAdd, "Include in Search criteria")
                ERGToolTip.SetToolTip(btnClearSearch, "Delete all criteria")

                tsbtnBlueOrder.ToolTipText = "Name of Material Index (blue pages)"
                tsbtnYellowOrder.ToolTipText = "ID Number Index (yellow pages)"
                tsbtnOrangePage.ToolTipText = "Guide Pages"
                tsbtnRoad.ToolTipText = "Road Trailer Identification Chart"
                tsbtnRail.ToolTipText = "Rail Car Identification Chart"
                tsbtnPlacards.ToolTipText = "Table of Markings, Labels and Placard and Initial Response Guide to Use on-Scene"
                tsbtnTIH.ToolTipText = "Table of Initial Isolation and Protective Action Distances"
                tsbtnWater.ToolTipText = "Water Reactive Materials"
                tsbtnTable3.ToolTipText = "Common TIH"
                tsbtnChemical.ToolTipText = "Chemical Warfare Agent Index"
                tsbtnAdvSearch.Text = "Advanced Search"
                tsbtnAdvSearch.ToolTipText = "Advanced Search"
                ' This repeats the Text set earlier in the branch. In English and French the two
                ' values match; in Spanish they differ, and there the later value is the one the
                ' button keeps.
                tsbtnClearSearch.Text = "Show All"
                tsbtnClearSearch.ToolTipText = "Show All"

                ' The first assignment uses = and so discards any earlier text; every following
                ' line appends with +=, starting with Environment.NewLine. The lines that add only
                ' a NewLine produce the blank lines around the list of materials.
                txtTable3Info.Text = "Table 3 – Initial isolation and protective action distances for large spills for different quantities of six common TIH"
                txtTable3Info.Text += Environment.NewLine + "(PIH in the US) gases" + Environment.NewLine
                txtTable3Info.Text += Environment.NewLine + "The materials are: "
                txtTable3Info.Text += Environment.NewLine
                txtTable3Info.Text += Environment.NewLine + "-  UN1005 - Ammonia, anhydrous"
                txtTable3Info.Text += Environment.NewLine + "-  UN1017 - Chlorine"
                txtTable3Info.Text += Environment.NewLine + "-  UN1040 - Ethylene oxide"
                txtTable3Info.Text += Environment.NewLine + "-  UN1040 - Ethylene oxide with nitrogen"
                txtTable3Info.Text += Environment.NewLine + "-  UN1050 - Hydrogen chloride, anhydrous"
                txtTable3Info.Text += Environment.NewLine + "-  UN1052 - Hydrogen fluoride, anhydrous"
                txtTable3Info.Text += Environment.NewLine + "-  UN1079 - Sulfur dioxide/Sulphur dioxide"
                txtTable3Info.Text += Environment.NewLine + "-  UN2186 - Hydrogen chloride, refrigerated liquid"
                txtTable3Info.Text += Environment.NewLine
                txtTable3Info.Text += Environment.NewLine + "To view the distances for one of these selected materials,"
                txtTable3Info.Text += Environment.NewLine + "use the drop-down list in the table below to choose a UN number."

                lblGuidePageList.Text = "Guide Pages"
                lblTOC.Text = "Table of Contents"

                tihColumn.Name = "TIH_Image"
                ' The column width is the icon width plus 6 pixels of padding on each side plus 1.
                ' For example, a 16-pixel icon gives 16 + 12 + 1 = 29. The image key must exist in
                ' ImageList1.
                tihColumn.Width = ImageList1.Images.Item("tih.gif").Width + (2 * imgPadding) + 1
                ' NotSet means no layout is chosen for these cells. The same value is used for all
                ' three image columns in every branch.
                tihColumn.ImageLayout = DataGridViewImageCellLayout.NotSet
                tihColumn.Description = "Toxic Inhalation Hazard"
                tihColumn.ToolTipText = "Toxic Inhalation Hazard"
                ' Only the TIH column sets NullValue. The water and chemical columns keep their
                ' default null display.
                tihColumn.DefaultCellStyle.NullValue = DBNull.Value
                tihColumn.DataPropertyName = "tih"

                ' The water and chemical columns are built the same way as the TIH column and bind
                ' to the water and chemwar fields. The chemical column's field name, chemwar,
                ' differs from its column name.
                WaterColumn.Name = "Water_Image"
                WaterColumn.Width = ImageList1.Images.Item("water.gif").Width + (2 * imgPadding) + 1
                WaterColumn.ImageLayout = DataGridViewImageCellLayout.NotSet
                WaterColumn.Description = "Water Reactive Material"
                WaterColumn.ToolTipText = "Water Reactive Material"
                WaterColumn.DataPropertyName = "water"

                ChemicalColumn.Name = "Chemical_Image"
                ChemicalColumn.Width = ImageList1.Images.Item("chemical.gif").Width + (2 * imgPadding) + 1
                ChemicalColumn.ImageLayout = DataGridViewImageCellLayout.NotSet
                ChemicalColumn.Description = "Chemical Warfare Agent"
                ChemicalColumn.ToolTipText = "Chemical Warfare Agent"
                ChemicalColumn.DataPropertyName = "chemwar"

                ' The status text is set while the label may still be hidden. It becomes visible
                ' in the closing block that reveals the tab control, if that block runs.
                ToolStripStatusLabel1.Text = "Loading Guide Pages into memory"

                ' Image.FromFile throws if the file is missing, and this call is outside any Try.
                ' The file stays open for as long as the image is in use.
                picZone.Image = Image.FromFile(Application.StartupPath & "/english/pazone.gif")
                picIzone.Image = Image.FromFile(Application.StartupPath & "/english/izone.gif")
                picBLEVE.Image = Image.FromFile(Application.StartupPath & "/english/BLEVETable.JPG")

                ' btnAdd and btnClearSearch already received these same captions earlier in this
                ' branch; the French and Spanish branches set each of them once.
                btnAdd.Text = "Add"
                btnClearSearch.Text = "Clear"

                ' Only the English branch brings lblFloat to the front.
                lblFloat.BringToFront()


                ' TOCArray order is the display order of the table of contents. EntryEvent holds
                ' either the path of an RTF file in the language folder or a keyword: placards,
                ' rail, road, yellow, blue, guide, tiipad, water or table3. The keyword entries
                ' are the ones coloured blue. The keywords must stay identical across the three
                ' language branches.
                tmpStrip = New clsTOCEntry
                ' Each entry sets DisplayText, EntryEvent and Title, and Title is False for every
                ' entry in all three branches. Entries whose EntryEvent is a file path leave
                ' Colour unset, so they keep whatever colour clsTOCEntry starts with.
                tmpStrip.DisplayText = "Shipping Papers (Documents)"
                tmpStrip.EntryEvent = Application.StartupPath & "\english\shipping.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "How to Use the Guidebook"
                tmpStrip.EntryEvent = Application.StartupPath & "\english\guidebook.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Safety Precautions"
                tmpStrip.EntryEvent = Application.StartupPath & "\english\safety.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Notification and Request for Technical Information"
                tmpStrip.EntryEvent = Application.StartupPath & "\english\Notification_Request.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Hazard Classification System"
                tmpStrip.EntryEvent = Application.StartupPath & "\english\hazard.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Introduction to the Table of Markings, Labels And Placards"
                tmpStrip.EntryEvent = Application.StartupPath & "\english\intro_placard.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Table of Markings, Labels and Placards and Initial Response Guide to Use On-Scene"
                ' EntryEvent here is the keyword placards rather than a file path. This is the
                ' first of nine keyword entries, and each of them also sets Colour to blue.
                tmpStrip.EntryEvent = "placards"
                tmpStrip.Title = False
                tmpStrip.Colour = Color.Blue
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Rail Car Identification Chart"
                tmpStrip.EntryEvent = "rail"
                tmpStrip.Title = False
                tmpStrip.Colour = Color.Blue
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Road Trailer Identification Chart"
                tmpStrip.EntryEvent = "road"
                tmpStrip.Title = False
                tmpStrip.Colour = Color.Blue
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Globally Harmonized System of Classification and Labeling of Chemicals (GHS)"
                tmpStrip.EntryEvent = Application.StartupPath & "\english\GHS.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Hazard Identification Numbers Displayed on Some Intermodal Containers"
                tmpStrip.EntryEvent = Application.StartupPath & "\english\intermodal.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Pipeline Transportation"
                tmpStrip.EntryEvent = Application.StartupPath & "\english\pipelines.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Introduction to Yellow Pages"
                tmpStrip.EntryEvent = Application.StartupPath & "\english\howto_yellow.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "ID Number Index (yellow pages)"
                tmpStrip.EntryEvent = "yellow"
                tmpStrip.Title = False
                tmpStrip.Colour = Color.Blue
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Introduction to Blue Pages"
                tmpStrip.EntryEvent = Application.StartupPath & "\english\howto_blue.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Name of Material Index (blue pages)"
                tmpStrip.EntryEvent = "blue"
                tmpStrip.Title = False
                tmpStrip.Colour = Color.Blue
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "How to Use the Orange Guides"
                tmpStrip.EntryEvent = Application.StartupPath & "\english\intro_orange.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Guides (orange pages)"
                tmpStrip.EntryEvent = "guide"
                tmpStrip.Colour = Color.Blue
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Introduction to Green Tables"
                tmpStrip.EntryEvent = Application.StartupPath & "\english\howto_green.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Protective Actions"
                tmpStrip.EntryEvent = Application.StartupPath & "\english\protective.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)


                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Protective Action Decision Factors to Consider"
                tmpStrip.EntryEvent = Application.StartupPath & "\english\factors.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Background on Table 1 – Initial Isolation and Protective Action Distances "
                tmpStrip.EntryEvent = Application.StartupPath & "\english\background.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "How to Use Table 1"
                tmpStrip.EntryEvent = Application.StartupPath & "\english\use_tiipad.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Table 1 - Initial Isolation and Protective Actions Distances"
                tmpStrip.EntryEvent = "tiipad"
                tmpStrip.Title = False
                tmpStrip.Colour = Color.Blue
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "How to Use Table 2"
                tmpStrip.EntryEvent = Application.StartupPath & "\english\howto_table2.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Table 2 - Water-Reactive Materials Which Produce Toxic Gases"
                tmpStrip.EntryEvent = "water"
                tmpStrip.Title = False
                tmpStrip.Colour = Color.Blue
                TOCArray.Add(tmpStrip)


                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "How to use Table 3"
                tmpStrip.EntryEvent = Application.StartupPath & "\english\how_to_Table3.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                ' table3 is the last keyword entry. Every entry after it points to an RTF file in
                ' the language folder.
                tmpStrip.DisplayText = "Table 3 - Initial Isolation and Protective Action Distances for Large Spills for Different Quantities of Six CommonTIH (PIH in the US) Gases "
                tmpStrip.EntryEvent = "table3"
                tmpStrip.Title = False
                tmpStrip.Colour = Color.Blue
                TOCArray.Add(tmpStrip)


                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "ERG2020 User's Guide"
                tmpStrip.EntryEvent = Application.StartupPath & "\english\user.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Protective Clothing"
                tmpStrip.EntryEvent = Application.StartupPath & "\english\clothing.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Decontamination"
                tmpStrip.EntryEvent = Application.StartupPath & "\english\decontamination.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Fire and Spill Control"
                tmpStrip.EntryEvent = Application.StartupPath & "\english\control.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "BLEVE and Heat Induced Tear"
                tmpStrip.EntryEvent = Application.StartupPath & "\english\blevetear.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "BLEVE - Safety Precautions"
                tmpStrip.EntryEvent = Application.StartupPath & "\english\Intro_bleve.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)


                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Criminal/Terrorist Use of Chemical/Biological/Radiological Agents"
                tmpStrip.EntryEvent = Application.StartupPath & "\english\criminal.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Improvised Explosive Device (IED) Safe Stand-Off Distance"
                tmpStrip.EntryEvent = Application.StartupPath & "\english\IED.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Glossary"
                tmpStrip.EntryEvent = Application.StartupPath & "\english\glossary.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Publication Data"
                tmpStrip.EntryEvent = Application.StartupPath & "\english\publication.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Canada and United States National Response Centers"
                tmpStrip.EntryEvent = Application.StartupPath & "\english\national_response.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "24-Hour Emergency Response Telephone Numbers "
                ' This is the last English entry, so TOCArray now holds 40 entries in display
                ' order, ready for LoadTOC near the end of this method.
                tmpStrip.EntryEvent = Application.StartupPath & "\english\EmergencyResponse_Assistance.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

            ' The French branch follows the English one control for control. It leaves the
            ' Imperial units item disabled, does not bring lblFloat to the front and sets the two
            ' search buttons' captions only once.
            Case "FRA"

                cmsDataGridView.Items("tsmiShowAll").Text = "Tout afficher"
                cmsDataGridView.Items("tsmiRefresh").Text = "Mise à jour"
                tslblSearch.Text = "Recherche"
                txtSearchInfo.Text = "Double cliquer sur une entrée pour accéder à la page-guide"
                txtInfoWaterTab.Text = "Double cliquer sur une entrée pour accéder à la page-guide"
                txtChemicalInfo.Text = "Double cliquer sur une entrée pour accéder à la page-guide"
                txtPlacardsInfo.Text = "Pointer la souris sur l'image pour l'agrandir, double cliquer pour accéder à la page Guide."
                Text = "SELVAZA ERGO 2020"
                tabSearch.Text = "Résultats de la recherche"
                tabSearch.ToolTipText = "Résultats de la recherche"
                tabWhitePages.Text = "Table des matières"
                tabWhitePages.ToolTipText = "Table des matières"
                tabPlacards.Text = "Plaques"
                tabPlacards.ToolTipText = "Plaques"
                tabGuidePage.Text = "Guides des mesures d'urgence"
                tabGuidePage.ToolTipText = "Guides des mesures d'urgence"
                tabTIH.Text = "TDIIAP"
                tabTIH.ToolTipText = "Tableau des distances d'isolation initiales et d'activités de protection"
                tabWater.Text = "Réagissant à l'eau"
                tabTable3.Text = "Tableau 3 – TIH Communs"
                tabTable3.ToolTipText = "TABLEAU 3 - Distances d'isolation initiales et d'activités de protection pour différentes quantités de six gaz toxiques par inhalation (TIH) communs"
                tabWater.ToolTipText = "Liste des matières dangereuses réagissant à l'eau"
                tabChemical.Text = "Guerre chimique"
                tabChemical.ToolTipText = "Guerre chimique"
                If historyActive Then
                    tabHistory.Text = "Historique"
                    tabHistory.ToolTipText = "Historique"
                End If
                tsbtnClearSearch.Text = "Tout afficher"
                FileToolStripMenuItem.Text = "Fichier"
                PrintToolStripMenuItem.Text = "Imprimer"
                ExitToolStripMenuItem.Text = "Quitter"
                LanguageToolStripMenuItem.Text = "Langue"
                EnglishToolStripMenuItem.Text = "Anglais"
                EnglishToolStripMenuItem.Checked = False
                FrenchToolStripMenuItem.Text = "Français"
                FrenchToolStripMenuItem.Checked = True
                SpanishToolStripMenuItem.Text = "Espagnol"
                SpanishToolStripMenuItem.Checked = False
                SetLanguageToolStripMenuItem.Text = "Langue par défaut"
                UnitsToolStripMenuItem.Text = "Unités"
                MetricToolStripMenuItem.Text = "Métriques"
                ImperialToolStripMenuItem.Text = "Impériales"
                ' In French the Imperial units item stays visible but cannot be chosen. English
                ' and Spanish enable it.
                ImperialToolStripMenuItem.Enabled = False
                ImperialToolStripMenuItem.Visible = True
                SetUnitsToolStripMenuItem.Text = "Par défaut"
                SetUnitsToolStripMenuItem.Enabled = True
                HelpToolStripMenuItem.Text = "Aide"
                HowToUseERGToolStripMenuItem.Text = "Comment utiliser ERGO 2020"
                AboutToolStripMenuItem.Text = "Au sujet d'ERGO 2020"
                ContactUsToolStripMenuItem.Text = "Contactez-nous"
                lblCriteria.Text = "Recherche pour:"
                lblField.Text = "Dans:"
                TIIPADInfo.Text = """+"" indique que la distance peut être plus grande sous certaines conditions atmosphériques"
                TIIPADInfo2.Text = "- Double cliquer sur une entrée pour accéder à la page-guide"
                btnBacktoGuides.Text = "Retour au Guide des mesures d'urgence"
                lblCommonTabDisclaimer.Text = """+"" indique que la distance peut être plus grande sous certaines conditions atmosphériques"
                ' This uses the same clear-then-add pattern as English, so index 0 is again the
                ' material-name field when SelectedIndex is set later.
                cmbSearchField.Items.Clear()
                cmbSearchField.Items.Add("Nom de la matière")
                cmbSearchField.Items.Add("Guide")
                cmbSearchField.Items.Add("NIP")
                lblAddInfo.Text = "Appuyer sur ENTER / RETOUR pour avoir les résultats"
                rdaOr.Text = "Ou"
                rdaAnd.Text = "Et"
                btnAdd.Text = "Ajouter"
                btnClearSearch.Text = "Effacer"
                ERGToolTip.SetToolTip(rdaOr, """OU"" signifie que la recherche peut contenir un des mots entrés")
                ERGToolTip.SetToolTip(rdaAnd, """ET"" signifie que la recherche doit contenir tous les mots entrés")
                ERGToolTip.SetToolTip(btnAdd, "Ajouter dans la recherche")
                ERGToolTip.SetToolTip(btnClearSearch, "Supprimer tous les critères")

                tsbtnBlueOrder.ToolTipText = "Index des noms des matières"
                tsbtnYellowOrder.ToolTipText = "Index des numéros d'identification"
                tsbtnOrangePage.ToolTipText = "Pages Guides"
                tsbtnRoad.ToolTipText = "Tableau d'identification des remorques"
                tsbtnRail.ToolTipText = "Tableau d'identification des wagons"
                tsbtnPlacards.ToolTipText = "Tableau des plaques et guides d'intervention à utiliser sur place"
                tsbtnTIH.ToolTipText = "Tableau des distances d'isolation initiales et d'activités de protection"
                tsbtnWater.ToolTipText = "Matières réagissant à l'eau"
                tsbtnTable3.ToolTipText = "TIH communs"
                tsbtnChemical.ToolTipText = "Index des agents de guerre chimique"
                tsbtnAdvSearch.Text = "Recherche avancée"
                tsbtnAdvSearch.ToolTipText = "Recherche avancée"
                tsbtnClearSearch.Text = "Tout afficher"
                tsbtnClearSearch.ToolTipText = "Tout afficher"

                txtTable3Info.Text = "Tableau 3 – Distances d'isolation initiales et d'activités de protection pour de grands déversements pour différentes "
                txtTable3Info.Text += Environment.NewLine + "quantités de six gaz toxiques par inhalation (TIH) les plus courants" + Environment.NewLine
                txtTable3Info.Text += Environment.NewLine + "Les matières sont: "
                txtTable3Info.Text += Environment.NewLine
                txtTable3Info.Text += Environment.NewLine + "-  UN1005 - Ammoniac anhydre"
                txtTable3Info.Text += Environment.NewLine + "-  UN1017 - Chlore"
                txtTable3Info.Text += Environment.NewLine + "-  UN1040 - Oxyde d'éthylène"
                txtTable3Info.Text += Environment.NewLine + "-  UN1040 - Oxyde d'éthylène avec de l'azote"
                txtTable3Info.Text += Environment.NewLine + "-  UN1050 - Chlorure d'hydrogène, anhydre"
                txtTable3Info.Text += Environment.NewLine + "-  UN1052 - Fluorure d'hydrogène, anhydre"
                txtTable3Info.Text += Environment.NewLine + "-  UN1079 - Dioxyde de soufre"
                txtTable3Info.Text += Environment.NewLine + "-  UN2186 - Chlorure d'hydrogène, liquide réfrigéré"
                txtTable3Info.Text += Environment.NewLine
                txtTable3Info.Text += Environment.NewLine + "Pour visualiser les distances d’une de ces matières,"
                txtTable3Info.Text += Environment.NewLine + "utiliser la liste déroulante dans le tableau ci-dessous pour choisir un numéro UN."

                lblGuidePageList.Text = "Pages Guides"
                lblTOC.Text = "Table des matières"

                ' The column names, widths and bound fields match the English branch exactly; only
                ' Description and ToolTipText are translated.
                tihColumn.Name = "TIH_Image"
                tihColumn.Width = ImageList1.Images.Item("tih.gif").Width + (2 * imgPadding) + 1
                tihColumn.ImageLayout = DataGridViewImageCellLayout.NotSet
                tihColumn.Description = "Toxique par inhalation"
                tihColumn.ToolTipText = "Toxique par inhalation"
                tihColumn.DefaultCellStyle.NullValue = DBNull.Value
                tihColumn.DataPropertyName = "tih"

                WaterColumn.Name = "Water_Image"
                WaterColumn.Width = ImageList1.Images.Item("water.gif").Width + (2 * imgPadding) + 1
                WaterColumn.ImageLayout = DataGridViewImageCellLayout.NotSet
                WaterColumn.Description = "Matières réagissant à l'eau"
                WaterColumn.ToolTipText = "Matières réagissant à l'eau"
                WaterColumn.DataPropertyName = "water"

                ChemicalColumn.Name = "Chemical_Image"
                ChemicalColumn.Width = ImageList1.Images.Item("chemical.gif").Width + (2 * imgPadding) + 1
                ChemicalColumn.ImageLayout = DataGridViewImageCellLayout.NotSet
                ChemicalColumn.Description = "Agent de guerre chimique"
                ChemicalColumn.ToolTipText = "Agent de guerre chimique"
                ChemicalColumn.DataPropertyName = "chemwar"

                ToolStripStatusLabel1.Text = "Chargement des pages guides en memoire"

                ' These are the same three images as in English, read from the francais folder.
                ' The picture box sizing after the Select reads whichever images this branch
                ' loaded.
                picZone.Image = Image.FromFile(Application.StartupPath & "/francais/pazone.gif")
                picIzone.Image = Image.FromFile(Application.StartupPath & "/francais/izone.gif")
                picBLEVE.Image = Image.FromFile(Application.StartupPath & "/francais/BLEVETable.JPG")

                ' French entries use the same RTF file names as the English ones under the
                ' francais folder, and the same nine keywords in the same positions.
                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Documents d’expédition"
                tmpStrip.EntryEvent = Application.StartupPath & "\francais\shipping.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Comment utiliser ce guide"
                tmpStrip.EntryEvent = Application.StartupPath & "\francais\guidebook.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Précautions en matière de sécurité"
                tmpStrip.EntryEvent = Application.StartupPath & "\francais\safety.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Notification et demande de renseignements techniques"
                tmpStrip.EntryEvent = Application.StartupPath & "\francais\Notification_Request.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Système de classification des risques"
                tmpStrip.EntryEvent = Application.StartupPath & "\francais\hazard.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Introduction au tableau des marques, étiquettes et plaques"
                tmpStrip.EntryEvent = Application.StartupPath & "\francais\intro_placard.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Tableau des marques, étiquettes et plaques et guides d’intervention à utiliser sur place"
                tmpStrip.EntryEvent = "placards"
                tmpStrip.Title = False
                tmpStrip.Colour = Color.Blue
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Tableau d’identification des wagons"
                tmpStrip.EntryEvent = "rail"
                tmpStrip.Title = False
                tmpStrip.Colour = Color.Blue
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Tableau d’identification des remorques"
                tmpStrip.EntryEvent = "road"
                tmpStrip.Title = False
                tmpStrip.Colour = Color.Blue
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Système général harmonisé (SGH) de classification et étiquetage des produits chimiques"
                tmpStrip.EntryEvent = Application.StartupPath & "\francais\GHS.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Numéros d’identification du danger indiqués sur certains conteneurs intermodaux"
                tmpStrip.EntryEvent = Application.StartupPath & "\francais\intermodal.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Transport par pipelines"
                tmpStrip.EntryEvent = Application.StartupPath & "\francais\pipelines.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Introduction aux pages à bordure jaune"
                tmpStrip.EntryEvent = Application.StartupPath & "\francais\howto_yellow.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Répertoire des numéros d’identification (pages jaunes)"
                tmpStrip.EntryEvent = "yellow"
                tmpStrip.Title = False
                tmpStrip.Colour = Color.Blue
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Introduction aux pages à bordure bleue"
                tmpStrip.EntryEvent = Application.StartupPath & "\francais\howto_blue.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Répertoire des noms de matières (pages bleues)"
                tmpStrip.EntryEvent = "blue"
                tmpStrip.Title = False
                tmpStrip.Colour = Color.Blue
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Comment utiliser les guides orange"
                tmpStrip.EntryEvent = Application.StartupPath & "\francais\intro_orange.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Guides (pages orange) "
                tmpStrip.EntryEvent = "guide"
                tmpStrip.Colour = Color.Blue
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Introduction aux tableaux verts"
                tmpStrip.EntryEvent = Application.StartupPath & "\francais\howto_green.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Activités et mesures de protection"
                tmpStrip.EntryEvent = Application.StartupPath & "\francais\protective.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Facteurs influençant le choix des activités de protection"
                tmpStrip.EntryEvent = Application.StartupPath & "\francais\factors.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Renseignements généraux concernant le tableau 1 – distances d’isolation initiales et d’activités de protection"
                tmpStrip.EntryEvent = Application.StartupPath & "\francais\background.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Mode d’emploi du tableau 1"
                tmpStrip.EntryEvent = Application.StartupPath & "\francais\use_tiipad.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Tableau 1 – distances d’isolation initiales et d’activités de protection"
                tmpStrip.EntryEvent = "tiipad"
                tmpStrip.Title = False
                tmpStrip.Colour = Color.Blue
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Comment utiliser le tableau 2"
                tmpStrip.EntryEvent = Application.StartupPath & "\francais\howto_table2.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Tableau 2 – matières qui réagissent à l’eau en dégageant des gaz toxiques"
                tmpStrip.EntryEvent = "water"
                tmpStrip.Title = False
                tmpStrip.Colour = Color.Blue
                TOCArray.Add(tmpStrip)


                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Comment utiliser le tableau 3"
                tmpStrip.EntryEvent = Application.StartupPath & "\francais\how_to_Table3.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                ' The line continuation joins two string literals into one display text; the space
                ' at the end of the first literal keeps the words apart.
                tmpStrip.DisplayText = "Tableau 3 – distances d’isolation initiales et d’activités de protection " + _
                "pour de grands déversements pour différentes quantités de six gaz toxiques par inhalation (tih) les plus courants"
                tmpStrip.EntryEvent = "table3"
                tmpStrip.Title = False
                tmpStrip.Colour = Color.Blue
                TOCArray.Add(tmpStrip)


                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "GMU2020 - Guide de l’utilisateur"
                tmpStrip.EntryEvent = Application.StartupPath & "\francais\user.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Vêtements de protection"
                tmpStrip.EntryEvent = Application.StartupPath & "\francais\clothing.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Décontamination"
                tmpStrip.EntryEvent = Application.StartupPath & "\francais\decontamination.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Contrôle des incendies et des déversements"
                tmpStrip.EntryEvent = Application.StartupPath & "\francais\control.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "BLEVE et déchirure causée par la chaleur"
                tmpStrip.EntryEvent = Application.StartupPath & "\francais\blevetear.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "BLEVE – précautions en matière de sécurité"
                tmpStrip.EntryEvent = Application.StartupPath & "\francais\Intro_bleve.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Utilisation d’agents chimiques/biologiques/radiologiques " + _
                                    "pour acte criminel ou terroriste"
                tmpStrip.EntryEvent = Application.StartupPath & "\francais\criminal.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Engin explosif improvisé (EEI) - périmètre de sécurité"
                tmpStrip.EntryEvent = Application.StartupPath & "\francais\IED.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Glossaire"
                tmpStrip.EntryEvent = Application.StartupPath & "\francais\glossary.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Données concernant la publication"
                tmpStrip.EntryEvent = Application.StartupPath & "\francais\publication.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.EntryEvent = Application.StartupPath & "\francais\national_response.rtf"
                tmpStrip.DisplayText = "Centres de notification d’urgence au Canada et aux États-Unis"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Numéros d’intervention d’urgence 24 heures"

                tmpStrip.EntryEvent = Application.StartupPath & "\francais\EmergencyResponse_Assistance.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

            ' The Spanish branch matches the English one in which menu items it enables, including
            ' the Imperial units item. Like French, it does not bring lblFloat to the front.
            Case "SPA"
                cmsDataGridView.Items("tsmiShowAll").Text = "Ver todo"
                cmsDataGridView.Items("tsmiRefresh").Text = "Actualización"
                tslblSearch.Text = "Buscar"
                txtSearchInfo.Text = "Presione dos veces una entrada para ir a la página de la Guía"
                txtInfoWaterTab.Text = "Presione dos veces una entrada para ir a la página de la Guía"
                txtChemicalInfo.Text = "Presione dos veces una entrada para ir a la página de la Guía"
                txtPlacardsInfo.Text = "Para agrandar coloque el mouse sobre la imagen, y presione dos veces para la página de la Guía."
                Text = "SELVAZA ERGO 2020"
                tabSearch.Text = "Resultados de la búsqueda"
                tabSearch.ToolTipText = "Resultados de la búsqueda"
                tabWhitePages.Text = "Tabla de Contenidos"
                tabWhitePages.ToolTipText = "Tabla de Contenidos"
                tabPlacards.Text = "Carteles"
                tabPlacards.ToolTipText = "Carteles"
                tabGuidePage.Text = "Guías de Respuesta a Emergencias"
                tabGuidePage.ToolTipText = "Guías de Respuesta a Emergencias"
                tabTIH.Text = "TDAIAP"
                tabTIH.ToolTipText = "Tabla de Distancias de Aislamiento Inicial y Accion Protectora"
                tabWater.Text = "Reactivos con el Agua"
                tabWater.ToolTipText = "Lista de Materiales Reactivos con el Agua que producen gases tóxicos"
                tabTable3.Text = "Tabla 3 - PTI comunes"
                tabTable3.ToolTipText = "Tabla 3 - Distancias de aislamiento inicial y acciones de protección para diferentes cantidades de los seis gases PTI mas comunes"

                tabChemical.Text = "Armas Químicas"
                tabChemical.ToolTipText = "Armas Químicas"
                If historyActive Then
                    tabHistory.Text = "Historial"
                    tabHistory.ToolTipText = "Historial"
                End If
                tsbtnClearSearch.Text = "Ver todo"
                FileToolStripMenuItem.Text = "Archivo"
                PrintToolStripMenuItem.Text = "Imprimir"
                ExitToolStripMenuItem.Text = "Salir"
                LanguageToolStripMenuItem.Text = "Idioma"
                EnglishToolStripMenuItem.Text = "Inglés"
                EnglishToolStripMenuItem.Checked = False
                FrenchToolStripMenuItem.Text = "Francés"
                FrenchToolStripMenuItem.Checked = False
                SpanishToolStripMenuItem.Text = "Español"
                SpanishToolStripMenuItem.Checked = True
                SetLanguageToolStripMenuItem.Text = "Determinar Idioma"
                UnitsToolStripMenuItem.Text = "Unidades"
                MetricToolStripMenuItem.Text = "Métrico"
                ImperialToolStripMenuItem.Text = "Imperial"
                ImperialToolStripMenuItem.Enabled = True
                ImperialToolStripMenuItem.Visible = True
                SetUnitsToolStripMenuItem.Text = "Por Defecto"
                SetUnitsToolStripMenuItem.Enabled = True
                HelpToolStripMenuItem.Text = "Ayuda"
                HowToUseERGToolStripMenuItem.Text = "Como usar ERGO 2020"
                AboutToolStripMenuItem.Text = "Acerca de ERGO 2020"
                ContactUsToolStripMenuItem.Text = "Contacto"
                lblCriteria.Text = "Buscar para:"
                lblField.Text = "En:"
                TIIPADInfo.Text = """+"" Significa que la distancia puede ser mayor en ciertas condiciones atmosféricas"
                TIIPADInfo2.Text = "- Presione dos veces una entrada para ir a la página de la Guía"
                btnBacktoGuides.Text = "Volver a la Guía de Respuesta en case de Emergencia"
                lblCommonTabDisclaimer.Text = """+"" Significa que la distancia puede ser mayor en ciertas condiciones atmosféricas"
                cmbSearchField.Items.Clear()
                cmbSearchField.Items.Add("Nombre del material")
                cmbSearchField.Items.Add("Guía")
                cmbSearchField.Items.Add("NIP")
                lblAddInfo.Text = "Presione ENTER para los resultados"
                rdaOr.Text = "O"
                rdaAnd.Text = "Y"
                btnAdd.Text = "Añadir"
                btnClearSearch.Text = "Borrar"
                ERGToolTip.SetToolTip(rdaOr, """O"" significa que la búsqueda puede cumplir con cualquiera de los criterios")
                ERGToolTip.SetToolTip(rdaAnd, """Y"" significa que la búsqueda debe cumplir con todos los criterios")
                ERGToolTip.SetToolTip(btnAdd, "Añadir en la búsqueda")
                ERGToolTip.SetToolTip(btnClearSearch, "Eliminar todos los criterios")

                tsbtnBlueOrder.ToolTipText = "Indice del nombre del material"
                tsbtnYellowOrder.ToolTipText = "Indice del número de identificación"
                tsbtnOrangePage.ToolTipText = "Páginas de la Guía"
                tsbtnRoad.ToolTipText = "Tabla de identificación para remolques"
                tsbtnRail.ToolTipText = "Tabla de identificación para carros de ferrocarril"
                tsbtnPlacards.ToolTipText = "Tabla de Carteles y Guía de Respuesta Inicial para usarse en el lugar"
                tsbtnTIH.ToolTipText = "Tabla de Distancias de Aislamiento Inicial y Accion Protectora"
                tsbtnWater.ToolTipText = "Materiales Reactivos con el Agua"
                tsbtnTable3.ToolTipText = "PTI communes"
                tsbtnChemical.ToolTipText = "Indice de Armas Químicas"
                tsbtnAdvSearch.Text = "Búsqueda avanzada"
                tsbtnAdvSearch.ToolTipText = "Búsqueda avanzada"
                tsbtnClearSearch.Text = "Mostrar todo"
                tsbtnClearSearch.ToolTipText = "Mostrar todo"

                txtTable3Info.Text = "Tabla 3 – Distancias de aislamiento inicial y acciones de protección para derrames grandes para diferentes cantidades "
                txtTable3Info.Text += Environment.NewLine + "de seis gases PTI más comunes" + Environment.NewLine
                txtTable3Info.Text += Environment.NewLine + "Los materiales son:"
                txtTable3Info.Text += Environment.NewLine
                txtTable3Info.Text += Environment.NewLine + "-  UN1005 - Amoníaco, anhidro"
                txtTable3Info.Text += Environment.NewLine + "-  UN1017 - Cloro"
                txtTable3Info.Text += Environment.NewLine + "-  UN1040 - Óxido de etileno"
                txtTable3Info.Text += Environment.NewLine + "-  UN1040 - Óxido de etileno con nitrógeno"
                txtTable3Info.Text += Environment.NewLine + "-  UN1050 - Cloruro de hidrógeno, anhidro"
                txtTable3Info.Text += Environment.NewLine + "-  UN1052 - Fluoruro de hidrógeno, anhidro"
                txtTable3Info.Text += Environment.NewLine + "-  UN1079 - Dióxido de azufre"
                txtTable3Info.Text += Environment.NewLine + "-  UN2186 - Cloruro de hidrógeno, líquido refrigerado"
                txtTable3Info.Text += Environment.NewLine
                txtTable3Info.Text += Environment.NewLine + "Para ver las distancias de estos materiales,"
                txtTable3Info.Text += Environment.NewLine + "utilizar la lista desplegable en la tabla siguiente para cambiar el número UN."

                lblGuidePageList.Text = "Páginas de la Guía"
                lblTOC.Text = "Tabla de Contenidos"

                tihColumn.Name = "TIH_Image"
                tihColumn.Width = ImageList1.Images.Item("tih.gif").Width + (2 * imgPadding) + 1
                tihColumn.ImageLayout = DataGridViewImageCellLayout.NotSet
                tihColumn.Description = "Riesgo Tóxico por Inhalación"
                tihColumn.ToolTipText = "Riesgo Tóxico por Inhalación"
                tihColumn.DefaultCellStyle.NullValue = DBNull.Value
                tihColumn.DataPropertyName = "tih"

                WaterColumn.Name = "Water_Image"
                WaterColumn.Width = ImageList1.Images.Item("water.gif").Width + (2 * imgPadding) + 1
                WaterColumn.ImageLayout = DataGridViewImageCellLayout.NotSet
                WaterColumn.Description = "Materiales reactivos con el agua"
                WaterColumn.ToolTipText = "Materiales reactivos con el agua"
                WaterColumn.DataPropertyName = "water"

                ChemicalColumn.Name = "Chemical_Image"
                ChemicalColumn.Width = ImageList1.Images.Item("chemical.gif").Width + (2 * imgPadding) + 1
                ChemicalColumn.ImageLayout = DataGridViewImageCellLayout.NotSet
                ChemicalColumn.Description = "Armas químicas"
                ChemicalColumn.ToolTipText = "Armas químicas"
                ChemicalColumn.DataPropertyName = "chemwar"

                ToolStripStatusLabel1.Text = "Guía de Páginas carga en la memoria"

                ' Spanish images come from the espanol folder. As in the other branches, a missing
                ' file makes Image.FromFile throw and ends Initialize here.
                picZone.Image = Image.FromFile(Application.StartupPath & "/espanol/pazone.gif")
                picIzone.Image = Image.FromFile(Application.StartupPath & "/espanol/izone.gif")
                picBLEVE.Image = Image.FromFile(Application.StartupPath & "/espanol/BLEVETable.JPG")

                ' The Spanish entries reuse the English file names under the espanol folder and
                ' keep the same order and keywords. All three tables of contents therefore line up
                ' entry for entry.
                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Documentos (papeles) de embarque"
                tmpStrip.EntryEvent = Application.StartupPath & "\espanol\shipping.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Cómo usar esta guía"
                tmpStrip.EntryEvent = Application.StartupPath & "\espanol\guidebook.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Precauciones de seguridad"
                tmpStrip.EntryEvent = Application.StartupPath & "\espanol\safety.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Notificación y solicitud de información técnica"
                tmpStrip.EntryEvent = Application.StartupPath & "\espanol\Notification_Request.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Sistema de clasificación de peligro"
                tmpStrip.EntryEvent = Application.StartupPath & "\espanol\hazard.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Introducción a la tabla de marcas, etiquetas y carteles/placas "
                tmpStrip.EntryEvent = Application.StartupPath & "\espanol\intro_placard.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Tabla de marcas, etiquetas y carteles/placas y guía de respuesta inicial para ser utilizada en la escena"
                tmpStrip.EntryEvent = "placards"
                tmpStrip.Title = False
                tmpStrip.Colour = Color.Blue
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Tabla de identificación para carros de ferrocarril"
                tmpStrip.EntryEvent = "rail"
                tmpStrip.Title = False
                tmpStrip.Colour = Color.Blue
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Tabla de identificación para remolques"
                tmpStrip.EntryEvent = "road"
                tmpStrip.Title = False
                tmpStrip.Colour = Color.Blue
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Sistema globalmente armonizado de clasificación y etiquetado de productos químicos (SGA)"
                tmpStrip.EntryEvent = Application.StartupPath & "\espanol\GHS.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Números de identificación de peligros fijados en contenedores intermodales"
                tmpStrip.EntryEvent = Application.StartupPath & "\espanol\intermodal.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Transporte por tuberías (o ductos)"
                tmpStrip.EntryEvent = Application.StartupPath & "\espanol\pipelines.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Introducción a las páginas amarillas"
                tmpStrip.EntryEvent = Application.StartupPath & "\espanol\howto_yellow.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Índice de números de identificación (páginas amarillas)"
                tmpStrip.EntryEvent = "yellow"
                tmpStrip.Title = False
                tmpStrip.Colour = Color.Blue
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Introducción a las páginas azules"
                tmpStrip.EntryEvent = Application.StartupPath & "\espanol\howto_blue.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Índice de nombres de materiales (páginas azules)"
                tmpStrip.EntryEvent = "blue"
                tmpStrip.Title = False
                tmpStrip.Colour = Color.Blue
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Cómo usar las páginas naranjas"
                tmpStrip.EntryEvent = Application.StartupPath & "\espanol\intro_orange.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Guías (páginas naranga)"
                tmpStrip.EntryEvent = "guide"
                tmpStrip.Colour = Color.Blue
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Introducción a las tablas verdes"
                tmpStrip.EntryEvent = Application.StartupPath & "\espanol\howto_green.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Acciones de protección"
                tmpStrip.EntryEvent = Application.StartupPath & "\espanol\protective.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Factores a considerar en la decisión de acciones de protección"
                tmpStrip.EntryEvent = Application.StartupPath & "\espanol\factors.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Información acerca de la Tabla 1 - Distancias de Aislamiento Inicial y Acción Protectora "
                tmpStrip.EntryEvent = Application.StartupPath & "\espanol\background.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Cómo usar la Tabla 1"
                tmpStrip.EntryEvent = Application.StartupPath & "\espanol\use_tiipad.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Tabla 1 - Distancias de aislamiento inicial y acción protectora"
                tmpStrip.EntryEvent = "tiipad"
                tmpStrip.Title = False
                tmpStrip.Colour = Color.Blue
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Cómo usar la tabla 2"
                tmpStrip.EntryEvent = Application.StartupPath & "\espanol\howto_table2.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Tabla 2 - Lista de materiales reactivos al agua que producen gases tóxicos"
                tmpStrip.EntryEvent = "water"
                tmpStrip.Title = False
                tmpStrip.Colour = Color.Blue
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Cómo usar la Tabla 3"
                tmpStrip.EntryEvent = Application.StartupPath & "\espanol\how_to_Table3.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Tabla 3 - Distancias de aislamiento inicial y acciones de protección para derrames grandes para diferentes cantidades de los seis gases PTI más comunes"
                tmpStrip.EntryEvent = "table3"
                tmpStrip.Title = False
                tmpStrip.Colour = Color.Blue
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Guía del usario GRE2020"
                tmpStrip.EntryEvent = Application.StartupPath & "\espanol\user.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Ropa de protección personal"
                tmpStrip.EntryEvent = Application.StartupPath & "\espanol\clothing.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Descontaminación"
                tmpStrip.EntryEvent = Application.StartupPath & "\espanol\decontamination.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Control de incendios y derrames"
                tmpStrip.EntryEvent = Application.StartupPath & "\espanol\control.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "BLEVE y rotura inducida por calor"
                tmpStrip.EntryEvent = Application.StartupPath & "\espanol\blevetear.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "BLEVE – Precauciones de seguridad"
                tmpStrip.EntryEvent = Application.StartupPath & "\espanol\Intro_bleve.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Uso criminal o terrorista de agentes químicos/biológicos/radiológicos"
                tmpStrip.EntryEvent = Application.StartupPath & "\espanol\criminal.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Artefactos Explosivos Improvisados (AEI) distancias de seguridad"
                tmpStrip.EntryEvent = Application.StartupPath & "\espanol\IED.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Glosario"
                tmpStrip.EntryEvent = Application.StartupPath & "\espanol\glossary.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Datos de publicación"
                tmpStrip.EntryEvent = Application.StartupPath & "\espanol\publication.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Centros nacionales de respuestas de Canadá y Estados Unidos"
                tmpStrip.EntryEvent = Application.StartupPath & "\espanol\national_response.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

                tmpStrip = New clsTOCEntry
                tmpStrip.DisplayText = "Números de teléfono de respuesta de emergencia 24 horas"
                tmpStrip.EntryEvent = Application.StartupPath & "\espanol\EmergencyResponse_Assistance.rtf"
                tmpStrip.Title = False
                TOCArray.Add(tmpStrip)

        End Select

        ' Progress reaches 50 once the captions, images and table-of-contents list are in place
        ' for the chosen language.
        IncrementProgress(50)

        ' Each picture box is 10 pixels larger than its image in both directions, for example a
        ' 400×300 image gives a 410×310 box. This relies on every language branch having assigned
        ' all three images.
        picZone.Width = picZone.Image.Width + 10
        picZone.Height = picZone.Image.Height + 10
        ' FixedSingle draws a single-line border around the box. With the extra 10 pixels, the
        ' image is not drawn over that border.
        picZone.BorderStyle = BorderStyle.FixedSingle


        picIzone.Width = picIzone.Image.Width + 10
        picIzone.Height = picIzone.Image.Height + 10
        picIzone.BorderStyle = BorderStyle.FixedSingle

        picBLEVE.Width = picBLEVE.Image.Width + 10
        picBLEVE.Height = picBLEVE.Image.Height + 10
        picBLEVE.BorderStyle = BorderStyle.FixedSingle

        ' System restrictions can stop the language change, so disable it.
        EnglishToolStripMenuItem.Enabled = False
        ' All three language items are disabled after the branch has set their captions and check
        ' marks. The current language stays visible but cannot be chosen again from the menu in
        ' this run.
        FrenchToolStripMenuItem.Enabled = False
        SpanishToolStripMenuItem.Enabled = False

        ' From here on, the rest of Initialize runs while the background worker is still busy.
        BackgroundWorker1.RunWorkerAsync()

        ' RunWorkerAsync, just above, returns at once, and the worker's DoWork handler runs on a
        ' thread-pool thread. Calling RunWorkerAsync again while the worker is still busy throws
        ' InvalidOperationException, so a second Initialize during that time would stop at that
        ' call.
        setPrintLanguage(ppreviewGuide)


        IncrementProgress(70)

        '   Set defaults for the Dgvs
        dvMaterial.Sort = "sort_order_num ASC"

        ' FormatDGV stays False while the grids are bound, styled, extended with the image columns
        ' and history is loaded. It is switched back on only after that.
        FormatDGV = False

        ' Mono's grids make their columns again when their window is made, which for a grid on a
        ' tab not yet shown comes later and undoes the formatting below; make the windows now.
        For Each grid As DataGridView In {dgvBlue, dgvTable1, dgvTable3, dgvWater, dgvChemical}
            ' Reading Handle forces each grid's window to be created now; the string itself is
            ' thrown away. These five grids are the same ones bound just below.
            grid.Handle.ToString()
        Next

        ' Binding here, before the renaming loop and the format routines, gives them columns to
        ' work on. With automatic column generation, each grid's columns come from its view's
        ' fields.
        dgvBlue.DataSource = dvMaterial
        dgvTable1.DataSource = dvTIH
        dgvTable3.DataSource = dvTable3
        dgvWater.DataSource = dvWater
        dgvChemical.DataSource = dvChemical
        ' The TIH and Table 3 SQL names its columns in capitals, which the code below reads in
        ' small letters; Mono's grids find a column only by its exact name.
        For Each col As DataGridViewColumn In dgvTable1.Columns.Cast(Of DataGridViewColumn).Concat(dgvTable3.Columns.Cast(Of DataGridViewColumn))
            ' Only names that are entirely upper case are changed. For example, UN_NUMBER becomes
            ' un_number, while a mixed-case name such as Un_Number is left as it is. A name with
            ' no letters equals its own upper case and is lowered to the same text, so it is
            ' effectively unchanged.
            If col.Name = col.Name.ToUpper Then col.Name = col.Name.ToLower
        Next

        ' The image columns are added after DataSource is set, so they follow the columns the
        ' binding generates. Their DataPropertyName values must match columns in the material
        ' table.
        dgvBlue.Columns.Add(tihColumn)
        ' Columns.Add appends, so the three image columns follow all the generated columns, in the
        ' order TIH, water, chemical.
        dgvBlue.Columns.Add(WaterColumn)
        dgvBlue.Columns.Add(ChemicalColumn)


        '   Set the cell style for the search results 
        '   More efficent to do it here rather than using the event and have it happen
        '   for every gudie page.
        dgvBlue.DefaultCellStyle = dgvCellstyle
        ' Assigning DefaultCellStyle makes these objects the base style for each grid's cells.
        ' dgvChemical, dgvTable1, dgvWater and dgvTable3 share the one dgvCellstyle2 instance, so
        ' a later change to it shows in all four grids.
        dgvChemical.DefaultCellStyle = dgvCellstyle2
        dgvTable1.DefaultCellStyle = dgvCellstyle2
        dgvWater.DefaultCellStyle = dgvCellstyle2
        dgvTable3.DefaultCellStyle = dgvCellstyle2

        ' The five format routines run only after binding, renaming, the image columns and the
        ' cell styles are all in place, and while FormatDGV is still False.
        formatDGVBlue()
        formatDGVTIH()
        formatDGVTable3()
        formatDGVWater()
        formatDGVChemical()

        If historyActive Then
            ' History is loaded only when the feature is on, and while FormatDGV is still False,
            ' like the formatting calls above.
            LoadHistory()
        Else
            Dim pgTmp As TabPage

            ' TabPages returns Nothing for a missing key, so the tab is removed only if the
            ' designer created it.
            pgTmp = TabControl1.TabPages("tabHistory")
            If pgTmp IsNot Nothing Then
                ' Removing the page from TabPages takes the tab out of the control. This code does
                ' not dispose the page object.
                TabControl1.TabPages.Remove(pgTmp)
            End If
        End If

        IncrementProgress(80)

        ' FormatDGV is True for the remaining steps, including the first ChangeOrder and the first
        ' guide page.
        FormatDGV = True

        ' Index 0 is the material-name field in all three languages, because each branch adds the
        ' items in the same order: name, guide, ID.
        cmbSearchField.SelectedIndex = 0
        ' Any SelectedList value other than "yellow", including an empty one, opens the blue
        ' (name) order.
        If CType(switchLanguage, libERG.clsSwitchLanguage).SelectedList = "yellow" Then
            ' The CType call throws InvalidCastException if switchLanguage holds any type other
            ' than clsSwitchLanguage. ChangeOrder runs after FormatDGV has been turned back on.
            ChangeOrder("yellow")
        Else
            ChangeOrder("blue")
        End If

        ' The guide page list is loaded after the first ChangeOrder and before the first guide
        ' page is created.
        LoadGuidePageList()

        IncrementProgress(90)

        ' blankMaterial set only what is needed to get the main sheet test. 
        blankMaterial.GuideNumber = "111"
        blankMaterial.Spilled = False
        blankMaterial.Water = False
        blankMaterial.Weapon = False
        blankMaterial.TIH = False
        ' SetUnits runs after blankMaterial has been filled in and before the first
        ' createGuidePage of this call.
        SetUnits()

        ' The default guide 111 page is used only when both DangerID and guidenumber are empty. A
        ' material with just a guide number still gets its own page.
        If switchLanguage.dangerousgood.DangerID = "" And switchLanguage.dangerousgood.guidenumber = "" Then
            ' And evaluates both comparisons, so both properties are always read. A DangerID or
            ' guidenumber of Nothing counts as empty, because Visual Basic compares Nothing equal
            ' to the empty string.
            createGuidePage(blankMaterial)
        Else
            createGuidePage(switchLanguage.dangerousgood)
        End If

        ' Images, placard text and the table of contents are loaded after the first guide page.
        ' LoadTOC runs only once TOCArray has been filled by the language branch.
        LoadImages()

        LoadPlacardText()

        LoadTOC()

        ' Progress reaches 100 here. It is reset to 0 below only if the tab control starts hidden.
        IncrementProgress(100)

        ' PrintDocument margins are in hundredths of an inch, so these give 0.4 inch at the sides
        ' and 0.5 inch at the top and bottom. Mono's page settings throw with no printer installed.
        If Printing.PrinterSettings.InstalledPrinters.Count > 0 Then
            ' The margins are changed only when at least one printer is installed. With none,
            ' pdocGuide keeps its default margins.
            pdocGuide.DefaultPageSettings.Margins.Left = 40
            pdocGuide.DefaultPageSettings.Margins.Right = 40
            pdocGuide.DefaultPageSettings.Margins.Top = 50
            pdocGuide.DefaultPageSettings.Margins.Bottom = 50
        End If

        ' Setting these locals to Nothing does not remove the columns from dgvBlue, which still
        ' holds them. imgPadding becomes 0.
        tihColumn = Nothing
        WaterColumn = Nothing
        ChemicalColumn = Nothing
        ' Clearing tmpStrip drops only the variable's reference to the last entry; that entry
        ' stays in TOCArray.
        tmpStrip = Nothing

        imgPadding = Nothing

        ' The tab control, tool strip and menu are revealed only if they start hidden. The
        ' progress indicator is then reset to 0.
        If Not TabControl1.Visible Then
            ' When the tab control already starts visible, none of these four controls are touched
            ' and the progress indicator is not reset.
            ToolStripStatusLabel1.Visible = True
            TabControl1.Visible = True
            ToolStrip1.Visible = True
            MenuStrip1.Visible = True
            IncrementProgress(0)
        End If

        ' The advanced search panel is hidden and the status caption shown only after the main
        ' controls are visible. ToolStripStatusLabel2 is hidden last.
        AdvSearchShow(False)
        ShowStatusCaption()
        ToolStripStatusLabel2.Visible = False

        ' The main form is shown and the welcome form hidden only after all grids, pages and the
        ' table of contents have been loaded.
        If splashpage Then
            ' The main form becomes visible before the welcome form is hidden, so one window is on
            ' screen throughout. The welcome form is hidden, not closed or disposed, and clearing
            ' the field drops this form's reference to it.
            Me.Visible = True
            tmpWelcome.Hide()
            tmpWelcome = Nothing
        End If

        ' The combo is cleared first so that a repeated call does not list each UN number twice.
        cmbUNTable3.Items.Clear()
        ' The sort is set on the table's DefaultView, not on dvTable3, so that ToTable(True, ...)
        ' returns the distinct UN numbers in ascending order. For example, rows 1017, 1005, 1017
        ' give 1005, 1017. The sort is cleared again once the list is built.
        dvTable3.Table.DefaultView.Sort = "un_number ASC"
        ' ToTable with True as its first argument keeps only the distinct rows over the listed
        ' column. The column is named UN_NUMBER here and un_number in the sort and in the row
        ' lookups below. DataTable column names are matched without regard to case when there is
        ' no exact match, so all of these refer to the same column.
        Table3distinctUN = dvTable3.Table.DefaultView.ToTable(True, ("UN_NUMBER"))

        ' cmbUNTable3 is cleared above, but Table3UN is only appended to here.
        For iUN As Integer = 0 To Table3distinctUN.Rows.Count - 1
            ' Each distinct UN number goes into both the Table3UN list and the combo, in the same
            ' ascending order.
            Table3UN.Add(Table3distinctUN.Rows(iUN)("un_number"))
            cmbUNTable3.Items.Add(Table3distinctUN.Rows(iUN)("un_number"))
        Next

        ' Clearing the sort leaves the table's DefaultView with no sort, so other code that reads
        ' DefaultView does not inherit the UN-number order.
        dvTable3.Table.DefaultView.Sort = ""
        ' This needs at least one row in table3. With an empty table the combo has no items, and
        ' index 0 is out of range.
        cmbUNTable3.SelectedIndex = 0

        ' This matches the start stamp at the top; the difference between the two times is how
        ' long Initialize ran on the UI thread. The background worker may still be running at this
        ' point.
        Debug.WriteLine("End Initialize " & Now.TimeOfDay.ToString)
    End Sub


End Class
