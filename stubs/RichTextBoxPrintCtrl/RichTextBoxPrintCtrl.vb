' Stand-in for the rich-text print control behind the form's rtfDruck, which no package registry
' serves: a RichTextBox that prints what it holds through its own PrintDocument, page by page, in
' the control's font. Only the members the form calls are here.

Namespace RichTextBoxPrintCtrl
    Public Class RichTextBoxPrintCtrl
        Inherits RichTextBox

        Private WithEvents Dokument As New PrintDocument()
        Private Rest As String = ""

        ''' <summary>
        ''' The document that PrintDialog1 sets up and SelPrint prints.
        ''' </summary>
        Public ReadOnly Property PrintDocument As PrintDocument
            Get
                Return Dokument
            End Get
        End Property

        ''' <summary>
        ''' Prints the text the control holds on as many pages as it needs.
        ''' </summary>
        Public Sub SelPrint()
            Rest = Me.Text
            Dokument.Print()
        End Sub

        Private Sub Dokument_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles Dokument.PrintPage
            Dim Zeichen, Zeilen As Integer
            ' The margins come in hundredths of an inch; in points the page places and wraps the
            ' text true to size.
            e.Graphics.PageUnit = GraphicsUnit.Point
            Dim Rand As New RectangleF(e.MarginBounds.X * 0.72F, e.MarginBounds.Y * 0.72F, e.MarginBounds.Width * 0.72F, e.MarginBounds.Height * 0.72F)
            e.Graphics.MeasureString(Rest, Me.Font, Rand.Size, StringFormat.GenericDefault, Zeichen, Zeilen)
            e.Graphics.DrawString(Rest.Substring(0, Zeichen), Me.Font, Brushes.Black, Rand, StringFormat.GenericDefault)
            Rest = Rest.Substring(Zeichen)
            e.HasMorePages = Zeichen > 0 And Rest.Length > 0
        End Sub
    End Class
End Namespace
