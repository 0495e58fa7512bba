''' <summary>
''' Builds guide pages from the "orange" guide table. GetGuidePage filters that table by guide
''' number and language through a DataView. It takes the subtitle from the first matching row, then
''' turns every matching row into a clsGuideSentence in the order the view returns them.
''' </summary>
Public Class clsGuidePageData
    Private GuideDataTable As DataTable
    Private Language As String

    ''' <summary>
    ''' Only the table reference is kept, so the page always reflects the DataSet's "orange" table.
    ''' The stored Language is not used by GetGuidePage, whose parameter of the same name hides it.
    ''' </summary>
    Public Sub New(ByVal OrangeTable As DataTable, ByVal selectedLanguage As String)
        Language = selectedLanguage
        GuideDataTable = OrangeTable
    End Sub
    Public Function GetGuidePage(ByVal GuideNumber As String, ByVal Language As String) As clsGuidePage
        Dim GuideDV As DataView
        Dim GuideDR As DataRow
        Dim GuideSentence As clsGuideSentence
        Dim SentenceDT As DataTable
        Dim tempGuidePage As clsGuidePage

        Try
            GuideDV = New DataView(GuideDataTable)
            tempGuidePage = New clsGuidePage

            With GuideDV
                ' Both values are compared as quoted strings. No Sort is set, so sentence order
                ' follows the view's default order.
                .RowFilter = "guide_number_cd ='" & GuideNumber & "' and language_cd ='" & Language & "'"

            End With

            SentenceDT = GuideDV.ToTable
            ' The subtitle must be in column index 1. If no row matches, Rows(0) throws, and the
            ' catch reports it as -13010 with the guide number, for example "guide number: 999".
            tempGuidePage.subTitle = SentenceDT.Rows(0).Item(1).ToString

            For Each GuideDR In SentenceDT.Rows
                GuideSentence = New clsGuideSentence
                GuideSentence.Category = GuideDR.Item("category_txt").ToString
                GuideSentence.SubCategory = GuideDR.Item("sub_category_txt").ToString
                GuideSentence.GroupText = GuideDR.Item("detail_group_txt").ToString
                GuideSentence.Sentence = GuideDR.Item("detail_txt").ToString
                ' Only the text "1" gives True; DBNull becomes "" and therefore False.
                GuideSentence.Bullet = IIf(GuideDR.Item("bullet_ind").ToString = "1", True, False)
                GuideSentence.Bold = IIf(GuideDR.Item("bold_ind").ToString = "1", True, False)
                GuideSentence.Footnote = GuideDR.Item("footnote_cd").ToString

                tempGuidePage.GuideSentences.Add(GuideSentence)
            Next

            GuideDV = Nothing
            GuideDR = Nothing
            GuideSentence = Nothing
            SentenceDT = Nothing
            Return tempGuidePage

        Catch ex As Exception
            ' For an unlisted language the exception is swallowed and the function returns
            ' Nothing.
            Select Case Language
                Case "ENG"
                    Throw New Exception("-13010: An error occured while retrieving a guide page, guide number: " & GuideNumber & ", " & ex.Message)
                Case "FRA"
                    Throw New Exception("-13010: Une erreur s'est produite lors de la lecture d'une page d'orienter, numéro du guide: " & GuideNumber & ", " & ex.Message)
                Case "SPA"
                    Throw New Exception("-13010: Se ha producido un error a la hora de buscar una guía página, número de guía: " & GuideNumber & ", " & ex.Message)
            End Select
        End Try

    End Function

End Class
