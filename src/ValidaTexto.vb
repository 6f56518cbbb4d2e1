Imports System.Text.RegularExpressions
Public Class ValidaTexto


    Public Function ValidaCadenas(ByVal CajaTexto As TextBox) As Boolean
        Try
            ' The field name shown to the user comes from the box's Tag.
            Dim lblValidations As String = CajaTexto.Tag
            If CajaTexto.Text.Length = 0 Then
                MessageBox.Show("El campo " & lblValidations & "se encuentra vacio.", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
                CajaTexto.Focus()
                ValidaCadenas = False
                Exit Function
            Else
                ValidaCadenas = True
            End If
        Catch ex As Exception
            MessageBox.Show("Error en la clase ValidaText: " & ex.Message, "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function
    Public Function ValidaCombos(ByVal Combo As ComboBox) As Boolean
        Try
            Dim nombreCombo As String = Combo.Name
            If Combo.Text.Length = 0 Then
                MessageBox.Show(nombreCombo & " Vacio", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Combo.Focus()
                ValidaCombos = False
                Exit Function
            Else
                ValidaCombos = True
            End If
        Catch ex As Exception
            MessageBox.Show("Error en la clase ValidaText: " & ex.Message, "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function
    Public Function NumeroDec(ByVal e As System.Windows.Forms.KeyPressEventArgs, ByVal Text As System.Windows.Forms.TextBox) As Integer
        Dim n As Integer, BanInted As Boolean 'Para verificar un punto decimal
        Dim txtlarg As Integer, k As Integer, kc As Integer, kd As Integer
        txtlarg = Len(Text.Text & e.KeyChar) 'Larguera
        'Digitos
        If (Char.IsDigit(e.KeyChar)) Or (e.KeyChar = ".") Then
            e.Handled = False
        Else
            ' Control keys such as Backspace always pass, with no further checks.
            If Char.IsControl(e.KeyChar) Then
                e.Handled = False
                Return (n)
            Else
                e.Handled = True
            End If
        End If
        'Valida la selección
        If Text.SelectedText <> "" Then
            ' While text is selected, a point is refused, and the length checks below are skipped.
            If e.KeyChar = "." Then
                e.Handled = True
                Return (n)
            End If
        End If
        ' A point cannot be the first character.
        If txtlarg = 1 And e.KeyChar = "." Then
            e.Handled = True
            Return (n)
        End If
        If Text.SelectedText = "" Then
            'Valida la cantidad de digitos enteros y decimales
            For k = 0 To txtlarg - 1
                Dim sTr As String
                sTr = Text.Text & e.KeyChar
                If sTr.Substring(k, 1) = "." Then
                    kc = kc + 1
                    BanInted = True
                End If
                ' kd counts the point and every character after it. Blocking at 8 allows six
                ' decimals: with "1.234567", typing "8" is rejected.
                If BanInted Then kd = kd + 1
                If kd >= 8 Or kc >= 2 Then
                    e.Handled = True
                End If
            Next k
        Else
            Exit Function '                 pase txt.SelectText
        End If
    End Function
    Public Shared Function Istext(ByVal p_email As String) As Boolean
        ' esto determina que solo caracteres validos realizando un test
        Dim miRegex As New Regex("^[^'<>*?%!\s]$")

        ' Prueba de validación
        If Not miRegex.IsMatch(p_email) Then
            ' A lone space is accepted even though \s rejects it.
            If p_email = " " Then Return True
            Return miRegex.IsMatch(p_email)
        Else
            Return miRegex.IsMatch(p_email)
        End If
    End Function
    Public Function LimpiarUrl(ByVal texto)
        Dim i, centinela, cadena1
        ' Both strings must keep the same length and order, because each character here is
        ' replaced by the one at the same position in cadena1. For example, "Ñandú" becomes
        ' "nandu".
        centinela = "ÁÀÉÈÍÏÓÒÚÜáàèéíïóòúüñÑç,-"
        cadena1 = "AAEEIIOOUUaaeeiioouunNc,-"  'cadenas de caracteres que relacionar
        ' Empty text skips the replacements but is still lowercased.
        If Len(texto) Then                  'si la cadena y los centinelas tienen algun caracter...
            For i = 1 To Len(centinela)     'para cada caracter del centinela ...
                texto = Replace(texto, Mid(centinela, i, 1), Mid(cadena1, i, 1))
            Next                            'sustituir en la cadena principal el caracter que ocupa la posición i del centinela de caracteres, por el que ocupa la posición i de la cadena que lo relaciona.

        End If
        LimpiarUrl = LCase(texto)
    End Function
End Class
