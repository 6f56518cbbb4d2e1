' Test helper: answers the program's message boxes and dialogs while a job runs, and keeps their texts.
Public Class Dialogos
    Implements IDisposable

    Public ReadOnly Textos As New List(Of String)
    Public ReadOnly Respuestas As New Queue(Of DialogResult)
    ''' <summary>
    ''' A forms timer, so its ticks still arrive while a modal box runs its own message loop.
    ''' </summary>
    Private WithEvents Reloj As New Timer With {.Interval = 50}

    Public Sub New(ParamArray respuestas As DialogResult())
        For Each r In respuestas
            Me.Respuestas.Enqueue(r)
        Next
        Reloj.Start()
    End Sub

    Private Sub Reloj_Tick(sender As Object, e As EventArgs) Handles Reloj.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name <> "MessageBoxForm" Then Continue For
            ' The box's text is read from its non-public field msgbox_text.
            Dim campo = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Textos.Add(CStr(campo.GetValue(f)))
            ' Setting DialogResult closes the box; queued answers are used in order, and OK is
            ' used once the queue is empty.
            f.DialogResult = If(Respuestas.Count > 0, Respuestas.Dequeue(), DialogResult.OK)
        Next
    End Sub

    Public ReadOnly Property Todo As String
        Get
            Return String.Join(" | ", Textos)
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        Reloj.Stop()
        Reloj.Dispose()
    End Sub
End Class
