' Shows and loads the permission settings of one user profile. The constructor stores the profile
' id and name. The Load handler shows them, sets the checkboxes from the database through Enlazar,
' then calls limpiarPermisos, fills the two KYC status combos and hides some tab pages. Enlazar
' runs six queries for the same profile id in a fixed order. Each result sets checkboxes that it
' finds by control name, by visible text or through a fixed mapping. Because of that order, a
' later query can overwrite a box an earlier one set.
Imports System.Data.SqlClient
Partial Public Class Permiso
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Both values must be given before the form loads, because Permiso_Load and Enlazar read them
    ''' from liperfil and lsnombre rather than from parameters.
    ''' </summary>
    Public Sub New(ByVal perfil As Integer, ByVal nombre As String)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        liperfil = perfil
        lsnombre = nombre
    End Sub

    Private Sub Permiso_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim complejo As New clsComplejo
        Dim complejo2 As New clsComplejo
        ' In demo mode the handler returns at once, so the labels, checkboxes and combos keep
        ' their designer state and no query runs.
        If clsVaribles.lbDemo = True Then
            Exit Sub
        End If
        ' The integer id is converted implicitly to the label's text.
        lblIdPerfil.Text = liperfil
        txtNombrePerfil.Text = lsnombre
        Perfil.NuevoPerfil = False
        ' inicio is True only while Enlazar and limpiarPermisos run, and is cleared right after
        ' them.
        Me.inicio = True
        Enlazar()
        limpiarPermisos()

        Me.inicio = False

        Me.DesHeader.Text = Me.Text

        ' An id of 0 marks a profile that does not exist yet. Enlazar has still run its queries
        ' with 0, so any boxes matched for id 0 are set from those rows.
        If liperfil = 0 Then
            Perfil.NuevoPerfil = True
        End If
        ' Each combo gets its own clsComplejo and the same query over the active KYC status
        ' catalog, with the columns aliased to clave and nombre.
        complejo.sbLlenaCombo("select   IDKYCESTATUS clave, KYCESTATUS nombre from dbo.CAT_KYCESTATUS where ACTIVO = 1", cmbKYCESTATUS1)

        ' Clearing the selection after filling means no status appears chosen until the user picks
        ' one.
        cmbKYCESTATUS1.SelectedIndex = -1

        complejo2.sbLlenaCombo("select   IDKYCESTATUS clave, KYCESTATUS nombre from dbo.CAT_KYCESTATUS where ACTIVO = 1", cmbKYCESTATUS2)

        cmbKYCESTATUS2.SelectedIndex = -1

        ' Detaching KYC from its parent removes it from the visible control tree while the object
        ' stays referenced by the form.
        Me.KYC.Parent = Nothing

        ' These two pages are removed at run time, so their controls are not shown in the tab
        ' control.
        Me.TabControl3.TabPages.Remove(Me.tabProcesoHit)
        Me.TabControl3.TabPages.Remove(Me.SIARA)

    End Sub

    ''' <summary>
    ''' Queries that look up controls by name or text only find checkboxes that sit in the expected
    ''' GroupBox nesting. A checkbox moved to another container level will stop being loaded by
    ''' those queries.
    ''' </summary>
    Private Sub Enlazar()

        Dim Sqlstr As String
        Dim registro As DataRow
        Dim Complejo As New clsComplejo

        ' esCarga stays True across all the queries. It is reset after the Try block, so it is
        ' also cleared when the Catch handles an error.
        esCarga = True

        Try
            If clsVaribles.lbDemo = True Then
                Exit Sub
            End If

            ' Mode 3 only affects checkboxes two GroupBox levels deep, inside the tab page whose
            ' name is TABSERVER in any case. The checkbox name is compared case-insensitively with
            ' the row's control column.
            Sqlstr = "spConPerfil 3," & liperfil
            Complejo = New clsComplejo
            Complejo.fdtDataSet(Sqlstr)
            If Complejo.ds.Tables(0).Rows.Count <> 0 Then
                registro = Complejo.ds.Tables(0).Rows(0)
                ' Every row walks the whole control tree, so the work grows with rows times
                ' controls.
                For Each registro In Complejo.ds.Tables(0).Rows

                    For Each ctl As Control In TabControl3.Controls
                        If TypeOf ctl Is TabPage Then
                            If ctl.Name.ToUpper = "TABSERVER" Then
                                For Each ctl2 As Control In ctl.Controls
                                    If TypeOf ctl2 Is GroupBox Then

                                        For Each ctl3 As Control In ctl2.Controls
                                            If TypeOf ctl3 Is GroupBox Then
                                                For Each ctl4 As Control In ctl3.Controls
                                                    If TypeOf ctl4 Is CheckBox Then
                                                        If UCase(ctl4.Name) = UCase(registro.Item("control")) Then
                                                            ' A null or non-boolean activo value makes CType
                                                            ' throw. The Catch below then skips every remaining
                                                            ' query.
                                                            CType(ctl4, CheckBox).Checked = CType(registro.Item("activo"), Boolean)
                                                        End If
                                                    End If
                                                Next
                                            End If

                                        Next

                                    End If
                                Next

                            End If
                        End If
                    Next
                Next
            End If

            ' Mode 4 searches every tab page, but only checkboxes placed directly in a top-level
            ' GroupBox. Boxes nested deeper, like the TABSERVER ones, are not reached.
            Sqlstr = "spConPerfil 4," & liperfil
            Complejo = New clsComplejo
            Complejo.fdtDataSet(Sqlstr)
            If Complejo.ds.Tables(0).Rows.Count <> 0 Then
                registro = Complejo.ds.Tables(0).Rows(0)
                For Each registro In Complejo.ds.Tables(0).Rows
                    For Each ctl As Control In TabControl3.Controls
                        If TypeOf ctl Is TabPage Then
                            For Each ctl2 As Control In ctl.Controls
                                If TypeOf ctl2 Is GroupBox Then
                                    For Each ctl3 As Control In ctl2.Controls
                                        If TypeOf ctl3 Is CheckBox Then
                                            If UCase(ctl3.Name) = UCase(registro.Item("control")) Then

                                                If ctl.Name = "ChkMant" Then
                                                    MessageBox.Show("")
                                                End If

                                                CType(ctl3, CheckBox).Checked = CType(registro.Item("activo"), Boolean)

                                                ' Whenever the matched box is labelled Inusuales,
                                                ' its four dependent options are cleared, whatever
                                                ' value was just loaded. The label-based query that
                                                ' follows can check them again.
                                                If CType(ctl3, CheckBox).Text = "Inusuales" Then
                                                    Me.chkInuSnT.Checked = False
                                                    Me.chkTodosProductos.Checked = False
                                                    Me.chkOperInusuales.Checked = False
                                                    Me.chkNueva.Checked = False
                                                End If

                                            End If
                                        End If
                                    Next

                                End If
                            Next
                        End If
                    Next
                Next
            End If

            ' Mode 7 matches on the checkbox's displayed Text against etiqueta, not on its name.
            ' Renaming a box leaves this match intact, but changing its caption breaks it.
            Sqlstr = "spConPerfil 7," & liperfil
            Complejo = New clsComplejo
            Complejo.fdtDataSet(Sqlstr)
            If Complejo.ds.Tables(0).Rows.Count <> 0 Then
                registro = Complejo.ds.Tables(0).Rows(0)
                For Each registro In Complejo.ds.Tables(0).Rows
                    For Each ctl As Control In TabControl3.Controls
                        If TypeOf ctl Is TabPage Then
                            For Each ctl2 As Control In ctl.Controls
                                If TypeOf ctl2 Is GroupBox Then
                                    For Each ctl3 As Control In ctl2.Controls
                                        If TypeOf ctl3 Is CheckBox Then
                                            ' Example: a row whose etiqueta is inusuales matches a
                                            ' box with Text Inusuales, because both sides are
                                            ' upper-cased.
                                            If UCase(ctl3.Text) = UCase(registro.Item("etiqueta")) Then

                                                CType(ctl3, CheckBox).Checked = CType(registro.Item("activo"), Boolean)

                                            End If
                                        End If
                                    Next

                                End If
                            Next
                        End If
                    Next
                Next
            End If

            ' Mode 8 maps a fixed list of control names to specific checkboxes. Any other name in
            ' the result is ignored.
            Sqlstr = "spConPerfil 8," & liperfil
            Complejo = New clsComplejo
            Complejo.fdtDataSet(Sqlstr)

            If Complejo.ds.Tables(0).Rows.Count <> 0 Then
                For Each registro In Complejo.ds.Tables(0).Rows
                    Select Case registro("Control")
                        Case "chkKYCEstatus"
                            Me.chkKYCEstatus.Checked = CType(registro.Item("activo"), Boolean)

                        Case "chkKYCNuevoCliente"
                            Me.chkKYCNuevoCliente.Checked = CType(registro.Item("activo"), Boolean)

                        Case "chkCalificacionOC"
                            Me.chkCalificacionOC.Checked = CType(registro.Item("activo"), Boolean)

                        Case "chkCalifRiesgoABC"
                            Me.chkCalifRiesgoABC.Checked = CType(registro.Item("activo"), Boolean)

                        Case "chkAVigDoctos"
                            Me.chkAVigDoctos.Checked = CType(registro.Item("activo"), Boolean)

                        Case "chkRevExp"
                            Me.chkRevExp.Checked = CType(registro.Item("activo"), Boolean)

                        Case "chkRepPerfilCtas"
                            Me.chkRepPerfilCtas.Checked = CType(registro.Item("activo"), Boolean)
                    End Select

                Next
            End If

            ' Here the rows name buttons, and each button is mapped to a differently named
            ' checkbox. For example, btnRespuesta sets chkGenResp. The value is read from the
            ' Expr1 column instead of activo.
            Sqlstr = "spPerfilPermisoOficio 1," & liperfil
            Complejo = New clsComplejo
            Complejo.fdtDataSet(Sqlstr)
            If Complejo.ds.Tables(0).Rows.Count <> 0 Then
                For Each registro In Complejo.ds.Tables(0).Rows
                    Select Case registro("Control")

                        Case "btnImportarXML"
                            Me.chkImportarXML.Checked = CType(registro.Item("Expr1"), Boolean)

                        Case "btnLog"
                            Me.chkLogCarga.Checked = CType(registro.Item("Expr1"), Boolean)

                        Case "btnCapturaManual"
                            Me.chkCapturaManual.Checked = CType(registro.Item("Expr1"), Boolean)

                        Case "btnBuscarCoincidencias"
                            Me.chkbusquedaconclt.Checked = CType(registro.Item("Expr1"), Boolean)

                        Case "btnLogOperacionRespuesta"
                            Me.chkLogOperResp.Checked = CType(registro.Item("Expr1"), Boolean)

                        Case "btnRespuesta"
                            Me.chkGenResp.Checked = CType(registro.Item("Expr1"), Boolean)
                    End Select

                Next
            End If

            ' Only the first row's first column is used. With no row the box is unchecked, so a
            ' profile without an entry shows no edit right.
            Sqlstr = "select PuedeEditar from dbo.PERFIL_KYC_EDITAR_REGISTRO where IdPerfil = " & liperfil
            Complejo = New clsComplejo
            Complejo.fdtDataSet(Sqlstr)
            If Complejo.ds.Tables(0).Rows.Count <> 0 Then
                Me.chkKYCEditReg.Checked = CType(Complejo.ds.Tables(0).Rows(0).Item(0), Boolean)
            Else
                Me.chkKYCEditReg.Checked = False

            End If

        Catch ex As Exception
            ' After an error, the boxes set by the queries that already ran keep their values, and
            ' the rest stay as they were.
            MsgBox("Error en la funcion 'Enlazar' en el formulario 'permiso': " & ex.Message)
        End Try

        esCarga = False
    End Sub
End Class
