Partial Class DataSetImp
    Partial Class DetalleFacturaDataTable

    End Class

End Class
