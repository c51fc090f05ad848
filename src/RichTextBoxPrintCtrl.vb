Imports System.Drawing.Printing

''' <summary>
''' RichTextBox that prints itself page by page (Editor.rtbDoc): Print draws the characters from
''' charFrom on into the page's margin bounds and returns the index of the first character that did
''' not fit, so the caller prints the next page from there until it reaches charTo.
''' </summary>
Public Class RichTextBoxPrintCtrl
    Inherits RichTextBox

    Public Function Print(charFrom As Integer, charTo As Integer, e As PrintPageEventArgs) As Integer
        If charTo > TextLength Then charTo = TextLength
        If charFrom >= charTo Then Return charTo
        Dim Rest As String = Text.Substring(charFrom, charTo - charFrom)
        Dim Fläche As New SizeF(e.MarginBounds.Width, e.MarginBounds.Height)
        Dim Zeichen As Integer, Zeilen As Integer
        Using Format As New StringFormat(StringFormatFlags.LineLimit), Pinsel As New SolidBrush(ForeColor)
            e.Graphics.MeasureString(Rest, Font, Fläche, Format, Zeichen, Zeilen)
            If Zeichen < 1 Then Zeichen = 1
            e.Graphics.DrawString(Rest.Substring(0, Zeichen), Font, Pinsel, e.MarginBounds, Format)
        End Using
        Return charFrom + Zeichen
    End Function

End Class
