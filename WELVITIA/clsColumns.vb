' Shows a status code as an icon in a DataGridView column. The column installs the status cell as
' its template and declares image values, while the cell keeps a string value type. At format time
' the cell swaps the code for an icon from the main form's image list and tints recognised codes
' green. Icons pass through a shared cache keyed by file name.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Windows.Forms
Public Class clsStatusCell
    Inherits DataGridViewImageCell
    Dim cellImage As Image

    ''' <summary>
    ''' Shared by all cells, so each file name is fetched from frmMain.ImageList1 once and then
    ''' reused.
    ''' </summary>
    Private Shared ReadOnly imageCache As New Dictionary(Of String, Image)

    Private Shared Function GetCachedImage(ByVal key As String) As Image
        Dim img As Image = Nothing
        If Not imageCache.TryGetValue(key, img) Then
            img = frmMain.ImageList1.Images(key)
            imageCache(key) = img
        End If
        Return img
    End Function

    Public Sub New()
        'Must set this value type because Background colour is declared from it
        Me.ValueType = GetType(String)
    End Sub

    ''' <summary>
    ''' Codes "0" and "2" share one icon, while "1" and "3" each have their own. DBNull or any other
    ''' value gets blank.gif, and the style's colours are left unchanged.
    ''' </summary>
    Protected Overrides Function GetFormattedValue(ByVal value As Object, ByVal rowIndex As Integer, ByRef cellStyle As DataGridViewCellStyle, ByVal valueTypeConverter As TypeConverter, ByVal formattedValueTypeConverter As TypeConverter, ByVal context As DataGridViewDataErrorContexts) As Object
        If value IsNot DBNull.Value Then
            Select Case value
                Case "0", "2"
                    cellImage = GetCachedImage("tih.gif")
                    cellStyle.BackColor = Color.FromArgb(153, 204, 153)
                    cellStyle.SelectionBackColor = Color.DarkSeaGreen
                Case "1"
                    cellImage = GetCachedImage("water.gif")
                    cellStyle.BackColor = Color.FromArgb(153, 204, 153)
                    cellStyle.SelectionBackColor = Color.DarkSeaGreen
                Case "3"
                    cellImage = GetCachedImage("chemical.gif")
                    cellStyle.BackColor = Color.FromArgb(153, 204, 153)
                    cellStyle.SelectionBackColor = Color.DarkSeaGreen
                Case Else
                    cellImage = GetCachedImage("blank.gif")
            End Select

        Else
            cellImage = GetCachedImage("blank.gif")
        End If
        Return cellImage
    End Function
End Class

Public Class clsStatusColumn
    Inherits System.Windows.Forms.DataGridViewImageColumn

    Public Sub New()
        Me.CellTemplate = New clsStatusCell
        Me.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        'Must say the type here because other wise value type in celltemplate gets overridden
        'and back colour is missing for other images that need not be shown
        Me.ValueType = GetType(Image)
    End Sub
End Class
