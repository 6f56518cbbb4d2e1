Public Class PerfilesTests
    <Fact>
    Public Sub Scratch()
        Bd.Conecta()
        For Each t In {GetType(Perfil), GetType(Permiso), GetType(FrmFuncionario)}
            Try
                Dim f = Activator.CreateInstance(t)
                IO.File.AppendAllText("/tmp/p8/out.txt", t.Name & " ok" & vbLf)
            Catch ex As Exception
                IO.File.AppendAllText("/tmp/p8/out.txt", t.Name & " " & ex.ToString().Substring(0, 600) & vbLf)
            End Try
        Next
    End Sub
End Class
