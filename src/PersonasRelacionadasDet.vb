''' <summary>
''' A form for adding or editing one row of PersonasRelacionadas: an account number, an institution
''' key picked from a list, and a first name with two surnames. The caller sets the public fields
''' before showing it, and ModoNuevo chooses between an INSERT built from the four Id fields and an
''' UPDATE keyed on IdElemento. Load fills the institution list, then either clears the inputs or
''' preselects ClaveInstitucion, and locks the inputs when the shared transaction status is "4" or
''' "5". Saving checks DatosValidos first, runs the command, and closes the form only if nothing
''' threw.
''' </summary>
Public Class PersonasRelacionadasDet

    ''' <summary>
    ''' Institution key to preselect in edit mode; Load ignores it when ModoNuevo is True.
    ''' </summary>
    Public ClaveInstitucion As String
    Public ModoNuevo As Boolean
    ''' <summary>
    ''' Key of the row the UPDATE targets; it is appended without quotes, so it must hold a numeric
    ''' literal.
    ''' </summary>
    Public IdElemento As String
    ''' <summary>
    ''' The four Ids are written unquoted, in the order IdTransaccion, IdProducto, IdPatron,
    ''' IdTipoAlarma, as the first four INSERT values; the INSERT has no column list, so this order
    ''' must match the table's column order.
    ''' </summary>
    Public IdTransaccion As String
    Public IdPatron As String
    Public IdTipoAlarma As String
    Public IdProducto As String

    Private Sub PersonasRelacionadasDet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Comp As New clsComplejo
        Try

            ' Selects each institution's CLAVE and its RAZONSOCIAL under the alias Nombre, sorted
            ' by name.
            Dim SSQL As String = "SELECT CLAVE, RAZONSOCIAL Nombre FROM cat_CASFIM_ext ORDER BY RAZONSOCIAL"
            Comp.sbLlenaCombo(SSQL, cboClaveInst)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

        If ModoNuevo Then
            ' Setting -1 removes any selection the fill left, so DatosValidos fails until the user
            ' picks an institution.
            cboClaveInst.SelectedIndex = -1
            txtNoCuenta.Text = ""
            txtNombre.Text = ""
            txtApaterno.Text = ""
            txtAmaterno.Text = ""
        Else
            ' In VB an empty string compares equal to Nothing here, so an empty key also leaves
            ' the combo as filled.
            If ClaveInstitucion <> Nothing Then
                cboClaveInst.SelectedValue = ClaveInstitucion
            End If

        End If

        ' Runs after the mode branch, so a locked form still shows the values set above.
        If clsVaribles.Id_EstatusTransaccion = "4" Or clsVaribles.Id_EstatusTransaccion = "5" Then BloquearControles()

        desHeader.Text = Me.Text

    End Sub

    ''' <summary>
    ''' Disables the inputs and the save button; Button1 stays enabled, so the form can still be
    ''' closed.
    ''' </summary>
    Public Sub BloquearControles()
        txtNoCuenta.Enabled = False
        cboClaveInst.Enabled = False
        txtNombre.Enabled = False
        txtApaterno.Enabled = False
        txtAmaterno.Enabled = False
        btnGuardar.Enabled = False
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Comp As New clsComplejo
        Try
            If Not DatosValidos() Then
                MessageBox.Show("Revise por favor los datos de cuenta, institución y nombre.", "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Dim Comando As String
            If ModoNuevo Then
                Comando = "insert into PersonasRelacionadas values(" & IdTransaccion & "," & IdProducto & "," & IdPatron & "," & IdTipoAlarma & ",'" & txtNoCuenta.Text.Trim.Replace("'", "''") & "','" & cboClaveInst.SelectedValue & "','" & txtNombre.Text.Trim.Replace("'", "''") & "','" & txtApaterno.Text.Trim.Replace("'", "''") & "','" & txtAmaterno.Text.Trim.Replace("'", "''") & "')"
                Comp.sbGuardaModifica(Comando)
            Else
                Comando = "update PersonasRelacionadas set " & _
                            "NoCuenta = '" & txtNoCuenta.Text.Trim.Replace("'", "''") & "', " & _
                            "ClaveCNBVInstitucion = '" & cboClaveInst.SelectedValue & "'," & _
                            " Nombre='" & txtNombre.Text.Trim.Replace("'", "''") & "'," & _
                            " APaterno='" & txtApaterno.Text.Trim.Replace("'", "''") & "'," & _
                            " AMaterno='" & txtAmaterno.Text.Trim.Replace("'", "''") & "'" & _
                            " WHERE IdElemento = " & IdElemento
                Comp.sbGuardaModifica(Comando)
            End If
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Account number and first name must be non-blank after trimming, and an institution must be
    ''' selected; the surnames may be empty.
    ''' </summary>
    Public Function DatosValidos() As Boolean
        If txtNoCuenta.Text.Trim = "" Or txtNombre.Text.Trim = "" Or cboClaveInst.SelectedIndex = -1 Then
            Return False
        Else
            Return True
        End If
    End Function

    Private Sub BtnAlta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim Comp As New clsComplejo
        Try
            ' On a validation failure the form stays open with its inputs unchanged.
            If Not DatosValidos() Then
                MessageBox.Show("Revise por favor los datos de cuenta, institución y nombre.", "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Dim Comando As String
            If ModoNuevo Then
                ' Each single quote in a text field is doubled, so O'Neil becomes O''Neil and the
                ' literal stays closed; SelectedValue is inserted as is.
                Comando = "insert into PersonasRelacionadas values(" & IdTransaccion & "," & IdProducto & "," & IdPatron & "," & IdTipoAlarma & ",'" & txtNoCuenta.Text.Trim.Replace("'", "''") & "','" & cboClaveInst.SelectedValue & "','" & txtNombre.Text.Trim.Replace("'", "''") & "','" & txtApaterno.Text.Trim.Replace("'", "''") & "','" & txtAmaterno.Text.Trim.Replace("'", "''") & "')"
                Comp.sbGuardaModifica(Comando)
            Else
                ' Only the five editable columns change; the four Ids written at insert time are
                ' left as they were.
                Comando = "update PersonasRelacionadas set " & _
                            "NoCuenta = '" & txtNoCuenta.Text.Trim.Replace("'", "''") & "', " & _
                            "ClaveCNBVInstitucion = '" & cboClaveInst.SelectedValue & "'," & _
                            " Nombre='" & txtNombre.Text.Trim.Replace("'", "''") & "'," & _
                            " APaterno='" & txtApaterno.Text.Trim.Replace("'", "''") & "'," & _
                            " AMaterno='" & txtAmaterno.Text.Trim.Replace("'", "''") & "'" & _
                            " WHERE IdElemento = " & IdElemento
                Comp.sbGuardaModifica(Comando)
            End If
            ' Reached only if sbGuardaModifica returns without throwing; on an error the message
            ' is shown and the form stays open.
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Closes without saving.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

End Class
