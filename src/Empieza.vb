' Unzips a password-protected archive from the recursos folder into the local application data
' folder. It reads the first line of the extracted galtedorCFG.txt as a key and deletes that file.
' It then looks up the setting named "ClaveB" followed by that key through DynamicSettings. If
' that lookup leaves the value empty, the Registro form runs; otherwise the Principal form runs,
' and both receive the key. Any exception along this path only shows its message, after which Main
' returns. AddProperty builds a user-scoped string setting in My.Settings.
Imports System.Configuration
Imports System.IO

Class Empieza

    Shared Sub Main()
        ' proceso lectura de claves
        Dim s As New DynamicSettings
        Dim ClaveB3 As String

        Dim z As New ComponentSoft.Compression.Zip
        Try
            z.Open(Application.StartupPath & "\recursos\galtedorCFG")
            ' Replace lets a galtedorCFG.txt left over from an earlier run be overwritten by the
            ' new extraction.
            Dim options As New ComponentSoft.IO.TransferOptions(True, True, True, "*.*", ComponentSoft.IO.FileExistsResolveAction.Replace, ComponentSoft.IO.SymlinksResolveAction.JunctionReparsePointFileLink, True)
            z.Password = "ZIP_PASSWORD_PLACEHOLDER"
            z.ExtractAll(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), options)
            z.Close()

            Dim sPath As String
            Dim objReader2 As StreamReader
            sPath = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\galtedorCFG.txt"
            objReader2 = New StreamReader(sPath)
            ' Only the first line counts; for an empty file ReadLine gives Nothing, so the setting
            ' name below becomes just "ClaveB".
            ClaveB3 = objReader2.ReadLine()
            objReader2.Close()
            ' borrado del txt
            File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\galtedorCFG.txt")

            ' comprobación que exista el registro
            Dim Clave_registro As String = ""
            s.AddGetMySetting("ClaveB" & ClaveB3, Clave_registro, True, False) ' esto devuelve la clave de registro

            ' Application.Run blocks until the chosen form closes, so Main, and the message loop,
            ' end with that form.
            If Clave_registro = "" Then
                Dim FrmRegistrar As New Registro(ClaveB3)
                FrmRegistrar.Show()
                Application.Run(FrmRegistrar)
            Else
                Dim Inicio As New Principal(ClaveB3)
                Inicio.Show()
                Application.Run(Inicio)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Sub

    Friend Shared Sub AddProperty(ByVal propertyName As String, ByVal defaultValue As String, ByVal propertyType As Type)
        ' Add a new setting to the collection.
        Dim providerName As String = "LocalFileSettingsProvider"
        ' The setting is marked user-scoped by storing a UserScopedSettingAttribute under its own
        ' TypeId.
        Dim attributeCollection As New SettingsAttributeDictionary()
        Dim attribute As New UserScopedSettingAttribute()
        attributeCollection.Add(attribute.TypeId, attribute)

        ' Arguments after the provider: not read-only, the default value serialized as a string,
        ' and no exceptions thrown on deserialization or serialization errors.
        Dim settingToAdd As New SettingsProperty(propertyName, propertyType, _
                My.Settings.Providers(providerName), False, _
                defaultValue, SettingsSerializeAs.String, _
                attributeCollection, False, False)

        My.Settings.Properties.Add(settingToAdd)
    End Sub

End Class
