' Partial Windows Forms class that declares the form's controls, the columns of a movements grid
' and a few working fields. Every control and column is held in a Friend WithEvents field, so
' handlers written with Handles clauses attach to whatever instance the field currently holds. The
' form also holds three string fields, a typed data table created with each instance, and one
' Shared integer whose value is common to all instances.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Bitmap
Imports System.Math

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMovimientosMaquinaria
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds non-visual components; as a plain field it stays Nothing until something assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with a Handles clause on these fields receive the control's events;
    ''' assigning a different control to a field moves those handlers to the new control, and
    ''' setting it to Nothing detaches them.
    ''' </summary>
    Friend WithEvents CboModeloFiltro As System.Windows.Forms.ComboBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents CboTipoFiltro As System.Windows.Forms.ComboBox
    Friend WithEvents CboMarcaFiltro As System.Windows.Forms.ComboBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents gBoxInspeccionMaq As System.Windows.Forms.GroupBox
    Friend WithEvents txtSerieInspeccionMaq As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents txtResponsableCheckList As System.Windows.Forms.TextBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents dpFechaChekList As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents txtAPais As System.Windows.Forms.TextBox
    Friend WithEvents txtFolioInspeccionMaq As System.Windows.Forms.TextBox
    Friend WithEvents txtAEdo As System.Windows.Forms.TextBox
    Friend WithEvents btnBuscaFolioInsMaq As System.Windows.Forms.Button
    Friend WithEvents txtACiudad As System.Windows.Forms.TextBox
    Friend WithEvents txtADir As System.Windows.Forms.TextBox
    Friend WithEvents txtDePais As System.Windows.Forms.TextBox
    Friend WithEvents txtDeEdo As System.Windows.Forms.TextBox
    Friend WithEvents txtDeCiudad As System.Windows.Forms.TextBox
    Friend WithEvents txtDeDir As System.Windows.Forms.TextBox
    Friend WithEvents rbNinguno As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rbOtro As System.Windows.Forms.RadioButton
    Friend WithEvents rbCliente As System.Windows.Forms.RadioButton
    Friend WithEvents rbPropio As System.Windows.Forms.RadioButton
    Friend WithEvents txtChofer As System.Windows.Forms.TextBox
    Friend WithEvents txtPlacasTransporte As System.Windows.Forms.TextBox
    Friend WithEvents txtTransporte As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents BtnBuscaCliente As System.Windows.Forms.Button
    Friend WithEvents TxtId_Cliente As System.Windows.Forms.TextBox
    Friend WithEvents TxtNomCliente As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtHoras As System.Windows.Forms.TextBox
    Friend WithEvents TxtComentarios As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Grid columns are kept as fields so code can reach them directly instead of by index or name;
    ''' ColActualizar and ColReferencia are button columns, and their clicks arrive through the
    ''' owning DataGridView's cell events, since a column raises no click event of its own.
    ''' </summary>
    Friend WithEvents ColActualizar As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents ColMovimiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColEntada_Salida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColTipoMovto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColReferencia As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents ColEstatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColConcepto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColId_Maq As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColTipoMaq As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColMarca As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColModelo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSerie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColFum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColId_Usuario As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Shared, so a single value is seen by every instance of this form and outlives any one of
    ''' them; it starts at 0, and a change made through one instance is seen by all others.
    ''' </summary>
    Private Shared iAccionMovMaq As Int32

    ''' <summary>
    ''' Class-level Dim makes these Private instance fields that start as Nothing, so code that
    ''' reads one before it is assigned gets Nothing rather than an empty string.
    ''' </summary>
    Dim sMovimiento, sTipoMovimiento, sReferencia As String

    ''' <summary>
    ''' Typed table from the dsTaller dataset.
    ''' </summary>
    Dim dtTempMovtoMaq As New dsTaller.dtMovtoMaquinariaDataTable

End Class
