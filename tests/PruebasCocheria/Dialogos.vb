Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Atiende las ventanas modales que se abren mientras corre una prueba: contesta cada cuadro de
''' mensaje con la respuesta indicada y guarda su texto; a las otras ventanas modales (contraseña,
''' InputBox, formularios) les aplica, de a una, las acciones de la cola.
''' </summary>
Friend Class Dialogos
    Implements IDisposable

    Private WithEvents tmrRevisar As New Timer With {.Interval = 50}
    Private ReadOnly mAtendidas As New HashSet(Of Form)
    Private blnEnAccion As Boolean
    Private mError As Exception
    Public ReadOnly Textos As New List(Of String)
    Public Respuesta As DialogResult = DialogResult.Yes
    Public ReadOnly Acciones As New Queue(Of Action(Of Form))

    Public Sub New(ParamArray acciones() As Action(Of Form))
        For Each a In acciones
            Me.Acciones.Enqueue(a)
        Next
        tmrRevisar.Start()
    End Sub

    Private Sub tmrRevisar_Tick(sender As Object, e As EventArgs) Handles tmrRevisar.Tick
        Dim frmModal As Form = Nothing
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Modal OrElse Not f.Visible Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                If mAtendidas.Add(f) Then
                    Textos.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                    f.DialogResult = Respuesta
                End If
            Else
                frmModal = f
            End If
        Next
        ' Una acción por vez, sobre la última ventana modal abierta. Corre fuera de este Tick, para
        ' que el Timer siga atendiendo los mensajes que la acción abra.
        If frmModal IsNot Nothing AndAlso Acciones.Count > 0 AndAlso Not blnEnAccion Then
            blnEnAccion = True
            Dim accion = Acciones.Dequeue()
            mAtendidas.Add(frmModal)
            frmModal.BeginInvoke(Sub()
                                     Try
                                         accion(frmModal)
                                     Catch ex As Exception
                                         mError = If(mError, ex)
                                         frmModal.Close()
                                     Finally
                                         blnEnAccion = False
                                     End Try
                                 End Sub)
        End If
    End Sub

    ''' <summary>
    ''' Escribe la contraseña dada en frmContrasenia y la acepta.
    ''' </summary>
    Public Shared Function Contrasenia(strClave As String) As Action(Of Form)
        Return Sub(f)
                   Dim frm = DirectCast(f, frmContrasenia)
                   frm.txtContrasenia.Text = strClave
                   frm.cmdAceptar.PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' Escribe el texto en el primer TextBox de la ventana (un InputBox), si se indica uno, y la
    ''' acepta.
    ''' </summary>
    Public Shared Function Escribir(Optional strTexto As String = Nothing) As Action(Of Form)
        Return Sub(f)
                   Dim Cajas As Func(Of Control, IEnumerable(Of Control)) = Nothing
                   Cajas = Function(c) c.Controls.Cast(Of Control).SelectMany(Function(h) {h}.Concat(Cajas(h)))
                   If strTexto IsNot Nothing Then Cajas(f).OfType(Of TextBox).First().Text = strTexto
                   f.AcceptButton.PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' Libera las ventanas atendidas que el programa no libera tras ShowDialog. Una acción que
    ''' falló cerró su ventana; su error vuelve aquí, al terminar la prueba.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        tmrRevisar.Stop()
        tmrRevisar.Dispose()
        For Each f In mAtendidas
            f.Dispose()
        Next
        If mError IsNot Nothing Then Throw New Exception("Falló una acción sobre una ventana modal", mError)
    End Sub

End Class
