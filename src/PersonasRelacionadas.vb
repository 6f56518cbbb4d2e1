''' <summary>
''' Windows form that lists the related persons stored for one transaction, pattern, product and
''' alarm type, and lets the user add, view or edit, and delete them. The grid loads on Load and
''' reloads after every detail dialog and every delete attempt. Double-clicking a row caches that
''' row's fields in the private members, and the view and delete buttons work from that cache, so a
''' row must be double-clicked before either is used. Id_Transaccion, Id_Patron, Id_Producto and
''' IdTipoalarma scope the grid query and are handed to the detail form.
''' </summary>
Public Class PersonasRelacionadas

    ''' <summary>
    ''' Must be set before the form loads and must parse as a Long, or CargaGrid exits and nothing
    ''' is listed.
    ''' </summary>
    Public IdTipoalarma As String

    ''' <summary>
    ''' These cache the last double-clicked row; they stay empty until a double-click and survive
    ''' grid reloads, so they can point to a row already deleted.
    ''' </summary>
    Dim _NoCuenta As String
    Dim _ClaveInstitucion As String
    Dim _Nombre As String
    Dim _Apaterno As String
    Dim _Amaterno As String
    Dim _IdElemento As String

    Private Sub PersonasRelacionadas_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        CargaGrid()
        desHeader.Text = Me.Text
    End Sub

    Private Sub CargaGrid()
        Dim clsCmp As New clsComplejo


        Dim sCadenaApertura As String
        Dim IdTransaccionNum As Long
        Dim IdPatronNum As Long
        Dim IdProductoNum As Long
        Dim IdTipoAlarmaNum As Long

        ' If any ID fails to parse, for example an IdTipoalarma of "" or "A1", no query runs and
        ' the grid keeps its previous binding.
        If Not (Long.TryParse(Convert.ToString(Id_Transaccion), IdTransaccionNum) AndAlso _
                Long.TryParse(Convert.ToString(Id_Patron), IdPatronNum) AndAlso _
                Long.TryParse(Convert.ToString(Id_Producto), IdProductoNum) AndAlso _
                Long.TryParse(IdTipoalarma, IdTipoAlarmaNum)) Then
            Exit Sub
        End If

        ' Only the parsed Long values are concatenated, so just digits and a sign reach the SQL;
        ' the inner join drops persons whose institution key has no match.
        sCadenaApertura = "Select PR.*, INS.RAZONSOCIAL Institucion from PersonasRelacionadas PR " & _
                           " inner join cat_CASFIM_ext INS on  PR.claveCNBVInstitucion = INS.clave " & _
                          "WHERE PR.IdTransaccion =" & IdTransaccionNum & _
                          " and IdPatron = " & IdPatronNum & " and IdProducto = " & IdProductoNum & " and IdTipoAlarma = " & IdTipoAlarmaNum & _
                          " order by IdElemento asc"
        clsCmp.fdtDataSet(sCadenaApertura)
        dtgPersonas.SetDataBinding(clsCmp.ds, "Table")
    End Sub

    Private Sub dtgPersonas_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtgPersonas.DoubleClick
        If dtgPersonas.RowCount = 0 Then
            MessageBox.Show("No existen registros en el grid", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        Else

            ' Column names must match the query's result columns; the values come from the grid's
            ' current row.
            _NoCuenta = dtgPersonas.Columns("NoCuenta").Text
            _ClaveInstitucion = dtgPersonas.Columns("ClaveCNBVInstitucion").Text
            _Nombre = dtgPersonas.Columns("Nombre").Text
            _Apaterno = dtgPersonas.Columns("APaterno").Text
            _Amaterno = dtgPersonas.Columns("AMaterno").Text
            _IdElemento = dtgPersonas.Columns("IdElemento").Text


        End If
    End Sub

    Private Sub BtnAlta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAlta.Click
        Dim frm As New PersonasRelacionadasDet

        frm.ModoNuevo = True
        frm.IdPatron = Id_Patron
        frm.IdTransaccion = Id_Transaccion
        frm.IdProducto = Id_Producto
        frm.IdTipoAlarma = IdTipoalarma
        frm.ShowDialog()
        ' Reloads whatever the dialog result was, so a newly saved person appears.
        CargaGrid()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim respuesta As DialogResult
        respuesta = MessageBox.Show("Estas seguro(a) que deseas eliminar a la persona relacionada " & _Nombre & "   " & _Apaterno & "  " & _Amaterno & " ", "Minds", MessageBoxButtons.YesNo)
        If respuesta <> System.Windows.Forms.DialogResult.Yes Then Exit Sub
        Dim clsCmp As New clsComplejo
        Dim Cadena As String
        Dim IdElementoNum As Long
        ' With no row double-clicked, _IdElemento is Nothing, parsing fails and nothing is
        ' deleted, yet the grid still reloads.
        If Long.TryParse(_IdElemento, IdElementoNum) Then
            Cadena = "DELETE PersonasRelacionadas WHERE IdElemento =" & IdElementoNum
            clsCmp.sbGuardaModifica(Cadena)
        End If
        CargaGrid()
    End Sub

    Private Sub BntSalie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BntSalie.Click
        Me.Close()
    End Sub

    Private Sub btnVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVer.Click
        Dim frm As New PersonasRelacionadasDet

        frm.ModoNuevo = False
        frm.IdPatron = Id_Patron
        frm.IdTransaccion = Id_Transaccion
        frm.IdProducto = Id_Producto
        frm.IdTipoAlarma = IdTipoalarma

        ' Opens in edit mode with the cached row; without a prior double-click these fields are
        ' empty.
        frm.txtNoCuenta.Text = _NoCuenta
        frm.ClaveInstitucion = _ClaveInstitucion
        frm.txtNombre.Text = _Nombre
        frm.txtApaterno.Text = _Apaterno
        frm.txtAmaterno.Text = _Amaterno
        frm.IdElemento = _IdElemento
        frm.ShowDialog()
        CargaGrid()
    End Sub
End Class
