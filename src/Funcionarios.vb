' Holds client-wide session values and checks required fields on the employee form.
' ValidaParametros reads the user and machine from the command line and shows them in the main
' form's status bar. validarFuncionario loads the required-field rules from a stored procedure,
' and validacionCampos matches them to the form's controls. Each empty required control yields an
' elementoLista that holds a message, its label and that label's tab order.
' transferenciaInternacional is a standalone data holder whose properties expose non-nullable
' types over nullable fields.
Imports System.Collections.Generic



Public Class VariablesGlobales
    'se usan en diferentes partes del cliente 
    Public Shared gblIdUsuario As Integer ' informado en el login como identificador del usuario logeado
    Public Shared gblIdPerfilUsuario As Integer  'Perfil del usuario logeado
    Public Shared gblUsuario As String = ""
    Public Shared gblMaquina As String = ""
    Public Shared gblA24Hrs As Integer = 0
    Public Shared gblFecha As String = ""
    ''' <summary>
    ''' Unlike the other members, this field is per instance and not Shared, so each
    ''' VariablesGlobales object has its own value.
    ''' </summary>
    Public TipoAlarma As Integer
    Public Shared breview As Boolean
    Public Shared bcompli As Boolean

    Public Shared Function ValidaParametros() As Boolean
        ''''' RECUPERA EL USUARIO QUE LOGEA EN EL SISTEMA
        Dim bValidacion As Boolean = False
        ' Element 0 of GetCommandLineArgs is the program path, so a length above 2 means a user
        ' and a machine were passed, as in "app.exe user machine"; any extra arguments are
        ' ignored.
        If System.Environment.GetCommandLineArgs.Length > 2 Then
            gblUsuario = System.Environment.GetCommandLineArgs.GetValue(1)
            gblMaquina = System.Environment.GetCommandLineArgs.GetValue(2)

            ' The status bar then reads, for example, "Usr:user / Maquina:machine".
            mdiForm.ToolStripStatusLabel1.Text = "Usr:" & VariablesGlobales.gblUsuario & " / Maquina:" & VariablesGlobales.gblMaquina
            mdiForm.ToolStripStatusLabel1.TextAlign = ContentAlignment.MiddleRight

            bValidacion = True
        Else
            bValidacion = False
            Dim msg As String = "No se han indicado los parámetros correspondientes "
            msg = msg + Chr(13) + Chr(10)
            msg = msg + "para le ejecucion del MINDS CLIENTE"
            MsgBox(msg, MsgBoxStyle.Exclamation, "MINDS ")
        End If
        Return bValidacion
    End Function

    ''' <summary>
    ''' Loops over each tagged control and, inside that, over every rule row, so a control whose Tag
    ''' matches two rows is reported twice. Column 0 of a row is compared to the control's Tag and
    ''' column 3 must be the Boolean True. A TextBox counts as empty when its Text is "", a ComboBox
    ''' when nothing is selected, and a DateTimePicker when unchecked. Other control types are
    ''' ignored, and a table with no rows gives an empty list. The list is not sorted, so callers
    ''' can order it by Orden.
    ''' </summary>
    Private Shared Function validacionCampos(ByVal listaControlesParaValidacion As List(Of System.Windows.Forms.Control), ByVal listaControlesTotal As List(Of System.Windows.Forms.Control), ByVal dt As DataTable) As List(Of elementoLista)
        Dim listaControl As New List(Of elementoLista)
        Dim orden As Integer = 0
        If dt.Rows.Count > 0 Then
            For Each ctl As Control In listaControlesParaValidacion
                ' Controls without a Tag are never matched against the rules.
                If ctl.Tag <> Nothing Then
                    For Each row As DataRow In dt.Rows

                        'Validacion del mensaje en pantalla
                        Select Case ctl.GetType.Name
                            Case "TextBox"
                                If ctl.Tag.ToString = row.Item(0).ToString And row.Item(3).Equals(True) And ctl.Text = "" Then
                                    ' The label is found by replacing the prefix in the
                                    ' lower-cased name, e.g. "txtNombre" becomes "lblnombre".
                                    ' Replace changes every occurrence of "txt", not only the
                                    ' leading one.
                                    Dim labelName As String = ctl.Name.ToLower.Replace("txt", "lbl")
                                    ' Single throws unless exactly one control in
                                    ' listaControlesTotal has that lower-cased name.
                                    Dim labelCtl As Control = listaControlesTotal.Single(Function(x) x.Name.ToLower = labelName)
                                    labelName = listaControlesTotal.FindAll(Function(x) x.GetType.Name = "Label").Find(Function(x) x.Name.ToLower = labelName).Text
                                    ' The tab order comes from the label named "lbl" plus the
                                    ' control name with "txt" removed. For usual names this is the
                                    ' same label found above.
                                    orden = listaControlesTotal.FindAll(Function(x) x.GetType.Name = "Label").Find(Function(x) x.Name.ToLower = "lbl" & ctl.Name.ToLower.Replace("txt", "")).TabIndex
                                    Dim lista As New elementoLista
                                    lista.Orden = orden
                                    lista.Mensaje = "El campo " & labelName & " es obligatorio."
                                    lista.ctrl = labelCtl
                                    listaControl.Add(lista)
                                End If
                            Case "ComboBox"
                                Dim cbo As ComboBox = ctl
                                If cbo.Tag.ToString = row.Item(0).ToString And row.Item(3).Equals(True) And cbo.SelectedIndex < 0 Then
                                    ' Same lookup as the TextBox case, but with the "cbo" prefix.
                                    Dim labelName As String = cbo.Name.ToLower.Replace("cbo", "lbl")
                                    Dim labelCtl As Control = listaControlesTotal.Single(Function(x) x.Name.ToLower = labelName)
                                    labelName = listaControlesTotal.FindAll(Function(x) x.GetType.Name = "Label").Find(Function(x) x.Name.ToLower = labelName).Text
                                    orden = listaControlesTotal.FindAll(Function(x) x.GetType.Name = "Label").Find(Function(x) x.Name.ToLower = "lbl" & ctl.Name.ToLower.Replace("cbo", "")).TabIndex
                                    Dim lista As New elementoLista
                                    lista.Orden = orden
                                    lista.Mensaje = "El campo " & labelName & " es obligatorio."
                                    lista.ctrl = labelCtl
                                    listaControl.Add(lista)
                                End If
                            Case "DateTimePicker"
                                Dim dtp As DateTimePicker = ctl
                                If dtp.Tag.ToString = row.Item(0).ToString And row.Item(3).Equals(True) And dtp.Checked = False Then
                                    ' Same lookup as the TextBox case, but with the "dtp" prefix.
                                    Dim labelName As String = dtp.Name.ToLower.Replace("dtp", "lbl")
                                    Dim labelCtl As Control = listaControlesTotal.Single(Function(x) x.Name.ToLower = labelName)
                                    labelName = listaControlesTotal.FindAll(Function(x) x.GetType.Name = "Label").Find(Function(x) x.Name.ToLower = labelName).Text
                                    orden = listaControlesTotal.FindAll(Function(x) x.GetType.Name = "Label").Find(Function(x) x.Name.ToLower = "lbl" & ctl.Name.ToLower.Replace("dtp", "")).TabIndex
                                    Dim lista As New elementoLista
                                    lista.Orden = orden
                                    lista.Mensaje = "El campo " & labelName & " es obligatorio."
                                    lista.ctrl = labelCtl
                                    listaControl.Add(lista)
                                End If
                        End Select
                    Next
                End If
            Next
        End If
        Return listaControl
    End Function

    ''' <summary>
    ''' Esta funcion valida los campos obligatorios del formulario
    ''' </summary>
    ''' <param name="listaControlesParaValidar">Lista de controles que estan en el SP de validacion(SELECT campoControl FROM Campos_Perfil WHERE obligatorio = 1 AND campoPantalla='PantallaFuncionarios'</param>
    ''' <param name="listaControlesTotal">Lista de controles que estan en el formulario</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function validarFuncionario(ByVal listaControlesParaValidar As List(Of System.Windows.Forms.Control), _
                                             ByVal listaControlesTotal As List(Of System.Windows.Forms.Control)) As List(Of elementoLista)
        Dim dt As Data.DataTable
        Dim clsQuery = New clsComplejo
        ' The rule table is read from clsQuery.dt after fdtDataTable has run the procedure.
        ' validacionCampos expects the control tag in column 0 and the required flag in column 3.
        clsQuery.fdtDataTable("sp_Val_CamposFuncionario")
        dt = clsQuery.dt

        Return validacionCampos(listaControlesParaValidar, listaControlesTotal, dt)
    End Function
End Class
''' <summary>
''' One validation failure. Orden is the label's TabIndex, for sorting messages in form order. ctrl
''' is the label, not the input control, so callers can highlight it.
''' </summary>
Public Class elementoLista
    Public Orden As Integer
    Public Mensaje As String
    Public ctrl As Control
End Class


''' <summary>
''' Reading idTransfencia or fechaTransferencia while the field holds no value throws
''' InvalidOperationException. This happens with the date when the constructor received Nothing for
''' it.
''' </summary>
Public Class transferenciaInternacional

    Private _idTransferncia As Nullable(Of Integer)
    Private _fechaTransferencia As Nullable(Of Date)
    Private _campo1 As String
    Private _campo2 As String
    Private _campo3 As String


    Public Property idTransfencia() As Integer
        Get
            idTransfencia = _idTransferncia
        End Get
        Set(ByVal value As Integer)
            _idTransferncia = value
        End Set
    End Property


    Public Property fechaTransferencia() As Date
        Get
            fechaTransferencia = _fechaTransferencia
        End Get
        Set(ByVal value As Date)
            _fechaTransferencia = value
        End Set
    End Property

    Public Property campo1() As String
        Get
            campo1 = _campo1
        End Get
        Set(ByVal value As String)
            _campo1 = value
        End Set
    End Property

    Public Property campo2() As String
        Get
            campo2 = _campo2
        End Get
        Set(ByVal value As String)
            _campo2 = value
        End Set
    End Property

    Public Property campo3() As String
        Get
            campo3 = _campo3
        End Get
        Set(ByVal value As String)
            _campo3 = value
        End Set
    End Property

    Public Sub New(ByVal id As Integer, ByVal fechaTransfe As Nullable(Of Date), _
                   ByVal c1 As String, ByVal c2 As String, ByVal c3 As String)

        _idTransferncia = id
        _fechaTransferencia = fechaTransfe
        _campo1 = c1
        _campo2 = c2
        _campo3 = c3

    End Sub


End Class
