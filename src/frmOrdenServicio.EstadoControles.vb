' Prepares the service-order form's controls, switches which of them can be used, and builds the
' SQL text the form queries with. On load it aligns the grid columns, fills the combos, builds the
' labour detail table if it has no columns yet, and fills the grid when TxtFiltro already holds
' text. Reset and resetArticulo clear the header and line-entry fields with iOpcEx1 set to 0 and
' set it back to 1 when they finish. The Activa/DesActiva pairs enable or disable groups of
' buttons. AccionOS and sEstatusOSTaller decide which fields can be edited. EstableceSql returns
' either the order listing, filtered by the consultation controls, or the requisition detail of
' the reception movement held in sOSTaller.
Imports System.Data
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class frmOrdenServicio
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents allows Handles clauses to bind to these buttons; each holds Nothing until a
    ''' Button is assigned to it.
    ''' </summary>
    Private WithEvents btnBorrarImg As Button
    Private WithEvents btnbuscarImg As Button


    ''' <summary>
    ''' Only alignment and font are set here, and columns are looked up by their designer name. A
    ''' missing name leaves Columns(...) as Nothing, and the property access then throws.
    ''' </summary>
    Private Sub FormateaGrid()

        Grid.Columns("ColFecha").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("ColRenglones").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        GridMO.Columns("ColHorasReales").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GridMO.Columns("ColHrsFacturables").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GridMO.Columns("ColPrecio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GridMO.Columns("ColImporte").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GridMO.Columns("ColIva").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GridMO.Columns("ColImpuesto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GridMO.Columns("ColSubtotal").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' A name that is not found (Mono compares names with their case) returns Nothing and the
        ' line throws.
        Grid.Columns("ColEstatus").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        ' The Arial 8.25 font is the default for Grid only; GridMO keeps its own font.
        Grid.DefaultCellStyle.Font = New Font("Arial", 8.25, FontStyle.Regular)

    End Sub

    ''' <summary>
    ''' Builds the schema of the labour detail table. Adding a column name that already exists
    ''' throws DuplicateNameException, so Load calls this only while the table has no columns.
    ''' PrecioVenta, Iva and SubtotalPrecioVenta are typed String, so rows store their values as
    ''' text.
    ''' </summary>
    Public Sub CrearDtDetalleArticulos()
        dtDetallePedidoMO.Columns.Add("Renglon", GetType(Integer))
        dtDetallePedidoMO.Columns.Add("Fecha", GetType(Date))
        dtDetallePedidoMO.Columns.Add("Clasificacion", GetType(String))
        dtDetallePedidoMO.Columns.Add("Tipo", GetType(String))
        dtDetallePedidoMO.Columns.Add("HrInicio", GetType(String))
        dtDetallePedidoMO.Columns.Add("HrFin", GetType(String))
        dtDetallePedidoMO.Columns.Add("Horas", GetType(Decimal))
        dtDetallePedidoMO.Columns.Add("HorasFacturables", GetType(Decimal))

        dtDetallePedidoMO.Columns.Add("Descripcion", GetType(String))
        dtDetallePedidoMO.Columns.Add("PrecioVenta", GetType(String))
        dtDetallePedidoMO.Columns.Add("ImportePrecioVenta", GetType(Decimal))
        dtDetallePedidoMO.Columns.Add("Iva", GetType(String))
        dtDetallePedidoMO.Columns.Add("ImpIvaPrecioVenta", GetType(Decimal))
        dtDetallePedidoMO.Columns.Add("SubtotalPrecioVenta", GetType(String))
        dtDetallePedidoMO.Columns.Add("Pedido", GetType(String))

        dtDetallePedidoMO.Columns.Add("fum", GetType(Date))
        dtDetallePedidoMO.Columns.Add("id_usuario", GetType(String))
    End Sub


    ''' <summary>
    ''' Clears the header fields and the detail rows. The Rows.Clear call keeps the columns built by
    ''' CrearDtDetalleArticulos.
    ''' </summary>
    Private Sub Reset()

        iOpcEx1 = 0
        ' The formatted text is converted back to a Date when it is assigned to Value.
        DpFecha.Value = Format(Date.Today, "dd/MM/yyyy")

        TxtConcepto.Text = ""
        txtMovimiento.Text = ""
        txtSerie.Text = ""
        lblCaso.Text = ""
        lblAsuntoCaso.Text = ""

        lblServicioTaller.Text = ""
        lblTipoDocto.Text = ""

        dtDetallePedidoMO.Rows.Clear()
        ' The numeric 0 is converted to the text "0" for these text boxes.
        TxtTotRenglones.Text = 0
        Txt_E_TotHorasFact.Text = 0
        Txt_E_TotHorasR.Text = 0

        ' resetArticulo sets iOpcEx1 to 1 before it returns, so the flag is already 1 when the
        ' next assignment runs.
        resetArticulo()

        iOpcEx1 = 1
        ActivaPnlRelInfo()
    End Sub

    ''' <summary>
    ''' Sets the line-entry fields back to their defaults: today's date, start and end both 09:00,
    ''' and zero hours and prices.
    ''' </summary>
    Public Sub resetArticulo()

        iOpcEx1 = 0
        dpFechaMO.Value = Format(Date.Today, "dd/MM/yyyy")

        dtpHrInicio.Text = "09:00"
        dtpHrFin.Text = "09:00"
        txtHrsReales.Text = 0
        txtHrsFacturables.Text = 0
        txtPrecioVta.Text = 0
        txtPrecioTotalHrs.Text = 0

        TxtDescripcion.Text = ""

        iOpcEx1 = 1

    End Sub

    ''' <summary>
    ''' The order matters here. The combos are filled and their default selections made while
    ''' iOpcEx1 is 0. The grid is formatted before any query fills it.
    ''' </summary>
    Private Sub frmOrdenServicio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormateaGrid()
        iOpcEx1 = 0
        Conexiones.Tipo_OrdenesServicio(CboClasificacionFiltro, True)
        Conexiones.Tipo_OrdenesServicio(cboTipoOS, False)

        dtpHrInicio.CustomFormat = "HH:mm"
        dtpHrFin.CustomFormat = "HH:mm"
        dtpHrInicio.Format = DateTimePickerFormat.Custom
        dtpHrFin.Format = DateTimePickerFormat.Custom

        ' SelectedIndex 0 needs at least one item already in CboEstatusConsulta, or it throws
        ' ArgumentOutOfRangeException.
        CboEstatusConsulta.SelectedIndex = 0

        ' con mano de obra febrero 2023
        Conexiones.CargaTipoMO(CboTipoMO, False)
        CboClasificacion.Text = "PREVENTIVO"


        iOpcEx1 = 1

        ' The columns are added only once, which avoids the duplicate-name exception if this code
        ' runs again on the same table.
        If dtDetallePedidoMO.Columns.Count <= 0 Then

            CrearDtDetalleArticulos()

        End If


        ' Query results are loaded only when a filter value was already placed in TxtFiltro, as
        ' EstableceSql then adds the @Filtro condition.
        If Len(Trim(TxtFiltro.Text)) > 0 Then
            RellenaGrid()
        End If

    End Sub

    ''' <summary>
    ''' On Error Resume Next skips any failing height assignment and carries on with the next line.
    ''' For example, with Me.Height 700 and FrameAcciones 60, SSTab becomes 600. With FrameConsultas
    ''' 100, Grid becomes 460. With FrameVenta 150 and FrameArticulos 120, GridMO becomes 600 - 150
    ''' - 120 - 25 = 305.
    ''' </summary>
    Private Sub frmOrdenServicio_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        On Error Resume Next

        SSTab.Height = Me.Height - FrameAcciones.Height - 40
        Grid.Height = SSTab.Height - FrameConsultas.Height - 40

        GridMO.Height = SSTab.Height - FrameVenta.Height - FrameArticulos.Height - 25
    End Sub


    Private Sub ActivaAcciones()
        cmdNuevo.Enabled = True
        cmdModificar.Enabled = True
        cmdConsultar.Enabled = True
        cmdEliminar.Enabled = True
        cmdRefrescar.Enabled = True
        BtnExportarAExcel.Enabled = True
    End Sub

    Private Sub ActivaOpciones()
        CmdAceptar.Enabled = True
        CmdCancela.Enabled = True
    End Sub

    Private Sub DesActivaAcciones()
        cmdNuevo.Enabled = False
        cmdModificar.Enabled = False
        cmdConsultar.Enabled = False
        cmdEliminar.Enabled = False
        cmdRefrescar.Enabled = False
        BtnExportarAExcel.Enabled = False
    End Sub

    Private Sub DesActivaOpciones()
        CmdAceptar.Enabled = False
        CmdCancela.Enabled = False
    End Sub


    ''' <summary>
    ''' FrameVenta is always enabled here. Any AccionOS value other than 1 or 2 changes nothing
    ''' else.
    ''' </summary>
    Private Sub ActivaControles()

        FrameVenta.Enabled = True


        If AccionOS = 1 Then


            TxtId_Empleado.Enabled = True
            BtnBuscaEmpleado.Enabled = True
            BtnBuscarCaso.Enabled = True
            cboTipoOS.Enabled = True
            ' Selecting index 0 throws if cboTipoOS has no items.
            cboTipoOS.SelectedIndex = 0
            FrameArticulos.Enabled = False
            PnlArt.Visible = True

        ElseIf AccionOS = 2 Then

            ' Once GridMO has rows, the employee and case lookups are locked.
            If GridMO.Rows.Count > 0 Then
                TxtId_Empleado.Enabled = False
                BtnBuscaEmpleado.Enabled = False
                BtnBuscarCaso.Enabled = False

            Else
                TxtId_Empleado.Enabled = True
                BtnBuscaEmpleado.Enabled = True
                BtnBuscarCaso.Enabled = True
            End If


            ' The status is trimmed and upper-cased first, so " comprobacion " also locks the
            ' date, type, concept and article frame.
            If UCase(Trim(sEstatusOSTaller)) = "COMPROBACION" Then

                DpFecha.Enabled = False
                cboTipoOS.Enabled = False
                TxtConcepto.Enabled = False
                FrameArticulos.Enabled = False
                PnlArt.Visible = True

            Else

                DpFecha.Enabled = True

                cboTipoOS.Enabled = False
                TxtConcepto.Enabled = True
                FrameArticulos.Enabled = True
                PnlArt.Visible = False

            End If

        End If

    End Sub

    Private Sub DesActivaControles()
        FrameVenta.Enabled = False
        PnlArt.Visible = True
    End Sub

    Private Sub CmdRefrescar_Click(sender As Object, e As EventArgs) Handles cmdRefrescar.Click
        RellenaGrid()
    End Sub

    ''' <summary>
    ''' An iOpc of 1 builds the order listing; any other value builds the requisition detail for one
    ''' reception movement. Text values are embedded in single quotes with each quote doubled, so
    ''' O'Brien becomes 'O''Brien'.
    ''' </summary>
    Private Function EstableceSql(iOpc As Integer) As String
        Dim sSql As String = ""

        If iOpc = 1 Then
            sSql = sSql & " SELECT "
            sSql = sSql & " S.Orden,S.Tipo,S.Fecha,S.id_empleado,E.Nombre  ,"
            sSql = sSql & " Coalesce(S.FolioCaso,0) Caso,S.Evidencia,"
            sSql = sSql & " Coalesce(S.MovimientoTaller,'') as MovimientoTaller,S.estatus,Coalesce(M.id_cliente,'') as Id_Cliente,"
            sSql = sSql & " Coalesce(C.nombre,'') as Cliente,s.concepto,S.renglones,s.horas,S.PedidoTaller,Coalesce(tempAccion,'')tempAccion "
            sSql = sSql & " FROM OrdenesServicio S"
            sSql = sSql & " inner join Nom_Empleados E on S.id_empleado = E.Id_Empleado "
            sSql = sSql & " left join RecepcionMaquinaria R on S.MovimientoTaller=R.Movimiento "
            sSql = sSql & " left join Maquinaria M on R.Id_Maquinaria =M.Id_Maquinaria "
            sSql = sSql & " left join clientes C on M.Id_cliente =C.id_cliente"

            sSql = sSql & " Where  "
            sSql = sSql & " S.Id_Empresa   = '" & Replace(MdiPrincipal.CboEmpresas.Text, "'", "''") & "' "


            If Trim(CboEstatusConsulta.Text) <> "TODOS" And Trim(CboEstatusConsulta.Text) <> "TODAS" And Trim(CboEstatusConsulta.Text) <> "" Then
                sSql = sSql & " And S.Estatus       = '" & Replace(Trim(CboEstatusConsulta.Text), "'", "''") & "'"
            End If

            If TxtClienteConsulta.Text.Trim.Length > 0 Then
                sSql = sSql & " And M.id_cliente     = '" & Replace(TxtClienteConsulta.Text.Trim, "'", "''") & "'"

            End If

            If txtEmpleadoFiltro.Text.Trim.Length > 0 Then
                ' Val reads the leading number and gives 0 for non-numeric text. Str adds a
                ' leading space that Trim removes, so "12abc" becomes 12, then " 12", then "12".
                sSql = sSql & " And S.id_empleado     = " & Str(Val(txtId_EmpleadoFiltro.Text)).Trim

            End If


            ' The caller's filter: the workshop service (SERVICIO TALLER) or the case of the orders.
            If TxtFiltro.Text.Trim.Length > 0 Then
                If CboFiltrar.Text.Trim.ToUpper = "CASO" Then
                    ' Only the parameter name goes into the text, so the command that runs this
                    ' SQL must supply a value for @Filtro.
                    sSql = sSql & " And S.FolioCaso = @Filtro"
                Else
                    sSql = sSql & " And S.MovimientoTaller = @Filtro"
                End If
            End If

            If txtOCFiltro.Text.Trim.Length > 0 Then
                sSql = sSql & " And s.orden ='" & Replace(txtOCFiltro.Text.Trim, "'", "''") & "'"

            End If

            If UCase(Trim(CboClasificacionFiltro.Text)) <> "TODAS" And UCase(Trim(CboClasificacionFiltro.Text)) <> "TODOS" Then
                sSql = sSql & " And s.Tipo= '" & Replace(CboClasificacionFiltro.Text, "'", "''") & "'"
            End If


            ' Both date bounds are inclusive. The start is formatted with mode 1 of
            ' Pub_FechayHora_Str and the end with mode 2.
            sSql = sSql & " AND s.fECHA >='" & Pub_FechayHora_Str(DpFechaIni.Value, 1) & "'  AND s.fECHA <='" & Pub_FechayHora_Str(DpFechaFin.Value, 2) & "'"
            sSql = sSql & " Order By S.Fecha Asc"

        Else
            ' Returns one row per requisition detail line. Because of the inner joins, a movement
            ' without a requisition, detail, user, machine or branch mapping returns no rows.
            sSql = sSql & "  Select  R.movimiento,R.Folio,Coalesce(Rq.Tipo,'') as Tipo,"
            sSql = sSql & " R.Estatus as EstatusServicio,"
            ' The subquery returns the highest case number linked to the movement, or 0 when none
            ' exists.
            sSql = sSql & " (Select CoalEsce (Max( Caso),0) From Casos Where ServicioTaller = R.movimiento) As Caso , "
            sSql = sSql & " R.TipoServicio,   "
            sSql = sSql & " E.id_empresa,"
            sSql = sSql & " ST.Id_Sucursal as Taller,"
            sSql = sSql & " SP.Id_Sucursal as Almacen ,"
            sSql = sSql & " C.id_cliente,C.Nombre,"
            sSql = sSql & " R.Id_Maquinaria,"
            sSql = sSql & " T.TipoMaquinaria,"
            sSql = sSql & " M2.Marca,"
            sSql = sSql & " M3.Modelo,"
            sSql = sSql & " M.Serie,"
            sSql = sSql & " R.Concepto,"
            sSql = sSql & " U.nombre as Recibio,"
            sSql = sSql & " Em.Nombre as Mecanico, "
            sSql = sSql & " R.Comentarios,"
            sSql = sSql & " R.FechaRecepcion,"
            sSql = sSql & " Rq.movimiento as Requisicion,"
            sSql = sSql & " Rq.fecha as FechaRequisicion,"
            sSql = sSql & " Rq.Solicita,"
            sSql = sSql & " rqd.articulo,"
            sSql = sSql & " rqd.concepto as ConceptoArticulo,"
            sSql = sSql & " rqd.Pedida,"
            sSql = sSql & " rqd.Relacionada,"
            sSql = sSql & " rqd.Recibida "
            sSql = sSql & " From RecepcionMaquinaria R"
            sSql = sSql & " inner join Gob_Usuarios U on r.id_usuario_Recibio=u.id  "
            sSql = sSql & " inner join Maquinaria M on M.Id_Maquinaria = R.Id_Maquinaria"
            sSql = sSql & " inner join Clientes C on M.id_cliente=C.Id_cliente"
            sSql = sSql & " inner join Marcas M2 on M.id_marca=M2.Id_marca"
            sSql = sSql & " inner join ModeloMaquinaria  M3 on M.Id_Modelo =M3.Id_modelo"
            sSql = sSql & " inner join TipoMaquinaria T on T.Id_TipoMaquinaria = M3.Id_TipoMaquinaria"
            sSql = sSql & " inner join Gob_Empresas  E on E.Id = R.Id_Empresa"
            ' The same branch subquery is joined twice. ST resolves the workshop branch and SP the
            ' supplier branch, each matched on the company as well.
            sSql = sSql & " inner join (Select R.Id_Empresa,S.id,R.Clave,S.id_sucursal  "
            sSql = sSql & " From "
            sSql = sSql & " Gob_Rel_DirEmpSuc R inner join Gob_Sucursales S on R.Id_Sucursal =S.id_sucursal)ST"
            sSql = sSql & " ON ST.Id  = R.Id_sucursal_Taller and ST.Id_Empresa=E.Id_empresa"
            sSql = sSql & " inner join (Select R.Id_Empresa,S.id,R.Clave,S.id_sucursal  "
            sSql = sSql & " From "
            sSql = sSql & " Gob_Rel_DirEmpSuc R inner join Gob_Sucursales S on R.Id_Sucursal =S.id_sucursal)SP"
            sSql = sSql & " ON SP.Id = R.Id_sucursal_Proveedor  and SP.Id_Empresa=E.Id_empresa"
            sSql = sSql & " inner join Requisiciones  Rq on r.Movimiento  = Rq.MovimientoTaller"
            sSql = sSql & " inner join RequisicionesDet  Rqd on Rq.movimiento = Rqd.movimiento"
            sSql = sSql & " left join Articulos A  on Rqd.Articulo=A.Articulo"
            sSql = sSql & " left join  Nom_Empleados Em  on R.id_empleado=Em.Id_Empleado   "

            ' sOSTaller must be set before this branch runs, because Trim is called on it. It is
            ' matched against the reception movement.
            sSql = sSql & " where r.movimiento ='" & Replace(sOSTaller.Trim, "'", "''") & "'"

            ' Rows are ordered by folio and then by detail line.
            sSql = sSql & " Order By R.folio,Rqd.Renglon"
        End If

        ' Assigning to the function name sets the return value.
        EstableceSql = sSql
    End Function

End Class
