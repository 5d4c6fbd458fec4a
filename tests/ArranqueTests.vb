<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Start-up tests cover Main without and with the key archive, the registration form's checks and
''' the round trip of a dynamic setting. Parallel runs are off for the assembly, as these tests
''' rename shared files under recursos and write user settings.
''' </summary>
Public Class ArranqueTests

    Private ReadOnly LocalAppData As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)

    <Fact>
    Public Sub Main_ShowsTheErrorWithoutTheKeyArchiveElseRegistroWithItsKey()
        Dim Archivo As String = Application.StartupPath & "/recursos/galtedorCFG"
        Dim Vistos As New List(Of String)
        Using New Ventanas(Sub(Frm)
                               ' A message box is recorded by its text; any other window is cast
                               ' to Registro and recorded by its key label. Closing each window
                               ' lets Main go on.
                               Vistos.Add(If(Ventanas.Mensaje(Frm), CType(Frm, Registro).LabelClave.Text))
                               Frm.Close()
                           End Sub)
            File.Move(Archivo, Archivo & ".aparte")
            Try
                Empieza.Main()
            Finally
                ' Restored in Finally so the archive is back even when Main throws, and the second
                ' run finds it.
                File.Move(Archivo & ".aparte", Archivo)
            End Try
            Empieza.Main()
        End Using
        Assert.Equal(2, Vistos.Count)
        Assert.Contains("galtedorCFG", Vistos(0))
        Assert.Equal("Clave del producto: VBC3-4821-7730", Vistos(1))
        Assert.False(File.Exists(LocalAppData & "/galtedorCFG.txt"))
    End Sub

    <Fact>
    Public Sub Registro_RefusesAnEmptyAndAWrongCodeAndStoresNothing()
        Dim Mensajes As New List(Of String)
        Using Frm As New Registro("PRUEBA"), V As New Ventanas(Sub(Caja)
                                                                   Mensajes.Add(Ventanas.Mensaje(Caja))
                                                                   If Caja IsNot Frm Then Caja.Close()
                                                               End Sub)
            Frm.Show()
            Frm.ButtonRegistrar.PerformClick()
            Frm.TextBoxCodigo.Text = "1234-5678"
            Frm.ButtonRegistrar.PerformClick()
            ' Each failed attempt leaves the form open; the filter closes only the message boxes,
            ' and Registro itself gives Nothing from Mensaje, which the assertion below filters
            ' out.
            Assert.True(Frm.Visible)
        End Using
        Assert.Equal({"Introduzca el código de registro.", "El código de registro no es válido."}, Mensajes.Where(Function(m) m IsNot Nothing))
        Dim Codigo As String = Nothing
        Call New DynamicSettings().AddGetMySetting("ClaveBPRUEBA", Codigo, True, False)
        ' An empty read means no code was stored, since AddGetMySetting creates a missing setting
        ' with an empty value.
        Assert.Equal("", Codigo)
    End Sub

    <Fact>
    Public Sub DynamicSettings_ReadsAMissingSettingEmptyAndSavesAStoredOne()
        Dim s As New DynamicSettings
        ' A fresh GUID in the name makes sure the setting doesn't exist yet.
        Dim Nombre As String = "ClaveB" & Guid.NewGuid().ToString("N")
        Dim Valor As String = Nothing
        s.AddGetMySetting(Nombre, Valor, True, False)
        Assert.Equal("", Valor)
        s.AddGetMySetting(Nombre, "REG-" & Nombre, False, True)
        s.AddGetMySetting(Nombre, Valor, True, False)
        Assert.Equal("REG-" & Nombre, Valor)
        Assert.Contains(Directory.GetFiles(LocalAppData, "user.config", SearchOption.AllDirectories), Function(p) File.ReadAllText(p).Contains("REG-" & Nombre))
    End Sub

End Class
