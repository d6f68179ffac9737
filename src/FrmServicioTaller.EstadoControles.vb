Partial Public Class FrmServicioTaller
    Inherits System.Windows.Forms.Form

#Region "Botones y Opciones por Pestaña"
    ''' <summary>
    ''' Shows the toolbar of the selected tab: the list of services (new, modify, view, delete,
    ''' export), a service's orders (new order, mechanic's exit, cancel, process, service order and
    ''' the labour buttons) or the reception data (accept, cancel).
    ''' </summary>
    Private Sub ActivaAcciones()
        Dim TabName As String
        TabName = SSTab.SelectedTab.Name.Trim.ToUpper

        CmdNuevo.Visible = (TabName = "TABSERVICIOS")
        CmdModificar.Visible = (TabName = "TABSERVICIOS")
        CmdConsultar.Visible = (TabName = "TABSERVICIOS")
        CmdEliminar.Visible = (TabName = "TABSERVICIOS")
        BtnExportarAExcel.Visible = (TabName = "TABSERVICIOS")

        CmdNuevoPedido.Visible = (TabName = "TABPEDIDOS")
        CmdSalidaMecanico.Visible = (TabName = "TABPEDIDOS")
        CmdCancelar.Visible = (TabName = "TABPEDIDOS")
        CmdActualizar.Visible = (TabName = "TABPEDIDOS")
        cmdMO.Visible = (TabName = "TABPEDIDOS")
        BtnAgregarMO.Visible = (TabName = "TABPEDIDOS")
        BtnEliminarMO.Visible = (TabName = "TABPEDIDOS")

        CmdRefrescar.Visible = (TabName = "TABSERVICIOS" Or TabName = "TABPEDIDOS")
        CmdReporte.Visible = (TabName = "TABSERVICIOS" Or TabName = "TABPEDIDOS")

        CmdAceptar.Visible = (TabName = "TABDATOS")
        CmdCancela.Visible = (TabName = "TABDATOS")
        If TabName = "TABSERVICIOS" Then
            CmdSalir.Visible = True
            CmdRegresar.Visible = False
        ElseIf TabName = "TABDATOS" Then
            CmdSalir.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Leaves the editing state: the tab keeps its own toolbar and Aceptar/Cancelar go away.
    ''' </summary>
    Private Sub DesActivaAcciones()
        ActivaAcciones()
        CmdAceptar.Visible = False
        CmdCancela.Visible = False
    End Sub

    ''' <summary>
    ''' The line buttons of the open order; each button is then enabled by the order's status.
    ''' </summary>
    Private Sub ActivaOpciones()
        FrameAccionesArticulos.Enabled = True
    End Sub

    Private Sub DesActivaOpciones()
        FrameAccionesArticulos.Enabled = False
    End Sub
#End Region

    ''' <summary>
    ''' With "NUEVO" (a new order) the line buttons are enabled.
    ''' </summary>
    Private Sub ActivaControles(ByVal sModo As String)
        If sModo.Trim.ToUpper = "NUEVO" Then
            CmdAgregaArticulos.Enabled = True
            CmdModificaArticulos.Enabled = True
            CmdConsultaArticulos.Enabled = True
            CmdQuitaArticulos.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Clears the reception data (client, machine, concept, hours and checklist).
    ''' </summary>
    Private Sub Reset()
        TxtId_Recepcion.Text = ""
        lblEstatusServicio.Text = ""
        TxtId_Cliente.Text = ""
        TxtNomCliente.Text = ""
        txtEstatusCli.Text = ""
        ' The global client id is cleared too, so a later search does not pick up the previous
        ' selection.
        Glb_IdCliente = ""
        TxtId_Maquinaria_R.Text = ""
        TxtMarca_R.Text = ""
        TxtModelo_R.Text = ""
        TxtSerie_R.Text = ""
        TxtTipoMaquinaria_R.Text = ""
        TxtConcepto_R.Text = ""
        txtHorasServicio.Text = ""

        txtSerieInspeccionMaq.Text = ""
        txtFolioInspeccionMaq.Text = ""
        txtResponsableCheckList.Text = ""
        txtDeDir.Text = ""
        txtDeCiudad.Text = ""
        txtDeEdo.Text = ""
        txtDePais.Text = ""
        txtADir.Text = ""
        txtACiudad.Text = ""
        txtAEdo.Text = ""
        txtAPais.Text = ""
    End Sub

    Private Sub FormateaGrid()
        On Error GoTo L0
        GridServicios.DefaultCellStyle.Font = New Font("Arial", 8.25, FontStyle.Regular)
        GridPedidos.DefaultCellStyle.Font = New Font("Arial", 8.25, FontStyle.Regular)
        GridArti.DefaultCellStyle.Font = New Font("Arial", 8.25, FontStyle.Regular)
        GridMO.DefaultCellStyle.Font = New Font("Arial", 8.25, FontStyle.Regular)
        Exit Sub
L0:
        MsgBox(Err.Description, vbCritical, "Error ( FormateaGrid )")
    End Sub

End Class
