' Declares the controls of a Windows Forms form: labels, text boxes, check boxes, buttons, a combo
' box and grid columns, plus the fields that carry values between its event handlers. Fields
' marked Shared hold one value for the whole class, while the rest belong to each form instance
' and start at their type defaults.
Imports ThoughtWorks.QRCode.Codec
Imports System.Drawing.Drawing2D
Imports System.Media
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmServicioTaller
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these controls are declared WithEvents, Handles clauses can bind handlers to them,
    ''' and assigning a new control to one of these fields moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents Label25 As Label
    Friend WithEvents btn_BuscarEmpleadoPG As Button
    Friend WithEvents Label73 As Label
    Friend WithEvents txt_Id_EmpleadoPG As TextBox
    Friend WithEvents txtTotalGtosPG As TextBox
    Friend WithEvents txtOTGA As TextBox
    Friend WithEvents txtMultas As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents txtCombustible As TextBox
    Friend WithEvents Label74 As Label
    Friend WithEvents txtTaxis As TextBox
    Friend WithEvents Label72 As Label
    Friend WithEvents txtAutopista As TextBox
    Friend WithEvents Label57 As Label
    Friend WithEvents txtHospedaje As TextBox
    Friend WithEvents Label71 As Label
    Friend WithEvents txtAlimentacion As TextBox
    Friend WithEvents Label70 As Label
    Friend WithEvents txtTransporte As TextBox
    Friend WithEvents Label69 As Label
    Friend WithEvents txtServicioPG As TextBox
    Friend WithEvents Label76 As Label
    Friend WithEvents txtCasoPG As TextBox
    Friend WithEvents Label77 As Label
    Friend WithEvents txtMaquinariaPG As TextBox
    Friend WithEvents Label79 As Label
    Friend WithEvents Button6 As Button
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents Label78 As Label
    Friend WithEvents chk_SeReproceso As CheckBox
    Friend WithEvents chk_SePDI As CheckBox
    Friend WithEvents chk_SeConcesion As CheckBox
    ''' <summary>
    ''' Clicks on the button columns are raised through the owning DataGridView's cell events, not
    ''' by the column objects.
    ''' </summary>
    Friend WithEvents ColActualizar As DataGridViewButtonColumn
    Friend WithEvents ColPedido As DataGridViewButtonColumn
    Friend WithEvents Fecha As DataGridViewTextBoxColumn
    Friend WithEvents ColTipo As DataGridViewTextBoxColumn
    Friend WithEvents Autorizacion As DataGridViewButtonColumn
    Friend WithEvents CodDWH As DataGridViewTextBoxColumn
    Friend WithEvents Estatus As DataGridViewTextBoxColumn
    Friend WithEvents Articulos As DataGridViewTextBoxColumn
    Friend WithEvents Cantidad As DataGridViewTextBoxColumn
    Friend WithEvents CostoTotal As DataGridViewTextBoxColumn
    Friend WithEvents PrecioVentaTotal As DataGridViewTextBoxColumn
    Friend WithEvents ColFum As DataGridViewTextBoxColumn
    Friend WithEvents ColUsuario As DataGridViewTextBoxColumn
    Friend WithEvents chk_VtaAnticipada As CheckBox
    Friend WithEvents CboTipoServicio As ComboBox
    Friend WithEvents chk_SeLevantamiento As CheckBox

    ''' <summary>
    ''' Accion, Id_Maquinaria, Id_Recepcion and iChange are Shared, so there is one copy for the
    ''' class. A value set by one open instance of the form is seen, and can be overwritten, by any
    ''' other instance.
    ''' </summary>
    Private Shared Accion As Integer
    Private Shared Id_Maquinaria, Id_Recepcion As Integer
    Private Shared iChange As Integer
    Private sPedido As String
    Private sEmpresa As String
    Private sSucursal As String
    Private TipoPedido As String
    Private EstatusPedido As String
    Private EstatusCaso As String
    Private EstatusServicio As String
    ''' <summary>
    ''' Until assigned, FechaPedido holds Date.MinValue and the numeric fields below hold zero, so
    ''' those values can mean "never set".
    ''' </summary>
    Private FechaPedido As Date
    Private EstatusImpresion As String
    Private DeptoPedido As String
    Private CodDwhPedido As String
    Private AutoNumSuc As String
    Private AutoNumero As Double
    Private CveEmpresa As Integer
    Private CveSucursal As Integer
    Private Folio As Integer
    Private EstatusPedidoSolicitud As String
    Private ConfirmoPedidoSolicitud As String
    Private AutorizaFactura As String
    Private iServicioPreFacturado As Integer
    ''' <summary>
    ''' These typed tables are created with the form and reused by every print.
    ''' </summary>
    Private dtTempPedidosAlmacen As New dsAlmacen.dtPedidosAlmacenDataTable
    ''' <summary>
    ''' Each form instance builds its own empty tables when it is constructed, so two open forms do
    ''' not share rows.
    ''' </summary>
    Private dtTempRptServicio As New dsTaller.dtMovtosTallerDataTable
    ''' <summary>
    ''' rowTemp is Nothing until a row is assigned to it.
    ''' </summary>
    Private rowTemp As DataRow
    Private MovimientoTaller As String
    Private iSelRow As Integer
    Private ProveedorPedido As String
    ''' <summary>
    ''' hrIni, hrFin and nHrsMO start at TimeSpan.Zero.
    ''' </summary>
    Private hrIni As TimeSpan
    Private hrFin As TimeSpan
    Private nHrsMO As TimeSpan
    Private iSelectTab As Integer

End Class
