' Stand-in for the ActiveX wrapper of the Microsoft date picker control (AxMSComCtl2): the program
' only declares a field of this type.
Namespace AxMSComCtl2
    Public Class AxDTPicker
    End Class
End Namespace
