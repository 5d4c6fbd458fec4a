' Stand-in for ComponentSoft's zip component (ComponentSoft.Compression and ComponentSoft.IO), which
' no package registry serves: only the members that VialesBC3 calls, with the work handed on to
' SharpZipLib.
Imports System.ComponentModel
Imports System.IO
Imports ICSharpCode.SharpZipLib.Zip

Namespace Global.ComponentSoft.IO

    Public Enum FileExistsResolveAction
        Replace
    End Enum

    Public Enum SymlinksResolveAction
        JunctionReparsePointFileLink
    End Enum

    ' The stand-in extracts every entry and replaces existing files, which is what the options
    ' that the program passes ask for.
    Public Class TransferOptions
        Public Sub New(ByVal Recursive As Boolean, ByVal IncludeEmptyDirectories As Boolean, ByVal IncludeHiddenFiles As Boolean, ByVal SearchPattern As String, ByVal FileExistsAction As FileExistsResolveAction, ByVal SymlinksAction As SymlinksResolveAction, ByVal AllowOverwrite As Boolean)
        End Sub
    End Class

    Public Class FileSystemProgressEventArgs
        Inherits EventArgs

        Public ReadOnly TotalSize As Long
        Public ReadOnly TotalBytesTransferred As Long

        Public Sub New(ByVal TotalSize As Long, ByVal TotalBytesTransferred As Long)
            Me.TotalSize = TotalSize
            Me.TotalBytesTransferred = TotalBytesTransferred
        End Sub
    End Class

End Namespace

Namespace Global.ComponentSoft.Compression

    Public Class Zip
        Inherits Component

        Public Property SynchronizingObject As ISynchronizeInvoke
        Public Property Password As String
        Public Event Progress(ByVal sender As Object, ByVal e As ComponentSoft.IO.FileSystemProgressEventArgs)

        Private _Archivo As ZipFile
        Private _Cancelado As Boolean

        Public Sub Open(ByVal Ruta As String)
            _Archivo = New ZipFile(Ruta)
        End Sub

        ' Writes each file of the archive under Carpeta, raising Progress after every block written,
        ' until the end or until Cancel is called.
        Public Sub ExtractAll(ByVal Carpeta As String, ByVal Opciones As ComponentSoft.IO.TransferOptions)
            _Archivo.Password = Password
            Dim Total As Long = 0
            For Each Entrada As ZipEntry In _Archivo
                If Entrada.IsFile Then Total += Entrada.Size
            Next
            Dim Hecho As Long = 0
            Dim Bloque(4095) As Byte
            For Each Entrada As ZipEntry In _Archivo
                If Not Entrada.IsFile Then Continue For
                Dim Destino As String = Path.Combine(Carpeta, Entrada.Name)
                Directory.CreateDirectory(Path.GetDirectoryName(Destino))
                Using Datos As Stream = _Archivo.GetInputStream(Entrada), Salida As Stream = File.Create(Destino)
                    Dim Leidos As Integer = Datos.Read(Bloque, 0, Bloque.Length)
                    While Leidos > 0
                        If _Cancelado Then Return
                        Salida.Write(Bloque, 0, Leidos)
                        Hecho += Leidos
                        AvisarProgreso(New ComponentSoft.IO.FileSystemProgressEventArgs(Total, Hecho))
                        Leidos = Datos.Read(Bloque, 0, Bloque.Length)
                    End While
                End Using
            Next
        End Sub

        Private Sub AvisarProgreso(ByVal e As ComponentSoft.IO.FileSystemProgressEventArgs)
            If SynchronizingObject IsNot Nothing AndAlso SynchronizingObject.InvokeRequired Then
                SynchronizingObject.Invoke(New Action(Of ComponentSoft.IO.FileSystemProgressEventArgs)(AddressOf AvisarProgreso), New Object() {e})
            Else
                RaiseEvent Progress(Me, e)
            End If
        End Sub

        Public Sub Close()
            If _Archivo IsNot Nothing Then _Archivo.Close()
        End Sub

        Public Sub Cancel()
            _Cancelado = True
        End Sub

    End Class

End Namespace
