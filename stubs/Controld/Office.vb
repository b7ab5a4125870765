' Stand-in for the licence library Controld (Controld.Office.BusAcPro, the licence check of
' frmSplash). The licence server can't be had: the stand-in always refuses, so the program goes on
' to dlgActivacionyDemo as with no licence. There is no key and no way round it.

Namespace Controld

    Public Class Office

        Public Function BusAcPro(ByVal VersionProducto As String) As Boolean
            Return False
        End Function

    End Class

End Namespace
