' Declares part of a Windows Forms form class, marked as designer-generated: its grid columns,
' text boxes, labels, panel, list box, combo box and tab page, plus a Crystal Reports document.
' WithEvents on these fields lets methods of the class handle their events with Handles clauses.
' Beside the controls it keeps private values for a case and two typed data tables that are
' created once with the form and refilled for reports.
Imports System.Data.Odbc
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.ComponentModel
Imports Excel = Microsoft.Office.Interop.Excel
Imports S = System
Imports ThoughtWorks.QRCode.Codec
Imports ThoughtWorks.QRCode
Imports ThoughtWorks.QRCode.Codec.Data
Imports System
Imports System.Drawing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAbcCasos
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend access lets other code in the same assembly reach these columns. A
    ''' DataGridViewTextBoxColumn shows each cell's value as editable text.
    ''' </summary>
    Friend WithEvents ColImpuestoPrecioVenta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSubtotalCosto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSubtotalPrecioVenta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Rec As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDevuelta As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The report document is held as a field rather than a local, so the same object stays
    ''' reachable between method calls on the form.
    ''' </summary>
    Friend WithEvents Reporte As CrystalDecisions.CrystalReports.Engine.ReportDocument
    Friend WithEvents txtGeneroCaso As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents pnlServicioInfo As System.Windows.Forms.Panel
    Friend WithEvents LstTiposActividades As System.Windows.Forms.ListBox
    ''' <summary>
    ''' ColFolio is a button column, so its cells draw as buttons. The column raises no click event
    ''' of its own; a click arrives through the owning grid's cell click events.
    ''' </summary>
    Friend WithEvents ColFolio As DataGridViewButtonColumn
    Friend WithEvents ColPrioridad As DataGridViewTextBoxColumn
    Friend WithEvents ColFecha As DataGridViewTextBoxColumn
    Friend WithEvents ColTipo As DataGridViewTextBoxColumn
    Friend WithEvents ColAsunto As DataGridViewTextBoxColumn
    Friend WithEvents ColEstatus As DataGridViewTextBoxColumn
    Friend WithEvents ColId_Cliente As DataGridViewTextBoxColumn
    Friend WithEvents ColNombreCliente As DataGridViewTextBoxColumn
    Friend WithEvents ColAsignadoA As DataGridViewTextBoxColumn
    Friend WithEvents ColMecanico As DataGridViewTextBoxColumn
    Friend WithEvents ColVence As DataGridViewTextBoxColumn
    Friend WithEvents ColFechaVence As DataGridViewTextBoxColumn
    Friend WithEvents ColGenero As DataGridViewTextBoxColumn
    Friend WithEvents ColFum As DataGridViewTextBoxColumn
    Friend WithEvents colId_Genero As DataGridViewTextBoxColumn
    Friend WithEvents txtNMecanicoR As TextBox
    Friend WithEvents txtId_MecanicoR As TextBox
    Friend WithEvents Label38 As Label
    Friend WithEvents CboSucursal As ComboBox
    Friend WithEvents Label50 As Label
    Friend WithEvents tabComentarios As TabPage
    Friend WithEvents ColId As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Image columns draw an Image value in each cell instead of text.
    ''' </summary>
    Friend WithEvents ColTipoImagen As DataGridViewImageColumn
    Friend WithEvents ColTipoLlamada As DataGridViewTextBoxColumn
    Friend WithEvents ColFechaLlamada As DataGridViewTextBoxColumn
    Friend WithEvents ColPrioridadActividad As DataGridViewTextBoxColumn
    Friend WithEvents ColDescripcionActividad As DataGridViewTextBoxColumn
    Friend WithEvents ColRegistradaPor As DataGridViewTextBoxColumn
    Friend WithEvents GridComentarios As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewImageColumn1 As DataGridViewImageColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents txtEstatusServicio As TextBox

    ''' <summary>
    ''' These fields carry case values between methods of the form. Until assigned, the two strings
    ''' are Nothing and Id_GeneroCaso is 0.
    ''' </summary>
    Private FolioCaso As String
    Private id_ClienteCaso As String
    ''' <summary>
    ''' Unlike its neighbours, iOpcExterna is Public, so code outside the form can set it. As an
    ''' Integer it reads 0 until assigned.
    ''' </summary>
    Public iOpcExterna As Integer
    Private Id_GeneroCaso As Integer
#Region "VARIABLES RESUMEN SERVICIO"
    ''' <summary>
    ''' This typed table is created with the form and refilled for the service summary.
    ''' </summary>
    Private dtTempRptServicio As New dsAlmacen.dtMovtosTallerDataTable
    ''' <summary>
    ''' rowTemp is typed as a plain DataRow rather than a row of the typed table above, so it can
    ''' refer to a row from any DataTable.
    ''' </summary>
    Private rowTemp As DataRow
#End Region


#Region "DATOS GENERALES SERVICIO PARA REPORTE"
    ''' <summary>
    ''' This is also created with the form and refilled for the summarized service report.
    ''' </summary>
    Private dtTempRptCasosResumido As New dsControlTaldedex.dtCasosServicioResumidoDataTable

#End Region


End Class
