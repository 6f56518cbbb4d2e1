Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.Security.Cryptography

Partial Public Class Permiso
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms

    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' This runs after InitializeComponent, so any handler fired while the designer builds the
        ' controls sees the field's default, which is also False.
        esCarga = False
    End Sub

    ''' <summary>
    ''' Managed components are released only when disposing is True, meaning Dispose was called
    ''' explicitly. The base call runs in both cases so the window handle is always freed.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' components stays Nothing when the designer added nothing that needs the container.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Declared without As, so this field is Object holding a boxed 0, because local type inference
    ''' never applies to fields. Any arithmetic or comparison on it is late-bound at run time.
    ''' </summary>
    ''' <summary>
    ''' One adapter instance serves the whole form for as long as it is open.
    ''' </summary>
    Dim dap As New SqlDataAdapter
    '********************************************************************************************** 
    '*******************SE DEFINEN LOS ELEMENTOS QUE SE USARAN PARA LA RELACION DE PERFIL ***++++++ 
    Dim dicDesde As New Dictionary(Of String, Integer)
    ''' <summary>
    ''' Neither dictionary is given a comparer, so string keys match ordinally and case-sensitively.
    ''' Both start empty and live as long as the form.
    ''' </summary>
    Dim dicHacia As New Dictionary(Of String, Integer)
    '***********************************************************************************************************
End Class
