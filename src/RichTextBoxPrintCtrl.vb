' TEMPORARY: the real Print comes with issue 6.
Namespace RichTextBoxPrintCtrl
    Public Class RichTextBoxPrintCtrl
        Inherits System.Windows.Forms.RichTextBox
        Public Function Print(charFrom As Integer, charTo As Integer, e As System.Drawing.Printing.PrintPageEventArgs) As Integer
            Return charTo
        End Function
    End Class
End Namespace
