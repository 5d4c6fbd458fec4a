''' <summary>
''' Main menu form: its background comes from the recursos folder under the startup path. Índices
''' opens the Indices form modally over it, Instalar asks for a folder and then runs InstalarBC3 to
''' install VialesBC3.bc3 there from recursos, and Salir closes it.
''' </summary>
Public Class Principal

    Public Sub New(ByVal ClaveB3 As String)
        Me.InitializeComponent()
        ' Image.FromFile throws when the picture is missing, so the form can't be built without
        ' it.
        BackgroundImage = Image.FromFile(Application.StartupPath & "/recursos/FondoCIECtr.jpg")
    End Sub

    Private Sub ButtonIndices_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonIndices.Click
        Dim FrmIndices As New Indices
        FrmIndices.ShowDialog(Me)

    End Sub

    Private Sub ButtonInstalar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonInstalar.Click
        ' InstalarBC3 joins the folders to the names as they are, so both end in a backslash.
        If FolderBrowserDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Dim FrmInstalar As New InstalarBC3("VialesBC3", "VialesBC3.bc3", Application.StartupPath & "\recursos\", FolderBrowserDialog1.SelectedPath & "\")
            FrmInstalar.ShowDialog(Me)
        End If

    End Sub

    Private Sub ButtonSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSalir.Click
        Me.Close()

    End Sub
End Class
