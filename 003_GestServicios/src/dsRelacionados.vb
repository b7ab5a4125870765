Partial Class dsRelacionados
    Partial Class RelacionadosDataTable

    End Class

End Class
