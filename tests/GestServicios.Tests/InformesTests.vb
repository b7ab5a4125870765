Imports System.IO
Imports System.Text
Imports Xunit

''' <summary>Printing a supplier order as frmDetallePedidoEntrada does: DatosImp feeds the Pedido report.</summary>
Public Class InformesTests

    <Fact>
    Public Sub PedidoExportadoYMostradoConSusFilas()
        Dim Imp As New GestServicios.DatosImp
        ' This detail row's reference and description are the strings checked for below, both in
        ' the PDF and in the viewer.
        Imp.DetallePedido.AddDetallePedidoRow(2, 0, "REF-1", "Tornillo M6", 0, 1.5, 3, "1", 0, 0, 0, 0, "")
        Imp.Pedido.AddPedidoRow("P0007", "X", "", "", "", "Hierros Norte", "C/ Mayor 1", "", "", "", "", Today, Today, "", "", "")
        Dim rpt As New GestServicios.Pedido
        ' The whole DatosImp dataset is bound, so the report takes its rows from both the
        ' DetallePedido and Pedido tables.
        rpt.SetDataSource(Imp)

        ' A GUID in the name keeps repeated or parallel runs from writing the same temporary file.
        Dim Fichero As String = Path.Combine(Path.GetTempPath(), "Pedido" & Guid.NewGuid().ToString("N") & ".pdf")
        rpt.ExportToDisk(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, Fichero)
        Dim Lector As New iTextSharp.text.pdf.PdfReader(Fichero)
        ' Page one's content bytes are read as code page 1252 text so that the added strings can
        ' be searched in them.
        Dim Contenido As String = Encoding.GetEncoding(1252).GetString(Lector.GetPageContent(1))
        Lector.Close()
        ' The file is deleted before the asserts, so a failing assert leaves nothing behind.
        File.Delete(Fichero)
        Assert.Contains("Tornillo M6", Contenido)
        Assert.Contains("Hierros Norte", Contenido)

        Using Visor As New GestServicios.frmImprimir
            Dim Impresora As CrystalDecisions.Windows.Forms.CrystalReportViewer = Visor.Controls("Impresora")
            Impresora.ReportSource = rpt
            ' The same report object that was exported feeds the viewer, whose text is expected to
            ' join reference and description with " | ".
            Assert.Contains("REF-1 | Tornillo M6", Impresora.Text)
        End Using
    End Sub

End Class
