' Part of the Crystal Reports stand-in: writes report text as a plain PDF (A4, Courier 8 pt, uncompressed),
' which is what ExportToDisk(PortableDocFormat) gives in place of the rendered layout.
Imports System.Collections.Generic
Imports System.IO
Imports System.Text

Namespace CrystalDecisions.CrystalReports.Engine

    Friend Module PdfFile
        Private Const Width As Integer = 112, PerPage As Integer = 77

        Friend Function Make(text As List(Of String)) As Byte()
            Dim lines As New List(Of String)
            For Each l In text
                Do
                    ' Each text line longer than 112 characters is broken into consecutive lines
                    ' of at most 112, rather than laid out by the report's field widths as Crystal
                    ' Reports does.
                    lines.Add(If(l.Length > Width, l.Substring(0, Width), l))
                    l = If(l.Length > Width, l.Substring(Width), "")
                Loop While l.Length > 0
            Next
            ' Pages break after every 77 lines, not at the report's own page breaks as a Crystal
            ' Reports export does; an empty report still gives one blank page.
            Dim pages = Math.Max(1, CInt(Math.Ceiling(lines.Count / PerPage)))
            Dim objs As New List(Of String) From {"<< /Type /Catalog /Pages 2 0 R >>", "", "<< /Type /Font /Subtype /Type1 /BaseFont /Courier /Encoding /WinAnsiEncoding >>"}
            Dim kids As New List(Of String)
            For p = 0 To pages - 1
                Dim s As New StringBuilder("BT /F1 8 Tf 10 TL 36 806 Td")
                For i = p * PerPage To Math.Min(lines.Count, (p + 1) * PerPage) - 1
                    s.Append(" (").Append(lines(i).Replace("\", "\\").Replace("(", "\(").Replace(")", "\)")).Append(") Tj T*")
                Next
                s.Append(" ET")
                objs.Add("<< /Length " & Latin(s.ToString()).Length & " >>" & vbLf & "stream" & vbLf & s.ToString() & vbLf & "endstream")
                objs.Add("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 595 842] /Resources << /Font << /F1 3 0 R >> >> /Contents " & objs.Count & " 0 R >>")
                kids.Add(objs.Count & " 0 R")
            Next
            objs(1) = "<< /Type /Pages /Kids [" & String.Join(" ", kids) & "] /Count " & pages & " >>"
            Using ms As New MemoryStream()
                Dim offsets As New List(Of Long)
                Dim put = Sub(str As String)
                              Dim b = Latin(str)
                              ms.Write(b, 0, b.Length)
                          End Sub
                put("%PDF-1.4" & vbLf)
                For i = 0 To objs.Count - 1
                    offsets.Add(ms.Position)
                    put((i + 1) & " 0 obj" & vbLf & objs(i) & vbLf & "endobj" & vbLf)
                Next
                Dim xref = ms.Position
                put("xref" & vbLf & "0 " & (objs.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
                For Each o In offsets
                    put(o.ToString("0000000000") & " 00000 n " & vbLf)
                Next
                put("trailer" & vbLf & "<< /Size " & (objs.Count + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
                Return ms.ToArray()
            End Using
        End Function

        ' One byte per character: Latin-1 as is (WinAnsi agrees there), anything else as "?".
        Private Function Latin(s As String) As Byte()
            Dim b(s.Length - 1) As Byte
            For i = 0 To s.Length - 1
                Dim c = AscW(s(i))
                b(i) = CByte(If(c < 256, c, AscW("?"c)))
            Next
            Return b
        End Function
    End Module

End Namespace
