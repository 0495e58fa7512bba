''' <summary>
''' Runs the images query held in application settings through the supplied data object, and exposes
''' the resulting table under the name "images".
''' </summary>
Public Class clsERGImages
    Private ImagesDataTable As DataTable

    Public Sub New(ByRef ERGData As libVELVATECData.clsVELVATECData, ByVal selectedLanguage As String)
        Dim sql As String

        ' No language filter is added, unlike the footnote query.
        sql = My.Settings.ImagesSQL.ToString

        Try
            ImagesDataTable = ERGData.GetDataTable(sql)
            ImagesDataTable.TableName = "images"

        Catch ex As Exception
            ' For any language code other than the three listed, the error is swallowed and
            ' ImagesDataTable stays Nothing.
            Select Case selectedLanguage
                Case "ENG"
                    Throw New Exception("-12010: An error occured while retrieving the list of images, " & ex.Message)
                Case "FRA"
                    Throw New Exception("-12010: Une erreur s'est produite lors de la récupération de la liste des images, " & ex.Message)
                Case "SPA"
                    Throw New Exception("-12010: Se ha producido un error a la hora de buscar la lista de imágenes, " & ex.Message)
            End Select
        End Try
        sql = Nothing
    End Sub
    Public ReadOnly Property GetImagesTable() As DataTable
        Get
            Return ImagesDataTable
        End Get
    End Property
End Class
