' Part of the e-card appliance stand-in (see Program.vb): a minimal PDF writer for the prescription
' printout, one A4 page of text lines in Helvetica (WinAnsi encoding).
Public Module Pdf
    Function Write(lines As IEnumerable(Of String)) As Byte()
        Dim enc As Text.Encoding = Text.Encoding.Latin1
        Dim content As New Text.StringBuilder("0.5 w 40 40 515 762 re S" & vbLf & "BT /F1 11 Tf 56 770 Td 16 TL" & vbLf)
        For Each l As String In lines
            content.Append("(" & l.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)") & ") '" & vbLf)
        Next
        content.Append("ET" & vbLf)
        Dim stream As Byte() = enc.GetBytes(content.ToString())
        Dim objects As String() = {
            "<< /Type /Catalog /Pages 2 0 R >>",
            "<< /Type /Pages /Kids [3 0 R] /Count 1 >>",
            "<< /Type /Page /Parent 2 0 R /MediaBox [0 0 595 842] /Resources << /Font << /F1 5 0 R >> >> /Contents 4 0 R >>",
            Nothing,
            "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>"}
        Using ms As New IO.MemoryStream()
            Dim put = Sub(s As String)
                          Dim b As Byte() = enc.GetBytes(s)
                          ms.Write(b, 0, b.Length)
                      End Sub
            Dim offsets As New List(Of Long)
            put("%PDF-1.4" & vbLf)
            For i As Integer = 0 To objects.Length - 1
                offsets.Add(ms.Position)
                put((i + 1) & " 0 obj" & vbLf)
                If objects(i) Is Nothing Then
                    put("<< /Length " & stream.Length & " >>" & vbLf & "stream" & vbLf)
                    ms.Write(stream, 0, stream.Length)
                    put("endstream" & vbLf)
                Else
                    put(objects(i) & vbLf)
                End If
                put("endobj" & vbLf)
            Next
            Dim xref As Long = ms.Position
            put("xref" & vbLf & "0 " & (objects.Length + 1) & vbLf & "0000000000 65535 f " & vbLf)
            For Each o As Long In offsets
                put(o.ToString("0000000000") & " 00000 n " & vbLf)
            Next
            put("trailer" & vbLf & "<< /Size " & (objects.Length + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
            Return ms.ToArray()
        End Using
    End Function
End Module
