' Declares the fields of one part of a partial Windows Forms class: WithEvents check boxes,
' labels, text boxes, masked text boxes, a date picker, a button and grid text columns, plus four
' shared integers and one typed data table per form. It holds no methods, so no data or control
' flows through it.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmInspeccionDiaria
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, any handler that names one of them with Handles is
    ''' attached to whichever control the field holds, and assigning a new control moves those
    ''' handlers to it.
    ''' </summary>
    Friend WithEvents ChkHidraFiltro As System.Windows.Forms.CheckBox
    Friend WithEvents ChkHidraAceite As System.Windows.Forms.CheckBox
    Friend WithEvents ChkTransmisionFiltro As System.Windows.Forms.CheckBox
    Friend WithEvents ChkTransmisionAceite As System.Windows.Forms.CheckBox
    Friend WithEvents ChkMotorFiltro As System.Windows.Forms.CheckBox
    Friend WithEvents ChkMotorAceite As System.Windows.Forms.CheckBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents ChkEngrasado As System.Windows.Forms.CheckBox
    Friend WithEvents ChkSopleteoRadiador As System.Windows.Forms.CheckBox
    Friend WithEvents ChkSopleteoFiltro As System.Windows.Forms.CheckBox
    Friend WithEvents ChkArranque As System.Windows.Forms.CheckBox
    Friend WithEvents ChkHidraulico As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAnticongelante As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAceite As System.Windows.Forms.CheckBox
    Friend WithEvents TxtNomCliente As System.Windows.Forms.TextBox
    Friend WithEvents ChkTodasCorrectivo As System.Windows.Forms.CheckBox
    Friend WithEvents ChkTodasPreventivo As System.Windows.Forms.CheckBox
    Friend WithEvents ChkTodasDiaria As System.Windows.Forms.CheckBox
    Friend WithEvents DpFechaRec As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtContratoFiltro As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnBuscaEmpleado As System.Windows.Forms.Button
    Friend WithEvents txtIDEmpleado As System.Windows.Forms.TextBox
    Friend WithEvents txtEmpleado As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtContrato As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A masked text box limits typing to its Mask, so its Text may hold literal mask characters as
    ''' well as what the user typed.
    ''' </summary>
    Friend WithEvents TxtFin As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TxtInicio As System.Windows.Forms.MaskedTextBox
    ''' <summary>
    ''' These fields hold column objects only; the values shown live in the cells of each row.
    ''' </summary>
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Contrato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Maquinaria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Marca As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Modelo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoMaquinaria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Empleado As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Names the same column type through an imported namespace rather than the full path used
    ''' above.
    ''' </summary>
    Friend WithEvents Fecha As DataGridViewTextBoxColumn
    Friend WithEvents ColFum As DataGridViewTextBoxColumn
    Friend WithEvents ColUsuario As DataGridViewTextBoxColumn
    Friend WithEvents Button1 As Button

    ''' <summary>
    ''' Shared, so every open instance of this form reads and overwrites one copy of these integers,
    ''' and each starts at 0 until assigned.
    ''' </summary>
    Private Shared Accion As Integer
    Private Shared iID As Integer
    Private Shared iChange As Integer
    Private Shared ID_Diaria As Integer

    ''' <summary>
    ''' Unlike the shared integers, each form instance creates its own empty table when it is
    ''' constructed.
    ''' </summary>
    Private dtInspeccionDiaria As New dsTaller.dtInspeccionDiariaDataTable
End Class
