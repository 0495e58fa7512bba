''' <summary>
''' Holds one dangerous-good record: its identifiers, names, guide number, UN number, condition
''' flags, TIH distances and gases. ToString renders it either as the bare name or as a one-line
''' history entry in English, French or Spanish.
''' </summary>
Public Class clsDangerousGood
    Public DangerID As String
    Public Name As String
    Public NameNoAccent As String
    Public GuideNumber As String
    Public UN As String
    ''' <summary>
    ''' GetTIHInfo in clsWELVITIAData reads the TIH, Weapon, Water and Spilled flags to choose which
    ''' circumstance row to load.
    ''' </summary>
    Public TIH As Boolean
    Public Weapon As Boolean
    Public Water As Boolean
    Public Spilled As Boolean
    ''' <summary>
    ''' When set, the history text adds ", P" after the guide number.
    ''' </summary>
    Public Polymerization As Boolean
    Public TIHInfo As clsTIHInfo
    Public Symbol As String
    Public Gas As Collection
    Public Language As String

    ''' <summary>
    ''' TIHInfo and Gas are created here, so code that writes into them never meets Nothing.
    ''' </summary>
    Public Sub New()
        DangerID = ""
        Name = ""
        NameNoAccent = ""
        GuideNumber = ""
        UN = ""
        TIHInfo = New clsTIHInfo
        Symbol = ""
        Gas = New Collection
        Language = ""
    End Sub

    ''' <summary>
    ''' The "history" instance gives "Name ( ID No. UN, Guide No. GuideNumber[, P])" in the chosen
    ''' language, and "tih" gives the name alone. Any other instance or language code returns "".
    ''' Example: Name "X", UN "1234", GuideNumber "125", Polymerization True gives "X ( ID No. 1234,
    ''' Guide No. 125, P)".
    ''' </summary>
    Public Function ToString(Optional ByVal instance As String = "tih", Optional ByVal language As String = "ENG") As String
        Dim returnStr As String = ""

        Select Case instance
            Case "history"
                Select Case language
                    Case "ENG"
                        ' A UN of "-1" drops the ID segment, so the same example gives "X ( Guide
                        ' No. 125, P)".
                        If UN <> "-1" Then
                            returnStr = Name & " ( ID No. " & UN & ", Guide No. " & GuideNumber & IIf(Polymerization = True, ", P", "") & ")"
                        Else
                            returnStr = Name & " ( Guide No. " & GuideNumber & IIf(Polymerization = True, ", P", "") & ")"
                        End If
                    Case "FRA"
                        If UN <> "-1" Then
                            ' French and Spanish label the ID number "NIP" rather than "ID No.".
                            returnStr = Name & " ( NIP " & UN & ", Guide " & GuideNumber & IIf(Polymerization = True, ", P", "") & ")"
                        Else
                            returnStr = Name & " ( Guide " & GuideNumber & IIf(Polymerization = True, ", P", "") & ")"
                        End If
                    Case "SPA"
                        If UN <> "-1" Then
                            returnStr = Name & " ( NIP " & UN & ", Número de guía " & GuideNumber & IIf(Polymerization = True, ", P", "") & ")"
                        Else
                            returnStr = Name & " ( Número de guía " & GuideNumber & IIf(Polymerization = True, ", P", "") & ")"
                        End If
                End Select

            Case "tih"
                returnStr = Name
        End Select

        Return returnStr
    End Function
End Class
