' Stand-in for Word's automation object (Microsoft.Office.Interop.Word; "Word.Application" and
' "Word.Document" for CreateObject), with the members 003 calls. There is no COM here: the Mono
' runtime's CreateObject looks through the program's folder for a class whose ProgId attribute names
' the ProgId, and finds these. No word processor is rebuilt: a document is its paragraphs as plain
' text, read from the template or file it is opened from, one paragraph a line. Visible = True shows
' the active document in a window, which saves it as text to the file it is told.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Windows.Forms

Namespace Microsoft.Office.Interop.Word

    <ProgId("Word.Application")>
    Public Class Application

        Public ReadOnly Property Documents() As New Documents

        Private Ventana As Form

        Public Property Visible() As Boolean
            Get
                Return Ventana IsNot Nothing AndAlso Ventana.Visible
            End Get
            Set(ByVal value As Boolean)
                If value AndAlso Not Visible AndAlso Documents.Activo IsNot Nothing Then
                    Ventana = Documents.Activo.Ventana()
                    Ventana.Show()
                ElseIf Not value AndAlso Ventana IsNot Nothing Then
                    Ventana.Close()
                End If
            End Set
        End Property

    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Documents
        Friend Activo As Document

        Public Function Add(Optional ByVal Template As Object = Nothing, Optional ByVal NewTemplate As Object = Nothing, Optional ByVal DocumentType As Object = Nothing, Optional ByVal Visible As Object = Nothing) As Document
            Activo = New Document
            If Template IsNot Nothing Then Activo.Lineas.AddRange(File.ReadAllLines(CStr(Template)))
            Return Activo
        End Function

        Public Function Open(ByVal FileName As Object) As Document
            Activo = New Document With {.Nombre = CStr(FileName)}
            Activo.Lineas.AddRange(File.ReadAllLines(CStr(FileName)))
            Return Activo
        End Function
    End Class

    <ProgId("Word.Document")>
    Public Class Document
        Friend ReadOnly Lineas As New List(Of String)
        Friend Nombre As String = "Documento1"

        Public ReadOnly Property Paragraphs() As Paragraphs
            Get
                Return New Paragraphs(Lineas)
            End Get
        End Property

        ' The document last added or opened is the active one already.
        Public Sub Activate()
        End Sub

        ' The window that shows the document, and saves it as text where the user says.
        Friend Function Ventana() As Form
            Dim Formulario As New Form With {.Text = Path.GetFileName(Nombre.Replace("\", "/")) & " - Word", .Width = 700, .Height = 500}
            Dim Texto As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill, .Text = String.Join(vbCrLf, Lineas)}
            Dim Guardar As New Button With {.Text = "Guardar como...", .Dock = DockStyle.Bottom}
            AddHandler Guardar.Click,
                Sub()
                    Using Dialogo As New SaveFileDialog With {.FileName = Path.GetFileName(Nombre.Replace("\", "/"))}
                        If Dialogo.ShowDialog(Formulario) = DialogResult.OK Then File.WriteAllLines(Dialogo.FileName, Lineas)
                    End Using
                End Sub
            Formulario.Controls.Add(Texto)
            Formulario.Controls.Add(Guardar)
            Return Formulario
        End Function
    End Class

    Public Class Paragraphs
        Private ReadOnly Lineas As List(Of String)

        Friend Sub New(ByVal Lineas As List(Of String))
            Me.Lineas = Lineas
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Lineas.Count
            End Get
        End Property

        ' From 1, as in Word.
        Public Function Item(ByVal Index As Integer) As Paragraph
            Return New Paragraph With {.Range = New Range(Lineas, Index - 1)}
        End Function
    End Class

    Public Class Paragraph
        Public Property Range() As Range
    End Class

    Public Class Range
        Private ReadOnly Lineas As List(Of String)
        Private ReadOnly Indice As Integer

        Friend Sub New(ByVal Lineas As List(Of String), ByVal Indice As Integer)
            Me.Lineas = Lineas
            Me.Indice = Indice
        End Sub

        Public Property Text() As String
            Get
                Return Lineas(Indice)
            End Get
            Set(ByVal value As String)
                Lineas(Indice) = value
            End Set
        End Property
    End Class

End Namespace
