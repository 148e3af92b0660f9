' Lists service records in a grid, filtered by date range, number range, one health-insurance
' company and deleted state, and opens the detail form to create or edit them. At load the form
' fetches the health-insurance and cemetery companies into two lists, which later supply combo
' choices and the names shown in each row. BuscarServicio rebuilds the grid from
' clsServicio.BuscarTodos and runs after every create, edit or delete. Each row keeps the record's
' Codigo in its last column, and the edit and delete handlers read it to reload that record
' through BuscarUno.
Imports DatosCocheria

Public Class frmServicios

    ''' <summary>
    ''' Filled once by CargarCombos, in the same order as the combo's items, so a combo
    ''' SelectedIndex is also an index into this list.
    ''' </summary>
    Private colObraSociales As New List(Of clsEmpresa)
    Private colCementerios As New List(Of clsEmpresa)

    ''' <summary>
    ''' Position of the Codigo column in a grid row: the item text (budget number) is column 0, then
    ''' date, name, insurer 1, cemetery, insurer 2, deleted flag and deleted label fill 1 through 7,
    ''' so Codigo lands at 8.
    ''' </summary>
    Private Const intColCodigo As Integer = 8

    Private Sub cmdBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBuscar.Click
        Call BuscarServicio()
    End Sub

    Private Sub frmServicios_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The company lists must be loaded before any search, because the grid's names come from
        ' them.
        Call CargarCombos()

        datFechaPresupuestoDesde.Enabled = True
        datFechaPresupuestoHasta.Enabled = True
        chkFechaPrespuestoDesde.Checked = True
        chkFechaPresupuestoHasta.Checked = True
        cmbObraSocial.Enabled = False

        ' Default window runs from 31 days ago to tomorrow, so a budget dated today falls inside
        ' the range.
        datFechaPresupuestoDesde.Value = Now.AddDays(-31)
        datFechaPresupuestoHasta.Value = Now.AddDays(1)

    End Sub

    Private Sub CargarCombos()

        Dim objObraSocial As New clsObraSocial
        Dim objCementerio As New clsCementerio

        Dim objEmpresa As clsEmpresa

        colObraSociales = objObraSocial.BuscarTodos()
        ' Adding names in list order keeps combo index i matched to colObraSociales(i).
        For Each objEmpresa In colObraSociales
            cmbObraSocial.Items.Add(objEmpresa.RazonSocial)
        Next

        ' Cemeteries get no combo; this list is used only to turn a cemetery code into a name for
        ' the grid.
        colCementerios = objCementerio.BuscarTodos()

    End Sub

    ''' <summary>
    ''' Scans in order and returns the index of the first element whose Codigo equals pCodigo.
    ''' </summary>
    Private Function BuscarIndiceColPersona(ByVal pCodigo As Integer, ByVal colColeccion As List(Of clsPersona)) As Integer

        Dim I As Integer

        For I = 0 To colColeccion.Count - 1
            If colColeccion(I).Codigo = pCodigo Then
                Return I
            End If
        Next

    End Function

    ''' <summary>
    ''' Returns the first index whose Codigo equals pCodigo, or -1 with no match.
    ''' </summary>
    Private Function BuscarIndiceColEmpresa(ByVal pCodigo As Integer, ByVal colColeccion As List(Of clsEmpresa)) As Integer

        Dim I As Integer

        For I = 0 To colColeccion.Count - 1
            If colColeccion(I).Codigo = pCodigo Then
                Return I
            End If
        Next
        Return -1

    End Function

    Private Function BuscarIndiceColEntidad(ByVal pCodigo As Integer, ByVal colColeccion As List(Of clsEntidad)) As Integer

        Dim I As Integer

        For I = 0 To colColeccion.Count - 1
            If colColeccion(I).Codigo = pCodigo Then
                Return I
            End If
        Next

    End Function

    Private Sub chkFechaPrespuestoDesde_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFechaPrespuestoDesde.CheckedChanged
        datFechaPresupuestoDesde.Enabled = chkFechaPrespuestoDesde.Checked
    End Sub

    Private Sub chkFechaPresupuestoHasta_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFechaPresupuestoHasta.CheckedChanged
        datFechaPresupuestoHasta.Enabled = chkFechaPresupuestoHasta.Checked
    End Sub

    Private Sub chkObraSocial_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkObraSocial.CheckedChanged
        cmbObraSocial.Enabled = chkObraSocial.Checked
    End Sub

    ''' <summary>
    ''' The record is set up for a new entry before the dialog opens, the dialog blocks until
    ''' closed, and the grid is then rebuilt so the new record appears.
    ''' </summary>
    Private Sub cmdNuevoPresupuesto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNuevoPresupuesto.Click

        Try

            Dim frmServicio As New frmDatosServicio
            frmServicio.NuevaServicio()
            frmServicio.ShowDialog(Me)
            frmServicio.Dispose()
            frmServicio = Nothing
            Call BuscarServicio()

        Catch ex As Exception
            MsgBox("El sistema se ha vuelto inestable", MsgBoxStyle.Exclamation, "Nuevo Servicio")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub BuscarServicio()

        ' The cursor restored in Finally covers both success and failure.
        Me.Cursor = Cursors.WaitCursor

        Try

            lstServicios.Items.Clear()

            Dim objServicio As New clsServicio
            Dim colServicios As List(Of clsServicio)

            Dim intEliminados As Integer = -1
            Dim dtFechaPresupuestoDesde As Date = clsFuncionesCocheria.cFechaVacia()
            Dim dtFechaPresupuestoHasta As Date = clsFuncionesCocheria.cFechaVacia()
            Dim intNumeroPresupuestoDesde As Integer = 0
            Dim intNumeroPresupuestoHasta As Integer = 0

            Dim lstItem As ListViewItem

            Dim objServicioBuscar As clsServicio
            Dim strNombreObraSocial1 As String = ""
            Dim strNombreObraSocial2 As String = ""
            Dim strNombreCementerio As String = ""
            Dim intCodigoObraSocial As Integer = 0
            Dim intIndice As Integer

            ' A value of 0 asks for live records, 1 for deleted ones, -1 for all; with no option
            ' checked it stays at -1.
            If optEliminadosNo.Checked Then
                intEliminados = 0
            End If

            If optEliminadosSi.Checked Then
                intEliminados = 1
            End If

            If optEliminadosTodos.Checked Then
                intEliminados = -1
            End If

            ' The code stays 0 when the checkbox is off or nothing is selected.
            If chkObraSocial.Checked = True Then
                If cmbObraSocial.SelectedIndex <> -1 Then
                    intCodigoObraSocial = colObraSociales(cmbObraSocial.SelectedIndex).Codigo
                End If
            End If

            ' An unchecked date bound passes the cFechaVacia value in its place.
            If chkFechaPrespuestoDesde.Checked = True Then
                dtFechaPresupuestoDesde = datFechaPresupuestoDesde.Value
            End If

            If chkFechaPresupuestoHasta.Checked = True Then
                dtFechaPresupuestoHasta = datFechaPresupuestoHasta.Value
            End If

            ' Text that is not numeric leaves the bound at 0. Numeric text too large for an
            ' Integer makes CInt throw, which ends in the generic message below.
            If IsNumeric(txtNumeroDesde.Text) Then
                intNumeroPresupuestoDesde = CInt(txtNumeroDesde.Text)
            End If

            If IsNumeric(txtNumeroHasta.Text) Then
                intNumeroPresupuestoHasta = CInt(txtNumeroHasta.Text)
            End If

            ' The two empty strings leave those filters blank.
            colServicios = objServicio.BuscarTodos(dtFechaPresupuestoDesde, dtFechaPresupuestoHasta, "", "", intNumeroPresupuestoDesde, intNumeroPresupuestoHasta, intCodigoObraSocial, intEliminados)

            strNombreObraSocial1 = ""
            strNombreObraSocial2 = ""
            strNombreCementerio = ""

            If colServicios.Count > 0 Then

                For Each objServicioBuscar In colServicios
                    With objServicioBuscar

                        ' A code with no match, such as 0 for none, leaves its cell blank.
                        intIndice = BuscarIndiceColEmpresa(.CodObraSocial1, colObraSociales)
                        ' Worked case: with the insurer codes [3, 7] and CodObraSocial1 = 7, the
                        ' index is 1 and that insurer's RazonSocial is shown.
                        strNombreObraSocial1 = If(intIndice = -1, "", colObraSociales(intIndice).RazonSocial)
                        intIndice = BuscarIndiceColEmpresa(.CodCementerio, colCementerios)
                        strNombreCementerio = If(intIndice = -1, "", colCementerios(intIndice).RazonSocial)

                        ' The second insurer is looked up only when a code is set. Otherwise it is
                        ' cleared, so the name from the previous row does not carry over.
                        If .CodObraSocial2 <> 0 Then
                            intIndice = BuscarIndiceColEmpresa(.CodObraSocial2, colObraSociales)
                            strNombreObraSocial2 = If(intIndice = -1, "", colObraSociales(intIndice).RazonSocial)
                        Else
                            strNombreObraSocial2 = ""
                        End If

                        ' The budget number is the item text; the delete prompt shows it back to
                        ' the user.
                        lstItem = lstServicios.Items.Add(.NumeroPresupuesto)
                        lstItem.SubItems.Add(Format(.Fecha, "dd/MM/yyyy"))
                        lstItem.SubItems.Add(.Extinto.Nombres & ", " & .Extinto.Apellidos)
                        lstItem.SubItems.Add(strNombreObraSocial1)
                        lstItem.SubItems.Add(strNombreCementerio)
                        lstItem.SubItems.Add(strNombreObraSocial2)
                        ' The Boolean goes in as text, and the column after it holds a readable
                        ' label.
                        lstItem.SubItems.Add(.Eliminado)
                        If .Eliminado = True Then
                            lstItem.SubItems.Add("-Eliminado-")
                        Else
                            lstItem.SubItems.Add("")
                        End If
                        ' This is column intColCodigo, the only link from a row back to its
                        ' record.
                        lstItem.SubItems.Add(.Codigo)

                    End With
                Next

            Else
                MsgBox("No hay Servicios / Presupuestos con el criterio de busqueda indicado", MsgBoxStyle.Exclamation, "Buscar Servicios")
            End If

        Catch ex As Exception
            MsgBox("El sistema se ha vuelto inestable", MsgBoxStyle.Exclamation, "Buscar Servicios")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try

    End Sub

    Private Sub cmdModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModificar.Click
        Dim objServicio As clsServicio
        Dim frmServicio As frmDatosServicio

        Try
            objServicio = New clsServicio()
            If lstServicios.SelectedItems.Count > 0 Then
                With lstServicios
                    ' Reloads the record from its stored code rather than using the grid text, so
                    ' the detail form gets the full object.
                    objServicio.BuscarUno(CInt(.SelectedItems(0).SubItems(intColCodigo).Text))

                    frmServicio = New frmDatosServicio()
                    frmServicio.ModificarServicio(objServicio)
                    frmServicio.ShowDialog(Me)
                    frmServicio.Dispose()

                    frmServicio = Nothing

                    ' Refreshes the grid so edits made in the dialog show up.
                    Call BuscarServicio()

                End With
            End If

        Catch ex As Exception
            MsgBox("El sistema se ha vuelto inestable", MsgBoxStyle.Exclamation, "Modificar Servicio")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try

    End Sub

    Private Sub cmdEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEliminar.Click
        Dim objServicio As clsServicio
        Dim opcion As Microsoft.VisualBasic.MsgBoxResult

        Dim intCodigo As Integer

        Try

            objServicio = New clsServicio()

            If lstServicios.SelectedItems.Count > 0 Then

                With lstServicios

                    ' Deletion needs a selected row, a Yes answer and then a passing password
                    ' check, in that order. Cancelling at any step changes nothing.
                    opcion = MsgBox("¿Seguro desea Eliminar el Servicio " & .SelectedItems(0).Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical)
                    If opcion = MsgBoxResult.Yes Then

                        If ValidarContrasena() Then

                            intCodigo = CInt(.SelectedItems(0).SubItems(intColCodigo).Text)
                            ' The record is loaded first so EliminarLogica acts on that record's
                            ' data.
                            objServicio.BuscarUno(intCodigo)
                            objServicio.EliminarLogica()
                            MsgBox("El servicio fue Eliminado", MsgBoxStyle.Information)
                            ' The row stays in the results only when the deleted filter includes
                            ' deleted records.
                            Call BuscarServicio()

                        End If
                    End If
                End With

            End If

        Catch ex As Exception
            MsgBox("El sistema se ha vuelto inestable", MsgBoxStyle.Exclamation, "Eliminar Servicio")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub cmdRecuperar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRecuperar.Click
        Try

        Catch ex As Exception
            MsgBox("El sistema se ha vuelto inestable", MsgBoxStyle.Exclamation, "Desanular Factura")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub


    Private Function ValidarContrasena() As Boolean
        Dim blnValido As Boolean

        Dim frmClave As New frmContrasenia
        ' ShowDialog blocks until the password form closes. OK is read before Dispose, while the
        ' form object is still intact.
        frmClave.ShowDialog(Me)

        blnValido = frmClave.OK
        frmClave.Dispose()

        Return blnValido
    End Function

End Class
