' Keeps service-by-contract records: a list tab shows the current company's contracts with
' optional filters, and a data tab edits one contract's client, contract number, date, concept and
' the machines it covers. The New, Modify, Consult and Delete buttons set the shared Accion code;
' CmdAceptar_Click saves only for New (insert) and Modify (rewrite), then Regresar returns to the
' list. sMovimiento carries the chosen contract's movement from grid clicks, loaders and saves to
' the report launcher and the update. Every query runs on the shared connection Glb_cnnServer with
' one reader open at a time, and both save paths write the contract row before its machine rows.
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine

Public Class FrmServiciosContrato
    ''' <summary>
    ''' Action code: 1 for New, 2 for Modify, 3 for Consult, 4 for Delete and 0 after Cancel; only 1
    ''' and 2 make CmdAceptar_Click write anything. Like the other Shared fields here, it belongs to
    ''' the class, so every instance of this form reads and writes the same value.
    ''' </summary>
    Private Shared Accion As Integer
    Private Shared Id_Maquinaria As Integer
    ''' <summary>
    ''' Movement of the contract being modified, consulted or deleted, shown in confirmation prompts
    ''' and window titles.
    ''' </summary>
    Private Shared Id_Recepcion As Integer
    ''' <summary>
    ''' Held at 0 while the Load handler sets the starting control values and set to 1 once they are
    ''' in place.
    ''' </summary>
    Private Shared iChange As Integer
    ''' <summary>
    ''' Movement of the contract last picked, loaded or inserted. It is written by a grid click,
    ''' Modify, Delete, TraerDatos and Insertar, and read by the report button, the Modify save and
    ''' the insert message.
    ''' </summary>
    Private Shared sMovimiento As String = "000000"
    Private EstatusServicio As String
    Private EstatusImpresion As String
    Private Folio As Integer
    Private dtTempPedidosAlmacen As New dsAlmacen.dtPedidosAlmacenDataTable
    ''' <summary>
    ''' Holds the report rows built by GeneraReporteServicio; it is cleared on each call, so it only
    ''' ever contains one movement's lines.
    ''' </summary>
    Private dtTempRptServicio As New dsAlmacen.dtMovtosTallerDataTable
    ''' <summary>
    ''' Scratch row reused by GeneraReporteServicio; each record gets a fresh NewRow before being
    ''' added to dtTempRptServicio.
    ''' </summary>
    Private rowTemp As DataRow
    ''' <summary>
    ''' Sets the look of both grids: most columns are centred, the user column of the contracts grid
    ''' is right-aligned, and each grid uses 8.25-point Arial. Columns are looked up by name, so a
    ''' name missing from a grid raises an error that jumps to the message box and leaves the later
    ''' columns unformatted.
    ''' </summary>
    Private Sub FormateaGrid()
        On Error GoTo L0
        GridServicios.Columns("ColMovimiento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GridServicios.Columns("ColIdCliente").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GridServicios.Columns("ColNomCliente").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GridServicios.Columns("ColContrato").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GridServicios.Columns("ColFechaContrato").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GridServicios.Columns("ColConcepto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GridServicios.Columns("ColNumMaquinas").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GridServicios.Columns("ColEstatus").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GridServicios.Columns("ColFumS").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GridServicios.Columns("ColIdUsuarioS").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        'set the cell font to ARIAL
        GridServicios.DefaultCellStyle.Font = New Font("Arial", 8.25, FontStyle.Regular)

        GridMaquinaria.Columns("ColId_Maquinaria").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GridMaquinaria.Columns("ColTipoMaquinaria").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GridMaquinaria.Columns("ColMarca").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GridMaquinaria.Columns("ColModelo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GridMaquinaria.Columns("ColSerie").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GridMaquinaria.Columns("ColSerieMotor").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GridMaquinaria.Columns("ColSerieTransmision").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GridMaquinaria.Columns("ColFum").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GridMaquinaria.Columns("ColUsuario").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GridMaquinaria.DefaultCellStyle.Font = New Font("Arial", 8.25, FontStyle.Regular)
        Exit Sub
L0:
        MsgBox(Err.Description, vbCritical, "Error ( FormateaGrid )")
    End Sub
    ''' <summary>
    ''' Chooses the button set from the name of the selected tab, so it must run after ResetTABS has
    ''' switched tabs. The list tab shows New, Modify, Consult, Delete and Exit; the data tab shows
    ''' only Accept and Cancel. Refrescar is made visible in every case, and any other tab name
    ''' changes nothing else.
    ''' </summary>
    Private Sub ActivaAcciones()
        Dim TabName As String
        CmdRefrescar.Visible = True
        TabName = SSTab.SelectedTab.Name.Trim.ToUpper
        If TabName = "TABSERVICIOS" Then
            CmdNuevo.Visible = True
            CmdModificar.Visible = True
            CmdConsultar.Visible = True
            CmdEliminar.Visible = True
            CmdAceptar.Visible = False
            CmdCancela.Visible = False
            CmdSalir.Visible = True
        ElseIf TabName = "TABDATOS" Then
            CmdNuevo.Visible = False
            CmdModificar.Visible = False
            CmdConsultar.Visible = False
            CmdEliminar.Visible = False
            CmdAceptar.Visible = True
            CmdCancela.Visible = True
            CmdAceptar.Enabled = True
            CmdCancela.Enabled = True
            CmdSalir.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Hides Accept and leaves Cancel visible; ResetTABS calls it whenever the list tab is put
    ''' back.
    ''' </summary>
    Private Sub DesActivaAcciones()
        CmdAceptar.Visible = False
        CmdCancela.Visible = True
    End Sub
    ''' <summary>
    ''' Disables the add, remove and search-machine buttons, so the machine list can only be edited
    ''' after New, Modify or Consult enables them again.
    ''' </summary>
    Private Sub DesActivaOpciones()
        btnAgregarMaq.Enabled = False
        BtnEliminarMaq.Enabled = False
        Button1.Enabled = False

    End Sub
    ''' <summary>
    ''' Clears the data tab only when it is the selected tab; on the list tab the call does nothing.
    ''' It also empties the shared Glb_IdCliente and the machine grid, so the next contract starts
    ''' with no client and no machines.
    ''' </summary>
    Private Sub Reset()
        Dim TabName As String
        TabName = SSTab.SelectedTab.Name.Trim.ToUpper
        If TabName = "TABDATOS" Then
            Me.Txt_Movto.Text = ""
            Me.TxtId_Cliente.Text = ""
            Me.TxtNomCliente.Text = ""
            ' Visual Basic converts the formatted text back to a Date using the current culture,
            ' so the control holds today at midnight.
            Me.DpFechaContrato.Value = Format(Date.Today, "dd/MM/yyyy")
            Me.TxtConcepto.Text = ""
            Me.lblEstatusServicio.Text = ""
            Glb_IdCliente = ""
            txt_Id_Maquinaria.Text = ""
            txtMarca.Text = ""
            txtModelo.Text = ""
            txtTipoMaquinaria.Text = ""
            txtSerie.Text = ""
            txtContrato.Text = ""
            GridMaquinaria.Rows.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Unlocks the contract header fields and the client search. New and Modify use it, while
    ''' Consult keeps them locked with DesActivaControles.
    ''' </summary>
    Private Sub ActivaControles()
        Me.TxtId_Cliente.Enabled = True
        Me.txtContrato.Enabled = True
        Me.BtnBuscaCliente.Enabled = True
        Me.DpFechaContrato.Enabled = True
        Me.TxtConcepto.Enabled = True
    End Sub

    Private Sub DesActivaControles()
        Me.TxtId_Cliente.Enabled = False
        Me.txtContrato.Enabled = False
        Me.BtnBuscaCliente.Enabled = False
        Me.DpFechaContrato.Enabled = False
        Me.TxtConcepto.Enabled = False
    End Sub

    ''' <summary>
    ''' Starts with only the list tab, the machine buttons disabled and the status filter preset.
    ''' The contracts grid stays empty until Refrescar runs RellenaGridServicios.
    ''' </summary>
    Private Sub FrmServiciosContrato_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo L0

        iChange = 0
        ResetTABS(0)
        DesActivaOpciones()
        Me.CboEstatus.SelectedIndex = 1
        iChange = 1
        FormateaGrid()
        Exit Sub
L0:
        MsgBox(Err.Description)
    End Sub

    ''' <summary>
    ''' Stretches the tab control to the form height less the button panel, then each grid to the
    ''' tab height less its own panels, each with a 40-pixel margin. Any error from these
    ''' assignments is ignored, so resizing never shows a message.
    ''' </summary>
    Private Sub FrmServiciosContrato_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        On Error Resume Next
        SSTab.Height = Me.Height - FrmOpcPedidos.Height - 40
        GridServicios.Height = SSTab.Height - FrameConsultas.Height - 40
        GridMaquinaria.Height = SSTab.Height - GpoE.Height - GpoP.Height - 40
    End Sub
    ''' <summary>
    ''' Loads the machines linked to the movement shown in Txt_Movto, so TraerDatos must fill that
    ''' box first. Each machine is joined to its brand, model and machine type; a machine missing
    ''' any of these rows does not appear. The grid is cleared only after the reader opens, so a
    ''' query failure leaves the previous rows in place. The form title then reports how many rows
    ''' were added.
    ''' </summary>
    Private Sub RellenaGridMaquinas()
        On Error GoTo L0
        Dim Sel As String
        Dim Cmd As SqlCommand
        Dim DReg As SqlDataReader
        Dim Estatus As String
        Dim Cont As Integer
        Sel = ""
        Sel = Sel & "  Select  M1.Id_Maquinaria, "
        Sel = Sel & " M1.Serie,"
        Sel = Sel & " M3.Modelo,"
        Sel = Sel & " M4.TipoMaquinaria,"
        Sel = Sel & " M2.Marca, S.id_usuario,S.Fum,S.Movimiento,S.Estatus "

        Sel = Sel & " From  ServiciosContratoMaq S"
        Sel = Sel & " inner join Maquinaria M1 on S.Id_Maquinaria = M1.Id_Maquinaria "
        Sel = Sel & " inner join Marcas M2 on M1.id_marca                       =   M2.id_marca         "
        Sel = Sel & " inner join ModeloMaquinaria M3 on M1.Id_Modelo            =   M3.Id_Modelo        "
        Sel = Sel & " inner join TipoMaquinaria   M4 on M3.Id_TipoMaquinaria    =   M4.Id_TipoMaquinaria"

        ' Machine id 0 is left out of the list.
        Sel = Sel & " Where M1.id_Maquinaria <> 0"
        Sel = Sel & " and S.Movimiento = @Movimiento"

        Sel = Sel & " Order By M1.id_maquinaria                                                         "

        Cmd = New SqlCommand(Sel, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Movimiento", Me.Txt_Movto.Text.Trim)
        DReg = Cmd.ExecuteReader
        Cont = 0
        Me.Cursor = Cursors.WaitCursor
        GridMaquinaria.Rows.Clear()

        If DReg.HasRows Then
            Do While DReg.Read
                Estatus = UCase(Trim(DReg!Estatus))

                If Estatus = "CAPTURA" Then
                    Estatus = "Act"
                Else
                    Estatus = ""
                End If

                ' Values are positional, in the order FormateaGrid lists the columns: id, type,
                ' brand, model and serie, then blank engine and transmission serials, then the
                ' last-modified stamp as day/month/year with time, the user and the movement.
                GridMaquinaria.Rows.Add(DReg!Id_Maquinaria, Trim(DReg!TipoMaquinaria), Trim(DReg!Marca), Trim(DReg!Modelo), Trim(DReg!Serie), "", "", Format(DReg!fum, "dd/MM/yyyy HH:mm:ss"), Trim(DReg!Id_Usuario), Trim(DReg!Movimiento))
                Cont = Cont + 1

            Loop
        End If

        ' With three linked machines, the title ends in "(3) Maquinas en Servicio por Contrato".
        Me.Text = My.Application.Info.ProductName & " (" & Cont & ") Maquinas en Servicio por Contrato"
        Me.Cursor = Cursors.Default
        DReg.Close()
        DReg = Nothing
        Cmd = Nothing
        Exit Sub
L0:
        ' The reader is closed on failure too, because the shared connection cannot run another
        ' command while a reader is open on it unless multiple active result sets are enabled.
        If DReg IsNot Nothing Then DReg.Close()
        DReg = Nothing
        Cmd = Nothing
        Me.Cursor = Cursors.Default
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( RellenaGridMaquina )")
    End Sub

    ''' <summary>
    ''' Writes one link between a contract movement and a machine, stamped with the current user and
    ''' the server's time. It returns True once the insert succeeds; on any error it shows the
    ''' message and returns False, and callers stop their loop there. No transaction wraps the
    ''' calls, so links written before a failure remain.
    ''' </summary>
    Private Function InsertaMaquina(ByVal sMovto As String, ByVal iId_Maquinaria As Integer) As Boolean
        On Error GoTo L0

        InsertaMaquina = False
        Me.Cursor = Cursors.WaitCursor
        Dim Sel As String
        Dim Cmd As SqlCommand
        Sel = " Insert Into ServiciosContratoMaq (Movimiento, Id_Maquinaria, Estatus, Id_Usuario, Fum)"
        ' The status 'Activo' is the value RellenaGridServicios counts when it computes the number
        ' of machines per contract.
        Sel = Sel & " Values (@Movimiento, @Id_Maquinaria, 'Activo', @Id_Usuario, getdate())"
        Cmd = New SqlCommand(Sel, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Movimiento", sMovto.Trim)
        Cmd.Parameters.AddWithValue("@Id_Maquinaria", iId_Maquinaria)
        Cmd.Parameters.AddWithValue("@Id_Usuario", Glb_Usuario)
        Cmd.ExecuteNonQuery()
        Cmd = Nothing
        InsertaMaquina = True
        Me.Cursor = Cursors.Default

        Exit Function
L0:
        Me.Cursor = Cursors.Default

        InsertaMaquina = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( InsertaMaquina )")
    End Function

    Private Sub CmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills dtTempRptServicio with one row per order line of the reception whose folio equals the
    ''' movement in the current row of the contracts grid, using the second query of
    ''' EstableceSqlReporte. It returns True only when at least one line was read; an empty result
    ''' leaves the table cleared and returns False.
    ''' </summary>
    Private Function GeneraReporteServicio() As Boolean
        On Error GoTo L0
        Dim Sel As String
        Dim Cmd As SqlCommand
        Dim DReg As SqlDataReader
        Sel = EstableceSqlReporte(2)  'tipo de servicio

        GeneraReporteServicio = False
        Cmd = New SqlCommand(Sel, Glb_cnnServer)
        ' Needs a current cell; with none, the lookup raises an error that lands in L0 and the
        ' function returns False.
        Cmd.Parameters.AddWithValue("@Folio", GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColMovimiento").Value)
        DReg = Cmd.ExecuteReader
        Me.Cursor = Cursors.WaitCursor

        Me.dtTempRptServicio.Rows.Clear()
        If DReg.HasRows Then
            Do While DReg.Read
                rowTemp = dtTempRptServicio.NewRow
                rowTemp.Item("Empresa") = Trim(DReg!Empresa)
                rowTemp.Item("Sucursal_Taller") = Trim(DReg!Sucursal_Taller)
                rowTemp.Item("Sucursal_Proveedor") = Trim(DReg!Sucursal_Proveedor)
                rowTemp.Item("Movimiento") = Trim(DReg!Movimiento)
                rowTemp.Item("Folio") = Trim(DReg!Folio)
                rowTemp.Item("TipoServicio") = Trim(DReg!TipoServicio)
                rowTemp.Item("Caso") = Trim(DReg!Caso)
                rowTemp.Item("EstatusServicio") = Trim(DReg!EstatusServicio)
                ' Dates are stored as text in year/month/day order.
                rowTemp.Item("FechaRecepcion") = Format(DReg!FechaRecepcion, "yyyy/MM/dd")
                rowTemp.Item("Id_Maquinaria") = DReg!Id_Maquinaria
                rowTemp.Item("TipoMaquinaria") = Trim(DReg!TipoMaquinaria)
                rowTemp.Item("Marca") = Trim(DReg!Marca)
                rowTemp.Item("Modelo") = Trim(DReg!Modelo)
                rowTemp.Item("Serie") = Trim(DReg!Serie)
                rowTemp.Item("Id_Cliente") = Trim(DReg!Id_Cliente)
                ' Client and mechanic names are upper-cased; the query already supplies 'No
                ' Especificado' when no mechanic is linked.
                rowTemp.Item("Cliente") = Trim(DReg!Cliente.ToString.ToUpper)
                rowTemp.Item("Mecanico") = Trim(DReg!Mecanico.ToString.ToUpper)
                rowTemp.Item("Concepto") = Trim(DReg!Concepto)
                rowTemp.Item("TipoPedido") = Trim(DReg!TipoPedido)
                rowTemp.Item("FechaPedido") = Format(DReg!FechaPedido, "yyyy/MM/dd")
                rowTemp.Item("Estatus") = Trim(DReg!Estatus)
                rowTemp.Item("Pedido") = Trim(DReg!Pedido)
                rowTemp.Item("Articulo") = Trim(DReg!Articulo)
                rowTemp.Item("Descripcion") = Trim(DReg!Descripcion)
                rowTemp.Item("Cantidad") = DReg!Cantidad
                ' Amounts become text with two decimals through FormatNumber; for example, 1234.5
                ' becomes 1,234.50 where the culture groups thousands with commas.
                rowTemp.Item("costo") = FormatNumber(DReg!Costo, 2)
                rowTemp.Item("ImporteCosto") = FormatNumber(DReg!ImporteCosto, 2)
                rowTemp.Item("ImpIvaCosto") = FormatNumber(DReg!ImpIvaCosto, 2)
                rowTemp.Item("PrecioVenta") = FormatNumber(DReg!PrecioVenta, 2)
                rowTemp.Item("ImportePrecioVenta") = FormatNumber(DReg!ImportePrecioVenta, 2)
                rowTemp.Item("ImpIvaPrecioVenta") = FormatNumber(DReg!ImpIvaPrecioVenta, 2)
                rowTemp.Item("SubtotalCosto") = FormatNumber(DReg!SubtotalCosto, 2)
                rowTemp.Item("SubtotalPrecioVenta") = FormatNumber(DReg!SubtotalPrecioVenta, 2)
                rowTemp.Item("Recibio") = Trim(DReg!Recibio)
                rowTemp.Item("Cotizacion") = DReg!Cotizacion
                rowTemp.Item("Factura") = DReg!Factura
                dtTempRptServicio.Rows.Add(rowTemp)
            Loop
            GeneraReporteServicio = True
        End If
        Me.Cursor = Cursors.Default
        DReg.Close()
        Cmd = Nothing
        DReg = Nothing
        Exit Function
L0:
        Me.Cursor = Cursors.Default
        Cmd = Nothing
        DReg = Nothing

        GeneraReporteServicio = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( GeneraReportePedidos)")
    End Function

    Private Function EstableceSqlReporte(ByVal iOpt As Integer) As String
        Dim Sel As String

        Sel = ""
        If iOpt = 1 Then
            Sel = Sel & " Select  R.movimiento,R.Folio,R.Id_Maquinaria,R.Folio,R.FechaRecepcion,coalesce(P.CodigoAutorizacion,0) as CodigoAutorizacion, "
            Sel = Sel & " R.Concepto,R.Comentarios,C.id_cliente,C.nombre as Cliente,"
            Sel = Sel & " ST.Id_Sucursal as Taller,SP.Id_Sucursal as Almacen ,E.Id_Empresa, "
            Sel = Sel & " M2.marca,T.TipoMaquinaria,m3.modelo,M.serie,U.nombre as Recibio,"
            ' Caso is the highest case folio linked to the reception movement, or 0 when there is
            ' none.
            Sel = Sel & " (Select CoalEsce (Max( FolioCaso),0) From CrmCasos Where ServicioTaller = R.movimiento) As Caso ,"
            Sel = Sel & " P.Pedido,p.fecha as fechapedido,pd.Articulo,a.nombre as Descripcion,Pd.Pedida as cantidad,Pd.recibida as Entregada ,Pd.Pendiente as pendiente,devuelta, pd.Costo as precio ,pd.ImpIvaPrecioVenta as impuesto ,Pd.ImportePrecioVenta   as Importe,"
            Sel = Sel & " P.totalPrecioVenta,C.RFC as RFC_Cli,"
            Sel = Sel & " C.direccion + ' ' + C.entrecalles + ' ' + C.colonia + ' ' + C.ciudad + ' ' + C.edo + ' ' + C.pais + '      CP ' + C.cpostal  as DirCliente, "
            Sel = Sel & " Ta.solicitante,U2.nombre as Autorizo,Em.Nombre  as Mecanico "
            Sel = Sel & " From RecepcionMaquinaria R  "
            Sel = Sel & " inner join Gob_Usuarios U on r.id_usuario_Recibio=u.id  "
            Sel = Sel & " inner join Maquinaria M on M.Id_Maquinaria = R.Id_Maquinaria  "
            Sel = Sel & " inner join Clientes C on M.id_cliente=C.Id_cliente   "
            Sel = Sel & " inner join Marcas M2 on M.id_marca=M2.Id_marca  "
            Sel = Sel & " inner join ModeloMaquinaria  M3 on M.Id_Modelo =M3.Id_modelo "
            Sel = Sel & " inner join TipoMaquinaria T on T.Id_TipoMaquinaria = M3.Id_TipoMaquinaria "
            Sel = Sel & " inner join Empresas  E on E.Id = R.Id_Empresa  "
            Sel = Sel & " inner join Sucursales  ST on ST.Id  = R.Id_sucursal_Taller and ST.Id_Empresa=E.Id_empresa "
            Sel = Sel & " inner join Sucursales  SP on SP.Id = R.Id_sucursal_Proveedor  and SP.Id_Empresa=E.Id_empresa"
            Sel = Sel & " inner join PedidosTaller  P on r.Movimiento  = P.Movimiento"
            Sel = Sel & " inner join PedidosTallerDet  Pd on P.pedido   = pd.pedido  "
            Sel = Sel & " inner join Articulos A  on Pd.Articulo=A.Articulo "
            ' Mechanic, authorization and authorizer use left joins, so an order line still
            ' appears without them; the inner joins drop a line whose reception lacks any of the
            ' related rows.
            Sel = Sel & " left join  Nom_Empleados Em  on R.id_empleado=Em.Id_Empleado  "
            Sel = Sel & " left join  TareasAumentosLimites  Ta on Ta.idAumento =p.CodigoAutorizacion  "
            Sel = Sel & " left join Gob_Usuarios U2 on Ta.idResponsable=U2.id   "
            Sel = Sel & " where P.pedido = @Pedido"
            Sel = Sel & " Order By R.folio,Pd.Renglon"
        ElseIf iOpt = 2 Then
            Sel = Sel & " Select"
            ' The mechanic comes from a subquery and falls back to 'No Especificado' when no
            ' employee matches the reception.
            Sel = Sel & " coalesce((select nombre   from Nom_Empleados "
            Sel = Sel & " where Id_Empleado=R.id_empleado),'No Especificado') as Mecanico,"
            Sel = Sel & " coalesce((select FolioCaso from crmcasos where ServicioTaller=R.movimiento),0) as Caso,"
            Sel = Sel & " R.movimiento, R.tipoServicio, R.Id_Maquinaria, R.Folio, R.FechaRecepcion, R.Concepto,"
            Sel = Sel & " R.Comentarios,C.id_cliente,C.nombre as Cliente, r.id_empleado,  ST.Id_Sucursal as Sucursal_Taller,"
            Sel = Sel & " SP.Id_Sucursal as Sucursal_Proveedor ,E.Id_Empresa as Empresa,  M2.marca,T.TipoMaquinaria,m3.modelo,"
            Sel = Sel & " M.serie,U.nombre as Recibio,   R.CANTIDADARTICULOS, R.NumPEDIDOS as pedidos, R.CostoNeto as CostoTotal ,"
            Sel = Sel & " P.Estatus,R.Estatus as EstatusServicio,P.tipo as TipoPedido,P.fecha as FechaPedido , P.pedido AS PEDIDO,"
            Sel = Sel & " PD.articulo ,PD.Descripcion ,"
            Sel = Sel & " PD.PEDIDA AS CANTIDAD , PD.Costo,PD.ImporteCosto,PD.ImpIvaCosto ,PD.PrecioVenta,PD.ImpIvaPrecioVenta,PD.ImportePrecioVenta ,  "
            Sel = Sel & " PD.SubtotalCosto,PD.SubtotalPrecioVenta ,  Pd.Factura  , PD.Cotizacion "
            Sel = Sel & " From RecepcionMaquinaria R   "
            Sel = Sel & " inner join Gob_Usuarios U on r.id_usuario_Recibio=u.id   "
            Sel = Sel & " inner join Maquinaria M on M.Id_Maquinaria = R.Id_Maquinaria   "
            Sel = Sel & " inner join  Clientes C on M.id_cliente=C.Id_cliente    "
            Sel = Sel & " inner join Marcas M2 on M.id_marca=M2.Id_marca   "
            Sel = Sel & " inner join ModeloMaquinaria  M3 on M.Id_Modelo =M3.Id_modelo  "
            Sel = Sel & " inner join TipoMaquinaria T on T.Id_TipoMaquinaria = M3.Id_TipoMaquinaria  "
            Sel = Sel & " inner join Empresas  E on E.Id = R.Id_Empresa   "
            Sel = Sel & " inner join Sucursales  ST on ST.Id  = R.Id_sucursal_Taller and ST.Id_Empresa=E.Id_empresa  "
            Sel = Sel & " inner join Sucursales  SP on SP.Id = R.Id_sucursal_Proveedor  and SP.Id_Empresa=E.Id_empresa "
            ' Only orders with status 'ACTUALIZAD' contribute lines to this report.
            Sel = Sel & " inner join PedidosTaller  P on r.Movimiento  = P.Movimiento   and P.estatus='ACTUALIZAD' "
            Sel = Sel & " inner join PedidosTallerDet  PD on PD.pedido  = P.pedido  "
            Sel = Sel & " inner join Articulos A  on pd.Articulo=A.Articulo  "
            Sel = Sel & " where R.Folio= @Folio"
            Sel = Sel & " order by pedido,Articulo "
        End If
        Return Sel
    End Function

    ''' <summary>
    ''' Works only on the list tab: it opens the reports page in the default browser with Id=1 and
    ''' the chosen movement. The base address comes from the UrlReportesDWH app setting, or from a
    ''' fixed address when Glb_TipoConexion is REMOTO.
    ''' </summary>
    Private Sub CmdReporte_Click(sender As Object, e As EventArgs) Handles CmdReporte.Click
        Dim TabName As String

        TabName = Me.SSTab.SelectedTab.Name.Trim.ToUpper
        ' On the data tab, the click does nothing.
        If TabName <> "TABSERVICIOS" Then

        ElseIf sMovimiento.Trim.Length <= 0 Then
            MsgBox("No ahi ningun registro seleccionado, verifica la informacion", MsgBoxStyle.Exclamation, "Reporte de Servicios")
            Return
        Else
            Dim sConexRpt As String
            If Trim(UCase(Glb_TipoConexion)) = "REMOTO" Then
                sConexRpt = "http://dwh.workshop.example/DWH/Reportes.aspx?"
            Else
                sConexRpt = System.Configuration.ConfigurationManager.AppSettings("UrlReportesDWH")
            End If
            ' EscapeDataString keeps characters such as spaces or ampersands in the movement from
            ' breaking the query string, so 12 A is sent as 12%20A.
            Process.Start(sConexRpt & "Id=1&sMT=" & Uri.EscapeDataString(sMovimiento.Trim))
        End If
    End Sub

    Private Sub CmdRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdRefrescar.Click
        RellenaGridServicios()
    End Sub

    ''' <summary>
    ''' Lists the current company's contracts with their client name and machine count, narrowed by
    ''' the optional contract, status and client filters. Each filter adds its clause only when its
    ''' box has a value, and rows come out in contract-date order. The status of each row decides
    ''' its colours, and the form title shows how many rows were found.
    ''' </summary>
    Private Sub RellenaGridServicios()
        On Error GoTo L3
        Dim Sel As String
        Dim Cmd As SqlCommand
        Dim DReg As SqlDataReader
        Sel = " Select S.Movimiento,S.Id_Cliente,C.Nombre,"
        Sel = Sel & " S.Contrato,S.FechaContrato,S.Concepto,"
        ' The count covers only machines whose link status is 'Activo', the value InsertaMaquina
        ' writes; a contract with none shows 0.
        Sel = Sel & " Coalesce((Select Count(M.Id_Maquinaria) From  ServiciosContratoMaq M Where M.Movimiento = S.Movimiento and M.Estatus='Activo'),0) as NMaq,"
        Sel = Sel & " S.Estatus, S.Fum, S.Id_Usuario"
        Sel = Sel & " From ServiciosContrato S"
        Sel = Sel & " INNER JOIN Clientes C on S.Id_Cliente = C.Id_Cliente"
        Sel = Sel & " Where "
        Sel = Sel & " S.Id_Empresa = @Id_Empresa"


        If Me.TxtContratoFiltro.Text.Trim.Length() > 0 Then
            ' The contract filter matches anywhere in the number, so 45 also finds C-045-A.
            Sel = Sel & " And S.Contrato like @Contrato"

        End If
        If Trim(Me.CboEstatus.Text) <> "TODOS" Then
            Sel = Sel & " And S.Estatus = @Estatus                     "

        End If
        If Me.txtId_ClienteFiltro.Text.Length() > 0 Then
            Sel = Sel & " And  C.id_cliente = @Id_Cliente         "

        End If

        Sel = Sel & " Order By S.FechaContrato"

        ' All four parameters are always supplied; those whose clause was not appended go unused
        ' by the statement.
        Cmd = New SqlCommand(Sel, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id_Empresa", Glb_Id_Empresa.Trim)
        Cmd.Parameters.AddWithValue("@Contrato", "%" & TxtContratoFiltro.Text.Trim & "%")
        Cmd.Parameters.AddWithValue("@Estatus", Me.CboEstatus.Text)
        Cmd.Parameters.AddWithValue("@Id_Cliente", Me.txtId_ClienteFiltro.Text)
        DReg = Cmd.ExecuteReader

        Dim iCont As New Integer
        iCont = 0
        Me.Cursor = Cursors.WaitCursor

        If Me.GridServicios.Rows.Count >= 0 Then
            Me.GridServicios.Rows.Clear()

        End If

        If DReg.HasRows Then
            Do While DReg.Read
                ' Values follow the column order listed in FormateaGrid, from movement through
                ' user id.
                GridServicios.Rows.Add(Trim(DReg!Movimiento), Trim(DReg!Id_Cliente), Trim(DReg!Nombre), Trim(DReg!Contrato), Format(DReg!FechaContrato, "dd/MM/yyyy"), Trim(DReg!Concepto), DReg!NMaq, Trim(DReg!Estatus), Format(DReg!fum, "dd/MM/yyyy HH:mm:ss"), DReg!Id_Usuario)

                ' The first five cells are coloured by status: dark slate grey with white text for
                ' ACTIVO, yellow with black for CANCELADO, and saddle brown with white for
                ' SUSPENDIDO. Any other status keeps the default style.
                Select Case Trim(UCase(DReg!Estatus))
                    Case "ACTIVO"
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(0).Style.BackColor = Color.DarkSlateGray
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(0).Style.ForeColor = Color.White
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(1).Style.BackColor = Color.DarkSlateGray
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(1).Style.ForeColor = Color.White
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(2).Style.BackColor = Color.DarkSlateGray
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(2).Style.ForeColor = Color.White
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(3).Style.BackColor = Color.DarkSlateGray
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(3).Style.ForeColor = Color.White
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(4).Style.BackColor = Color.DarkSlateGray
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(4).Style.ForeColor = Color.White

                    Case "CANCELADO"
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(0).Style.BackColor = Color.Yellow
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(0).Style.ForeColor = Color.Black
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(1).Style.BackColor = Color.Yellow
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(1).Style.ForeColor = Color.Black
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(2).Style.BackColor = Color.Yellow
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(2).Style.ForeColor = Color.Black
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(3).Style.BackColor = Color.Yellow
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(3).Style.ForeColor = Color.Black
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(4).Style.BackColor = Color.Yellow
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(4).Style.ForeColor = Color.Black

                    Case "SUSPENDIDO"
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(0).Style.BackColor = Color.SaddleBrown
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(0).Style.ForeColor = Color.White
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(1).Style.BackColor = Color.SaddleBrown
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(1).Style.ForeColor = Color.White
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(2).Style.BackColor = Color.SaddleBrown
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(2).Style.ForeColor = Color.White
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(3).Style.BackColor = Color.SaddleBrown
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(3).Style.ForeColor = Color.White
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(4).Style.BackColor = Color.SaddleBrown
                        GridServicios.Rows(GridServicios.Rows.Count - 1).Cells(4).Style.ForeColor = Color.White
                End Select


                ' A cancelled row also gets a black background and red text as its row default.
                ' Cell styles take precedence over the row default, so its first five cells stay
                ' yellow and black and only the rest turn black and red.
                Select Case Trim(UCase(DReg!Estatus))

                    Case "CANCELADO"
                        GridServicios.Rows(GridServicios.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Black
                        GridServicios.Rows(GridServicios.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Red

                End Select

                iCont = iCont + 1
            Loop
        End If
        Me.Text = My.Application.Info.ProductName & " (" & iCont & ") Registros Encontrados "
        Me.Cursor = Cursors.Default

        DReg.Close()
        DReg = Nothing
        Cmd = Nothing
        Exit Sub
L3:
        If DReg IsNot Nothing Then DReg.Close()
        DReg = Nothing
        Cmd = Nothing
        Me.Cursor = Cursors.Default
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error (RellenaGridServicios)")
    End Sub
    Private Sub GridServicios_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridServicios.CellClick
        Dim Value As Integer
        Value = e.RowIndex
        ' A click on the column header gives row index -1 and is ignored.
        If (Value < 0) Then

            Exit Sub

        End If
        ' The picked contract is the one the report names. (A click anywhere in the cell: under
        ' Mono CellContentClick answers only over the text's width from the cell's left edge.)
        sMovimiento = GridServicios.Rows(Value).Cells("ColMovimiento").Value

    End Sub

    ''' <summary>
    ''' Shows one tab at a time by attaching pages to SSTab and detaching them. Option 0 leaves only
    ''' the list tab. Option 1, from the list tab, attaches and selects the data tab before
    ''' detaching the list, so ActivaAcciones then sees TABDATOS. Option 2 goes back: from the data
    ''' tab it restores the list tab, and from the list tab it sets the shared AccionPedidos to 0
    ''' and disposes the form.
    ''' </summary>
    Public Sub ResetTABS(ByVal iOpc As Integer)

        If iOpc = 0 Then
            ' Detaching both first leaves the list tab as the only page, whichever was shown
            ' before.
            Me.TabServicios.Parent = Nothing
            Me.TabDatos.Parent = Nothing

            TabServicios.Parent = SSTab
            DesActivaAcciones()

        ElseIf iOpc = 1 Then
            Dim TabName As String
            TabName = Me.SSTab.SelectedTab.Name.Trim.ToUpper
            If TabName = "TABSERVICIOS" Then
                TabDatos.Parent = SSTab
                SSTab.SelectedTab = TabDatos
                TabServicios.Parent = Nothing
                ActivaAcciones()
                CmdSalir.Visible = False
            End If

        ElseIf iOpc = 2 Then

            Dim TabName As String
            TabName = Me.SSTab.SelectedTab.Name.Trim.ToUpper

            If TabName = "TABSERVICIOS" Then
                AccionPedidos = 0
                MyBase.Dispose()
                Exit Sub
            End If

            If TabName = "TABDATOS" Then
                DesActivaAcciones()
                TabDatos.Parent = Nothing

                TabServicios.Parent = SSTab
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the client selector as a modal dialog and copies the chosen client id from
    ''' Glb_IdCliente into the filter, looking up its name through TraeCliente. Errors are skipped
    ''' line by line, so a failed lookup leaves the name box as it was, and focus still moves to
    ''' Refrescar.
    ''' </summary>
    Private Sub cmdBuscaClienteFiltro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBuscaClienteFiltro.Click
        On Error Resume Next
        frmSelCliente.ShowDialog()
        Me.txtId_ClienteFiltro.Text = Glb_IdCliente
        Me.txtClienteFiltro.Text = " " & TraeCliente(Trim(Me.txtId_ClienteFiltro.Text))
        Me.txtId_ClienteFiltro.Text = Glb_IdCliente
        Me.CmdRefrescar.Focus()

    End Sub

#Region "CATALOGO DE Recepcion de Maquinaria"
    ''' <summary>
    ''' Leaving an empty client id clears the name and sends focus to the search button; any other
    ''' value has its name looked up again through TraeCliente.
    ''' </summary>
    Private Sub TxtId_Cliente_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtId_Cliente.LostFocus

        On Error Resume Next
        If Me.TxtId_Cliente.Text.Trim.Length <= 0 Then
            TxtId_Cliente.Text = ""
            Me.TxtNomCliente.Text = ""
            Me.BtnBuscaCliente.Focus()
            Exit Sub
        End If

        TxtNomCliente.Text = TraeCliente(Trim(TxtId_Cliente.Text))


    End Sub


#End Region

    ''' <summary>
    ''' Prepares a blank contract: the machine buttons are enabled, the header is unlocked and the
    ''' data tab is shown. The date picker gets the current date and time, but Insertar stores only
    ''' the date part.
    ''' </summary>
    Private Sub CmdNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdNuevo.Click
        Accion = 1
        ActivaControles()
        ActivaOpciones()
        ' Reset runs while the list tab is still selected, so it clears nothing here; the data tab
        ' is cleared by Regresar whenever it is left through Accept or Cancel.
        Reset()
        ResetTABS(1)
        Me.DpFechaContrato.Value = Format(Date.Now, "dd/MM/yyyy HH:mm:ss")
        Me.Text = My.Application.Info.ProductName & " ( Nuevo Regsitro de Servicio por Contrato" & ")"
    End Sub

    Private Sub ActivaOpciones()
        btnAgregarMaq.Enabled = True
        BtnEliminarMaq.Enabled = True
        Button1.Enabled = True
    End Sub

    ''' <summary>
    ''' Requires a contract row and a supervisor grant for MODIFICAR_SERVICIOxCONTRATO:
    ''' frmSupervisor must leave the shared Supervisor flag at "SI". The flag is set back to "NO"
    ''' right after, so each operation asks again. After confirmation, TraerDatos loads the contract
    ''' and its machines before the data tab opens for editing.
    ''' </summary>
    Private Sub CmdModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdModificar.Click

        ' An empty grid is refused; with rows, the current cell's row decides which contract is
        ' used.
        If GridServicios.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If
        Accion = 2
        sMovimiento = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColMovimiento").Value
        Id_Recepcion = sMovimiento
        frmSupervisor.txtPermisoAutorizacion.Text = "MODIFICAR_SERVICIOxCONTRATO"
        frmSupervisor.ShowDialog()
        If Supervisor <> "SI" Then
            MsgBox("No Tienes Permiso de Realizar Esta Operacion ( Modificar Registro ) ", MsgBoxStyle.Critical, "Permiso Denegado")
            Exit Sub
        End If
        Supervisor = "NO"
        If MsgBox("Desea Modificar el Registro de  Recepcion de Maquinaria Folio: " & Id_Recepcion & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Modificar el Registro con Folio" & "'" & Trim(Id_Recepcion) & "'") = MsgBoxResult.No Then
            Exit Sub
        End If

        If TraerDatos(sMovimiento) Then
            ActivaOpciones()
            ActivaControles()
            ResetTABS(1)
            Me.Text = My.Application.Info.ProductName & "( Modificar Datos de Recepcion de Maquinaria Folio: " & Id_Recepcion & " )"
        Else
            MsgBox("La Recepcion de Maquinaria Folio: " & Id_Recepcion & " No Ha Sido Localizada, Refresca Los Datos", MsgBoxStyle.Critical, "Registro no Localizado")
        End If

    End Sub

    ''' <summary>
    ''' Loads the contract with the given movement into the data tab and, when it is found, its
    ''' machines through RellenaGridMaquinas. It returns True only when the contract row exists.
    ''' Should the query return several rows, the fields keep the last row's values.
    ''' </summary>
    Private Function TraerDatos(ByVal sMovto As String) As Boolean
        On Error GoTo L0
        Dim Sel As String
        Dim Cmd As SqlCommand
        Dim DReg As SqlDataReader

        Sel = ""
        Sel = "   select  S.*,C.Id_cliente,C.nombre as Cliente "
        Sel = Sel & " From ServiciosContrato S "
        Sel = Sel & " inner join  Clientes C on S.id_cliente=C.Id_cliente  "
        Sel = Sel & " Where S.Movimiento = @Movimiento"

        Cmd = New SqlCommand(Sel, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Movimiento", sMovto.Trim)
        DReg = Cmd.ExecuteReader
        Dim Cont = 0

        If DReg.HasRows Then
            ' sMovimiento is also replaced as a side effect.
            Do While DReg.Read
                Cont = Cont + 1
                Txt_Movto.Text = Trim(DReg!Movimiento)
                lblEstatusServicio.Text = Trim(DReg!Estatus).ToUpper

                ' Only the date part of FechaContrato is shown.
                DpFechaContrato.Value = Format(DReg!FechaContrato, "dd/MM/yyyy")

                sMovimiento = Trim(DReg!Movimiento)
                TxtId_Cliente.Text = Trim(DReg!Id_Cliente)
                TxtNomCliente.Text = Trim(DReg!Cliente)
                txtContrato.Text = Trim(DReg!Contrato)
                TxtConcepto.Text = DReg!Concepto
            Loop
            ' True when the contract was found. Its machines are loaded below.
            TraerDatos = True
        Else
            TraerDatos = False
        End If

        ' The reader is closed before RellenaGridMaquinas runs, because that method opens its own
        ' reader on the same connection and reads the movement just written to Txt_Movto.
        DReg.Close()
        Cmd = Nothing
        DReg = Nothing
        If TraerDatos Then RellenaGridMaquinas()

        Exit Function
L0:
        If DReg IsNot Nothing Then DReg.Close()
        Cmd = Nothing
        DReg = Nothing

        TraerDatos = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error (TraerDatos)")
    End Function

    ''' <summary>
    ''' Opens the contract with its header read-only: there is no supervisor check and the header
    ''' fields are locked, but the machine buttons are enabled. Accepting with Accion 3 saves
    ''' nothing and only returns to the list.
    ''' </summary>
    Private Sub CmdConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdConsultar.Click

        If GridServicios.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If

        Accion = 3
        Id_Recepcion = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColMovimiento").Value.ToString
        If TraerDatos(Id_Recepcion) Then
            ActivaOpciones()
            DesActivaControles()
            ResetTABS(1)
            Me.Text = My.Application.Info.ProductName & "( Consultando Datos de Recepcion de Maquinaria Folio " & Trim(Id_Recepcion) & " )"
        Else
            MsgBox("El Registro de Recepcion de Maquinaria Folio : " & Trim(Id_Recepcion) & " No Ha Sido Localizada, Refresca Los Datos", MsgBoxStyle.Critical, "Registro no Localizado")
        End If

    End Sub

    ''' <summary>
    ''' Requires a contract row, a supervisor grant for ELIMINAR_SERVICIOxCONTRATO and then a
    ''' confirmation. On success the contract is marked cancelled and the list is reloaded; Reset
    ''' has no effect here because the list tab is selected.
    ''' </summary>
    Private Sub CmdEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEliminar.Click
        Dim sSerieMaquinaria As String

        If GridServicios.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If
        Accion = 4
        sMovimiento = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColMovimiento").Value
        Id_Recepcion = sMovimiento

        frmSupervisor.txtPermisoAutorizacion.Text = "ELIMINAR_SERVICIOxCONTRATO"

        frmSupervisor.ShowDialog()
        If Supervisor <> "SI" Then
            MsgBox("No Tienes Permiso de Realizar Esta Operacion ( Eliminar Registro ) ", MsgBoxStyle.Critical, "Permiso Denegado")
            Exit Sub
        End If
        Supervisor = "NO"

        If MsgBox("Desea Eliminar el Registro de  Recepcion de Maquinaria Folio: " & Id_Recepcion & " con Serie : " & sSerieMaquinaria & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Eliminar el Registro con Folio" & "'" & Trim(Id_Recepcion) & "'") = MsgBoxResult.No Then
            Exit Sub
        End If

        If Eliminar(sMovimiento) Then
            MsgBox("El Registro se elimino Satisfactoriamente con Folio:" & Txt_Movto.Text & " Ha Sido Eliminado Correctamente", MsgBoxStyle.Information, "Recpecion  Eliminada")
            Reset()
            RellenaGridServicios()
            DesActivaControles()
            ActivaAcciones()
            DesActivaOpciones()
        End If
        ' The title is set whatever the outcome, including a failed cancellation.
        Me.Text = My.Application.Info.ProductName & "( Eliminar Resgistro de Recepcion de Maquinaria Folio : " & Trim(Id_Recepcion) & " )"

    End Sub

    ''' <summary>
    ''' Returns True only when the update touched a row; an unknown movement returns False with no
    ''' message, and an error shows its text first. The contract's machine links are left as they
    ''' are.
    ''' </summary>
    Private Function Eliminar(ByVal Movto As String) As Boolean
        On Error GoTo L0
        Dim Cmd As SqlCommand

        ' The contract is kept, cancelled.
        Cmd = New SqlCommand("Update ServiciosContrato Set Estatus = 'CANCELADO', Id_Usuario = @Id_Usuario, Fum = getdate() Where Movimiento = @Movimiento", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id_Usuario", Glb_Usuario)
        Cmd.Parameters.AddWithValue("@Movimiento", Movto.Trim)
        Eliminar = Cmd.ExecuteNonQuery() > 0
        Cmd = Nothing
        Exit Function

L0:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( EliminarRecepcionMaquinaira)")
        Eliminar = False
    End Function

    ''' <summary>
    ''' For New and Modify, the client, concept and contract number must be non-blank, checked in
    ''' that order; a failed check stays on the data tab. After a save attempt, Regresar always
    ''' runs, whether the save succeeded or not, unless the Modify confirmation was declined.
    ''' </summary>
    Private Sub CmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click

        If Accion = 1 Or Accion = 2 Then
            If Len(Trim(TxtId_Cliente.Text)) <= 0 Then
                MsgBox("El cliente Especificado es obligatoria para realizar el alta, Verifica la informacion", MsgBoxStyle.Information, "Cliente Incorrecto")
                Exit Sub
            End If

            If TxtConcepto.Text.Trim.Length <= 0 Then
                MsgBox("El numero de Serie de la Maquina es obligatorio , Verifica la informacion", MsgBoxStyle.Information, "Serie Incorrecta")
                Exit Sub
            End If
            If txtContrato.Text.Trim.Length <= 0 Then
                MsgBox("El Mecanico para realizar el servicio es obligatorio , Verifica la informacion", MsgBoxStyle.Information, "Mecanico Incorrecto")
                Exit Sub
            End If
        End If
        Select Case Accion
            Case 1
                If Insertar() Then
                    MsgBox("El Servicio por Contrato " & txtContrato.Text.Trim & " Ha Sido Registrado Satisfactoriamente con Movimiento [" & sMovimiento & "]", MsgBoxStyle.Information, "Alta de Servicio por Contrato")
                End If
            Case 2
                If MsgBox("Deseas Modificar el registro de Servicio por Contrato para el Cliente: " & TxtNomCliente.Text & " , con Movimiento [" & Txt_Movto.Text.Trim & "] ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmar") = MsgBoxResult.No Then
                    Exit Sub
                End If
                If Actualizar(sMovimiento) Then
                    MsgBox("Los Datos se Actualizaron Satisfactoriamente ", MsgBoxStyle.Information, "Actualizacion de Datos de Maquinaria ")
                End If
        End Select
        Regresar()
    End Sub

    ''' <summary>
    ''' Order matters here. Reset must run while the data tab is still selected in order to clear
    ''' it; ResetTABS(2) then puts the list tab back, and ActivaAcciones reads that tab to show the
    ''' list buttons.
    ''' </summary>
    Public Sub Regresar()
        Reset()
        ResetTABS(2)
        ActivaAcciones()
        DesActivaOpciones()
        Me.Text = My.Application.Info.ProductName
        DesActivaControles()
    End Sub

    ''' <summary>
    ''' Rewrites the contract header and replaces its machine links with the rows now in
    ''' GridMaquinaria. It returns True only when no step raises an error and every insert succeeds;
    ''' a failed InsertaMaquina stops the loop with the earlier rows already written.
    ''' </summary>
    Private Function Actualizar(ByVal sMov As String) As Boolean
        On Error GoTo L0
        Dim Sel As String
        Dim Cmd As SqlCommand

        Actualizar = False
        Sel = " Update ServiciosContrato Set Id_Cliente = @Id_Cliente, Contrato = @Contrato, FechaContrato = @FechaContrato,"
        Sel = Sel & " Concepto = @Concepto, Id_Usuario = @Id_Usuario, Fum = getdate()"
        Sel = Sel & " Where Movimiento = @Movimiento"
        Cmd = New SqlCommand(Sel, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id_Cliente", TxtId_Cliente.Text.Trim)
        Cmd.Parameters.AddWithValue("@Contrato", txtContrato.Text.Trim)
        ' Only the date is stored; a picker value of 14:35 on a given day is saved as that day at
        ' midnight.
        Cmd.Parameters.AddWithValue("@FechaContrato", DpFechaContrato.Value.Date)
        Cmd.Parameters.AddWithValue("@Concepto", TxtConcepto.Text.Trim)
        Cmd.Parameters.AddWithValue("@Id_Usuario", Glb_Usuario)
        Cmd.Parameters.AddWithValue("@Movimiento", sMov.Trim)
        Cmd.ExecuteNonQuery()

        ' The machines of the contract are the ones left in the grid.
        Cmd = New SqlCommand("Delete From ServiciosContratoMaq Where Movimiento = @Movimiento", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Movimiento", sMov.Trim)
        Cmd.ExecuteNonQuery()
        Cmd = Nothing
        ' Every link is written anew, so each one gets the current user, the server time and
        ' status 'Activo', replacing its previous stamp.
        For Each Renglon As DataGridViewRow In GridMaquinaria.Rows
            ' Val turns the id cell into a number; for example, "17" becomes 17 and a blank cell
            ' becomes 0.
            If Not InsertaMaquina(sMov, Val(Renglon.Cells("ColId_Maquinaria").Value)) Then Exit Function
        Next
        Actualizar = True
        Exit Function
L0:
        Actualizar = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( ActualizarRegistroServicioxContrato )")
    End Function

    ''' <summary>
    ''' Creates the contract with a new folio, then writes a link for each machine in the grid. It
    ''' returns True only when the header and every link are written. Afterwards, sMovimiento and
    ''' Txt_Movto carry the new movement for the success message.
    ''' </summary>
    Private Function Insertar() As Boolean
        On Error GoTo L0
        Dim Sel As String
        Dim Cmd As SqlCommand
        Dim iFolio As Integer

        Insertar = False
        ' The movement of a new contract is its folio, the next after the last one.
        Cmd = New SqlCommand("Select Coalesce(Max(Folio),0) From ServiciosContrato", Glb_cnnServer)
        ' Max runs over every company's contracts: with 41 as the highest folio, the new one is 42
        ' and its movement is the text "42"; an empty table gives 1.
        iFolio = Cmd.ExecuteScalar + 1
        sMovimiento = CStr(iFolio)

        Sel = " Insert Into ServiciosContrato (Movimiento, Id_Empresa, Folio, Id_Cliente, Contrato, FechaContrato, Concepto, Estatus, Id_Usuario, Fum)"
        Sel = Sel & " Values (@Movimiento, @Id_Empresa, @Folio, @Id_Cliente, @Contrato, @FechaContrato, @Concepto, 'ACTIVO', @Id_Usuario, getdate())"
        Cmd = New SqlCommand(Sel, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Movimiento", sMovimiento)
        Cmd.Parameters.AddWithValue("@Id_Empresa", Glb_Id_Empresa.Trim)
        Cmd.Parameters.AddWithValue("@Folio", iFolio)
        Cmd.Parameters.AddWithValue("@Id_Cliente", TxtId_Cliente.Text.Trim)
        Cmd.Parameters.AddWithValue("@Contrato", txtContrato.Text.Trim)
        Cmd.Parameters.AddWithValue("@FechaContrato", DpFechaContrato.Value.Date)
        Cmd.Parameters.AddWithValue("@Concepto", TxtConcepto.Text.Trim)
        Cmd.Parameters.AddWithValue("@Id_Usuario", Glb_Usuario)
        Cmd.ExecuteNonQuery()
        Cmd = Nothing
        Txt_Movto.Text = sMovimiento

        For Each Renglon As DataGridViewRow In GridMaquinaria.Rows
            If Not InsertaMaquina(sMovimiento, Val(Renglon.Cells("ColId_Maquinaria").Value)) Then Exit Function
        Next
        Insertar = True

        Exit Function
L0:
        Insertar = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( InsertarRegistroServicioxContrato )")
    End Function


    ''' <summary>
    ''' Drops any edits without writing: Accion becomes 0, and Regresar clears the data tab and
    ''' returns to the list.
    ''' </summary>
    Private Sub CmdCancela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancela.Click
        Accion = 0
        MsgBox("Accion Cancelada", MsgBoxStyle.Exclamation, "Cancelar")
        Regresar()
    End Sub

    ''' <summary>
    ''' Copies the client chosen in the selector from the shared Glb_IdCliente and
    ''' Glb_NombreCliente. Focus returns to the id box, so leaving it fires the LostFocus handler,
    ''' which looks the name up again.
    ''' </summary>
    Private Sub BtnBuscaCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscaCliente.Click
        On Error Resume Next
        frmSelCliente.ShowDialog()
        TxtId_Cliente.Text = Glb_IdCliente
        TxtNomCliente.Text = Glb_NombreCliente.Trim
        TxtId_Cliente.Focus()
    End Sub

    ''' <summary>
    ''' Passes the client id to the machine selector, then copies the shared results into the pick
    ''' boxes. An id of 0 means nothing was chosen and leaves the id box blank, which btnAgregarMaq
    ''' then refuses.
    ''' </summary>
    Private Sub BtnBuscaMaquinaria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        On Error Resume Next
        If TxtId_Cliente.Text.Trim.Length <= 0 Then
            MsgBox("Seleccione un Cliente ", MsgBoxStyle.Information, "Atencion")
            TxtId_Cliente.Focus()
        End If
        frmSelMaquinaria.TxtId_cliente.Text = TxtId_Cliente.Text
        frmSelMaquinaria.ShowDialog()
        If iId_MaquinariaSel = 0 Then
            Me.txt_Id_Maquinaria.Text = ""
        Else
            Me.txt_Id_Maquinaria.Text = iId_MaquinariaSel
        End If
        Me.txtMarca.Text = sMarca
        Me.txtModelo.Text = sModelo
        Me.txtSerie.Text = sSerieMaquinaria
        Me.txtTipoMaquinaria.Text = sTipoMaquinaria
        txt_Id_Maquinaria.Focus()
    End Sub

    ''' <summary>
    ''' Typed lower-case letters are inserted in upper case at the caret, so typing a gives A;
    ''' setting Handled drops the original key. Pasted text does not pass through KeyPress.
    ''' </summary>
    Private Sub TxtConcepto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtConcepto.KeyPress
        If Char.IsLower(e.KeyChar) Then
            Me.TxtConcepto.SelectedText = Char.ToUpper(e.KeyChar)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Adds the picked machine to the grid only; the database changes when the contract is
    ''' accepted. An id that is blank, non-numeric or 0 is refused, and so is one already listed.
    ''' </summary>
    Private Sub btnAgregarMaq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregarMaq.Click
        If Val(txt_Id_Maquinaria.Text) <= 0 Then
            MsgBox("Selecciona la Maquinaria que se Agrega al Contrato", MsgBoxStyle.Information, "Atencion")
            Exit Sub
        End If
        For Each Renglon As DataGridViewRow In GridMaquinaria.Rows
            ' Ids are compared as numbers, so 07 matches a row holding 7.
            If Val(Renglon.Cells("ColId_Maquinaria").Value) = Val(txt_Id_Maquinaria.Text) Then
                MsgBox("La Maquinaria " & txt_Id_Maquinaria.Text & " ya esta en el Contrato", MsgBoxStyle.Information, "Atencion")
                Exit Sub
            End If
        Next
        ' The new row leaves the serial, stamp and user columns blank and takes the movement from
        ' Txt_Movto, which is blank for a new contract.
        GridMaquinaria.Rows.Add(txt_Id_Maquinaria.Text, txtTipoMaquinaria.Text, txtMarca.Text, txtModelo.Text, txtSerie.Text, "", "", "", "", Txt_Movto.Text)
        txt_Id_Maquinaria.Text = ""
        txtMarca.Text = ""
        txtModelo.Text = ""
        txtTipoMaquinaria.Text = ""
        txtSerie.Text = ""
    End Sub

    ''' <summary>
    ''' Removes the selected machine from the grid only; Actualizar then drops its link when the
    ''' contract is accepted.
    ''' </summary>
    Private Sub BtnEliminarMaq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEliminarMaq.Click
        If GridMaquinaria.CurrentRow Is Nothing Then
            MsgBox("Selecciona la Maquinaria que se Quita del Contrato", MsgBoxStyle.Information, "Atencion")
            Exit Sub
        End If
        GridMaquinaria.Rows.Remove(GridMaquinaria.CurrentRow)
    End Sub
End Class
