' Sets up the case list form: Grid column formatting, paired routines that switch the case-action
' buttons and the exit button in opposite directions, the Load handler and layout on resize. Load
' fills the user, branch, mechanic and activity-type lists, sets the start date 30 days back and
' turns on the broad filter checkboxes. It loads Grid right away only when iOpcExterna is 1 or
' TxtFiltro already holds a number. SizeChanged derives each panel's height from the one that
' contains it.
Partial Public Class frmAbcCasos
    Inherits System.Windows.Forms.Form

    Private WithEvents btnRptServicio As Button
    Public WithEvents CmdResumidoServicio As Button

#Region "DECLARACION DE VARIABLES GLOBALES DEL FORMULARIO"

#Region "EN ESTE REGION ESTAN LAS FUNCIONALIDADES RESCATADAS DEL ANTIGUO CRM"

    ''' <summary>
    ''' Looks each column up by name, so a column renamed in the designer must be renamed here too
    ''' or the lookup fails.
    ''' </summary>
    Private Sub FormateaGrid()
        'Formatea columnas
        Grid.Columns("ColFolio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("ColPrioridad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("ColTipo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("ColFecha").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("ColId_Cliente").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("ColEstatus").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("ColVence").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("ColFechaVence").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("ColFum").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Grid.DefaultCellStyle.Font = New Font("Arial", 8.25, FontStyle.Regular)
        Grid.DefaultCellStyle.Font = New Font("Arial", 8.25, FontStyle.Regular)
    End Sub

    ''' <summary>
    ''' Enables the same five buttons that DesActivaAcciones disables, so a button added to one
    ''' routine belongs in both.
    ''' </summary>
    Private Sub ActivaAcciones()
        CmdNuevo.Enabled = True
        CmdCancelar.Enabled = True
        CmdRefrescar.Enabled = True
        CmdReporteTodos.Enabled = True
        CmdModificarCaso.Enabled = True

    End Sub

    ''' <summary>
    ''' Disables CmdSalir, and DesActivaOpciones enables it again.
    ''' </summary>
    Private Sub ActivaOpciones()

        CmdSalir.Enabled = False


    End Sub

    Private Sub DesActivaAcciones()

        CmdNuevo.Enabled = False
        CmdCancelar.Enabled = False
        CmdReporteTodos.Enabled = False
        CmdRefrescar.Enabled = False
        CmdModificarCaso.Enabled = False

    End Sub

    Private Sub DesActivaOpciones()

        CmdSalir.Enabled = True

    End Sub


#End Region

#End Region

#Region "VARIABLES"

#Region "VARIABLES DE DETALLE DE UN CASO"

#End Region

#End Region

#Region "============================================================  EVENTOS DEL FORMULARIO  ============================================================"

    Private Sub frmAbcCasosCRM_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If iOpcExterna = 1 Then


        End If
    End Sub

    Private Sub frmAbcCasosCRM_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load


        FormateaGrid()


        'llenamos cbogenero
        CargaUsuarios(CboGenero, True, "id")

        pubRellenarCboSucursales(CboSucursal, Glb_Id_Empresa, {Glb_GrupoUsuario, False, "sucursal"})

        'llenamos CboMecanicoResponsable
        CargaEmpleados(CboMecanicoResponsable, True, "", "Mecanico")

        'EL default es que nos muestre los informes de los últimos 30 días  
        DpFechaIni.Value = Format(DateAdd(DateInterval.Day, -30, Date.Today), "dd/MM/yyyy")

        'llenamos los tipos de actividad 
        CargaTiposActividadesCRM(LstTiposActividades)

        ' Setting SelectedIndex to 0 on an empty list raises an error, so the first activity type
        ' is selected only when at least one was loaded.
        If LstTiposActividades.Items.Count >= 1 Then

            LstTiposActividades.SelectedIndex = 0

        End If

        ' Every type, both active and stopped statuses, and every priority are checked, so the
        ' first query is not narrowed.
        chkTipoTodos.Checked = True
        chkEstatusActivo.Checked = True
        chkEstatusDetenido.Checked = True
        chkPrioridadTodos.Checked = True

        CboFiltrar.SelectedIndex = 0

        'Ponemos todos los tabs en cero
        ResetTABS(0)

        ' The two checks are independent, so when both hold RellenaGrid runs twice.
        If iOpcExterna = 1 Then

            RellenaGrid()

        End If


        If IsNumeric(TxtFiltro.Text) Then

            RellenaGrid()

        End If

    End Sub

    Private Sub frmAbcCasosCRM_SizeChanged(sender As Object, e As System.EventArgs) Handles Me.SizeChanged
        ' A failing assignment is skipped and the remaining sizes are still applied.
        On Error Resume Next

        SSTab.Height = Me.Height - 40

        ' Each height is taken from its container minus 40. For example, a form 600 high gives
        ' SSTab 560, and with FrameConsultas at 120, Grid gets 400.
        Grid.Height = SSTab.Height - FrameConsultas.Height - 40

        TabDet.Height = SSTab.Height - FrameDetallesCaso.Height - FrameActividades.Height - 40

        ' The three detail grids share TabDet's height.
        GridActividades.Height = TabDet.Height
        GridArti.Height = TabDet.Height
        GridMO.Height = TabDet.Height
        GridActividades.Width = SSTab.Width - FrameDetallesCaso.Width


    End Sub


#End Region

End Class
