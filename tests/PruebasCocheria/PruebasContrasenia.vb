''' <summary>
''' Drives frmContrasenia directly: an empty password and a wrong one each leave OK False and raise
''' the same error message, which Dialogos records, while the ContraseniaAdmin value sets OK True.
''' </summary>
Public Class PruebasContrasenia

    <Fact>
    Public Sub AceptaSoloLaContraseniaDelAdministrador()
        Using dlg As New Dialogos(), frm As New frmContrasenia
            frm.Show()
            frm.cmdAceptar.PerformClick()
            Assert.False(frm.OK)
            frm.txtContrasenia.Text = "otra"
            frm.cmdAceptar.PerformClick()
            Assert.False(frm.OK)
            Assert.Equal(2, dlg.Textos.Count)
            Assert.All(dlg.Textos, Sub(t) Assert.Equal("La contraseña ingresada no es correcta.", t))
            ' La de esta instalación, en appSettings de App.config.
            frm.txtContrasenia.Text = Configuration.ConfigurationManager.AppSettings("ContraseniaAdmin")
            frm.cmdAceptar.PerformClick()
            Assert.True(frm.OK)
        End Using
    End Sub

End Class
