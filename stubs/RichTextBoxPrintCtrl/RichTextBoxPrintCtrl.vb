' Stand-in for the RichTextBoxPrintCtrl control (a RichTextBox that prints itself), which is not
' to be had here. billets prints its text block through Print: that range of the text is drawn
' in the box's font and colour into that rectangle of the page.
Imports System.Drawing.Printing

Namespace RichTextBoxPrintCtrl
Public Class RichTextBoxPrintCtrl
    Inherits System.Windows.Forms.RichTextBox

    Public Sub Print(ByVal charFrom As Integer, ByVal charTo As Integer, ByVal e As PrintPageEventArgs, ByVal top As Integer, ByVal bottom As Integer, ByVal left As Integer, ByVal right As Integer)
        Using b As New SolidBrush(ForeColor)
            ' libgdiplus draws nothing into a layout rectangle when the page unit is not the pixel (billets
            ' prints in millimetres), so the text is drawn from the rectangle's corner, moved there.
            Dim etat As Drawing2D.GraphicsState = e.Graphics.Save()
            e.Graphics.TranslateTransform(left, top)
            e.Graphics.DrawString(Text.Substring(charFrom, charTo - charFrom), Font, b, 0, 0)
            e.Graphics.Restore(etat)
        End Using
    End Sub
End Class
End Namespace
