Public Class DynamicSettings

    ' Reads (Leer) or writes the setting Nombre through Valor, adding it first when the settings
    ' don't hold it yet; Guardar saves the settings for the next start.
    Public Sub AddGetMySetting(ByVal Nombre As String, ByRef Valor As String, ByVal Leer As Boolean, ByVal Guardar As Boolean)
        If My.Settings.Properties(Nombre) Is Nothing Then
            Empieza.AddProperty(Nombre, "", GetType(String))
        End If
        If Leer Then
            Valor = My.Settings(Nombre)
        Else
            My.Settings(Nombre) = Valor
        End If
        If Guardar Then My.Settings.Save()
    End Sub

End Class
