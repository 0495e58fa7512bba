' Runs the main form's lifecycle. The constructor fixes the toolbar search box's minimum width.
' Load assigns default settings and makes sure a per-user ERGDefaults.xml exists, then calls
' ReadXML and SetLanguage with the chosen language. Shown puts the cursor in the search box.
' FormClosing asks the background worker to cancel, then resets the shared data views, guide pages
' and settings to Nothing or their off values.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Dim AdvSearchMode As Boolean = False

    Dim searchCriteria As New ArrayList
    Dim switchLanguage = New libERG.clsSwitchLanguage
    ''' <summary>
    ''' The upper bound 63 gives 64 slots, indices 0 to 63, which the FormClosing loop walks in
    ''' full.
    ''' </summary>
    Dim guidePages(63) As libERG.clsGuidePage

    Dim lastIndex As Integer = 0 ' Holds the last search index to prevent any possibility of lost UNs in multiple admissible guides.
    Dim lastUsedIndex As Integer = 0

    Dim Table3UN As New ArrayList

    'load fonts for reportviewer fix
    Private _defaultDGVFont As New Font("Tahoma", 8)
    Private _defaultDGVSmallFont As New Font("Tahoma", 5)

    Public Sub New()
        InitializeComponent()
        ' Mono sizes the toolbar's search box to its text, which starts empty: hold it at the
        ' designer's width.
        tstxtSearch.TextBox.MinimumSize = New Size(100, 0)
    End Sub

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles Me.Load
        appPrintMenu = True
        selectedColour = Color.FromArgb(153, 204, 153)
        FormatDGV = True
        selectedLanguage = "ENG"
        appUnits = "METRIC"
        pagesLoaded = False

        ' The startup-folder ERGConfig.xml is copied only when the per-user file is missing, so an
        ' existing user copy is never overwritten.
        If Not System.IO.File.Exists(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\ERGDefaults.xml") Then System.IO.File.Copy(Application.StartupPath & "\ERGConfig.xml", My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\ERGDefaults.xml")

        ReadXML(True)
        SetLanguage(selectedLanguage)

        Debug.WriteLine("Start frmMain_Load " & Now.TimeOfDay.ToString())
        Debug.WriteLine("End frmMain_Load " & Now.TimeOfDay.ToString())
    End Sub

    Private Sub frmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' CancelAsync only raises a request, and the worker's code must check CancellationPending
        ' to stop.
        If BackgroundWorker1.IsBusy Then BackgroundWorker1.CancelAsync()

        If WELVITIAData IsNot Nothing Then
            WELVITIAData.Clear()
            WELVITIAData = Nothing
        End If

        ' This bound has to stay in step with the guidePages declaration.
        For g As Integer = 0 To 63
            guidePages(g) = Nothing
        Next
        guidePages = Nothing

        FormatDGV = False
        dvMaterial = Nothing
        dvTIH = Nothing
        dvTable3 = Nothing
        dvWater = Nothing
        dvChemical = Nothing
        dgvCellstyle = Nothing
        WaterArray = Nothing
        selectedLanguage = Nothing
        appPrintMenu = False
        selectedColour = Nothing
        blankMaterial = Nothing
        WELVITIAMessage = Nothing
        WaterStack = Nothing
        pagesLoaded = False
        appUnits = Nothing
        checkPrint = 0
        AdvSearchMode = False
    End Sub

    Private Sub frmMain_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        tstxtSearch.Focus()
    End Sub
End Class
