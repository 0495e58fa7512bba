' Shows the header of a guide page: a title with the guide number, a line with the chemical's
' name, ID and polymerization warning, a subtitle, and three hazard icons. Language must be set
' before DangerousGood, because the DangerousGood setter picks its wording from the language
' stored at that moment. Icon images are looked up by key in frmMain.ImageList1. Clear blanks the
' text and hides the icons so the control can be reused.
Imports libERG
Public Class ucGuidePageTitle


    ''' <summary>
    ''' Stays empty until Language is set, and an empty value matches none of the language cases in
    ''' the DangerousGood setter.
    ''' </summary>
    Private selectedLanguage As String = ""

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public WriteOnly Property SubTitle() As String
        Set(ByVal value As String)
            Me.lblSubtitle.Text = value
        End Set
    End Property
    Public WriteOnly Property Language() As String
        Set(ByVal value As String)
            selectedLanguage = value
        End Set
    End Property
    ''' <summary>
    ''' With ENG, guide 128, UN "1203" and no polymerization, the title becomes "GUIDE", a carriage
    ''' return, then "128", and the chemical line becomes the name plus " (ID No. 1203) ". A UN of
    ''' "-1" drops the ID part. Any language other than ENG, FRA or SPA leaves both labels
    ''' unchanged, but the height and icons are still updated.
    ''' </summary>
    Public WriteOnly Property DangerousGood() As clsDangerousGood
        Set(ByVal value As clsDangerousGood)
            Dim strPolymerization As String = ""
            Select Case selectedLanguage
                Case "ENG"

                    If value.Polymerization = True Then
                        strPolymerization = "Explosive Polymerization Hazard"
                    Else
                        strPolymerization = ""
                    End If

                    Me.lblTitle.Text = "GUIDE" & Chr(13) & value.GuideNumber.ToString()
                    If value.UN <> "-1" Then
                        Me.lblChemical.Text = value.Name & " (ID No. " & value.UN & ") " & strPolymerization
                    Else
                        Me.lblChemical.Text = value.Name & " " & strPolymerization
                    End If

                Case "FRA"
                    If value.Polymerization = True Then
                        strPolymerization = "Risque de polymérisation explosive"
                    Else
                        strPolymerization = ""
                    End If
                    Me.lblTitle.Text = "GUIDE" & Chr(13) & value.GuideNumber.ToString()
                    If value.UN <> "-1" Then
                        Me.lblChemical.Text = value.Name & " (NIP " & value.UN & ") " & strPolymerization
                    Else
                        Me.lblChemical.Text = value.Name & " " & strPolymerization
                    End If
                Case "SPA"
                    If value.Polymerization = True Then
                        strPolymerization = "Riesgo de polimerización explosiva"
                    Else
                        strPolymerization = ""
                    End If
                    Me.lblTitle.Text = "GUÍA" & Chr(13) & value.GuideNumber.ToString()
                    If value.UN <> "-1" Then
                        Me.lblChemical.Text = value.Name & " (NIP " & value.UN & ") " & strPolymerization
                    Else
                        Me.lblChemical.Text = value.Name & " " & strPolymerization
                    End If
            End Select
            ' An empty name shrinks the control to the title label's height; otherwise it uses a
            ' fixed height of 86.
            If value.Name = "" Then
                Me.Height = lblTitle.Height
            Else
                Me.Height = 86
            End If

            ' Each icon is hidden when its flag is false, so an icon from a previously shown good
            ' does not stay visible.
            If value.TIH Then
                Me.pbTIH.Visible = True
                Me.pbTIH.Image = frmMain.ImageList1.Images("tih.gif")
            Else
                Me.pbTIH.Visible = False
            End If
            If value.Weapon Then
                Me.pbWeapon.Visible = True
                Me.pbWeapon.Image = frmMain.ImageList1.Images("chemical.gif")
            Else
                Me.pbWeapon.Visible = False
            End If
            If value.Water Then
                Me.pbWater.Visible = True
                Me.pbWater.Image = frmMain.ImageList1.Images("water.gif")
            Else
                Me.pbWater.Visible = False
            End If
        End Set
    End Property

    ReadOnly Property Title As String
        Get
            ' Swaps the carriage return that stacks the word above the number for a space, so
            ' "GUIDE" and "128" read as "GUIDE 128" on one line.
            Title = Me.lblTitle.Text.Replace(Chr(13), " ")
        End Get
    End Property
  

    ''' <summary>
    ''' The height and the stored language are left as they are.
    ''' </summary>
    Public Sub Clear()
        Me.lblTitle.Text = ""
        Me.lblChemical.Text = ""
        Me.lblSubtitle.Text = ""
        Me.pbTIH.Visible = False
        Me.pbWater.Visible = False
        Me.pbWeapon.Visible = False
    End Sub
End Class
