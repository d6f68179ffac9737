' Declares fields of a designer-generated partial Windows Forms class: grid columns exposed as
' event sources, and form-level state its methods share, namely four strings, five integers, a SQL
' transaction, two data tables, a row reference and three time spans.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Math
Imports System
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.ComponentModel
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine.ReportDocument
Imports ThoughtWorks.QRCode
Imports System.Drawing.Imaging
Imports dalneZa.dsTallerTableAdapters

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmOrdenServicio
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach to these columns through Handles clauses; the three
    ''' button columns are ColAccion, ColReferencia and ColEvidencia.
    ''' </summary>
    Friend WithEvents ColAccion As DataGridViewButtonColumn
    Friend WithEvents ColOrden As DataGridViewTextBoxColumn
    Friend WithEvents ColTipo As DataGridViewTextBoxColumn
    Friend WithEvents ColFecha As DataGridViewTextBoxColumn
    Friend WithEvents Col_Id_Empleado As DataGridViewTextBoxColumn
    Friend WithEvents ColEmpleado As DataGridViewTextBoxColumn
    Friend WithEvents ColReferencia As DataGridViewButtonColumn
    Friend WithEvents ColEvidencia As DataGridViewButtonColumn
    Friend WithEvents ColServicioTaller As DataGridViewTextBoxColumn
    Friend WithEvents ColEstatus As DataGridViewTextBoxColumn
    Friend WithEvents ColCliente As DataGridViewTextBoxColumn
    Friend WithEvents ColNombreCliente As DataGridViewTextBoxColumn
    Friend WithEvents ColConcepto As DataGridViewTextBoxColumn
    Friend WithEvents ColRenglones As DataGridViewTextBoxColumn
    Friend WithEvents ColPedida As DataGridViewTextBoxColumn
    Friend WithEvents ColPedidoTaller As DataGridViewTextBoxColumn
    Friend WithEvents ColImgEvidencia As DataGridViewTextBoxColumn

    Dim sOSTaller As String
    Dim sEstatusOSTaller As String
    Dim Movimiento As String
    Dim AccionOS As Integer
    Dim AccionOSDet As Integer
    ''' <summary>
    ''' Form-level, so one transaction object can be reached from several methods; it is Nothing
    ''' until assigned.
    ''' </summary>
    Dim Transa As SqlTransaction
    ''' <summary>
    ''' Both tables are created empty along with the form instance.
    ''' </summary>
    Dim dtDetallePedidoMO As New DataTable
    Dim dtOrdenServicio As New dsTaller.dtOrdenServicioDataTable
    ''' <summary>
    ''' Holds a row reference and is Nothing until assigned.
    ''' </summary>
    Dim RowTemDetalle As DataRow
    Dim sEmpresa As String
    Dim iOpcEx1 As Integer '1=Busca texto en cualquier parte, 2=Busca coicidencia exacta de texto, 3=Filtria cuando empieza como el texto
    Dim iSelectTab As Integer
    Dim iSelRow As Integer

#Region "Pedidos Mano de Obra de OSs"
    ''' <summary>
    ''' Each TimeSpan defaults to TimeSpan.Zero until assigned.
    ''' </summary>
    Dim hrIni As TimeSpan
    Dim hrFin As TimeSpan
    Dim nHrsMO As TimeSpan
#End Region

End Class
