Imports System.Drawing.Printing
Imports System.IO
Imports Microsoft.Reporting.WinForms

''' <summary>
''' Prints a local report on the default printer without a preview: the report is rendered as one
''' PNG image a page, and each image fills one page of the print job.
''' </summary>
Public Module Impresion

    Public Sub Imprimir(reporte As LocalReport)
        Dim paginas As New List(Of Stream)
        Dim advertencias As Warning() = Nothing
        reporte.Render("Image", "<DeviceInfo><OutputFormat>PNG</OutputFormat></DeviceInfo>",
                       Function(nombre, extension, codificacion, tipo, buscar)
                           Dim pagina As New MemoryStream()
                           paginas.Add(pagina)
                           Return pagina
                       End Function, advertencias)

        Dim actual As Integer = 0
        Using documento As New PrintDocument()
            AddHandler documento.PrintPage,
                Sub(sender, e)
                    paginas(actual).Position = 0
                    Using imagen As Image = Image.FromStream(paginas(actual))
                        e.Graphics.DrawImage(imagen, e.PageBounds)
                    End Using
                    actual += 1
                    e.HasMorePages = actual < paginas.Count
                End Sub
            documento.Print()
        End Using
    End Sub
End Module
