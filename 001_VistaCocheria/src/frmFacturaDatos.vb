Imports DatosCocheria
Imports DatosCocheria.clsFuncionesCocheria

Public Class frmFacturaDatos

    ''' <summary>
    ''' True for a new or copied invoice, which Guardar inserts; False for one that Guardar updates.
    ''' </summary>
    Private blnNuevo As Boolean

    ''' <summary>
    ''' Detalle1 to Detalle13 and Importe1 to Importe13, one line of the form per index.
    ''' </summary>
    Private txtDetalles(12) As TextBox
    Private txtImportes(12) As TextBox

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        Call ArmarDetalle()
        Dim strImpresora As String
        For Each strImpresora In ColeccionImpresoras()
            cmbImpresora.Items.Add(strImpresora)
        Next
        cmbImpresora.Text = ImpresoraPorDefecto()

    End Sub

#Region " PART. MÉTODOS PUBLICOS DE LA CLASE "

    ''' <summary>
    ''' An empty "FA" invoice dated today, with the number suggested for its serie and sucursal.
    ''' </summary>
    Public Sub NuevaFactura()
        Dim oFactura As New clsComprobante
        oFactura.Tipo = "FA"
        oFactura.Serie = "A"
        oFactura.Sucursal = 1
        oFactura.Fecha = Today
        CopiarFactura(oFactura)
    End Sub

    ''' <summary>
    ''' Read-only view: every group box is locked and only Imprimir stays available.
    ''' </summary>
    Public Sub CargarFactura(ByVal oFactura As clsComprobante)
        MapearControles(oFactura)
        For Each fraGrupo As GroupBox In New GroupBox() {fraComprobante, fraCliente, fraIVA, fraPago, fraDetalle, fraTotales}
            BloquearControlesFrame(fraGrupo, False)
        Next
        dtpFecha.Enabled = False
        cmdGuardar.Enabled = False
        cmdImprimir.Enabled = True
    End Sub

    ''' <summary>
    ''' A new invoice with the copied data and a newly suggested number.
    ''' </summary>
    Public Sub CopiarFactura(ByVal oFactura As clsComprobante)
        MapearControles(oFactura)
        blnNuevo = True
        SugerirNumero()
    End Sub

    ''' <summary>
    ''' The stored invoice to edit; serie, sucursal and número are its key and stay locked.
    ''' </summary>
    Public Sub ModificarFactura(ByVal oFactura As clsComprobante)
        MapearControles(oFactura)
        BloquearControlesFrame(fraComprobante, False)
    End Sub

#End Region

#Region " PART. MÉTODOS PRIVADOS DE LA CLASE "

    ''' <summary>
    ''' Creates the 13 detail lines inside fraDetalle, each with its amount box.
    ''' </summary>
    Private Sub ArmarDetalle()
        For i As Integer = 0 To 12
            txtDetalles(i) = New TextBox
            txtDetalles(i).Name = "txtDetalle" & (i + 1)
            txtDetalles(i).SetBounds(10, 20 + 24 * i, 470, 20)
            txtImportes(i) = New TextBox
            txtImportes(i).Name = "txtImporte" & (i + 1)
            txtImportes(i).SetBounds(490, 20 + 24 * i, 105, 20)
            txtImportes(i).TextAlign = HorizontalAlignment.Right
            AddHandler txtImportes(i).KeyPress, AddressOf txtNumericos_KeyPress
            AddHandler txtImportes(i).TextChanged, AddressOf txtImportes_TextChanged
            fraDetalle.Controls.Add(txtDetalles(i))
            fraDetalle.Controls.Add(txtImportes(i))
        Next
    End Sub

    ''' <summary>
    ''' Only while the invoice is new: a change of serie or sucursal asks for the next number.
    ''' </summary>
    Private Sub SugerirNumero()
        If blnNuevo And IsNumeric(txtSucursal.Text) Then
            Dim oFactura As New clsComprobante
            oFactura.Tipo = "FA"
            oFactura.Serie = IIf(optSerieA.Checked, "A", "B")
            oFactura.Sucursal = CInt(txtSucursal.Text)
            txtNumero.Text = oFactura.SugerirNumero()
        End If
    End Sub

    ''' <summary>
    ''' Subtotal is the sum of the amounts and Impuestos applies % IVA to it; text that is not a
    ''' number counts as 0 while it is being typed.
    ''' </summary>
    Private Sub CalcularTotales()
        Dim dblSubtotal As Double = 0
        Dim dblImpuestos As Double = 0
        For Each txtImporte As TextBox In txtImportes
            If IsNumeric(txtImporte.Text) Then dblSubtotal += ConvertToDecimal(txtImporte.Text)
        Next
        If IsNumeric(txtPorcentajeIVA.Text) Then dblImpuestos = dblSubtotal * ConvertToDecimal(txtPorcentajeIVA.Text) / 100
        txtSubtotal.Text = FormatNumber(dblSubtotal, 2)
        txtImpuestos.Text = FormatNumber(dblImpuestos, 2)
        txtTotal.Text = FormatNumber(dblSubtotal + dblImpuestos, 2)
    End Sub

    ''' <summary>
    ''' Puts the invoice on the controls; blnNuevo is cleared so no number is suggested meanwhile.
    ''' </summary>
    Private Sub MapearControles(ByVal oFactura As clsComprobante)
        blnNuevo = False
        With oFactura
            optSerieA.Checked = (.Serie <> "B")
            optSerieB.Checked = (.Serie = "B")
            txtSucursal.Text = .Sucursal
            txtNumero.Text = .Numero
            dtpFecha.Value = .Fecha
            txtSenior.Text = .Senior
            txtDomicilio.Text = .Domicilio
            txtLocalidad.Text = .Localidad
            txtCuit.Text = .Cuit
            txtRemitoNro.Text = .RemitoNro
            optResponsableInscripto.Checked = .ResponsableInscripto
            optExento.Checked = .Exento
            optConsumidorFinal.Checked = .ConsumidorFinal
            optMonotributo.Checked = .Monotributo
            optNoResponsable.Checked = .NoResponsable
            optContado.Checked = .Contado
            optCtaCte.Checked = .CtaCte
            For i As Integer = 0 To 12
                txtDetalles(i).Text = GetType(clsComprobante).GetField("Detalle" & (i + 1)).GetValue(oFactura)
                txtImportes(i).Text = GetType(clsComprobante).GetField("Importe" & (i + 1)).GetValue(oFactura)
            Next
            txtPorcentajeIVA.Text = .PorcentajeIVA
            txtSubtotal.Text = .Subtotal
            txtImpuestos.Text = .Impuestos
            txtTotal.Text = FormatNumber(.Total, 2)
        End With
    End Sub

    ''' <summary>
    ''' Builds a new "FA" invoice from the controls; a non-numeric sucursal or número throws.
    ''' </summary>
    Private Function MapearComprobante() As clsComprobante
        Dim oFactura As New clsComprobante
        With oFactura
            .Tipo = "FA"
            .Serie = IIf(optSerieA.Checked, "A", "B")
            .Sucursal = CInt(txtSucursal.Text)
            .Numero = CInt(txtNumero.Text)
            .Fecha = dtpFecha.Value.Date
            .Senior = txtSenior.Text
            .Domicilio = txtDomicilio.Text
            .Localidad = txtLocalidad.Text
            .Cuit = txtCuit.Text
            .RemitoNro = txtRemitoNro.Text
            .ResponsableInscripto = optResponsableInscripto.Checked
            .Exento = optExento.Checked
            .ConsumidorFinal = optConsumidorFinal.Checked
            .Monotributo = optMonotributo.Checked
            .NoResponsable = optNoResponsable.Checked
            .Contado = optContado.Checked
            .CtaCte = optCtaCte.Checked
            For i As Integer = 0 To 12
                GetType(clsComprobante).GetField("Detalle" & (i + 1)).SetValue(oFactura, txtDetalles(i).Text)
                GetType(clsComprobante).GetField("Importe" & (i + 1)).SetValue(oFactura, txtImportes(i).Text)
            Next
            .PorcentajeIVA = txtPorcentajeIVA.Text
            .Subtotal = txtSubtotal.Text
            .Impuestos = txtImpuestos.Text
            .Total = ConvertToDecimal(txtTotal.Text)
        End With
        Return oFactura
    End Function

    Private Function Validar() As Boolean
        If txtSenior.Text = "" Then
            MsgBox("Debe ingresar Señor(es).", MsgBoxStyle.Information)
            txtSenior.Focus()
            Return False
        End If
        If txtNumero.Text = "" Then
            MsgBox("Debe ingresar Número de Factura.", MsgBoxStyle.Information)
            txtNumero.Focus()
            Return False
        End If
        Return True
    End Function

#End Region

#Region " PART. EVENTOS "

    Private Sub optSerieA_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSerieA.CheckedChanged
        SugerirNumero()
    End Sub

    Private Sub txtSucursal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSucursal.TextChanged
        SugerirNumero()
    End Sub

    Private Sub txtImportes_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPorcentajeIVA.TextChanged
        CalcularTotales()
    End Sub

    ''' <summary>
    ''' SoloNumeros drops what is not part of an amount and turns '.' into ','.
    ''' </summary>
    Private Sub txtNumericos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPorcentajeIVA.KeyPress
        Dim intTecla As Integer = SoloNumeros(Asc(e.KeyChar), False, CType(sender, TextBox).Text)
        If intTecla = 0 Then
            e.Handled = True
        Else
            e.KeyChar = ChrW(intTecla)
        End If
    End Sub

    ''' <summary>
    ''' A new invoice is inserted, and after that the same form updates it; its key then locks.
    ''' </summary>
    Private Sub cmdGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGuardar.Click
        If Validar() Then
            Try
                Dim oFactura As clsComprobante = MapearComprobante()
                If blnNuevo Then
                    oFactura.Guardar()
                    blnNuevo = False
                    BloquearControlesFrame(fraComprobante, False)
                Else
                    oFactura.Modificar()
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
            MsgBox("La Factura fue guardada con exito")
        End If
    End Sub

    Private Sub cmdImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImprimir.Click
        Try
            MapearComprobante().ImprimirFactura(cmbImpresora.Text)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalir.Click
        Me.Close()
    End Sub

#End Region

End Class
