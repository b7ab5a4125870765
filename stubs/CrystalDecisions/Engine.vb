' Stand-in for CrystalDecisions.CrystalReports.Engine (Crystal Reports). The report renderer is not
' rebuilt: a report keeps the data that SetDataSource gives it and shows it as plain text, one block
' per table that has rows. ExportToDisk writes that text as a plain PDF (iTextSharp.LGPLv2.Core) to
' the file it names; PrintToPrinter prints it with PrintDocument on the printer that PrintOptions names.
' Load takes the name of the report file; its layout is not read.
Imports System.IO
Imports System.Text
Imports System.Drawing.Printing

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits System.ComponentModel.Component

        Private Datos As DataSet
        Private Fichero As String
        Private ReadOnly Opciones As New PrintOptions
        Private ReadOnly Definicion As New ReportDefinition
        Private ReadOnly DefinicionDatos As New DataDefinition

        Public Sub Load(ByVal filename As String)
            If Not File.Exists(filename) Then Throw New FileNotFoundException("No se encuentra el informe", filename)
            Fichero = filename
        End Sub

        Public Sub Load(ByVal filename As String, ByVal openMethod As CrystalDecisions.Shared.OpenReportMethod)
            Load(filename)
        End Sub

        Public Sub SetDataSource(ByVal dataSet As DataSet)
            Datos = dataSet
        End Sub

        Public Sub SetDataSource(ByVal dataTable As DataTable)
            If dataTable.DataSet IsNot Nothing Then
                Datos = New DataSet
                Datos.Tables.Add(dataTable.Copy())
            Else
                Datos = New DataSet
                Datos.Tables.Add(dataTable)
            End If
        End Sub

        Public ReadOnly Property PrintOptions() As PrintOptions
            Get
                Return Opciones
            End Get
        End Property

        Public ReadOnly Property ReportDefinition() As ReportDefinition
            Get
                Return Definicion
            End Get
        End Property

        Public ReadOnly Property DataDefinition() As DataDefinition
            Get
                Return DefinicionDatos
            End Get
        End Property

        ' The report's name: the file it was loaded from, else the embedded layout it names.
        Protected Overridable ReadOnly Property Titulo() As String
            Get
                If Fichero <> "" Then Return Path.GetFileNameWithoutExtension(Fichero.Replace("\", "/"))
                Return Me.GetType().Name
            End Get
        End Property

        ' The report as plain text: its name, then each table with rows, columns separated by " | ".
        Public Function Texto() As String
            Dim sb As New StringBuilder
            sb.AppendLine(Titulo)
            If Datos Is Nothing Then Return sb.ToString()
            For Each Tabla As DataTable In Datos.Tables
                If Tabla.Rows.Count = 0 Then Continue For
                Dim Columnas As New List(Of DataColumn)
                For Each Columna As DataColumn In Tabla.Columns
                    If Columna.DataType IsNot GetType(Byte()) Then Columnas.Add(Columna)
                Next
                sb.AppendLine()
                sb.AppendLine(Tabla.TableName)
                sb.AppendLine(String.Join(" | ", Columnas.ConvertAll(Function(c) c.ColumnName)))
                For Each Fila As DataRow In Tabla.Rows
                    If Fila.RowState = DataRowState.Deleted Then Continue For
                    sb.AppendLine(String.Join(" | ", Columnas.ConvertAll(Function(c) Convert.ToString(Fila(c)))))
                Next
            Next
            Return sb.ToString()
        End Function

        ''' <summary>
        ''' The formatType argument is ignored and a PDF is always written, whereas Crystal Reports
        ''' exports in the format that the argument names.
        ''' </summary>
        Public Sub ExportToDisk(ByVal formatType As CrystalDecisions.Shared.ExportFormatType, ByVal fileName As String)
            Using Salida As New FileStream(fileName, FileMode.Create)
                Dim Documento As New iTextSharp.text.Document(iTextSharp.text.PageSize.A4)
                iTextSharp.text.pdf.PdfWriter.GetInstance(Documento, Salida)
                Documento.Open()
                Dim Letra As iTextSharp.text.Font = iTextSharp.text.FontFactory.GetFont(iTextSharp.text.FontFactory.COURIER, 8)
                For Each Linea As String In Texto().Split(New String() {Environment.NewLine}, StringSplitOptions.None)
                    Documento.Add(New iTextSharp.text.Paragraph(If(Linea = "", " ", Linea), Letra))
                Next
                Documento.Close()
            End Using
        End Sub

        ''' <summary>
        ''' startPageN and endPageN are ignored and every page is printed, whereas Crystal Reports
        ''' prints only the requested page range.
        ''' </summary>
        Public Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
            Dim Lineas As String() = Texto().Split(New String() {Environment.NewLine}, StringSplitOptions.None)
            Dim Siguiente As Integer = 0
            Using Impresion As New PrintDocument
                Impresion.DocumentName = Titulo
                If Opciones.PrinterName <> "" Then Impresion.PrinterSettings.PrinterName = Opciones.PrinterName
                Impresion.PrinterSettings.Copies = CShort(nCopies)
                Impresion.PrinterSettings.Collate = collated
                AddHandler Impresion.PrintPage,
                    Sub(sender As Object, e As PrintPageEventArgs)
                        Using Letra As New Font(FontFamily.GenericMonospace, 8)
                            Dim Y As Single = e.MarginBounds.Top
                            While Siguiente < Lineas.Length AndAlso Y + Letra.GetHeight(e.Graphics) <= e.MarginBounds.Bottom
                                e.Graphics.DrawString(Lineas(Siguiente), Letra, Brushes.Black, e.MarginBounds.Left, Y)
                                Y += Letra.GetHeight(e.Graphics)
                                Siguiente += 1
                            End While
                        End Using
                        e.HasMorePages = Siguiente < Lineas.Length
                    End Sub
                Impresion.Print()
            End Using
        End Sub

    End Class

    ' Base of the typed report classes: each names the layout (.rpt) it was made from.
    Public Class ReportClass
        Inherits ReportDocument

        Public Overridable Property ResourceName() As String

        Protected Overrides ReadOnly Property Titulo() As String
            Get
                If ResourceName <> "" Then Return Path.GetFileNameWithoutExtension(ResourceName)
                Return MyBase.Titulo
            End Get
        End Property
    End Class

    Public Class PrintOptions
        Public Property PrinterName() As String = ""
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property Sections() As New Sections
    End Class

    ' The sections of the layout; the stand-in reads no layout, so it has none.
    Public Class Sections
        Private ReadOnly Lista As New List(Of Section)
        Default Public ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                Return Lista(index)
            End Get
        End Property
    End Class

    Public Class Section
    End Class

    Public Class DataDefinition
        Public ReadOnly Property ParameterFields() As New ParameterFieldDefinitions
    End Class

    Public Class ParameterFieldDefinitions
        ''' <summary>
        ''' This list is never filled, so any index throws ArgumentOutOfRangeException, whereas
        ''' Crystal Reports lists the report's parameter fields here.
        ''' </summary>
        Private ReadOnly Lista As New List(Of ParameterFieldDefinition)
        Default Public ReadOnly Property Item(ByVal index As Integer) As ParameterFieldDefinition
            Get
                Return Lista(index)
            End Get
        End Property
    End Class

    Public Class ParameterFieldDefinition
        Implements CrystalDecisions.Shared.IParameterField
        ''' <summary>
        ''' Name is never set, so it is always Nothing in this stub; in Crystal Reports it holds the
        ''' parameter's name.
        ''' </summary>
        Public ReadOnly Property Name() As String Implements CrystalDecisions.Shared.IParameterField.Name
    End Class

End Namespace
