' Part of the e-card appliance stand-in (see Program.vb): the prescription printout, one A4 page
' of text lines, written by PdfSharpCore in DejaVu Sans (Debian's fonts-dejavu-core).
Imports PdfSharpCore.Drawing
Imports PdfSharpCore.Pdf

Public Module Pdf
    Function Write(lines As IEnumerable(Of String)) As Byte()
        Using doc As New PdfDocument()
            Dim page As PdfPage = doc.AddPage()
            page.Size = PdfSharpCore.PageSize.A4
            Using g As XGraphics = XGraphics.FromPdfPage(page)
                Dim font As New XFont("DejaVu Sans", 11)
                g.DrawRectangle(New XPen(XColors.Black, 0.5), 40, 40, 515, 762)
                Dim y As Double = 72
                For Each l As String In lines
                    If l <> "" Then g.DrawString(l, font, XBrushes.Black, 56, y)
                    y += 16
                Next
            End Using
            Using ms As New System.IO.MemoryStream()
                doc.Save(ms, False)
                Return ms.ToArray()
            End Using
        End Using
    End Function
End Module
