' Declares a Windows Form whose control fields, a pair of radio buttons, labels, text boxes and a
' button, are exposed as WithEvents so handlers can attach to them. The form also keeps a Boolean
' flag, an integer and eleven typed lists, all private to each form instance. Disposal releases
' the designer component container before the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> 
Partial Public Class frmDatosServicio
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' Components are released only on an explicit Dispose, not during finalization, and
            ' the container may be Nothing when no components were added.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents optDocumentoFallecidoSi As System.Windows.Forms.RadioButton
    Friend WithEvents optDocumentoFallecidoNo As System.Windows.Forms.RadioButton
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtApellidoSolicitante1 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtApellidoSolicitante2 As System.Windows.Forms.TextBox
    Friend WithEvents txtHora As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents cmdImprimir As System.Windows.Forms.Button

    ''' <summary>
    ''' Both fields start at their defaults, False and 0, since no shown code assigns them.
    ''' </summary>
    Private blnNuevo As Boolean
    Private mCodigo As Integer

    ''' <summary>
    ''' Every list is created empty with the form, so later code can add to it without a Nothing
    ''' check.
    ''' </summary>
    Private colTiposDoc As New List(Of DatosCocheria.clsEntidad)
    Private colParentescos As New List(Of DatosCocheria.clsEntidad)
    Private colTiposAtaud As New List(Of DatosCocheria.clsEntidad)
    Private colObraSociales As New List(Of DatosCocheria.clsEmpresa)
    Private colCementerios As New List(Of DatosCocheria.clsEmpresa)
    Private colVelatorios As New List(Of DatosCocheria.clsEmpresa)
    Private colEmpleadosAdmins As New List(Of DatosCocheria.clsPersona)
    Private colEmpleadosFunebre As New List(Of DatosCocheria.clsPersona)
    Private colEmpleadosFurgon As New List(Of DatosCocheria.clsPersona)
    Private colEmpleadosPorta As New List(Of DatosCocheria.clsPersona)
    Private colEmpleadosRemis As New List(Of DatosCocheria.clsPersona)

    ''' <summary>
    ''' The WithEvents control fields start as Nothing, so any code that touches them must follow
    ''' the InitializeComponent call.
    ''' </summary>
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

End Class
