' Replacement for the outside RTBExVB library, which can't be had: a RichTextBox with the
' page printing that the program calls. It lays the text out as plain text in the box's font.
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms

Namespace RTBExVB
    Public Class RichTextBoxEx
        Inherits RichTextBox

        ' Draws (unless measureOnly) the text from charFrom to charTo inside e.MarginBounds and
        ' returns the index of the first character that did not fit.
        Public Function FormatRange(ByVal measureOnly As Boolean, ByVal e As PrintPageEventArgs, ByVal charFrom As Integer, ByVal charTo As Integer) As Integer
            Dim all As String = Me.Text
            If charTo > all.Length Then charTo = all.Length
            If charFrom >= charTo Then Return charTo
            Dim part As String = all.Substring(charFrom, charTo - charFrom)
            Dim area As New RectangleF(e.MarginBounds.X, e.MarginBounds.Y, e.MarginBounds.Width, e.MarginBounds.Height)
            Dim fmt As New StringFormat(StringFormat.GenericTypographic)
            fmt.Trimming = StringTrimming.Word
            fmt.FormatFlags = StringFormatFlags.LineLimit
            Dim fitted As Integer, lines As Integer
            e.Graphics.MeasureString(part, Me.Font, area.Size, fmt, fitted, lines)
            If fitted < 1 Then fitted = 1
            If Not measureOnly Then
                e.Graphics.DrawString(part.Substring(0, fitted), Me.Font, New SolidBrush(Me.ForeColor), area, fmt)
            End If
            Return charFrom + fitted
        End Function

        ' Ends a run of FormatRange calls; nothing is held between pages here.
        Public Sub FormatRangeDone()
        End Sub
    End Class
End Namespace
