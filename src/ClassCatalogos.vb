Imports System.Windows.Forms

Public Class ClassCatalogos
    Public Classcom As New clsComplejo
    ''' <summary>
    ''' Fills Classcom.ds from the query, then binds the grid to its table named Tabla, so the fill
    ''' must create that table first.
    ''' </summary>
    Public Sub LlenaGrid(ByVal SQL As String, ByRef Grid As C1.Win.C1TrueDBGrid.C1TrueDBGrid)
        Dim i As Integer
        Classcom.fdtDataSetTabla(SQL)
        Grid.SetDataBinding(Classcom.ds, "Tabla")

        ' Sizes each display column of split 0 to its content, counting up to the bound grid's
        ' column total.
        For i = 0 To Grid.Columns.Count - 1
            Grid.Splits(0).DisplayColumns(i).AutoSize()
        Next

    End Sub
    ''' <summary>
    ''' Clears only controls placed directly on the panel; controls inside nested containers are not
    ''' reached.
    ''' </summary>
    Public Sub sbLimpiaControlesEsp(ByVal Forma As Panel)
        Dim obj As Object
        For Each obj In Forma.Controls
            If TypeOf obj Is TextBox Then obj.text = ""
            If TypeOf obj Is ComboBox Then
                obj.Selectedindex = -1
                obj.text = ""
            End If
            If TypeOf obj Is CheckBox Then obj.Checked = False
            If TypeOf obj Is DateTimePicker Then
                obj.value = Now
            End If
        Next
    End Sub
    ''' <summary>
    ''' Only the NUMEROS mode, in any letter case, is checked, and only the first character: "7a"
    ''' comes back unchanged, while "a7" and any other mode give Nothing.
    ''' </summary>
    Public Function ValidaCampos(ByVal strParam As String, ByVal strCHAR As String) As String

        Select Case UCase(strParam)
            Case "NUMEROS"
                If InStr("0123456789", Mid(strCHAR, 1, 1).ToString, CompareMethod.Text) = 0 Then
                    Return Nothing
                Else
                    Return strCHAR
                End If
        End Select

    End Function
    ''' <summary>
    ''' Reads each button's Enabled state once, so call it after changing states: enabled buttons
    ''' turn black and disabled ones dark gray.
    ''' </summary>
    Friend Shared Sub CambiaColorbloque2(btnConsulta As Button, btnEditar As Button, btnOk As Button, btnSalir As Button)

        If btnConsulta.Enabled Then
            btnConsulta.BackColor = Color.Black
        Else : btnConsulta.BackColor = Color.DarkGray

        End If
        If btnEditar.Enabled Then
            btnEditar.BackColor = Color.Black
        Else : btnEditar.BackColor = Color.DarkGray

        End If
        If btnOk.Enabled Then
            btnOk.BackColor = Color.Black
        Else : btnOk.BackColor = Color.DarkGray

        End If
        If btnSalir.Enabled Then
            btnSalir.BackColor = Color.Black
        Else : btnSalir.BackColor = Color.DarkGray
        End If

    End Sub

End Class
