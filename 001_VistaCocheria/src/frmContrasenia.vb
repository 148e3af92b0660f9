Imports DatosCocheria

Public Class frmContrasenia

    ''' <summary>
    ''' True only after the typed password matched CONTRASENA_ADMIN; callers read it once the dialog
    ''' has closed.
    ''' </summary>
    Public OK As Boolean = False

    Private Sub cmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAceptar.Click
        If Me.txtContrasenia.Text <> "" And Me.txtContrasenia.Text = clsFuncionesCocheria.CONTRASENA_ADMIN() Then
            OK = True
            Me.Close()
        Else
            OK = False
            MsgBox("La contraseña ingresada no es correcta.", MsgBoxStyle.Exclamation, Me.Text)
            Me.txtContrasenia.Text = ""
            Me.txtContrasenia.Focus()
        End If
    End Sub

    Private Sub cmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelar.Click
        OK = False
        Me.Close()
    End Sub

End Class
