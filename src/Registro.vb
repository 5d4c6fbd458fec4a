''' <summary>
''' Registration form: it shows the product key and refuses, with a message, an empty code or one
''' that the check rejects; otherwise it stores the code and hands over to Principal.
''' </summary>
Public Class Registro

    Private _ClaveB3 As String

    Public Sub New(ByVal ClaveB3 As String)
        Me.InitializeComponent()
        _ClaveB3 = ClaveB3
        Me.LabelClave.Text = "Clave del producto: " & ClaveB3
    End Sub

    Private Sub ButtonRegistrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRegistrar.Click
        Dim Codigo As String = TextBoxCodigo.Text
        If Codigo = "" Then
            MsgBox("Introduzca el código de registro.")
        ElseIf Not ComprobacionRegistro.Valido(_ClaveB3, Codigo) Then
            MsgBox("El código de registro no es válido.")
        Else
            ' Stored under the same name that Empieza.Main reads at the next start.
            Dim s As New DynamicSettings
            s.AddGetMySetting("ClaveB" & _ClaveB3, Codigo, False, True)
            ' The form is hidden rather than closed first, so it stays open while Principal runs
            ' modally and is closed only once Principal returns.
            Me.Hide()
            Dim Inicio As New Principal(_ClaveB3)
            Inicio.ShowDialog()
            Me.Close()
        End If

    End Sub
End Class
