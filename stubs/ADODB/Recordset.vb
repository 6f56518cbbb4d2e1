' Stand-in for the ADO interop library (ADODB): the program creates a Recordset and never uses it.
Namespace ADODB
    Public Class Recordset
    End Class
End Namespace
