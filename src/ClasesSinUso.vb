''' <summary>Created by Perfil (desh) and never used.</summary>
Public Class clsDeshabilita
End Class

''' <summary>Created by Perfil.LlenarGrid (cOc) and never used.</summary>
Public Class clOcultarColumna
End Class

''' <summary>Created by FRMFraccionadas.sbExportar (clsXLS) and never used; the export is aExcel.</summary>
Public Class clsExcel
End Class
