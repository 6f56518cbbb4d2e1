' Stand-in for the ActiveX wrapper of the Microsoft FlexGrid control (AxMSFlexGridLib): the program
' only declares a field of this type.
Namespace AxMSFlexGridLib
    Public Class AxMSFlexGrid
    End Class
End Namespace
