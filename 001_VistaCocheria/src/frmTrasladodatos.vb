''' <summary>
''' Form that prices a transfer: the calculate button loads the kilometre count and per-kilometre
''' price into a clsTraslado and shows its Total_a_Cobrar result, while the accept button and label
''' handlers are empty.
''' </summary>
Public Class frmTrasladodatos

    Private Sub cmdaceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdaceptar.Click

    End Sub

    Private Sub Label11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label11.Click

    End Sub

    Private Sub cmdCalcular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalcular.Click
        Dim _traslado As New DatosCocheria.clsTraslado

        ' CDec keeps the fraction, so 2,5 km stays 2,5; empty or non-numeric text is refused.
        Try
            _traslado.CantidadKm = CDec(txtcantidadkm.Text)
            _traslado.ImporteKm = CDec(txtimportekm.Text)
        Catch ex As InvalidCastException
            MsgBox("Debe ingresar Cantidad de Km. e Importe por Km.", MsgBoxStyle.Information, "Aviso")
            ' Leaving here means no total is shown from partly filled input.
            Exit Sub
        End Try


        ' The result goes straight into the message box as its text.
        MsgBox(_traslado.Total_a_Cobrar(), MsgBoxStyle.OkOnly, "Aviso")
    End Sub
End Class
