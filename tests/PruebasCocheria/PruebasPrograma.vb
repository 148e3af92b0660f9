''' <summary>
''' xUnit tests of frmMain and the forms its menus open, plus one test that starts the built program
''' as a separate process under mono. Forms opened from a menu are found through Abierto and closed
''' by the test. Dialogos records the messages shown and feeds scripted answers to password and
''' input prompts, in order.
''' </summary>
Public Class PruebasPrograma

    ''' <summary>
    ''' Returns Nothing when no form of the type is open, and SingleOrDefault throws if two are
    ''' open.
    ''' </summary>
    Private Shared Function Abierto(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T).SingleOrDefault()
    End Function

    <Fact>
    Public Sub ElProgramaAbreLaVentanaPrincipal()
        Using p = Process.Start(New ProcessStartInfo("mono", "VistaCocheria.exe") With {.UseShellExecute = False})
            Try
                Dim blnVisible As Boolean = False
                ' Polls up to 60 times at 500 ms, about 30 seconds, and stops early once the
                ' window appears or the program exits.
                For i = 1 To 60
                    Using x = Process.Start(New ProcessStartInfo("xdotool", "search --name ""Funeraria Modelo""") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                        ' xdotool prints the ids of matching windows, so any output means the
                        ' titled window exists.
                        blnVisible = x.StandardOutput.ReadToEnd().Trim() <> ""
                        x.WaitForExit()
                    End Using
                    If blnVisible Or p.HasExited Then Exit For
                    Threading.Thread.Sleep(500)
                Next
                Assert.True(blnVisible)
            Finally
                ' Kills the program if it is still running so it does not outlive the test.
                If Not p.HasExited Then p.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ConfiguracionSeAbreSoloConLaContraseniaYEditaLosValores()
        ' A random name keeps repeated runs from colliding with config rows left from earlier
        ' runs.
        Dim strNombre = "PRUEBA_" & Guid.NewGuid().ToString("N").Substring(0, 8)
        ' The three answers are used in order: a wrong password, closing the next form shown, and
        ' the admin password.
        Using frm As New frmMain, dlg As New Dialogos(Dialogos.Contrasenia("mala"), Sub(f) f.Close(), Dialogos.Contrasenia(clsFuncionesCocheria.CONTRASENA_ADMIN()))
            frm.Show()
            frm.ConfiguraciónToolStripMenuItem.PerformClick()
            Assert.Null(Abierto(Of frmConfig)())
            frm.ConfiguraciónToolStripMenuItem.PerformClick()
            Dim frmCfg = Abierto(Of frmConfig)()
            Assert.Contains(frmCfg.lstConfig.Items.Cast(Of ListViewItem), Function(i) i.SubItems(1).Text = "MARGENIMPRESIONX")

            ' Adding with an empty name is refused with a message before the real add.
            frmCfg.cmdAgregar.PerformClick()
            frmCfg.txtCategoria.Text = "PRUEBAS"
            frmCfg.txtNombre.Text = strNombre
            frmCfg.txtValor.Text = "uno"
            frmCfg.cmdAgregar.PerformClick()
            Dim Fila = Function() frmCfg.lstConfig.Items.Cast(Of ListViewItem).SingleOrDefault(Function(i) i.SubItems(1).Text = strNombre)
            Assert.Equal("uno", Fila().SubItems(2).Text)

            Fila().Selected = True
            frmCfg.txtValor.Text = "dos"
            frmCfg.cmdGuardar.PerformClick()
            Assert.Equal("dos", Fila().SubItems(2).Text)

            ' Adding the same name again is refused, and then Eliminar, after its confirmation,
            ' removes the row selected earlier.
            frmCfg.txtNombre.Text = strNombre
            frmCfg.cmdAgregar.PerformClick()
            frmCfg.cmdEliminar.PerformClick()
            Assert.Null(Fila())
            Assert.Equal({"La contraseña ingresada no es correcta.", "Debe ingresar el Nombre.",
                          "Ya existe un Config con el Nombre indicado", "¿Seguro desea Eliminar " & strNombre & "?"}, dlg.Textos)
            frmCfg.Close()
        End Using
    End Sub

    <Fact>
    Public Sub TrasladosCalculaKilometrosPorImporte()
        Using frm As New frmMain, dlg As New Dialogos()
            frm.Show()
            frm.mnuServicios_Traslados.PerformClick()
            Dim frmTraslado = Abierto(Of frmTrasladodatos)()
            frmTraslado.txtcantidadkm.Text = "12,5"
            frmTraslado.txtimportekm.Text = "2,5"
            ' 12.5 km at 2.5 per km gives 31.25, shown with a decimal comma, while an empty
            ' quantity is reported instead.
            frmTraslado.cmdCalcular.PerformClick()
            frmTraslado.txtcantidadkm.Text = ""
            frmTraslado.cmdCalcular.PerformClick()
            Assert.Equal({"31,25", "Debe ingresar Cantidad de Km. e Importe por Km."}, dlg.Textos)
            frmTraslado.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ConectarCuentaLosRegistrosDelServidorIndicado()
        ' Each connection takes a server answer and a port answer, and the empty server answer
        ' keeps the server proposed from the configuration.
        Using frm As New frmMain, dlg As New Dialogos(Dialogos.Escribir("Server = 127.0.0.1;"), Dialogos.Escribir(PuertoBase()),
                                                      Dialogos.Escribir(), Dialogos.Escribir(PuertoBase()))
            frm.Show()
            frm.ConectarToolStripMenuItem.PerformClick()
            ' Sin cambiar el servidor que propone, el de la configuración.
            frm.ConectarToolStripMenuItem.PerformClick()
            Assert.Equal({"Conectado.  Hay  3 registros", "Conectado.  Hay  3 registros"}, dlg.Textos)
        End Using
    End Sub

End Class
