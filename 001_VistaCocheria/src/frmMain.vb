''' <summary>
''' Main window whose menu handlers open the program's other forms as owned, non-modal windows of
''' this form. Invoice and configuration items first call ValidarContrasena, which shows a modal
''' password dialog, and they go on only when it reports OK. Service and transfer items open their
''' forms without that check. Two utility items run a text-column routine on a fixed sample and a
''' connection test that asks for a host and port and shows a record count.
''' </summary>
Public Class frmMain

    Private Sub mnuServicios_Presupuestos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuServicios_Presupuestos.Click
        Dim f As New frmServicios
        f.Show(Me)
        ' Clearing the local variable does not close the form. Show(Me) makes it an owned window
        ' of the main form, so it stays open and closes with its owner.
        f = Nothing
    End Sub

    Private Sub mnuServicios_NuevoPresupuesto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuServicios_NuevoPresupuesto.Click
        Dim f As New frmDatosServicio
        ' NuevaServicio runs before Show, so the form is set up for a new record before it
        ' appears.
        f.NuevaServicio()
        f.Show(Me)
        f = Nothing
    End Sub

    Private Sub mnuServicios_Traslados_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuServicios_Traslados.Click
        Dim f As New frmTrasladodatos
        f.Show(Me)
        f = Nothing
    End Sub

    Private Sub FacturaLibreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FacturaLibreToolStripMenuItem.Click
        If ValidarContrasena() Then
            Dim f As New frmFacturaDatos()
            ' Like NuevaServicio above, the form is prepared for a new invoice before it is shown.
            f.NuevaFactura()
            f.Show(Me)
        End If
    End Sub

    Private Sub ConfiguraciónToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfiguraciónToolStripMenuItem.Click
        If ValidarContrasena() Then
            Dim f As New frmConfig()
            f.Show(Me)
            f = Nothing
        End If
    End Sub

    Private Sub ListadoFacturasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListadoFacturasToolStripMenuItem.Click
        If ValidarContrasena() Then
            Dim f As New frmFacturas()
            f.Show(Me)
            f = Nothing
        End If
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the password form closes. OK is read before Using disposes it,
    ''' because a Return inside Using evaluates first and then disposes. Each protected item asks
    ''' again, since no result is kept.
    ''' </summary>
    Private Function ValidarContrasena() As Boolean
        Using f As New frmContrasenia
            f.ShowDialog(Me)
            Return f.OK
        End Using
    End Function

    Private Sub CortarTextoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CortarTextoToolStripMenuItem.Click
        ' Passes a fixed sample text and a width of 85 to ArmarColumna, and nothing here uses any
        ' result.
        DatosCocheria.clsFuncionesCocheria.ArmarColumna("asdfjlk asdfjklñ asdfjkl asdf asdf jkljlk asd ljkioue 888888 838 38383 8r558f4f6adfjhasdf  khsadhfkaj fhjfdh i3ejhdf sdf3ncisnfsidfn asdfjlk asdfjklñ asdfjkl asdf asdf jkljlk asd ljkioue 888888 838 38383 8r558f4f6adfjhasdf  khsadhfkaj fhjfdh i3ejhdf sdf3ncisnfsidfnasdfjlk asdfjklñ asdfjkl asdf asdf jkljlk asd ljkioue 888888 838 38383 8r558f4f6adfjhasdf  khsadhfkaj fhjfdh i3ejhdf sdf3ncisnfsidfnasdfjlk asdfjklñ asdfjkl asdf asdf jkljlk asd ljkioue 888888 838 38383 8r558f4f6adfjhasdf  khsadhfkaj fhjfdh i3ejhdf sdf3ncisnfsidfnasdfjlk asdfjklñ asdfjkl asdf asdf jkljlk asd ljkioue 888888 838 38383 8r558f4f6adfjhasdf  khsadhfkaj fhjfdh i3ejhdf sdf3ncisnfsidfnasdfjlk asdfjklñ asdfjkl asdf asdf jkljlk asd ljkioue 888888 838 38383 8r558f4f6adfjhasdf  khsadhfkaj fhjfdh i3ejhdf sdf3ncisnfsidfnasdfjlk asdfjklñ asdfjkl asdf asdf jkljlk asd ljkioue 888888 838 38383 8r558f4f6adfjhasdf  khsadhfkaj fhjfdh i3ejhdf sdf3ncisnfsidfnasdfjlk asdfjklñ asdfjkl asdf asdf jkljlk asd ljkioue 888888 838 38383 8r558f4f6adfjhasdf  khsadhfkaj fhjfdh i3ejhdf sdf3ncisnfsidfn", 85)
    End Sub

    Private Sub ContaPalabraLargaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContaPalabraLargaToolStripMenuItem.Click
    End Sub

    Private Sub ConectarToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ConectarToolStripMenuItem.Click
        Dim oCon As New DatosCocheria.clsPruebaConect
        Dim sHost As String
        Dim sPort As String

        ' InputBox returns an empty string on Cancel, and that value is still passed on; only the
        ' host prompt has default text, the server of the Cocheria connection setting.
        sHost = InputBox("HOST:", , "Server   = " & New MySql.Data.MySqlClient.MySqlConnectionStringBuilder(DatosCocheria.clsBaseMySql.CadenaConexion()).Server & ";")
        ' The port prompt has no default text, so an empty entry reaches BuscarUno as an empty
        ' string.
        sPort = InputBox("PORT:", )

        ' BuscarUno gets the host and port exactly as typed, and its result is concatenated into
        ' the message as the record count.
        MsgBox("Conectado.  Hay  " & oCon.BuscarUno(sHost, sPort) & " registros")
    End Sub
End Class
