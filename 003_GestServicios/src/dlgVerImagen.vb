Imports System.Data.SqlClient
Imports System.IO

''' <summary>
''' Shows the stored picture of the article in CodArticulo, scaled to fit the Imagen box without
''' distortion. On load, CargarImagen decodes the bytes once into Imagen1 and draws a scaled copy.
''' Each later resize of the box rebuilds that copy from Imagen1. CodArticulo must be set before the
''' form loads.
''' </summary>
Public Class dlgVerImagen
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()

    End Sub

    Public CodArticulo As String

    Private Sub dlgVerImagen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        CargarImagen()

    End Sub
    ''' <summary>
    ''' This field holds the full-size decoded image. Resizes scale from it, so repeated resizing
    ''' never scales an already scaled copy. It stays Nothing until decoding succeeds.
    ''' </summary>
    Private Imagen1 As Image

    Private Sub CargarImagen()
        Dim Dat As New DataSet

        ConsultaSQL("SELECT * FROM ImagenesArt where CodArticulo='" & Replace(CodArticulo, "'", "''") & "'", Dat)

        If Dat.Tables(0).Rows.Count > 0 Then
            'cargamos la imagen del articulo
            Application.DoEvents()
            Try
                Dim b() As Byte = Nothing
                Dim Tamano As Integer
                ' Only the first matching row's Imagen bytes are used.
                b = Dat.Tables(0).Rows(0).Item("Imagen")
                Tamano = New Integer
                Tamano = b.GetUpperBound(0)
                ' The stream is not closed, because an image from Image.FromStream needs its
                ' stream for as long as the image is used.
                Dim ImagenX As New MemoryStream(b)
                Imagen1 = Drawing.Image.FromStream(ImagenX)

                Dim Ratio As Single
                ' The smaller of the two factors is taken so that both sides fit. For example, a
                ' 300x200 box and a 600x200 image give 1 and 0.5. The factor 0.5 yields a 300x100
                ' bitmap.
                If Imagen.Height / Imagen1.Height < Imagen.Width / Imagen1.Width Then
                    Ratio = Single.Parse(Imagen.Height / Imagen1.Height)
                Else
                    Ratio = Single.Parse(Imagen.Width / Imagen1.Width)
                End If

                Dim bmpTemp As Bitmap
                bmpTemp = New Bitmap(Imagen1)
                Dim bmp As Bitmap
                bmp = New Bitmap(CInt(bmpTemp.Width * Ratio), CInt(bmpTemp.Height * Ratio))
                Dim Graph As Graphics
                Graph = Graphics.FromImage(bmp)
                ' The target rectangle is one pixel wider and taller than bmp, and the extra pixel
                ' falls outside it.
                Graph.DrawImage(bmpTemp, 0, 0, bmp.Width + 1, bmp.Height + 1)
                Imagen.Image = bmp
                Imagen.Show()
            Catch ex As Exception
                ' Any failure, such as bytes that are not an image, ends here. Imagen1 may already
                ' be set if the failure came after decoding.
                MsgBox("No se ha podido cargar la imagen del articulo", MsgBoxStyle.Information)
            End Try
        End If
    End Sub
    Private Sub Imagen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Imagen.Click

    End Sub

    Private Sub Imagen_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Imagen.Resize
        ' Resize can fire before any image is loaded, so nothing is drawn until Imagen1 exists.
        If Imagen1 Is Nothing Then Exit Sub

        ' Errors are ignored. For example, if the box shrinks until a scaled side rounds to 0, the
        ' Bitmap constructor throws and the previous picture stays.
        Try
            Dim Ratio As Single
            If Imagen.Height / Imagen1.Height < Imagen.Width / Imagen1.Width Then
                Ratio = Single.Parse(Imagen.Height / Imagen1.Height)
            Else
                Ratio = Single.Parse(Imagen.Width / Imagen1.Width)
            End If

            Dim bmpTemp As Bitmap
            bmpTemp = New Bitmap(Imagen1)
            Dim bmp As Bitmap
            bmp = New Bitmap(CInt(bmpTemp.Width * Ratio), CInt(bmpTemp.Height * Ratio))
            Dim Graph As Graphics
            Graph = Graphics.FromImage(bmp)
            Graph.DrawImage(bmpTemp, 0, 0, bmp.Width + 1, bmp.Height + 1)
            ' The copy, the Graphics and the picture shown until now are released; only Imagen1
            ' and the new picture are kept.
            Graph.Dispose()
            bmpTemp.Dispose()
            ' The old picture is replaced before it is disposed, so the box never holds a disposed
            ' image.
            Dim Anterior As Image = Imagen.Image
            Imagen.Image = bmp
            If Anterior IsNot Nothing Then Anterior.Dispose()
            Imagen.Show()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Close()
    End Sub

End Class
