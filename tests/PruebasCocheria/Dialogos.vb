Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Atiende las ventanas modales que se abren mientras corre una prueba: contesta cada cuadro de
''' mensaje con la respuesta indicada y guarda su texto; a las otras ventanas modales (contraseña,
''' InputBox, formularios) les aplica, una vez a cada una, la siguiente acción de la cola.
''' </summary>
Friend Class Dialogos
    Implements IDisposable

    Private WithEvents tmrRevisar As New Timer With {.Interval = 50}
    Private ReadOnly mAtendidas As New HashSet(Of Form)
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
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Modal OrElse Not f.Visible OrElse Not mAtendidas.Add(f) Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Textos.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.DialogResult = Respuesta
            ElseIf Acciones.Count > 0 Then
                Acciones.Dequeue()(f)
            End If
        Next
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

    Public Sub Dispose() Implements IDisposable.Dispose
        tmrRevisar.Stop()
        tmrRevisar.Dispose()
    End Sub

End Class
