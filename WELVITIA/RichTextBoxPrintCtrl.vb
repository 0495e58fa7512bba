Imports System.Drawing.Printing

''' <summary>
''' A RichTextBox that prints its own text page by page, drawn with Graphics so it needs no
''' EM_FORMATRANGE. The text prints in the control's Font and ForeColor.
''' </summary>
Public Class RichTextBoxPrintCtrl
    Inherits RichTextBox

    ''' <summary>
    ''' Draws the text from charFrom up to charTo into the page's margin bounds, in whole lines,
    ''' and returns the index of the first character that did not fit (charTo when all did).
    ''' </summary>
    Public Function Print(ByVal charFrom As Integer, ByVal charTo As Integer, ByVal e As PrintPageEventArgs) As Integer
        Dim pageText As String = Me.Text.Substring(charFrom, Math.Min(charTo, Me.TextLength) - charFrom)
        Dim format As New StringFormat(StringFormatFlags.LineLimit)
        Dim charsFitted As Integer
        Dim linesFilled As Integer

        e.Graphics.MeasureString(pageText, Me.Font, e.MarginBounds.Size, format, charsFitted, linesFilled)
        Using brush As New SolidBrush(Me.ForeColor)
            e.Graphics.DrawString(pageText.Substring(0, charsFitted), Me.Font, brush, e.MarginBounds, format)
        End Using
        format.Dispose()
        Return charFrom + charsFitted
    End Function
End Class
