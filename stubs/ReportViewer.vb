' STAND-IN for Microsoft.Reporting.WinForms (the ReportViewer control), whose package no registry here
' serves. Only the members the program calls. LocalReport reads the embedded RDLC named by
' ReportEmbeddedResource, takes its title (the first textbox of the body) and DataSet1's fields, and
' renders the title, the field names and one text line a row of the data source named DataSet1:
' "PDF" to a PDF, "Image" to one PNG a page; the viewer shows those page images after RefreshReport.
Imports System.ComponentModel
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Text

Namespace Global.Microsoft.Reporting.WinForms

    Public Enum DisplayMode
        Normal
        PrintLayout
    End Enum

    Public Enum ZoomMode
        FullPage
        PageWidth
        Percent
    End Enum

    Public Class Warning
    End Class

    Public Delegate Function CreateStreamCallback(name As String, extension As String, encoding As Encoding, mimeType As String, willSeek As Boolean) As Stream

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object
    End Class

    Public Class ServerReport
        Public Property BearerToken As String
    End Class

    Public Class LocalReport
        Private Const LinesPerPage As Integer = 50

        Public ReadOnly Property DataSources As New List(Of ReportDataSource)
        Public Property ReportEmbeddedResource As String
        ''' <summary>
        ''' This is stored but never read in this stub. The real LocalReport uses it to decide
        ''' whether external images may load.
        ''' </summary>
        Public Property EnableExternalImages As Boolean

        Public Function Render(format As String, deviceInfo As String, ByRef mimeType As String, ByRef encoding As String, ByRef fileNameExtension As String, ByRef streams As String(), ByRef warnings As Warning()) As Byte()
            ' Only "PDF" is accepted in this overload, and the page is reduced to plain text
            ' lines. The real Render here also takes formats such as "Image", "EXCELOPENXML" and
            ' "WORDOPENXML", and lays out the RDLC.
            If format <> "PDF" Then Throw New NotSupportedException("The stand-in renders ""PDF"" only in this form.")
            Dim pdf = WritePdf(Pages())
            mimeType = "application/pdf"
            fileNameExtension = "pdf"
            streams = {}
            warnings = {}
            Return pdf
        End Function

        Public Sub Render(format As String, deviceInfo As String, createStream As CreateStreamCallback, ByRef warnings As Warning())
            ' deviceInfo is ignored here, so pages are always PNG at DrawPage's fixed size
            ' whatever OutputFormat asks. The real Render follows the device info and takes other
            ' formats in this overload too.
            If format <> "Image" Then Throw New NotSupportedException("The stand-in renders ""Image"" only in this form.")
            Dim number = 0
            For Each page In Pages()
                number += 1
                Using image = DrawPage(page)
                    image.Save(createStream("Page" & number, "png", Nothing, "image/png", False), ImageFormat.Png)
                End Using
            Next
            ' The stub always returns no warnings. The real Render reports its rendering warnings
            ' here.
            warnings = {}
        End Sub

        ''' <summary>The report's lines (title, field names, one line a row) in pages.</summary>
        Friend Function Pages() As List(Of String())
            Dim definition = GetType(LocalReport).Assembly.GetManifestResourceStream(If(ReportEmbeddedResource, ""))
            If definition Is Nothing Then Throw New InvalidOperationException("The report definition for report '" & ReportEmbeddedResource & "' has not been specified.")
            Dim rdl = XDocument.Load(definition).Root
            Dim ns = rdl.Name.Namespace
            Dim title = rdl.Descendants(ns + "Body").First().Element(ns + "ReportItems").Element(ns + "Textbox").Descendants(ns + "Value").First().Value
            Dim fields = rdl.Descendants(ns + "DataSet").First(Function(d) d.@Name = "DataSet1").Descendants(ns + "Field").ToList()
            Dim source = DataSources.FirstOrDefault(Function(d) d.Name = "DataSet1")
            If source Is Nothing Then Throw New InvalidOperationException("A data source instance has not been supplied for the data source 'DataSet1'.")
            Dim rows As IEnumerable = If(TypeOf source.Value Is DataTable, DirectCast(source.Value, DataTable).DefaultView, source.Value)
            Dim lines As New List(Of String) From {title, String.Join("   ", fields.Select(Function(f) f.@Name))}
            For Each row In rows
                Dim columns = TypeDescriptor.GetProperties(row)
                lines.Add(String.Join("   ", fields.Select(Function(f) Convert.ToString(columns.Find(f.Element(ns + "DataField").Value, True)?.GetValue(row)))))
            Next
            Return Enumerable.Range(0, (lines.Count + LinesPerPage - 1) \ LinesPerPage).Select(Function(p) lines.Skip(p * LinesPerPage).Take(LinesPerPage).ToArray()).ToList()
        End Function

        ''' <summary>A letter page at 96 dpi with the lines drawn on it.</summary>
        Friend Shared Function DrawPage(lines As String()) As Bitmap
            Dim page As New Bitmap(816, 1056)
            Using g = Graphics.FromImage(page), font As New Font(FontFamily.GenericSansSerif, 10)
                g.Clear(Color.White)
                For i = 0 To lines.Length - 1
                    g.DrawString(lines(i), font, Brushes.Black, 48, 48 + 19 * i)
                Next
            End Using
            Return page
        End Function

        Private Shared Function WritePdf(pages As List(Of String())) As Byte()
            Dim latin1 = Encoding.GetEncoding(28591)
            Dim output As New MemoryStream()
            Dim offsets As New List(Of Long)
            Dim write = Sub(text As String)
                            Dim bytes = latin1.GetBytes(text)
                            output.Write(bytes, 0, bytes.Length)
                        End Sub
            Dim obj = Sub(body As String)
                          offsets.Add(output.Position)
                          write(offsets.Count & " 0 obj" & vbLf & body & vbLf & "endobj" & vbLf)
                      End Sub
            write("%PDF-1.4" & vbLf)
            obj("<< /Type /Catalog /Pages 2 0 R >>")
            obj("<< /Type /Pages /Kids [" & String.Join(" ", pages.Select(Function(p, i) (4 + 2 * i) & " 0 R")) & "] /Count " & pages.Count & " >>")
            obj("<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>")
            For Each page In pages
                obj("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 612 792] /Resources << /Font << /F1 3 0 R >> >> /Contents " & (offsets.Count + 2) & " 0 R >>")
                Dim content = "BT /F1 10 Tf 14 TL 36 770 Td" & String.Concat(page.Select(Function(line) " (" & line.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)") & ") '")) & " ET"
                obj("<< /Length " & latin1.GetByteCount(content) & " >>" & vbLf & "stream" & vbLf & content & vbLf & "endstream")
            Next
            Dim xref = output.Position
            write("xref" & vbLf & "0 " & (offsets.Count + 1) & vbLf & "0000000000 65535 f " & vbLf & String.Concat(offsets.Select(Function(o) o.ToString("D10") & " 00000 n " & vbLf)))
            write("trailer" & vbLf & "<< /Size " & (offsets.Count + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
            Return output.ToArray()
        End Function
    End Class

    ''' <summary>Shows the local report's pages, one image under another, below room for the form's buttons.</summary>
    Public Class ReportViewer
        Inherits Panel

        Public ReadOnly Property LocalReport As New LocalReport
        Public ReadOnly Property ServerReport As New ServerReport
        ''' <summary>
        ''' ZoomMode and ZoomPercent are stored but never read in this stub. The real viewer zooms
        ''' the report by them.
        ''' </summary>
        Public Property ZoomMode As ZoomMode
        Public Property ZoomPercent As Integer = 100

        Public Sub New()
            AutoScroll = True
            BackColor = SystemColors.ControlDark
        End Sub

        ''' <summary>The stand-in has one display: the pages as they print.</summary>
        Public Sub SetDisplayMode(mode As DisplayMode)
        End Sub

        ''' <summary>As the real viewer does, an error is shown in the viewer, not thrown.</summary>
        Public Sub RefreshReport()
            Controls.Clear()
            Try
                Dim top = 110
                For Each page In LocalReport.Pages()
                    Dim image = LocalReport.DrawPage(page)
                    Controls.Add(New PictureBox With {.Image = image, .Size = image.Size, .Location = New Point(Math.Max(0, (ClientSize.Width - image.Width) \ 2), top)})
                    top += image.Height + 10
                Next
            Catch ex As Exception
                Controls.Add(New Label With {.Text = ex.Message, .AutoSize = True, .Location = New Point(110, 110)})
            End Try
        End Sub
    End Class

End Namespace
