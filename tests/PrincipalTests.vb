Imports System.ComponentModel

''' <summary>
''' UI tests for Principal and InstalarBC3, driven through Ventanas: each window that the program
''' opens is answered by a handler, and the assertions run after the forms have closed.
''' </summary>
Public Class PrincipalTests

    Private ReadOnly Recursos As String = Application.StartupPath & "/recursos/"
    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own empty temporary folder.
    ''' </summary>
    Private ReadOnly Carpeta As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName

    ' Mono's shell execute fails on a document that exists with "access denied" (5) and on one that
    ' doesn't with "file not found" (2), so the error tells whether the button's PDF was found.
    Private Shared Function ErrorAlAbrir(ByVal Boton As Button) As Integer
        Try
            Boton.PerformClick()
            Return 0
        Catch ex As Win32Exception
            Return ex.NativeErrorCode
        End Try
    End Function

    <Fact>
    Public Sub Indices_OpensOverPrincipalAndEachButtonOpensItsPdf()
        Dim Resultados As New List(Of String)
        Using Frm As New Principal("PRUEBA"), V As New Ventanas(Sub(Ventana)
            Dim Ind As Indices = TryCast(Ventana, Indices)
            If Ind Is Nothing Then Return
            Resultados.Add(If(Ind.BackgroundImage Is Nothing, "sin fondo", "fondo"))
            For Each Par In {Tuple.Create(Ind.ButtonMAteriales, "materiales"), Tuple.Create(Ind.ButtonMaquinaria, "maquinaria"),
                             Tuple.Create(Ind.ButtonDescompuestos, "unitarios"), Tuple.Create(Ind.ButtonUnitariosCompuestos, "unitarios compuestos"),
                             Tuple.Create(Ind.Button1, "mano obra"), Tuple.Create(Ind.Button2, "auxiliares")}
                Dim Pdf As String = Recursos & "INDICE_" & Par.Item2 & "-V.pdf"
                ' Each PDF is opened twice: while it is present the error must not be 2, and after
                ' it is moved aside it must be 2. So "materiales: True True" means that the button
                ' opens INDICE_materiales-V.pdf from recursos.
                Dim ConPdf As Integer = ErrorAlAbrir(Par.Item1)
                File.Move(Pdf, Pdf & ".aparte")
                Resultados.Add(Par.Item2 & ": " & (ConPdf <> 2) & " " & (ErrorAlAbrir(Par.Item1) = 2))
                File.Move(Pdf & ".aparte", Pdf)
            Next
            ' Closing Indices returns from its ShowDialog, so the click on Principal completes.
            Ind.ButtonSalir.PerformClick()
        End Sub)
            Frm.Show()
            Frm.ButtonIndices.PerformClick()
            Assert.True(Frm.Visible)
        End Using
        Assert.Equal({"fondo", "materiales: True True", "maquinaria: True True", "unitarios: True True",
                      "unitarios compuestos: True True", "mano obra: True True", "auxiliares: True True"}, Resultados)
    End Sub

    <Fact>
    Public Sub InstalarBC3_InstallsTheBC3FileInTheChosenFolder()
        Dim Instalar As InstalarBC3 = Nothing
        Using Frm As New Principal("PRUEBA"), V As New Ventanas(Sub(Ventana)
            ' Presses the default button of every window that has one, which accepts the folder
            ' dialog on the preset path and any form that has an AcceptButton.
            Ventana.AcceptButton?.PerformClick()
            If TypeOf Ventana Is InstalarBC3 Then Instalar = Ventana
        End Sub)
            Frm.Show()
            Frm.FolderBrowserDialog1.SelectedPath = Carpeta
            Frm.ButtonInstalar.PerformClick()
        End Using
        Assert.Equal(DialogResult.OK, Instalar.DialogResult)
        ' A finished install shows a label ending in "[0]" and leaves a file that begins with the
        ' BC3 "~V|" record.
        Assert.EndsWith("[0]", Instalar.Label3.Text)
        Assert.StartsWith("~V|", File.ReadAllText(Path.Combine(Carpeta, "VialesBC3.bc3")))
    End Sub

    <Fact>
    Public Sub InstalarBC3_ShowsTheErrorAndClosesWhenTheArchiveIsMissing()
        Dim Mensaje As String = Nothing
        Dim Resultado As DialogResult
        ' An archive name that isn't in recursos; the destination ends in a backslash, as
        ' Principal passes it.
        Using Frm As New InstalarBC3("NoEsta", "VialesBC3.bc3", Recursos, Carpeta & "\"), V As New Ventanas(Sub(Caja)
            If Ventanas.Mensaje(Caja) Is Nothing Then Return
            Mensaje = Ventanas.Mensaje(Caja)
            ' Closed through BeginInvoke because this message box may run on another thread.
            Ventanas.Cerrar(Caja)
        End Sub)
            Resultado = Frm.ShowDialog()
        End Using
        Assert.Equal(DialogResult.Cancel, Resultado)
        Assert.Contains("NoEsta", Mensaje)
        ' Nothing may be written to the target folder when the archive is missing.
        Assert.Empty(Directory.GetFiles(Carpeta))
    End Sub

End Class
