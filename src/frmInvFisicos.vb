' Declares, for a Windows Forms form, its grid columns, text boxes, an open-file dialog and a
' button as WithEvents fields, plus private working state: a string, status and action codes, a
' SQL transaction, two data rows and a tab index. WithEvents lets event handlers attach to these
' controls through Handles clauses.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmInvFisicos
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes each column reachable from code anywhere in the same assembly, not only from
    ''' inside this class.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents ColEjercicio As DataGridViewTextBoxColumn
    Friend WithEvents ColPeriodo As DataGridViewTextBoxColumn
    Friend WithEvents ColEstatus As DataGridViewTextBoxColumn
    Friend WithEvents ColFechaApertura As DataGridViewTextBoxColumn
    Friend WithEvents ColFechaCierre As DataGridViewTextBoxColumn
    Friend WithEvents ColResponsable As DataGridViewTextBoxColumn
    Friend WithEvents ColTotalCostoSistema As DataGridViewTextBoxColumn
    Friend WithEvents ColTotalCostoFisico As DataGridViewTextBoxColumn
    Friend WithEvents ColNumArticulos As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents txtRutatxt As TextBox
    Friend WithEvents OpenFileDialog As OpenFileDialog
    Friend WithEvents BtnBuscatxt As Button
    Friend WithEvents TxtMes As TextBox
    Friend WithEvents TxtEjercicio As TextBox
    Friend WithEvents Articulo As DataGridViewTextBoxColumn
    Friend WithEvents Descripcion As DataGridViewTextBoxColumn
    Friend WithEvents ExistenciaSistema As DataGridViewTextBoxColumn
    Friend WithEvents ExistenciaFisica As DataGridViewTextBoxColumn
    Friend WithEvents Diferencia As DataGridViewTextBoxColumn
    Friend WithEvents ExistenciaActual As DataGridViewTextBoxColumn
    Friend WithEvents ColCostoPromedio As DataGridViewTextBoxColumn
    Friend WithEvents ColCostoTotalSistema As DataGridViewTextBoxColumn
    Friend WithEvents ColCostoTotalFisico As DataGridViewTextBoxColumn
    Friend WithEvents AjusteEntradas As DataGridViewTextBoxColumn
    Friend WithEvents AjusteSalidas As DataGridViewTextBoxColumn
    Friend WithEvents Arancel As DataGridViewTextBoxColumn
    Friend WithEvents MovimientoDet As DataGridViewTextBoxColumn

    ''' <summary>
    ''' Dim at class level declares a private field, the same access as the Private fields that
    ''' follow.
    ''' </summary>
    Dim InvMovimiento As String
    Private iEstatusInvFisico As String
    Private AccionInvFisico As Integer
    Private AccionInvFisicoDet As Integer
    ''' <summary>
    ''' Kept as a field so one transaction can outlive a single method call. Any SqlCommand run
    ''' under it must use the same connection the transaction was started on.
    ''' </summary>
    Private Transa As SqlTransaction
    ''' <summary>
    ''' Holds a reference to one DataRow, not a copy of its values.
    ''' </summary>
    Private RowTemDetalle As DataRow
    Private rowTempCredito As DataRow
    Private iSelectTab As Integer
End Class
