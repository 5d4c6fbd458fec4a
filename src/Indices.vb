''' <summary>
''' A form with a background image that shows price-base index PDFs from the recursos folder under
''' the program's start folder. Each index button opens one PDF with the program the system
''' associates with that file type, and ButtonSalir closes the form.
''' </summary>
Public Class Indices

    Public Sub New()
        Me.InitializeComponent()

        ' Image.FromFile throws if the image is missing or unreadable, so the form then fails to
        ' construct; Windows accepts the forward slash here like a backslash.
        BackgroundImage = Image.FromFile(Application.StartupPath & "/recursos/FondoCIECtr.jpg")
    End Sub

    Private Sub ButtonSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSalir.Click
        Me.Close()

    End Sub

    Private Sub ButtonMAteriales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMAteriales.Click
        ' Process.Start with a document path hands it to the shell; nothing in these handlers
        ' catches a failure such as a missing file.
        Process.Start(Application.StartupPath & "\recursos\INDICE_materiales-V.pdf")

    End Sub

    Private Sub ButtonMaquinaria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMaquinaria.Click
        Process.Start(Application.StartupPath & "\recursos\INDICE_maquinaria-V.pdf")

    End Sub

    Private Sub ButtonUnitariosCompuestos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUnitariosCompuestos.Click
        Process.Start(Application.StartupPath & "\recursos\INDICE_unitarios compuestos-V.pdf")

    End Sub

    Private Sub ButtonDescompuestos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDescompuestos.Click
        Process.Start(Application.StartupPath & "\recursos\INDICE_unitarios-V.pdf")

    End Sub

    ''' <summary>
    ''' Button1 and Button2 follow the same pattern for the labour and auxiliaries indexes.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Process.Start(Application.StartupPath & "\recursos\INDICE_mano obra-V.pdf")

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Process.Start(Application.StartupPath & "\recursos\INDICE_auxiliares-V.pdf")

    End Sub
End Class
