' A user control that shows a dangerous good's name in a rich text box, with a block of
' wind-speed, day/night and isolate/protect labels worded for the language in My.Settings. Setting
' DangerousGood only stores the good and clears the box. Setting ChangeUnit draws the name, so
' DangerousGood and ShowTIH must already be set. Clicking Label8 or Label5 flips a visibility flag
' and raises ShowIZone or ShowZone. The host then reads IZoneVisible or ZoneVisible for the new
' state, and ShowTIH switches the control between two heights.
#Region "Imports statements"

Imports libERG

Imports System.ComponentModel
#End Region

Public Class ucTable3
#Region "Variables"
    ''' <summary>
    ''' Gates the drawing done in ChangeUnit, and through DataVisible it sets the control height.
    ''' </summary>
    Private m_showTIH As Boolean = False
    ''' <summary>
    ''' One tooltip instance serves Label5 and Label8; setLanguage replaces their tips whenever the
    ''' language wording is applied.
    ''' </summary>
    Private m_tipTIH As New ToolTip
    ''' <summary>
    ''' Toggled by Label8 clicks and read back by the host through IZoneVisible after ShowIZone
    ''' fires.
    ''' </summary>
    Private m_IZone As Boolean = False
    ''' <summary>
    ''' Toggled by Label5 clicks and read back through ZoneVisible after ShowZone fires.
    ''' </summary>
    Private m_Zone As Boolean = False
    Private m_materialName As String
    Private m_showWater As Boolean = False
    Private m_showData As Boolean = True
    Private m_showParent As Boolean = False
    ''' <summary>
    ''' Still empty when the constructor passes it to setLanguage, which treats an empty value like
    ''' "IMPERIAL".
    ''' </summary>
    Private appUnits As String = ""

    ''' <summary>
    ''' ChangeUnit reads Name, TIHInfo and Gas from this object without a Nothing check, so it must
    ''' be assigned through DangerousGood before ChangeUnit is set while ShowTIH is true.
    ''' </summary>
    Private m_dangerGood As clsDangerousGood
    Private m_changeUnit As String

    Private m_blankDanger As clsDangerousGood



    ''' <summary>
    ''' Each pass of the gas loop in ChangeUnit replaces this field, so after the loop it holds only
    ''' the last gas entry.
    ''' </summary>
    Private tempListDG As ListDG
    ''' <summary>
    ''' Pairs a display name with its dangerous good; ToString returns the name so a list control
    ''' shows that text.
    ''' </summary>
    Public Class ListDG
        Public DangerousGoodName As String
        Public DangerousGood As clsDangerousGood

        Public Overrides Function ToString() As String
            Return DangerousGoodName
        End Function

    End Class
#End Region

#Region "New"
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If ShowTIH Then
            m_dangerGood = New clsDangerousGood
        End If
        ' appUnits is empty at this point, so the labels start with the mph wording for the
        ' current language.
        setLanguage(appUnits)
        ' Tooltips appear after 1200 ms of hovering.
        m_tipTIH.AutomaticDelay = 1200
        m_blankDanger = New clsDangerousGood
        m_blankDanger.Name = ""
        m_blankDanger.UN = ""
    End Sub
#End Region


#Region "Events"
    ''' <summary>
    ''' ShowIZone and ShowZone are raised after the matching flag has already been flipped, so
    ''' handlers see the new value.
    ''' </summary>
    Event ShowIZone()
    Event ShowBLEVE()
    Event ShowZone()
    Event ProductSelected(ByVal waterGas As libERG.clsDangerousGood)
    Event ParentSelected()
#End Region

#Region "Properties"
    ''' <summary>
    ''' The setter empties the text box but does not redraw it; the name appears only on the next
    ''' ChangeUnit assignment.
    ''' </summary>
    Property DangerousGood As clsDangerousGood
        Get
            Return m_dangerGood
        End Get
        Set(ByVal value As clsDangerousGood)
            Clear()
            m_dangerGood = value

        End Set
    End Property


    Property ID As String
        Get

        End Get
        Set(ByVal value As String)

        End Set
    End Property

    ''' <summary>
    ''' Returns the displayed text, which can include the bold circumstance suffix, unlike
    ''' UnmodifiedName, which is only what the caller stored.
    ''' </summary>
    ReadOnly Property NameofMaterial As String
        Get
            Return rtbMaterial.Text
        End Get
    End Property

    Property UnmodifiedName As String
        Get
            Return m_materialName
        End Get
        Set(ByVal value As String)
            m_materialName = value
        End Set
    End Property

    Property ShowTIH As Boolean
        Get
            Return m_showTIH
        End Get
        Set(ByVal value As Boolean)
            m_showTIH = value
            ' True gives the taller 157-pixel layout; False gives 113 pixels.
            DataVisible(value)
        End Set
    End Property


    Property ShowWater As Boolean
        Get
            Return m_showWater
        End Get
        Set(ByVal value As Boolean)
            m_showWater = value
            If m_showWater Then

            Else

            End If
        End Set
    End Property

    ''' <summary>
    ''' Assigning this property is the redraw step: it clears the box, then writes the good's name
    ''' for "IMPERIAL" or "METRIC". Any other value leaves the box empty.
    ''' </summary>
    Property ChangeUnit As String
        Get
            Return m_changeUnit
        End Get
        Set(ByVal value As String)
            Dim TIHCircumstance As String
            ' Clearing first keeps repeated assignments from appending the name twice.
            Clear()
            m_changeUnit = value
            If ShowTIH Then
                Dim TIHUnits As String = ""
                ' Picks the language's "at all times" phrase. A circumstance equal to it is not
                ' shown; for example, with ENG and Circumstance "at all times", only the name
                ' appears.
                Select Case My.Settings.language
                    Case "ENG"
                        TIHCircumstance = "at all times"
                        TIHUnits = " ft"
                    Case "FRA"
                        TIHCircumstance = "en tout temps"
                    Case "SPA"
                        TIHCircumstance = "Spanish - at all times"
                        TIHUnits = " pies"
                End Select
                Select Case m_changeUnit
                    Case "IMPERIAL"
                        ' The formatting is set on the empty selection at the end of the text, so
                        ' it applies to the text appended next.
                        rtbMaterial.SelectionBullet = False
                        rtbMaterial.SelectionFont = New Font(rtbMaterial.Font, FontStyle.Regular)
                        rtbMaterial.SelectionColor = Color.Black
                        rtbMaterial.SelectionBackColor = Color.White
                        rtbMaterial.SelectionAlignment = HorizontalAlignment.Left
                        rtbMaterial.AppendText(m_dangerGood.Name)
                        ' For any other circumstance X, the box reads the name followed by a bold
                        ' " (X)".
                        If Not m_dangerGood.TIHInfo.Circumstance = TIHCircumstance Then
                            rtbMaterial.SelectionBullet = False
                            rtbMaterial.SelectionFont = New Font(rtbMaterial.Font, FontStyle.Bold)
                            rtbMaterial.SelectionColor = Color.Black
                            rtbMaterial.SelectionBackColor = Color.White
                            rtbMaterial.SelectionAlignment = HorizontalAlignment.Left
                            rtbMaterial.AppendText(" (" & m_dangerGood.TIHInfo.Circumstance & ")")
                        End If
                    ' This branch produces the same text and formatting as the IMPERIAL branch.
                    Case "METRIC"
                        rtbMaterial.SelectionBullet = False
                        rtbMaterial.SelectionFont = New Font(rtbMaterial.Font, FontStyle.Regular)
                        rtbMaterial.SelectionColor = Color.Black
                        rtbMaterial.SelectionBackColor = Color.White
                        rtbMaterial.SelectionAlignment = HorizontalAlignment.Left
                        rtbMaterial.AppendText(m_dangerGood.Name)
                        If Not m_dangerGood.TIHInfo.Circumstance = TIHCircumstance Then
                            rtbMaterial.SelectionBullet = False
                            rtbMaterial.SelectionFont = New Font(rtbMaterial.Font, FontStyle.Bold)
                            rtbMaterial.SelectionColor = Color.Black
                            rtbMaterial.SelectionBackColor = Color.White
                            rtbMaterial.SelectionAlignment = HorizontalAlignment.Left
                            rtbMaterial.AppendText(" (" & m_dangerGood.TIHInfo.Circumstance & ")")
                        End If

                        If My.Settings.language = "FRA" Then

                        End If

                End Select

                ' Wraps each gas of the good in a ListDG so it can be shown by name.
                If m_dangerGood.Gas.Count > 0 Then
                    For Each waterGas As clsDangerousGood In m_dangerGood.Gas

                        tempListDG = New ListDG
                        tempListDG.DangerousGoodName = waterGas.Name.ToString
                        tempListDG.DangerousGood = waterGas

                    Next

                Else
                End If

            End If

        End Set
    End Property

    Property ShowParent As Boolean
        Get
            Return m_showParent
        End Get
        Set(ByVal value As Boolean)
            m_showParent = value
            If (m_showParent) Then
            Else
            End If
        End Set
    End Property


#End Region

#Region "Functions"
    ''' <summary>
    ''' Only the height changes; which child controls fall outside the visible area depends on the
    ''' designer layout.
    ''' </summary>
    Private Sub DataVisible(ByVal showData As Boolean)
        If showData Then
            Me.Height = 157
        Else
            Me.Height = 113
        End If
    End Sub

    ''' <summary>
    ''' Only the rich text box is emptied; the labels, flags and stored good are left unchanged.
    ''' </summary>
    Sub Clear()
        rtbMaterial.Clear()

    End Sub


    Sub callShowBLEVE()
        RaiseEvent ShowBLEVE()
    End Sub

    ''' <summary>
    ''' The parameter shadows the field of the same name. A language other than ENG, FRA or SPA
    ''' leaves every label with its designer text.
    ''' </summary>
    Sub setLanguage(ByVal appUnits As String)
        Select Case My.Settings.language

            Case "ENG"
                ' Each wind band is written to two labels: Label1/Label10, Label2/Label9 and
                ' Label3/Label4. A units value other than IMPERIAL, empty or METRIC leaves these
                ' six labels unchanged while the rest are still reworded.
                If appUnits = "IMPERIAL" Or appUnits = "" Then
                    Label1.Text = "Low wind (<6 mph)"
                    Label2.Text = "Moderate wind (6-12 mph)"
                    Label3.Text = "High wind (> 12 mph)"
                    Label10.Text = "Low wind (<6 mph)"
                    Label9.Text = "Moderate wind (6-12 mph)"
                    Label4.Text = "High wind (> 12 mph)"
                ElseIf appUnits = "METRIC" Then
                    Label1.Text = "Low wind (<10 km/h)"
                    Label2.Text = "Moderate wind (10-20 km/h)"
                    Label3.Text = "High wind (>20 km/h)"
                    Label10.Text = "Low wind (<10 km/h)"
                    Label9.Text = "Moderate wind (10-20 km/h)"
                    Label4.Text = "High wind (>20 km/h)"
                End If
                Label5.Text = "Then PROTECT persons Downwind during-"
                Label6.Text = "DAY"
                Label7.Text = "NIGHT"
                Label8.Text = "First ISOLATE in all Directions"
                Label11.Text = "TRANSPORT CONTAINER"
                ' The tips go on Label5 and Label8 because these labels have click handlers that
                ' raise ShowZone and ShowIZone.
                m_tipTIH.SetToolTip(Label5, "Click to view Protective Action Distance figure")
                m_tipTIH.SetToolTip(Label8, "Click to view Initial Isolation Zone figure")
            Case "FRA"
                If appUnits = "IMPERIAL" Or appUnits = "" Then
                    Label1.Text = "Vent faible (< 6 mph)"
                    Label2.Text = "Vent modéré (6-12 mph)"
                    Label3.Text = "Grand vent (> 12 mph)"
                    Label10.Text = "Vent faible (< 6 mph)"
                    Label9.Text = "Vent modéré (6-12 mph)"
                    Label4.Text = "Grand vent (> 12 mph)"
                ElseIf appUnits = "METRIC" Then
                    Label1.Text = "Vent faible (<10 km/h)"
                    Label2.Text = "Vent modéré (10-20 km/h)"
                    Label3.Text = "Grand vent (>20 km/h)"
                    Label10.Text = "Vent faible (<10 km/h)"
                    Label9.Text = "Vent modéré (10-20 km/h)"
                    Label4.Text = "Grand vent (>20 km/h)"
                End If
                Label5.Text = "Ensuite PROTÉGER les personnes en aval du vent pendant-"
                Label6.Text = "JOUR"
                Label7.Text = "NUIT"
                Label8.Text = "D'abord ISOLER dans toutes les Directions"
                Label11.Text = "Contenant de TRANSPORT"
                m_tipTIH.SetToolTip(Label5, "Cliquer pour visualiser le schéma de Distance des Activités de Protection")
                m_tipTIH.SetToolTip(Label8, "Cliquer pour visualiser le schéma de Zone d'Isolation Initiale")
            Case "SPA"
                If appUnits = "IMPERIAL" Or appUnits = "" Then
                    Label1.Text = "Viento leve (<6 mph)"
                    Label2.Text = "Viento moderado (6-12 mph)"
                    Label3.Text = "Viento fuerte (>12mph)"
                    Label10.Text = "Viento leve (<6 mph)"
                    Label9.Text = "Viento moderado (6-12 mph)"
                    Label4.Text = "Viento fuerte (>12mph)"
                ElseIf appUnits = "METRIC" Then
                    Label1.Text = "Viento leve (<10 km/h)"
                    Label2.Text = "Viento moderado (10-20 km/h)"
                    Label3.Text = "Viento fuerte (>20km/h)"
                    Label10.Text = "Viento leve (<10 km/h)"
                    Label9.Text = "Viento moderado (10-20 km/h)"
                    Label4.Text = "Viento fuerte (>20km/h)"
                End If
                Label5.Text = "Luego, PROTEJA a las Personas en la Dirección del Viento Durante"
                Label6.Text = "DIA"
                Label7.Text = "NOCHE"
                Label8.Text = "Primero AISLE a la redonda en todas las direcciones"
                Label11.Text = "Contenedor de Transporte"
                m_tipTIH.SetToolTip(Label5, "Seleccione para ver la imagen de Zona de Acción Protectora")
                m_tipTIH.SetToolTip(Label8, "Seleccione para ver la imagen de Zona de Aislamiento Inicial")
            Case Else
        End Select
    End Sub

#Region "Events"
    Private Sub Label8_Click(sender As System.Object, e As EventArgs) Handles Label8.Click
        ' Flips the flag before raising the event: a False flag becomes True, so the first click
        ' reports the zone as shown.
        If m_IZone = True Then
            m_IZone = False
        Else
            m_IZone = True
        End If
        RaiseEvent ShowIZone()
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause, so it runs only if attached with AddHandler. It then
    ''' behaves exactly like a Label8 click.
    ''' </summary>
    Private Sub Label11_Click(sender As System.Object, e As EventArgs)
        If m_IZone = True Then
            m_IZone = False
        Else
            m_IZone = True
        End If
        RaiseEvent ShowIZone()
    End Sub

    ''' <summary>
    ''' Lets the host set the flag directly, for example to resync it, without raising ShowIZone.
    ''' </summary>
    Property IZoneVisible As Boolean
        Get
            Return m_IZone
        End Get
        Set(ByVal value As Boolean)
            m_IZone = value
        End Set
    End Property

    Property ZoneVisible As Boolean
        Get
            Return m_Zone
        End Get
        Set(ByVal value As Boolean)
            m_Zone = value
        End Set
    End Property

    ''' <summary>
    ''' Flips the flag, then raises ShowZone so handlers read the new state through ZoneVisible.
    ''' </summary>
    Private Sub Label5_Click(sender As System.Object, e As EventArgs) Handles Label5.Click
        If m_Zone = True Then
            m_Zone = False
        Else
            m_Zone = True
        End If
        RaiseEvent ShowZone()
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause either; once attached, it mirrors Label5_Click.
    ''' </summary>
    Private Sub Label14_Click(sender As System.Object, e As EventArgs)
        If m_Zone = True Then
            m_Zone = False
        Else
            m_Zone = True
        End If
        RaiseEvent ShowZone()
    End Sub

    ''' <summary>
    ''' Resets ShowParent before raising ParentSelected, so handlers see it as False.
    ''' </summary>
    Private Sub btnReturn_Click(sender As System.Object, e As EventArgs)
        ShowParent = False
        RaiseEvent ParentSelected()
    End Sub

    Private Sub lstProducts_DoubleClick(sender As System.Object, e As EventArgs)


    End Sub
#End Region

#End Region
End Class
