Public Class frmTrasladodatos

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdaceptar.Click

    End Sub

    Private Sub Label11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label11.Click

    End Sub

    Private Sub cmdCalcular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalcular.Click
        Dim _traslado As New DatosCocheria.clsTraslado

        ' CInt throws on empty or non-numeric text and rounds halves to even, so 2.5 km becomes 2.
        _traslado.CantidadKm = CInt(txtcantidadkm.Text)
        _traslado.ImporteKm = CDec(txtimportekm.Text)


        MsgBox(_traslado.Total_a_Cobrar(), MsgBoxStyle.OkOnly, "Aviso")
    End Sub
End Class
