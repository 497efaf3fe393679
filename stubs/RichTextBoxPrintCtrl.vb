' Stand-in for the rtbPrint library (a RichTextBox that prints itself), which can't be had here.
Imports System.Drawing.Printing

Namespace rtbPrint.RichTextBoxPrintCtrl

    Public Class RichTextBoxPrintCtrl
        Inherits RichTextBox

        ''' <summary>
        ''' Draws the text from charFrom to charTo within the page's margins, in the box's font, and
        ''' returns the index of the first character that did not fit.
        ''' </summary>
        Public Function Print(ByVal charFrom As Integer, ByVal charTo As Integer, ByVal e As PrintPageEventArgs) As Integer
            Dim text As String = Me.Text.Substring(charFrom, charTo - charFrom)
            Dim vešlo, řádků As Integer
            e.Graphics.MeasureString(text, Font, e.MarginBounds.Size, StringFormat.GenericDefault, vešlo, řádků)
            e.Graphics.DrawString(text.Substring(0, vešlo), Font, Brushes.Black, e.MarginBounds, StringFormat.GenericDefault)
            Return charFrom + vešlo
        End Function
    End Class

End Namespace
