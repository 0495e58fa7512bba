' A print controller that draws each page onto a new Graphics from a parent form instead of a
' printer. SetParent must be called before printing starts, because OnStartPage uses m_parent.
Imports System.Drawing.Printing

Public Class clsPrintController

Inherits PrintController
    Private m_parent As Form

    Public Sub New()
        MyBase.New()
    End Sub


    Public Sub SetParent(Parent As Form)
        m_parent = Parent
    End Sub

    Public Overrides Function OnStartPage(ByVal document As _
            System.Drawing.Printing.PrintDocument, ByVal e As  _
            System.Drawing.Printing.PrintPageEventArgs) As  _
            System.Drawing.Graphics
        Return m_parent.CreateGraphics()
    End Function

    Public Overrides Sub OnEndPage(ByVal document As _
            System.Drawing.Printing.PrintDocument, ByVal e As  _
            System.Drawing.Printing.PrintPageEventArgs)
        ' OnStartPage creates a new Graphics for each page, so it is disposed here before the base
        ' handling.
        If e.Graphics IsNot Nothing Then e.Graphics.Dispose()
        MyBase.OnEndPage(document, e)
    End Sub
End Class
