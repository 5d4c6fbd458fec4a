''' <summary>
''' A progress form that extracts a password-protected archive, _RutaOrigen followed by
''' _ArchivoOrigen, into _RutaDestino on BackgroundWorker1, starting when the form is first shown.
''' Progress events from Zip1 go through ReportProgress so that Label3 is updated on the UI thread.
''' The form ends with DialogResult OK when extraction finishes, and Cancel after an error or after
''' Button1 is clicked.
''' </summary>
Public Class InstalarBC3

    Private _ArchivoOrigen As String
    Private _ArchivoDestino As String
    Private _RutaOrigen As String
    Private _RutaDestino As String

    ''' <summary>
    ''' RutaOrigen is joined to ArchivoOrigen with no separator, so it must end with one, e.g.
    ''' "C:\datos\" &amp; "base.zip".
    ''' </summary>
    Public Sub New(ByVal ArchivoOrigen As String, ByVal ArchivoDestino As String, ByVal RutaOrigen As String, ByVal RutaDestino As String)
        Me.InitializeComponent()
        Me.Label3.Text = "Instalando la base de precios en BC3, espere hasta que el contador llegue a cero."
        _ArchivoOrigen = ArchivoOrigen
        _ArchivoDestino = ArchivoDestino
        _RutaOrigen = RutaOrigen
        _RutaDestino = RutaDestino
    End Sub

    Private Sub InstalarBC3_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.BackgroundWorker1.RunWorkerAsync()

    End Sub

    Private Sub Zip1_Progress(ByVal sender As Object, ByVal e As ComponentSoft.IO.FileSystemProgressEventArgs) Handles Zip1.Progress
        ' The value reported is the number of bytes still to extract, not a percentage; e.g.
        ' TotalSize 5000 and 1200 transferred reports 3800, counting down to zero.
        BackgroundWorker1.ReportProgress(CInt(e.TotalSize - e.TotalBytesTransferred))

    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            Zip1.Open(_RutaOrigen & _ArchivoOrigen)
            Dim options As New ComponentSoft.IO.TransferOptions(True, True, True, "*.*", ComponentSoft.IO.FileExistsResolveAction.Replace, ComponentSoft.IO.SymlinksResolveAction.JunctionReparsePointFileLink, True)
            Zip1.Password = "ZIP_PASSWORD_PLACEHOLDER"
            Zip1.ExtractAll(_RutaDestino, options)
        Catch ex As Exception
            MsgBox(ex.Message)
            ' Setting Cancel makes RunWorkerCompleted see Cancelled and return DialogResult
            ' Cancel.
            e.Cancel = True
        Finally
            ' The archive is closed after success, an error or cancellation alike.
            Zip1.Close()
        End Try

    End Sub
    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        ' ProgressPercentage carries the remaining byte count from Zip1_Progress.
        Label3.Text = String.Format("Instalando la base de precios en BC3, espere hasta que el contador llegue a cero. [{0}]", e.ProgressPercentage.ToString)
        Label3.Refresh()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' DoWork never checks CancellationPending, so stopping the extraction depends on
        ' Zip1.Cancel.
        Zip1.Cancel()
        BackgroundWorker1.CancelAsync()
        DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' When the form is shown modally, assigning DialogResult closes it.
        DialogResult = If(e.Cancelled, Windows.Forms.DialogResult.Cancel, Windows.Forms.DialogResult.OK)

    End Sub
End Class
