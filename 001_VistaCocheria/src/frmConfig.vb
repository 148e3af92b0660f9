Imports DatosCocheria

''' <summary>
''' Edits configuration rows listed as Categoria, Nombre and Valor columns, and reloads the whole
''' list after each successful save or delete.
''' </summary>
Public Class frmConfig

    Private Sub frmConfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call BuscarConfig()
    End Sub

    ''' <summary>
    ''' Lists every setting; the fields below the list are cleared.
    ''' </summary>
    Private Sub BuscarConfig()
        Dim objConfig As clsConfig
        Dim lstItem As ListViewItem

        ' Clearing first keeps each reload from adding the rows a second time.
        lstConfig.Items.Clear()
        For Each objConfig In New clsConfig().BuscarTodos()
            ' The column order Categoria, Nombre, Valor is what lstConfig_SelectedIndexChanged
            ' relies on when it reads SubItems 0 to 2.
            lstItem = lstConfig.Items.Add(objConfig.Categoria)
            lstItem.SubItems.Add(objConfig.Nombre)
            lstItem.SubItems.Add(objConfig.Valor)
        Next
        txtCategoria.Text = ""
        txtNombre.Text = ""
        txtValor.Text = ""
    End Sub

    Private Sub lstConfig_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstConfig.SelectedIndexChanged
        ' When the selection is cleared, the boxes keep their last values.
        If lstConfig.SelectedItems.Count > 0 Then
            With lstConfig.SelectedItems(0)
                txtCategoria.Text = .SubItems(0).Text
                txtNombre.Text = .SubItems(1).Text
                txtValor.Text = .SubItems(2).Text
            End With
        End If
    End Sub

    ''' <summary>
    ''' Builds a new clsConfig on each call from the three boxes only, so any edits typed over a
    ''' selected row are what gets saved.
    ''' </summary>
    Private Function MapearConfig() As clsConfig
        Dim objConfig As New clsConfig
        objConfig.Categoria = txtCategoria.Text
        objConfig.Nombre = txtNombre.Text
        objConfig.Valor = txtValor.Text
        Return objConfig
    End Function

    Private Function Validar() As Boolean
        ' Only Nombre is required; Categoria and Valor may be empty.
        If txtNombre.Text = "" Then
            MsgBox("Debe ingresar el Nombre.", MsgBoxStyle.Information)
            txtNombre.Focus()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Guardar saves the valor of the setting named in Nombre; Agregar adds a new setting, and a
    ''' name already in use is refused by clsConfig.
    ''' </summary>
    Private Sub cmdGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGuardar.Click, cmdAgregar.Click
        If Validar() Then
            Try
                ' The argument is True only for the Agregar button, which lets one handler serve
                ' both buttons.
                MapearConfig().Guardar(sender Is cmdAgregar)
                Call BuscarConfig()
            Catch ex As Exception
                ' The caption is built from the clicked button's text.
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, CType(sender, Button).Text & " Config")
            End Try
        End If
    End Sub

    Private Sub cmdEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEliminar.Click
        If Validar() Then
            ' The setting removed is the one named in txtNombre, even if it differs from the row
            ' selected in the list.
            If MsgBox("¿Seguro desea Eliminar " & txtNombre.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Try
                    MapearConfig().Eliminar()
                    ' Reached only on success, so a failed delete leaves the list as it was.
                    Call BuscarConfig()
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Eliminar Config")
                End Try
            End If
        End If
    End Sub

End Class
