' Displays one dangerous good's isolation and protective-action distances in a localized user
' control, and lists the gases that good produces in water. A host assigns DangerousGood, which
' only clears the display, and then sets ChangeUnit to "IMPERIAL" or "METRIC". Setting ChangeUnit
' is the step that writes the ID, the formatted name and the six distance boxes, and it also fills
' the gas list. Captions, tooltips and the Tag texts of the label and button come from
' setLanguage, according to My.Settings.language. ChangeUnit reads those Tags, so setLanguage must
' have run first, and the constructor calls it. Clicks on the isolate and protect captions toggle
' shared flags and raise ShowIZone or ShowZone, a double-click on a listed gas raises
' ProductSelected, and the Return button raises ParentSelected.
Imports System.Drawing
Imports libERG
Public Class TIH
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Gates ChangeUnit: while this is False, that setter only clears the control and sets the list
    ''' heading. Set it through ShowTIH, which also shows or hides the distance boxes.
    ''' </summary>
    Dim m_showTIH As Boolean = False
    ''' <summary>
    ''' One tooltip instance serves every caption. setLanguage assigns its texts, and the
    ''' constructor sets its automatic delay.
    ''' </summary>
    Dim m_tipTIH As New ToolTip()
    ''' <summary>
    ''' Visibility flags for the isolation and protective-action figures. Caption clicks flip them
    ''' before raising ShowIZone or ShowZone, so a handler can read IZoneVisible or ZoneVisible to
    ''' get the new state.
    ''' </summary>
    Dim m_IZone As Boolean = False
    Dim m_Zone As Boolean = False
    ''' <summary>
    ''' Backing store for UnmodifiedName. It is kept apart from the display, unlike NameofMaterial,
    ''' which returns the rich text including any appended circumstance.
    ''' </summary>
    Private m_materialName As String
    Private m_showWater As Boolean = False
    Private m_showData As Boolean = True
    Private m_showParent As Boolean = False
    ''' <summary>
    ''' These events carry no arguments; the receiver reads IZoneVisible or ZoneVisible after the
    ''' toggle.
    ''' </summary>
    Public Event ShowIZone()
    Public Event ShowZone()
    ''' <summary>
    ''' Raised when a gas in the list is double-clicked.
    ''' </summary>
    Public Event ProductSelected(ByVal waterGas As libERG.clsDangerousGood)
    ''' <summary>
    ''' Raised after the Return button has hidden itself and the list heading has been restored.
    ''' </summary>
    Public Event ParentSelected()
    ''' <summary>
    ''' Current material. It is Nothing until DangerousGood is set, and each ChangeUnit block checks
    ''' for that before reading it.
    ''' </summary>
    Private m_dangerGood As libERG.clsDangerousGood
    Private m_changeUnit As String
    Private m_blankDanger As libERG.clsDangerousGood
    ''' <summary>
    ''' Used only as the per-item variable when ChangeUnit wraps each gas for the list.
    ''' </summary>
    Private tempListDG As ListDG

    ''' <summary>
    ''' Wraps a gas so the ListBox shows its name through ToString while still holding the object,
    ''' which ProductSelected hands back to the host.
    ''' </summary>
    Public Class ListDG
        Public DangerousGoodName As String
        Public DangerousGood As libERG.clsDangerousGood
        Public Overrides Function ToString() As String
            Return DangerousGoodName
        End Function
    End Class

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        If ShowTIH = True Then
            m_dangerGood = New libERG.clsDangerousGood
        End If
        setLanguage()
        ' Delay in milliseconds before tooltips appear; the ToolTip derives its other delays from
        ' this value.
        m_tipTIH.AutomaticDelay = 1200
        m_blankDanger = New libERG.clsDangerousGood
        m_blankDanger.Name = ""
        m_blankDanger.UN = ""
    End Sub

    Public Property DangerousGood() As clsDangerousGood
        Get
            Return m_dangerGood
        End Get
        Set(ByVal val As clsDangerousGood)
            ' Only clears the boxes, the rich text and the gas list, then stores the good. Nothing
            ' is drawn until ChangeUnit is assigned afterwards.
            Me.Clear()
            m_dangerGood = val
            lstProducts.Items.Clear()
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes txtID directly, so it returns whatever ChangeUnit or a caller last wrote,
    ''' including the blank shown for a UN of "-1".
    ''' </summary>
    Public Property ID As String
        Get
            Return Me.txtID.Text
        End Get
        Set(value As String)
            Me.txtID.Text = value
        End Set
    End Property

    Public ReadOnly Property NameofMaterial() As String
        Get
            Return rtbMaterial.Text
        End Get
    End Property

    Public Property UnmodifiedName As String
        Get
            Return m_materialName
        End Get
        Set(ByVal val As String)
            m_materialName = val
        End Set
    End Property

    ''' <summary>
    ''' The six distance properties pass straight through to their text boxes. Values read back
    ''' include any unit suffix or decimal comma that ChangeUnit added.
    ''' </summary>
    Public Property SmallIsolate As String
        Get
            Return txtSmallIsolate.Text
        End Get
        Set(value As String)
            txtSmallIsolate.Text = value
        End Set
    End Property

    Public Property SmallProtectDay As String
        Get
            Return txtSmallProtectDay.Text
        End Get
        Set(value As String)
            txtSmallProtectDay.Text = value
        End Set
    End Property

    Public Property SmallProtectNight As String
        Get
            Return txtSmallProtectNight.Text
        End Get
        Set(value As String)
            txtSmallProtectNight.Text = value
        End Set
    End Property

    Public Property LargeIsolate As String
        Get
            Return txtLargeIsolate.Text
        End Get
        Set(value As String)
            txtLargeIsolate.Text = value
        End Set
    End Property

    Public Property LargeProtectDay As String
        Get
            Return txtLargeProtectDay.Text
        End Get
        Set(value As String)
            txtLargeProtectDay.Text = value
        End Set
    End Property

    Public Property LargeProtectNight As String
        Get
            Return txtLargeProtectNight.Text
        End Get
        Set(value As String)
            txtLargeProtectNight.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Setting this also resizes the control through DataVisible, but it does not redraw. Assign
    ''' ChangeUnit again to fill the boxes after turning it on.
    ''' </summary>
    Public Property ShowTIH As Boolean
        Get
            Return m_showTIH
        End Get
        Set(value As Boolean)
            m_showTIH = value
            DataVisible(value)
        End Set
    End Property

    ''' <summary>
    ''' Only toggles the gas heading and list. A later ChangeUnit with ShowTIH on overrides this,
    ''' depending on whether the good has any gases.
    ''' </summary>
    Public Property ShowWater As Boolean
        Get
            Return m_showWater
        End Get
        Set(value As Boolean)
            m_showWater = value
            If m_showWater = True Then
                lblProducts.Visible = True
                lstProducts.Visible = True
            Else
                lblProducts.Visible = False
                lstProducts.Visible = False
            End If
        End Set
    End Property

    ''' <summary>
    ''' Assigning this is the render step: it clears the control, stores the unit and, when ShowTIH
    ''' is on, rewrites everything from m_dangerGood. Reassigning the same value redraws, which is
    ''' how changed data or language is applied. A value other than IMPERIAL or METRIC leaves the
    ''' boxes and rich text empty but still rebuilds the gas list.
    ''' </summary>
    Public Property ChangeUnit As String
        Get
            Return m_changeUnit
        End Get
        Set(value As String)
            ' circumstance holds the language's wording for an unconditional entry. dist_unit is
            ' the suffix for imperial isolate distances and stays empty for French.
            Dim language As String = My.Settings.language
            Dim circumstance As String
            Dim dist_unit As String = ""

            ' Clearing first matters because AppendText below adds to the existing rich text;
            ' without it, repeated assignments would concatenate names.
            Me.Clear()
            m_changeUnit = value
            If ShowTIH = True Then
                Select Case language
                    Case "ENG"
                        circumstance = "at all times"
                        dist_unit = " feet"
                    Case "FRA"
                        circumstance = "en tout temps"
                    Case "SPA"
                        circumstance = "Spanish - at all times"
                        dist_unit = " pies"
                End Select
                Select Case m_changeUnit
                    Case "IMPERIAL"

                        ' A UN of "-1" shows as an empty ID box.
                        If IsNothing(m_dangerGood) = False Then
                            If m_dangerGood.UN <> "-1" Then
                                txtID.Text = m_dangerGood.UN
                            Else
                                txtID.Text = ""
                            End If
                        End If

                        ' Selection formatting set with nothing selected applies to the text
                        ' appended next, so each block sets its style just before its AppendText:
                        ' the name in regular weight, black on white, left-aligned.
                        rtbMaterial.SelectionBullet = False
                        rtbMaterial.SelectionFont = New Drawing.Font(rtbMaterial.Font, FontStyle.Regular)
                        rtbMaterial.SelectionColor = Color.Black
                        rtbMaterial.SelectionBackColor = Color.White
                        rtbMaterial.SelectionAlignment = HorizontalAlignment.Left
                        If IsNothing(m_dangerGood) = False Then
                            rtbMaterial.AppendText(m_dangerGood.Name)
                        End If

                        ' The circumstance is appended in bold parentheses only when it differs
                        ' from the language's all-times wording. For ENG, a Circumstance of "at
                        ' all times" adds nothing, while any other value X gives "Name (X)".
                        If IsNothing(m_dangerGood) = False Then
                            If m_dangerGood.TIHInfo.Circumstance <> circumstance Then
                                rtbMaterial.SelectionBullet = False
                                rtbMaterial.SelectionFont = New Drawing.Font(rtbMaterial.Font, FontStyle.Bold)
                                rtbMaterial.SelectionColor = Color.Black
                                rtbMaterial.SelectionBackColor = Color.White
                                rtbMaterial.SelectionAlignment = HorizontalAlignment.Left
                                rtbMaterial.AppendText(" (" & m_dangerGood.TIHInfo.Circumstance & ")")
                            End If
                        End If

                        ' Only the two isolate distances get the unit suffix; with ENG, a
                        ' SmallIsolateI of "100" becomes "100 feet". The protect distances are
                        ' shown as stored.
                        If IsNothing(m_dangerGood) = False Then
                            txtSmallIsolate.Text = m_dangerGood.TIHInfo.SmallIsolateI & dist_unit
                            txtSmallProtectDay.Text = m_dangerGood.TIHInfo.SmallDayProtectI
                            txtSmallProtectNight.Text = m_dangerGood.TIHInfo.SmallNightProtectI
                            txtLargeIsolate.Text = m_dangerGood.TIHInfo.LargeIsolateI & dist_unit
                            txtLargeProtectDay.Text = m_dangerGood.TIHInfo.LargeDayProtectI
                            txtLargeProtectNight.Text = m_dangerGood.TIHInfo.LargeNightProtectI
                        End If
                    ' The metric branch fills the same fields from the M values with no unit
                    ' suffix. The ID is written after the name here, using the same "-1" rule.
                    Case "METRIC"

                        rtbMaterial.SelectionBullet = False
                        rtbMaterial.SelectionFont = New Drawing.Font(rtbMaterial.Font, FontStyle.Regular)
                        rtbMaterial.SelectionColor = Color.Black
                        rtbMaterial.SelectionBackColor = Color.White
                        rtbMaterial.SelectionAlignment = HorizontalAlignment.Left
                        If IsNothing(m_dangerGood) = False Then
                            rtbMaterial.AppendText(m_dangerGood.Name)
                        End If

                        If IsNothing(m_dangerGood) = False Then
                            If m_dangerGood.TIHInfo.Circumstance <> circumstance Then
                                rtbMaterial.SelectionBullet = False
                                rtbMaterial.SelectionFont = New Drawing.Font(rtbMaterial.Font, FontStyle.Bold)
                                rtbMaterial.SelectionColor = Color.Black
                                rtbMaterial.SelectionBackColor = Color.White
                                rtbMaterial.SelectionAlignment = HorizontalAlignment.Left
                                If IsNothing(m_dangerGood) = False Then
                                    rtbMaterial.AppendText(" (" & m_dangerGood.TIHInfo.Circumstance & ")")
                                End If
                            End If
                        End If

                        If IsNothing(m_dangerGood) = False Then
                            If m_dangerGood.UN <> "-1" Then
                                txtID.Text = m_dangerGood.UN
                            Else
                                txtID.Text = ""
                            End If
                            txtSmallIsolate.Text = m_dangerGood.TIHInfo.SmallIsolateM
                            txtSmallProtectDay.Text = m_dangerGood.TIHInfo.SmallDayProtectM
                            txtSmallProtectNight.Text = m_dangerGood.TIHInfo.SmallNightProtectM
                            txtLargeIsolate.Text = m_dangerGood.TIHInfo.LargeIsolateM
                            txtLargeProtectDay.Text = m_dangerGood.TIHInfo.LargeDayProtectM
                            txtLargeProtectNight.Text = m_dangerGood.TIHInfo.LargeNightProtectM
                        End If

                        ' French uses a decimal comma, so the four protect distances are
                        ' converted, e.g. "1.5" becomes "1,5". The isolate values are left as
                        ' stored.
                        If language = "FRA" Then
                            txtSmallProtectDay.Text = txtSmallProtectDay.Text.Replace(".", ",")
                            txtSmallProtectNight.Text = txtSmallProtectNight.Text.Replace(".", ",")
                            txtLargeProtectDay.Text = txtLargeProtectDay.Text.Replace(".", ",")
                            txtLargeProtectNight.Text = txtLargeProtectNight.Text.Replace(".", ",")
                        End If
                End Select

                ' Each produced gas is wrapped in a ListDG. The list and heading show only when
                ' there is at least one gas, overriding ShowWater. Clear has already emptied the
                ' list, so entries do not pile up across assignments.
                If IsNothing(m_dangerGood) = False AndAlso m_dangerGood.Gas.Count > 0 Then
                    For Each waterGas As libERG.clsDangerousGood In m_dangerGood.Gas
                        tempListDG = New ListDG()
                        tempListDG.DangerousGoodName = waterGas.Name.ToString()
                        tempListDG.DangerousGood = waterGas
                        lstProducts.Items.Add(tempListDG)
                    Next
                    lblProducts.Visible = True
                    lstProducts.Visible = True
                Else
                    lblProducts.Visible = False
                    lstProducts.Visible = False
                End If
            End If
            ' This runs even when ShowTIH is off. With the Return button shown, the heading
            ' becomes the disclaimer held in btnReturn.Tag and is forced visible; otherwise the
            ' original heading saved in lblProducts.Tag is restored. Set ShowParent before
            ' ChangeUnit for this to take effect.
            If btnReturn.Visible = True Then
                lblProducts.Text = btnReturn.Tag
                lblProducts.Visible = True
            Else
                lblProducts.Text = lblProducts.Tag
            End If
        End Set
    End Property


    ''' <summary>
    ''' Only shows or hides the Return button; the heading swap that goes with it happens on the
    ''' next ChangeUnit assignment.
    ''' </summary>
    Public Property ShowParent As Boolean
        Get
            Return m_showParent
        End Get
        Set(value As Boolean)
            m_showParent = value
            If m_showParent = True Then
                btnReturn.Visible = True
            Else
                btnReturn.Visible = False
            End If
        End Set
    End Property

    ''' <summary>
    ''' Hides or shows all seven value boxes together. 157 and 113 are the control heights in pixels
    ''' with and without them.
    ''' </summary>
    Private Sub DataVisible(ByVal showData As Boolean)
        txtID.Visible = showData
        txtLargeIsolate.Visible = showData
        txtLargeProtectDay.Visible = showData
        txtLargeProtectNight.Visible = showData
        txtSmallIsolate.Visible = showData
        txtSmallProtectDay.Visible = showData
        txtSmallProtectNight.Visible = showData
        If showData = True Then
            Me.Height = 157
        Else
            Me.Height = 113
        End If
    End Sub

    ''' <summary>
    ''' Empties the values, the rich text and the list, but leaves visibility and heading text as
    ''' they are.
    ''' </summary>
    Public Sub Clear()
        txtID.Text = ""
        txtLargeIsolate.Text = ""
        txtLargeProtectDay.Text = ""
        txtLargeProtectNight.Text = ""
        txtSmallIsolate.Text = ""
        txtSmallProtectDay.Text = ""
        txtSmallProtectNight.Text = ""
        lstProducts.Items.Clear()
        rtbMaterial.Clear()
    End Sub

    ''' <summary>
    ''' Sets captions, the list heading and its Tag, the disclaimer in btnReturn.Tag and the
    ''' tooltips for the language in My.Settings.language; any other value leaves the designer
    ''' texts. After the setting changes, call this again, then reassign ChangeUnit so the heading
    ''' and the numbers are redrawn.
    ''' </summary>
    Public Sub setLanguage()

        Select Case My.Settings.language


            Case "ENG"
                Label1.Text = "SMALL SPILLS"
                Label2.Text = "LARGE SPILLS"
                Label3.Text = "(From a small package or small leak from a large package)"
                Label4.Text = "(From a large package or many small packages)"
                Label5.Text = "Then PROTECT persons Downwind during-"
                Label6.Text = "DAY"
                Label7.Text = "NIGHT"
                Label8.Text = "First ISOLATE in all Directions"
                Label9.Text = "ID" & vbCrLf & "No."
                Label10.Text = "NAME OF MATERIAL"
                Label11.Text = "First ISOLATE in all Directions"
                Label12.Text = "NIGHT"
                Label13.Text = "DAY"
                Label14.Text = "Then PROTECT persons Downwind during-"
                lblProducts.Text = "Gas(es) Produced When Spilled in Water"
                ' Tag keeps a copy of the heading so that ChangeUnit and btnReturn_Click can
                ' restore it after the disclaimer has replaced it.
                lblProducts.Tag = lblProducts.Text
                btnReturn.Tag = "Provided for Information Purposes Only"
                btnReturn.Text = "Return"
                ' Each spill-size tooltip is attached to both the title and its subtitle label.
                ' Each figure hint is attached to both caption copies, the small-spill one and the
                ' large-spill one.
                m_tipTIH.SetToolTip(Label1, "Generally, a spill which involves a single small package " & vbCrLf & "(e.g., a drum containing up to approximately 208 litres), " & vbCrLf & "a small cylinder, or a small leak from a large package.")
                m_tipTIH.SetToolTip(Label3, "Generally, a spill which involves a single small package " & vbCrLf & "(e.g., a drum containing up to approximately 208 litres), " & vbCrLf & "a small cylinder, or a small leak from a large package.")
                m_tipTIH.SetToolTip(Label2, "Generally, a spill which involves a large package " & vbCrLf & " (more than 208 litres) or multiple spills from many small packages.")
                m_tipTIH.SetToolTip(Label4, "Generally, a spill which involves a large package " & vbCrLf & " (more than 208 litres) or multiple spills from many small packages.")
                m_tipTIH.SetToolTip(Label5, "Click to view Protective Action Distance figure")
                m_tipTIH.SetToolTip(Label8, "Click to view Initial Isolation Zone figure")
                m_tipTIH.SetToolTip(Label11, "Click to view Initial Isolation Zone figure")
                m_tipTIH.SetToolTip(Label14, "Click to view Protective Action Distance figure")


            Case "FRA"
                Label1.Text = "PETIT DÉVERSEMENT"
                Label2.Text = "GRAND DÉVERSEMENT"
                Label3.Text = "(Provenant d'un petit colis ou une petite fuite d'un grand colis)"
                Label4.Text = "(Provenant d'un grand colis ou de plusieurs petits colis)"
                Label5.Text = "Ensuite PROTÉGER les personnes en aval du vent pendant-"
                Label6.Text = "JOUR"
                Label7.Text = "NUIT"
                Label8.Text = "D'abord ISOLER dans toutes les Directions"
                Label9.Text = "NIP"
                Label10.Text = "NOM DE LA MATIÈRE"
                Label11.Text = "D'abord ISOLER dans toutes les Directions"
                Label12.Text = "NUIT"
                Label13.Text = "JOUR"
                Label14.Text = "Ensuite PROTÉGER les personnes en aval du vent pendant-"
                lblProducts.Text = "Gaz produit(s) lorsque déversé dans l'eau"
                lblProducts.Tag = lblProducts.Text
                btnReturn.Tag = "Pour information seulement"
                m_tipTIH.SetToolTip(Label1, "Généralement, un déversement qui implique" & vbCrLf & "un petit colis unique (p.ex., un fût de 208 litres ou moins)," & vbCrLf & "un petit cylindre ou une petite fuite d'un grand colis.")
                m_tipTIH.SetToolTip(Label3, "Généralement, un déversement qui implique" & vbCrLf & "un petit colis unique (p.ex., un fût de 208 litres ou moins)," & vbCrLf & "un petit cylindre ou une petite fuite d'un grand colis.")
                m_tipTIH.SetToolTip(Label2, "Généralement, un déversement qui implique" & vbCrLf & "un grand colis (de plus de 208 litres)" & vbCrLf & "ou de plusieurs déversements provenant de petits colis.")
                m_tipTIH.SetToolTip(Label4, "Généralement, un déversement qui implique" & vbCrLf & "un grand colis (de plus de 208 litres)" & vbCrLf & "ou de plusieurs déversements provenant de petits colis.")
                m_tipTIH.SetToolTip(Label5, "Cliquer pour visualiser le schéma de Distance des Activités de Protection")
                m_tipTIH.SetToolTip(Label8, "Cliquer pour visualiser le schéma de Zone d'Isolation Initiale")
                m_tipTIH.SetToolTip(Label11, "Cliquer pour visualiser le schéma de Zone d'Isolation Initiale")
                m_tipTIH.SetToolTip(Label14, "Cliquer pour visualiser le schéma de Distance des Activités de Protection")
                btnReturn.Text = "Retour"

            Case "SPA"
                Label1.Text = "DERRAMES PEQUEÑOS"
                Label2.Text = "DERRAMES GRANDES"
                Label3.Text = "(De un envase pequeño o una fuga pequeña de un envase grande)"
                Label4.Text = "(De un envase grande o de muchos envases pequeños)"
                Label5.Text = "Luego, PROTEJA a las Personas en la Dirección del Viento Durante"
                Label6.Text = "DIA"
                Label7.Text = "NOCHE"
                Label8.Text = "Primero AISLAR en Todas las Direcciones"
                Label9.Text = "NIP"
                Label10.Text = "NOMBRE DEL MATERIAL"
                Label11.Text = "Primero AISLAR en Todas las Direcciones"
                Label12.Text = "NOCHE"
                Label13.Text = "DIA"
                Label14.Text = "Luego, PROTEJA a las Personas en la Dirección del Viento Durante"
                lblProducts.Text = "Gas(es) producido(s) cuando es derramado en agua"
                lblProducts.Tag = lblProducts.Text
                btnReturn.Tag = "Para información solamente"
                m_tipTIH.SetToolTip(Label1, "Generalmente, un derrame que involucra un envase pequeño" & vbCrLf & "(ej. un tambor hasta aproximadamente 208 litros), un cilindro pequeño," & vbCrLf & "o una fuga pequeña de un envase grande.")
                m_tipTIH.SetToolTip(Label3, "Generalmente, un derrame que involucra un envase pequeño" & vbCrLf & "(ej. un tambor hasta aproximadamente 208 litros), un cilindro pequeño," & vbCrLf & "o una fuga pequeña de un envase grande.")
                m_tipTIH.SetToolTip(Label2, "Generalmente, un derrame que involucra un envase grande" & vbCrLf & "(más de 208 litros) o múltiples derrames de muchos" & vbCrLf & "envases pequeños.")
                m_tipTIH.SetToolTip(Label4, "Generalmente, un derrame que involucra un envase grande" & vbCrLf & "(más de 208 litros) o múltiples derrames de muchos" & vbCrLf & "envases pequeños.")
                m_tipTIH.SetToolTip(Label5, "Seleccione para ver la imagen de Zona de Acción Protectora")
                m_tipTIH.SetToolTip(Label8, "Seleccione para ver la imagen de Zona de Aislamiento Inicial")
                m_tipTIH.SetToolTip(Label11, "Seleccione para ver la imagen de Zona de Aislamiento Inicial")
                m_tipTIH.SetToolTip(Label14, "Seleccione para ver la imagen de Zona de Acción Protectora")
                btnReturn.Text = "Volver"
        End Select
    End Sub

    ''' <summary>
    ''' Label8 and Label11 are the two isolate captions, and both flip the same flag, so the figure
    ''' toggles whichever is clicked. Starting from False, a click on Label8 gives True, and a click
    ''' on Label11 then gives False.
    ''' </summary>
    Private Sub Label8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label8.Click
        If m_IZone = True Then
            m_IZone = False
        Else
            m_IZone = True
        End If
        RaiseEvent ShowIZone()
    End Sub

    Private Sub Label11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label11.Click
        If m_IZone = True Then
            m_IZone = False
        Else
            m_IZone = True
        End If
        RaiseEvent ShowIZone()
    End Sub

    ''' <summary>
    ''' Setting this raises no event, so the host can bring the flag in line with what it displays
    ''' without triggering another toggle.
    ''' </summary>
    Public Property IZoneVisible As Boolean
        Get
            Return m_IZone
        End Get
        Set(value As Boolean)
            m_IZone = value
        End Set
    End Property

    Public Property ZoneVisible As Boolean
        Get
            Return m_Zone
        End Get
        Set(value As Boolean)
            m_Zone = value
        End Set
    End Property

    ''' <summary>
    ''' The protect captions Label5 and Label14 share m_Zone in the same way the isolate captions
    ''' share m_IZone.
    ''' </summary>
    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        If m_Zone = True Then
            m_Zone = False
        Else
            m_Zone = True
        End If
        RaiseEvent ShowZone()
    End Sub

    Private Sub Label14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label14.Click
        If m_Zone = True Then
            m_Zone = False
        Else
            m_Zone = True
        End If
        RaiseEvent ShowZone()
    End Sub

    ''' <summary>
    ''' The list selects nothing (SelectionMode None), so the gas is the one under the pointer.
    ''' </summary>
    Private Sub lstProducts_MouseDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lstProducts.MouseDoubleClick
        ' IndexFromPoint returns -1 when the pointer is not over an item, and then no event is
        ' raised. The cast holds because ChangeUnit adds only ListDG items.
        Dim index As Integer = lstProducts.IndexFromPoint(e.Location)
        If index >= 0 Then RaiseEvent ProductSelected(CType(lstProducts.Items(index), ListDG).DangerousGood)
    End Sub

    Private Sub btnReturn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnReturn.Click
        ' Hides the button through ShowParent and restores the saved heading before notifying the
        ' host, so the host's handler sees the control already out of parent mode.
        Me.ShowParent = False
        lblProducts.Text = lblProducts.Tag
        RaiseEvent ParentSelected()
    End Sub

End Class
