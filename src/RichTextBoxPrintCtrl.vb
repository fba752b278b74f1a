Namespace RichTextBoxPrintCtrl
    ''' <summary>
    ''' A RichTextBox that prints its own text page by page, drawing each run in its own font
    ''' (no SendMessage / EM_FORMATRANGE, so it also works under Mono).
    ''' </summary>
    Public Class RichTextBoxPrintCtrl
        Inherits System.Windows.Forms.RichTextBox

        ''' <summary>
        ''' "\page" becomes a form feed character in the text, as in RichEdit, so Print can start a
        ''' new page there (Mono's RTF reader would turn it into a plain line break).
        ''' </summary>
        Public Shadows Property Rtf As String
            Get
                Return MyBase.Rtf
            End Get
            Set(value As String)
                MyBase.Rtf = System.Text.RegularExpressions.Regex.Replace(value, "\\page(?![a-z]) ?", "\'0c")
            End Set
        End Property

        ''' <summary>
        ''' Draws the text from charFrom (up to charTo) into the page's margin bounds, wrapping
        ''' lines after spaces, tabbing to every half inch and stopping at a form feed. Returns the
        ''' index of the first character not printed.
        ''' </summary>
        Public Function Print(charFrom As Integer, charTo As Integer, e As System.Drawing.Printing.PrintPageEventArgs) As Integer
            Dim t As String = Text
            Dim m As Rectangle = e.MarginBounds
            Dim fmt As New StringFormat(StringFormat.GenericTypographic)
            fmt.FormatFlags = fmt.FormatFlags Or StringFormatFlags.MeasureTrailingSpaces
            Dim y As Single = m.Top
            Dim i As Integer = charFrom
            Do While i < charTo
                If t(i) = ChrW(12) Then Return i + 1
                ' Lays out one line as runs of one font (start, length, font, x).
                Dim runs As New List(Of Object())
                Dim x As Single = m.Left
                Dim h As Single = FontAt(i).GetHeight(e.Graphics)
                Dim j As Integer = i
                Dim nextLine As Integer = -1
                Do While j < charTo And nextLine < 0
                    If t(j) = vbLf Then
                        nextLine = j + 1
                    ElseIf t(j) = ChrW(12) Then
                        nextLine = j
                    Else
                        Dim f As Font = FontAt(j)
                        Dim k As Integer = j + 1
                        If t(j) <> vbTab Then
                            Do While k < charTo AndAlso InStr(vbTab & vbLf & ChrW(12), t(k)) = 0 AndAlso Not (t(k - 1) = " " And t(k) <> " ") AndAlso FontAt(k).Equals(f)
                                k = k + 1
                            Loop
                        End If
                        Dim s As String = t.Substring(j, k - j)
                        Dim w As Single
                        If s = vbTab Then
                            w = 50 - (x - m.Left) Mod 50
                        Else
                            w = e.Graphics.MeasureString(s, f, New PointF(0, 0), fmt).Width
                        End If
                        If runs.Count > 0 And x + e.Graphics.MeasureString(s.TrimEnd(), f, New PointF(0, 0), fmt).Width > m.Right Then
                            nextLine = j
                        Else
                            runs.Add(New Object() {j, k - j, f, x})
                            h = Math.Max(h, f.GetHeight(e.Graphics))
                            x = x + w
                            j = k
                        End If
                    End If
                Loop
                If nextLine < 0 Then nextLine = j
                If y + h > m.Bottom And i > charFrom Then Return i
                ' Glyphs go through a path, since Mono's printer Graphics draws DrawString text at the
                ' wrong scale; neighbouring runs of one font go in as one string, so the spaces
                ' between words come from the font alone.
                Dim p As New Drawing2D.GraphicsPath()
                For n As Integer = 0 To runs.Count - 1
                    Dim r As Object() = runs(n)
                    Dim f As Font = r(2)
                    Dim fh As Single = f.GetHeight(e.Graphics)
                    Do While n < runs.Count - 1 AndAlso t(r(0)) <> vbTab AndAlso t(runs(n + 1)(0)) <> vbTab AndAlso f.Equals(runs(n + 1)(2))
                        n = n + 1
                        r(1) = r(1) + runs(n)(1)
                    Loop
                    If t(r(0)) <> vbTab Then p.AddString(t.Substring(r(0), r(1)), f.FontFamily, f.Style, fh * f.FontFamily.GetEmHeight(f.Style) / f.FontFamily.GetLineSpacing(f.Style), New PointF(r(3), y + h - fh), fmt)
                Next
                e.Graphics.FillPath(Brushes.Black, p)
                y = y + h
                i = nextLine
            Loop
            Return i
        End Function

        Private Function FontAt(i As Integer) As Font
            [Select](i, 1)
            Return SelectionFont
        End Function
    End Class
End Namespace
