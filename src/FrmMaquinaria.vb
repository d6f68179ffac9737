' Declares the controls and state of a machinery form as one part of a designer-attributed partial
' class. It holds a filter checkbox, two sets of division, family and department text boxes, a tax
' box, engine and transmission serial boxes, a sale button, and the column set of a grid showing
' one machine per row. Three shared integer fields round it out.
Imports CrystalDecisions.CrystalReports.Engine
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmMaquinaria
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets procedures of this class wire to these controls' events through Handles
    ''' clauses, and Friend opens them to the whole assembly.
    ''' </summary>
    Friend WithEvents chk_EsPropiaFiltro As CheckBox
    Friend WithEvents txtDivisionMnueva As TextBox
    Friend WithEvents txtFamiliaMnueva As TextBox
    Friend WithEvents txtDeptoMnueva As TextBox
    Friend WithEvents txtIVA As TextBox
    Friend WithEvents txtFamiliaMusada As TextBox
    Friend WithEvents txtDeptoMusada As TextBox
    Friend WithEvents txtDivisionMusada As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtSerieTransmision As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txtSerieMotor As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents CmdVenta As Button
    Friend WithEvents ColId_Maquinaria As DataGridViewTextBoxColumn
    Friend WithEvents ColImagen As DataGridViewTextBoxColumn
    ''' <summary>
    ''' This is the grid's only button column, so each row gets one clickable cell while every other
    ''' column shows text.
    ''' </summary>
    Friend WithEvents ColVerFoto As DataGridViewButtonColumn
    Friend WithEvents ColAlta As DataGridViewTextBoxColumn
    Friend WithEvents ColId_Cliente As DataGridViewTextBoxColumn
    Friend WithEvents ColCliente As DataGridViewTextBoxColumn
    Friend WithEvents ColMarca As DataGridViewTextBoxColumn
    Friend WithEvents ColTipo As DataGridViewTextBoxColumn
    Friend WithEvents ColModelo As DataGridViewTextBoxColumn
    Friend WithEvents ColArticulo As DataGridViewTextBoxColumn
    Friend WithEvents ColSerie As DataGridViewTextBoxColumn
    Friend WithEvents ColSerieMotor As DataGridViewTextBoxColumn
    Friend WithEvents ColSerieTransmision As DataGridViewTextBoxColumn
    Friend WithEvents ColOC As DataGridViewTextBoxColumn
    Friend WithEvents ColRecPed As DataGridViewTextBoxColumn
    Friend WithEvents ColCosto As DataGridViewTextBoxColumn
    Friend WithEvents ColAcondicionamiento As DataGridViewTextBoxColumn
    Friend WithEvents ColCostoFinal As DataGridViewTextBoxColumn
    Friend WithEvents ColHrsMO As DataGridViewTextBoxColumn
    Friend WithEvents ColUltUbicacion As DataGridViewTextBoxColumn
    Friend WithEvents ColFum As DataGridViewTextBoxColumn
    Friend WithEvents ColUsuario As DataGridViewTextBoxColumn
    Friend WithEvents ColComentarios As DataGridViewTextBoxColumn

    '/CONTROL DE OPCIONES
    Private Shared iAccion As Integer
    ''' <summary>
    ''' Being Shared, iAccion, Id_Maquinaria and iChange belong to the class, not an instance, so
    ''' every open copy of the form reads and overwrites the same values. Each starts at zero until
    ''' assigned.
    ''' </summary>
    Private Shared Id_Maquinaria As Integer
    Private Shared iChange As Integer
End Class
