' Stand-in for the vendor's registration check, which can't be had here: it refuses every code.
Public Class ComprobacionRegistro

    Public Shared Function Valido(ByVal Clave As String, ByVal Codigo As String) As Boolean
        Return False
    End Function

End Class
