' Lists invoices of type "FA" in a list view, filtered by date range, series, annulled state and
' whether deleted records are included. From the selected row the user can annul, undo an
' annulment, delete, recover, view, copy or modify an invoice, and can also create a new one.
' BuscarFacturas fills the list from clsComprobante.BuscarTodos and writes each invoice's series,
' branch and number into their own columns. Each row-based handler reads those three texts from
' the first selected row and reloads the invoice through BuscarUno. It then acts on that invoice
' or hands it to frmFacturaDatos, and most handlers rerun BuscarFacturas afterwards so the list
' shows the stored state.
Imports DatosCocheria.clsFuncionesCocheria

Public Class frmFacturas

    ''' <summary>
    ''' Subitem indexes into each row, matching the order BuscarFacturas adds them: 0 date, 1
    ''' printed voucher label, 2 Senior, 3 type, 4 series, 5 branch, 6 number, 7 total, 8 annulled
    ''' mark, 9 deleted mark; reordering the SubItems.Add calls without updating these breaks every
    ''' handler that reads a row.
    ''' </summary>
    Private Const colComprobante As Integer = 1
    Private Const colTipo As Integer = 3
    Private Const colSerie As Integer = 4
    Private Const colSucursal As Integer = 5
    Private Const colNumero As Integer = 6
    Private Const colAnulada As Integer = 8
    Private Const colEliminada As Integer = 9

    Private Sub frmFacturas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The default window is the last 31 days up to now, but it only reaches a search when
        ' chkDesde or chkHasta is checked.
        dtpDesde.Value = Now.AddDays(-31)
        dtpHasta.Value = Now()
        ' All action buttons start disabled; only lstLista_SelectedIndexChanged enables them once
        ' a row is selected.
        cmdAnular.Enabled = False
        cmdDesanular.Enabled = False
        cmdEliminar.Enabled = False
        cmdRecuperar.Enabled = False
        cmdModificar.Enabled = False
    End Sub

    Private Sub cmdBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBuscar.Click
        BuscarFacturas()
    End Sub

    ''' <summary>
    ''' Rebuilds the list from scratch on every call, which is why the action handlers call it after
    ''' a change; any exception shows a generic message instead of propagating.
    ''' </summary>
    Private Sub BuscarFacturas()

        Dim listaFacturas As List(Of DatosCocheria.clsComprobante)
        Dim FechaInicio As Date
        Dim FechaFin As Date
        Dim item As ListViewItem
        Dim Factura As DatosCocheria.clsComprobante
        Dim Serie As String
        Dim Tipo As String
        Dim Anulada As Integer = -1
        Dim Eliminada As Integer = -1

        ' Variable temporal para acceder a los comprobantes que se van a agregar al list view
        Dim com As DatosCocheria.clsComprobante

        ' The wait cursor is restored in Finally even when the search throws.
        Me.Cursor = Cursors.WaitCursor

        Try
            lstLista.Items.Clear()
            Factura = New DatosCocheria.clsComprobante

            ' An unchecked date box leaves its bound at the value of cFechaVacia(), so the search
            ' receives that value instead of the picker's date.
            FechaInicio = cFechaVacia()
            FechaFin = cFechaVacia()

            Serie = ""
            Tipo = ""
            Anulada = -1
            Eliminada = -1

            If chkDesde.Checked = True Then FechaInicio = dtpDesde.Value

            If chkHasta.Checked = True Then FechaFin = dtpHasta.Value

            ' With neither series option checked Serie stays empty.
            If optA.Checked = True Then Serie = "A"
            If optB.Checked = True Then Serie = "B"

            ' Anulada stays -1 unless one of these two options is checked, which sets 0 or 1;
            ' Eliminada is -1 when deleted invoices are to be included and 0 otherwise.
            If optAnuladasNo.Checked = True Then Anulada = 0
            If optAnuladosSis.Checked = True Then Anulada = 1
            If chkIncluirEliminadas.Checked = True Then Eliminada = -1 Else Eliminada = 0

            ' The type passed is always "FA"; the other filters are passed as built above.
            listaFacturas = Factura.BuscarTodos("FA", Serie, FechaInicio, FechaFin, Anulada, Eliminada)
            If listaFacturas.Count > 0 Then

                For Each com In listaFacturas
                    With com
                        item = lstLista.Items.Add(Format(.Fecha, "dd/MM/yyyy"))
                        ' Builds the label shown in the list and quoted in the confirmation
                        ' prompts, padding the branch to four digits and the number to eight, so
                        ' series B, branch 3, number 125 gives "FA B 0003 - 00000125".
                        item.SubItems.Add("FA " & .Serie & " " & Format(.Sucursal, "0000") & " - " & Format(.Numero, "00000000"))
                        item.SubItems.Add(.Senior)
                        item.SubItems.Add(.Tipo)
                        item.SubItems.Add(.Serie)
                        ' Series, branch and number are also stored unformatted, because the
                        ' handlers pass these texts back to BuscarUno to find the same invoice.
                        item.SubItems.Add(.Sucursal)
                        item.SubItems.Add(.Numero)
                        item.SubItems.Add("$ " & FormatNumber(.Total, 2))
                        ' The annulled and deleted columns hold either a word or an empty string;
                        ' the selection handler tests for the empty string to decide which buttons
                        ' to enable.
                        item.SubItems.Add(IIf(.Anulada, "Anulada", ""))
                        item.SubItems.Add(IIf(.Eliminada, "Elimnada", ""))

                    End With
                Next

                lblCantidad.Text = "Comprobantes encontrados: " & listaFacturas.Count
            Else
                ' An empty result still resets the counter to zero before the message box appears.
                lblCantidad.Text = "Comprobantes encontrados: 0"
                MsgBox("No se encontraron comprobantes")
            End If

        Catch ex As Exception
            MsgBox("El sistema se ha vuelto inestable", MsgBoxStyle.Exclamation, "Buscar Facturas")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try

    End Sub

    ''' <summary>
    ''' Annuls the selected invoice after a Yes/No confirmation; without a selection, or on No,
    ''' nothing happens.
    ''' </summary>
    Private Sub cmdAnular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnular.Click
        Try
            Dim Factura As DatosCocheria.clsComprobante
            Dim Resp As MsgBoxResult

            Factura = New DatosCocheria.clsComprobante

            If lstLista.SelectedItems.Count > 0 Then
                With lstLista
                    Resp = MsgBox("¿Seguro desea anular el comprobante " & .SelectedItems(0).SubItems(colComprobante).Text & "?", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo)
                    If Resp = MsgBoxResult.Yes Then
                        ' Loads the invoice by type, series, branch and number taken from the row,
                        ' and Anular then acts on that loaded object, so the lookup must come
                        ' first.
                        Factura.BuscarUno("FA", .SelectedItems(0).SubItems(colSerie).Text, .SelectedItems(0).SubItems(colSucursal).Text, .SelectedItems(0).SubItems(colNumero).Text)
                        Factura.Anular()
                        MsgBox("El comprobante fue anulado", MsgBoxStyle.Information)
                        ' Reloading clears the list and with it the selection.
                        BuscarFacturas()
                    End If
                End With
            End If
        Catch ex As Exception
            MsgBox("El sistema se ha vuelto inestable", MsgBoxStyle.Exclamation, "Anular Factura")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as annulling, ending with Desanular on the loaded invoice.
    ''' </summary>
    Private Sub cmdDesanular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDesanular.Click
        Try
            Dim Factura As DatosCocheria.clsComprobante
            Dim Resp As MsgBoxResult

            Factura = New DatosCocheria.clsComprobante

            If lstLista.SelectedItems.Count > 0 Then
                With lstLista
                    Resp = MsgBox("¿Seguro desea desanular el comprobante " & .SelectedItems(0).SubItems(colComprobante).Text & "?", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo)
                    If Resp = MsgBoxResult.Yes Then
                        Factura.BuscarUno("FA", .SelectedItems(0).SubItems(colSerie).Text, .SelectedItems(0).SubItems(colSucursal).Text, .SelectedItems(0).SubItems(colNumero).Text)
                        Factura.Desanular()
                        MsgBox("El comprobante fue desanulado", MsgBoxStyle.Information)
                        BuscarFacturas()
                    End If
                End With
            End If
        Catch ex As Exception
            MsgBox("El sistema se ha vuelto inestable", MsgBoxStyle.Exclamation, "Desanular Factura")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Loads the selected invoice and shows it through CargarFactura in a modal frmFacturaDatos;
    ''' the list is not reloaded afterwards.
    ''' </summary>
    Private Sub cmdVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVer.Click
        Try
            Dim Frm As frmFacturaDatos
            Dim Factura As DatosCocheria.clsComprobante

            Factura = New DatosCocheria.clsComprobante

            If lstLista.SelectedItems.Count > 0 Then
                With lstLista
                    Factura.BuscarUno("FA", .SelectedItems(0).SubItems(colSerie).Text, .SelectedItems(0).SubItems(colSucursal).Text, .SelectedItems(0).SubItems(colNumero).Text)
                End With

                Frm = New frmFacturaDatos
                Frm.CargarFactura(Factura)
                Frm.ShowDialog(Me)
                ' A form shown with ShowDialog is not disposed when it closes, so it is disposed
                ' here.
                Frm.Dispose()
                Frm = Nothing
            End If
        Catch ex As Exception
            MsgBox("El sistema se ha vuelto inestable", MsgBoxStyle.Exclamation, "Ver Factura")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Loads the selected invoice and passes it to CopiarFactura on a new frmFacturaDatos; the list
    ''' is reloaded after the dialog closes so a saved copy can appear.
    ''' </summary>
    Private Sub cmdCopiar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopiar.Click
        Try
            Dim Frm As frmFacturaDatos
            Dim Factura As DatosCocheria.clsComprobante

            Factura = New DatosCocheria.clsComprobante

            If lstLista.SelectedItems.Count > 0 Then
                With lstLista
                    Factura.BuscarUno("FA", .SelectedItems(0).SubItems(colSerie).Text, .SelectedItems(0).SubItems(colSucursal).Text, .SelectedItems(0).SubItems(colNumero).Text)
                End With

                Frm = New frmFacturaDatos
                Frm.CopiarFactura(Factura)
                Frm.ShowDialog(Me)
                Frm.Dispose()
                Frm = Nothing
                BuscarFacturas()
            End If
        Catch ex As Exception
            MsgBox("El sistema se ha vuelto inestable", MsgBoxStyle.Exclamation, "Copiar Factura")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Needs no selection: NuevaFactura prepares an empty frmFacturaDatos, and the list is reloaded
    ''' once the dialog closes.
    ''' </summary>
    Private Sub cmdNueva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNueva.Click

        Try
            Dim Frm As frmFacturaDatos

            Frm = New frmFacturaDatos
            Frm.NuevaFactura()
            Frm.ShowDialog(Me)
            Frm.Dispose()
            BuscarFacturas()
            Frm = Nothing
        Catch ex As Exception
            MsgBox("El sistema se ha vuelto inestable", MsgBoxStyle.Exclamation, "Nueva Factura")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' The button is only enabled for rows with neither mark; the loaded invoice goes to
    ''' ModificarFactura and the list is reloaded after the dialog closes.
    ''' </summary>
    Private Sub cmdModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModificar.Click
        Try

            ' Declaramos las variables que se ocuparan
            Dim Frm As frmFacturaDatos
            Dim Factura As DatosCocheria.clsComprobante


            Factura = New DatosCocheria.clsComprobante

            ' Si hay seleccionado un item en la grilla
            If lstLista.SelectedItems.Count > 0 Then
                With lstLista
                    Factura.BuscarUno("FA", .SelectedItems(0).SubItems(colSerie).Text, .SelectedItems(0).SubItems(colSucursal).Text, .SelectedItems(0).SubItems(colNumero).Text)
                End With

                Frm = New frmFacturaDatos
                Frm.ModificarFactura(Factura)
                Frm.ShowDialog(Me)
                Frm.Dispose()
                Frm = Nothing
                BuscarFacturas()
            End If
        Catch ex As Exception
            MsgBox("El sistema se ha vuelto inestable", MsgBoxStyle.Exclamation, "Modificar Factura")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Same confirmation flow as annulling, calling EliminarLogica on the loaded invoice and then
    ''' reloading the list.
    ''' </summary>
    Private Sub cmdEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEliminar.Click
        Try
            Dim Factura As DatosCocheria.clsComprobante
            Dim Resp As MsgBoxResult

            Factura = New DatosCocheria.clsComprobante

            If lstLista.SelectedItems.Count > 0 Then
                With lstLista
                    Resp = MsgBox("¿Seguro desea Eliminar el comprobante " & .SelectedItems(0).SubItems(colComprobante).Text & "?", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo)
                    If Resp = MsgBoxResult.Yes Then
                        Factura.BuscarUno("FA", .SelectedItems(0).SubItems(colSerie).Text, .SelectedItems(0).SubItems(colSucursal).Text, .SelectedItems(0).SubItems(colNumero).Text)
                        Factura.EliminarLogica()
                        MsgBox("El comprobante fue Eliminado", MsgBoxStyle.Information)
                        BuscarFacturas()
                    End If
                End With
            End If
        Catch ex As Exception
            MsgBox("El sistema se ha vuelto inestable", MsgBoxStyle.Exclamation, "Eliminar Factura")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub lstLista_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstLista.SelectedIndexChanged
        ' Sets button states from the first selected row's marks: modify needs both marks empty,
        ' annul and undo-annul switch on the annulled mark, and delete and recover switch on the
        ' deleted mark; with no selection every button keeps its previous state.
        If lstLista.SelectedItems.Count > 0 Then
            With lstLista
                ' --- HABILITAR O DESHABILITAR MODIFICAR --- 
                ' Si NO esta anulada y NO esta eliminada, se habilita modificar, si no se deshabilita. 
                If .SelectedItems(0).SubItems(colAnulada).Text = "" And .SelectedItems(0).SubItems(colEliminada).Text = "" Then
                    cmdModificar.Enabled = True
                Else
                    cmdModificar.Enabled = False
                End If

                ' --- HABILITAR O DESHABILITAR ANULAR O DESANULAR --- 
                If .SelectedItems(0).SubItems(colAnulada).Text = "" Then
                    ' Si no está anulada
                    cmdAnular.Enabled = True
                    cmdDesanular.Enabled = False
                Else
                    ' Si está anulada
                    cmdAnular.Enabled = False
                    cmdDesanular.Enabled = True
                End If

                ' --- HABILITAR O DESHABILITAR ELIMINAR O RECUPERAR --- 
                If .SelectedItems(0).SubItems(colEliminada).Text = "" Then
                    ' Si no está eliminada
                    cmdEliminar.Enabled = True
                    cmdRecuperar.Enabled = False
                Else
                    ' Si está eliminada
                    cmdEliminar.Enabled = False
                    cmdRecuperar.Enabled = True
                End If


            End With
        End If
    End Sub

    ''' <summary>
    ''' Mirrors deletion, calling RecuperarLogica on the loaded invoice after confirmation and then
    ''' reloading the list.
    ''' </summary>
    Private Sub cmdRecuperar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRecuperar.Click
        Try
            Dim Factura As DatosCocheria.clsComprobante
            Dim Resp As MsgBoxResult

            Factura = New DatosCocheria.clsComprobante

            If lstLista.SelectedItems.Count > 0 Then
                With lstLista
                    Resp = MsgBox("¿Seguro desea recuperar el comprobante " & .SelectedItems(0).SubItems(colComprobante).Text & "?", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo)
                    If Resp = MsgBoxResult.Yes Then
                        Factura.BuscarUno("FA", .SelectedItems(0).SubItems(colSerie).Text, .SelectedItems(0).SubItems(colSucursal).Text, .SelectedItems(0).SubItems(colNumero).Text)
                        Factura.RecuperarLogica()
                        MsgBox("El comprobante fue recuperado", MsgBoxStyle.Information)
                        BuscarFacturas()
                    End If
                End With
            End If
        Catch ex As Exception
            MsgBox("El sistema se ha vuelto inestable", MsgBoxStyle.Exclamation, "Desanular Factura")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub
End Class
