Imports System.Reflection

' Answers the windows that the program opens while a test waits on them: a message filter hands
' each form that has become visible, once, to Atender.
Friend Class Ventanas
    Implements IMessageFilter, IDisposable

    Private ReadOnly _Atender As Action(Of Form)
    Private ReadOnly _Vistas As New List(Of Form)

    Public Sub New(ByVal Atender As Action(Of Form))
        _Atender = Atender
        Application.AddMessageFilter(Me)
    End Sub

    Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
        For Each Frm In Application.OpenForms.Cast(Of Form).ToList()
            SyncLock _Vistas
                If Not Frm.Visible OrElse _Vistas.Contains(Frm) Then Continue For
                _Vistas.Add(Frm)
            End SyncLock
            _Atender(Frm)
        Next
        Return False
    End Function

    ' The text of a message box, which Mono's MessageBoxForm keeps in msgbox_text; Nothing for other forms.
    Public Shared Function Mensaje(ByVal Frm As Form) As String
        Return CStr(Frm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(Frm))
    End Function

    ' Closes the form on its own thread: a message box from a BackgroundWorker runs on the worker's.
    Public Shared Sub Cerrar(ByVal Frm As Form)
        Frm.BeginInvoke(New MethodInvoker(AddressOf Frm.Close))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Application.RemoveMessageFilter(Me)
    End Sub
End Class
