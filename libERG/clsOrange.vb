' Loads the guide page rows for one supported language, ordered by rownum, into a single table
' exposed read-only. An unsupported language throws -16011 with an English-only message.
Imports libVELVATECData

Public Class clsOrange


    Private OrangeDataTable As DataTable
    Private Language As String

    Public Sub New(ByRef ERGData As libVELVATECData.clsVELVATECData,
                   ByVal selectedLanguage As String)


        Language = selectedLanguage

        Select Case Language

            Case "ENG", "FRA", "SPA"


                Dim OrangeSQL As String = My.Settings.OrangeSQL.ToString

                Try

                    ' Ordering by rownum keeps the guide pages in their stored sequence. The
                    ' setting's SQL must end where a WHERE clause can follow.
                    OrangeSQL += " where language_cd='" + Language + "' order by rownum"

                    OrangeDataTable = ERGData.GetDataTable(OrangeSQL)
                    OrangeDataTable.TableName = "orange"


                Catch ex As Exception

                    Select Case Language

                        Case "ENG"
                            Throw New Exception("-16010: An error occured while retrieving the guide pages, " _
                                                & ex.Message)
                        Case "FRA"
                            Throw New Exception("-16010: Une erreur s'est produite lors de la récupération des pages du guide, " _
                                                & ex.Message)

                        Case "SPA"
                            Throw New Exception("-16010: Se ha producido un error a la hora de buscar páginas de la guía, " _
                                                & ex.Message)

                    End Select

                End Try


                OrangeSQL = Nothing


            Case Else

                Throw New Exception("-16011: An error occured while retrieving the guide pages, an invalid language was specified")

        End Select

    End Sub

    Public ReadOnly Property GetOrangeTable As DataTable

        Get

            ' Returns the constructor's table itself, so callers share and can change the same
            ' rows.
            Return OrangeDataTable

        End Get

    End Property

End Class
