''' <summary>
''' Lo común a las impresiones de avisos y reparaciones.
''' </summary>
Partial Public Module ModuloComun

    ''' <summary>
    ''' El logo, el texto y el pie de DatosEmpresa, en la cabecera del informe. Sin logo la imagen es
    ''' un solo byte a cero.
    ''' </summary>
    Public Sub CargarDatosEmpresa(ByVal DatosImp As DatosImp2)
        Dim Ds As DataSet
        Dim Logo() As Byte = New Byte(0) {}
        ConsultaSQL("SELECT * FROM DatosEmpresa", Ds)
        If Ds.Tables(0).Rows.Count > 0 Then
            If Not IsDBNull(Ds.Tables(0).Rows(0)("Logo")) Then Logo = Ds.Tables(0).Rows(0)("Logo")
            DatosImp.CabeceraEmpresa.AddCabeceraEmpresaRow(Logo, ExtraeCampo(Ds.Tables(0).Rows(0)("texto"), ""), ExtraeCampo(Ds.Tables(0).Rows(0)("PieFactura"), ""))
        End If
    End Sub

End Module
