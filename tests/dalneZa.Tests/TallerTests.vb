Imports System.Configuration
Imports System.Data.SqlClient
Imports System.Reflection
Imports Xunit

''' <summary>
''' Workshop services (FrmServicioTaller and FrmPedidoArticulosTaller): each job through the
''' screen's own handlers, then the rules they rest on.
''' </summary>
Public Class TallerTests

#Region "Ayudas"
    ''' <summary>Calls a handler of the screen, as its button or grid does.</summary>
    Private Shared Sub Llama(ByVal frm As Object, ByVal metodo As String, Optional ByVal e As EventArgs = Nothing)
        ' Finds the named instance method, public or not, and invokes it with a Nothing sender and
        ' either the given arguments or EventArgs.Empty. If no method has that name, GetMethod
        ' gives Nothing and the call fails with NullReferenceException. An exception thrown inside
        ' the handler arrives wrapped in a TargetInvocationException.
        frm.GetType.GetMethod(metodo, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(frm, New Object() {Nothing, If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>A client of the test's own with a machine and a free checklist.</summary>
    Friend Shared Function MaquinaConCheckList() As Object()
        ' One key from Unico feeds every name below. Each call therefore gets its own client,
        ' machine type, brand, model, machine and checklist, and the lookups by name find this
        ' call's rows.
        Dim clave = Unico("")
        ' The client id is T plus the key's last five characters. A key ending in 12345 gives
        ' T12345.
        Dim cliente = "T" & clave.Substring(clave.Length - 5)
        Ejecuta("Insert Into Clientes (Id_Cliente, Nombre, Rfc, Direccion, EntreCalles, Colonia, CPostal, Ciudad, Edo, Pais, Estatus) Values (@p0, @p1, 'XAXX010101000', 'CALLE 1', '', 'CENTRO', '80000', 'CULIACAN', 'SINALOA', 'MEXICO', 'NORMAL')", cliente, "CLIENTE TALLER " & clave)
        Ejecuta("Insert Into TipoMaquinaria (TipoMaquinaria, Id_usuario, Fum) Values (@p0, 1, getdate())", "TRACTOR " & clave)
        ' Each new row's id is read back by its unique name and feeds the next insert: the type
        ' and brand go into the model, and the brand and model go into the machine.
        Dim tipo = CInt(Valor("Select Id_TipoMaquinaria From TipoMaquinaria Where TipoMaquinaria = @p0", "TRACTOR " & clave))
        Ejecuta("Insert Into Marcas (Marca) Values (@p0)", "MARCA " & clave)
        Dim marca = CInt(Valor("Select Id_Marca From Marcas Where Marca = @p0", "MARCA " & clave))
        Ejecuta("Insert Into ModeloMaquinaria (Id_TipoMaquinaria, Id_Marca, Modelo, Id_usuario, Fum) Values (@p0, @p1, @p2, 1, getdate())", tipo, marca, "MOD " & clave)
        Dim modelo = CInt(Valor("Select Id_Modelo From ModeloMaquinaria Where Modelo = @p0", "MOD " & clave))
        Ejecuta("Insert Into Maquinaria (Id_Cliente, Serie, Id_Marca, Id_Modelo, FechaAlta, Fum, Id_Usuario) Values (@p0, @p1, @p2, @p3, getdate(), getdate(), 1)", cliente, "S" & clave, marca, modelo)
        Dim maquina = CInt(Valor("Select Id_Maquinaria From Maquinaria Where Serie = @p0", "S" & clave))
        ' The checklist folio is the key's last seven characters read with CInt. Those characters
        ' must form a number, or CInt throws.
        Dim folio = CInt(clave.Substring(clave.Length - 7))
        ' The folio is stored as used under series TT, for employee T001 of company 01.
        Ejecuta("Insert Into Folios_InspeccionMAQ (Id_Empresa, Id_Empleado, Serie, Folio, Usado, Id_Usuario, Fum) Values ('01', (Select Id_Empleado From Nom_Empleados Where Cve_Empleado = 'T001'), 'TT', @p0, 1, 'ADMIN', getdate())", folio)
        ' The InspeccionMaq row ties the folio to the machine with an empty Movimiento. A
        ' reception that takes the folio fills that column, and deleting the reception empties it
        ' again.
        Ejecuta("Insert Into InspeccionMaq (Serie, Folio, Id_Maquinaria, Movimiento, Tipo, Fecha, Id_Usuario, Fum) Values ('TT', @p0, @p1, '', 'SERVICIO', @p2, 'ADMIN', @p2)", folio, maquina, Date.Now)
        ' Callers index this array as 0 client id, 1 machine id, 2 machine serial and 3 checklist
        ' folio.
        Return New Object() {cliente, maquina, "S" & clave, folio}
    End Function

    ''' <summary>Registers a reception through the screen and returns its movement.</summary>
    Friend Shared Function RecibeMaquina(ByVal frm As dalneZa.FrmServicioTaller, ByVal datos As Object()) As String
        ' Employee T001 is both the reception's mechanic and the person who received it, which is
        ' why the case is expected to carry it as responsible mechanic.
        Dim tecnico = CInt(Valor("Select Id_Empleado From Nom_Empleados Where Cve_Empleado = 'T001'"))
        ' CmdNuevo_Click runs before any field is set, so nothing it resets can wipe the values
        ' filled below. CmdAceptar_Click then saves them.
        Llama(frm, "CmdNuevo_Click")
        frm.TxtId_Cliente.Text = CStr(datos(0))
        frm.TxtId_Maquinaria_R.Text = CStr(datos(1))
        frm.TxtSerie_R.Text = CStr(datos(2))
        frm.TxtConcepto_R.Text = "SERVICIO DE 500 HORAS"
        ' The branch combos take Gob_Sucursales ids as SelectedValue: branch 02 as the workshop
        ' and 03 as the supplier branch. ModificarMuestraYConservaMecanicoTallerYSucursal later
        ' reads these same ids back from the saved reception.
        frm.CboTaller.SelectedValue = CInt(Valor("Select Id From Gob_Sucursales Where Id_Sucursal = '02'"))
        frm.CboSucursalProveedor.SelectedValue = CInt(Valor("Select Id From Gob_Sucursales Where Id_Sucursal = '03'"))
        frm.CboMecanico_R.SelectedValue = tecnico
        frm.CboRecibio.SelectedValue = tecnico
        ' The service type and classification are set through Text, so they must match entries the
        ' combos already list.
        frm.CboTipoServicio.Text = "FACTURABLE"
        frm.CboClasificacionServ.Text = "PREVENTIVO"
        frm.txtHorasServicio.Text = "500"
        ' Series TT with the folio from MaquinaConCheckList points the reception at the free
        ' checklist made for this machine.
        frm.txtSerieInspeccionMaq.Text = "TT"
        frm.txtFolioInspeccionMaq.Text = CStr(datos(3))
        Llama(frm, "CmdAceptar_Click")
        ' The movement is found by machine id alone. That works because each test creates its own
        ' machine, which then has only this one reception.
        Return CStr(Valor("Select Movimiento From RecepcionMaquinaria Where Id_Maquinaria = @p0", datos(1)))
    End Function

    ''' <summary>Lists the service and opens its orders, as a click on its folio does.</summary>
    Private Shared Sub AbreServicio(ByVal frm As dalneZa.FrmServicioTaller, ByVal movimiento As String)
        ' Filtering by movement, with the first status entry selected, is meant to leave this
        ' service as the only row, so row 0 is used below.
        frm.txtMovFiltro.Text = movimiento
        frm.CboEstatus.SelectedIndex = 0
        Llama(frm, "CmdRefrescar_Click")
        ' The current cell and the event arguments both point at row 0 of the folio column, so the
        ' handler finds the service whether it reads the grid or the arguments.
        Dim col = frm.GridServicios.Columns("ColFolioServicio").Index
        frm.GridServicios.CurrentCell = frm.GridServicios.Rows(0).Cells(col)
        Llama(frm, "GridServicios_CellContentClick", New DataGridViewCellEventArgs(col, 0))
    End Sub

    ''' <summary>
    ''' Answers the line dialog: picks the article through its search (FrmSelArtTaldedex), adds it
    ''' with the quantity and leaves with the dialog's Salir. Antes, when given, runs on the dialog
    ''' once the article is picked.
    ''' </summary>
    Private Shared Sub AgregaRenglon(ByVal articulo As String, ByVal cantidad As Decimal, Optional ByVal antes As Action(Of dalneZa.FrmPedidoArticulosTaller) = Nothing)
        ' The outer answer handles the line dialog opened by the caller's next click. Inside it,
        ' the answer for the article search is queued before the button that opens the search is
        ' clicked, so each answer sits in the queue ahead of its dialog.
        Dialogos.Enqueue(Sub(f)
                             Dim d = CType(f, dalneZa.FrmPedidoArticulosTaller)
                             Dialogos.Enqueue(Sub(b)
                                                  Dim s = CType(b, dalneZa.FrmSelArtTaldedex)
                                                  s.TxtArticulo.Text = articulo
                                                  Llama(s, "cmdRefrescar_Click")
                                                  ' Cell 1 of the first result row is taken as the
                                                  ' article, so the refresh must list the searched
                                                  ' article first.
                                                  s.Grid.CurrentCell = s.Grid.Rows(0).Cells(1)
                                                  Llama(s, "cmdAceptar_Click")
                                              End Sub)
                             Llama(d, "cmdBuscaArtiConsulta_Click")
                             ' LostFocus handlers are called by hand because setting Text moves no
                             ' focus. The article's runs once the search has filled its code; the
                             ' quantity's runs after the quantity is typed.
                             Llama(d, "TxtArticulo_LostFocus")
                             ' antes runs after the article is in and before the real quantity is
                             ' set. A caller can therefore try bad values and still leave a valid
                             ' line for the Aceptar below.
                             If antes IsNot Nothing Then antes(d)
                             d.TxtCantidad.Text = CStr(cantidad)
                             Llama(d, "TxtCantidad_LostFocus")
                             Llama(d, "CmdAceptar_Click")
                             ' Salir closes the dialog, which lets the caller's click that opened
                             ' it return.
                             Llama(d, "CmdSalir_Click")
                         End Sub)
    End Sub

    ''' <summary>Creates a parts order on the open service (the folio series is created on the way).</summary>
    Private Shared Function NuevoPedido(ByVal frm As dalneZa.FrmServicioTaller, ByVal articulo As String, ByVal cantidad As Decimal) As String
        ' The line answer is queued before CmdNuevoPedido_Click, which opens the line dialog and
        ' creates the order.
        AgregaRenglon(articulo, cantidad)
        Llama(frm, "CmdNuevoPedido_Click")
        ' The newest order of the movement is taken as Max(Pedido), which relies on folios growing
        ' with each new order, as LosPedidosTomanFoliosSeguidos checks.
        Return CStr(Valor("Select Max(Pedido) From PedidosTaller Where Movimiento = @p0", frm.TxtMovimiento.Text.Trim))
    End Function

    ''' <summary>A mechanic of the test's own, so its labour hours overlap no other test's.</summary>
    Private Shared Function Mecanico() As Integer
        ' The key loses its first two characters and gains an M prefix, giving a new Cve_Empleado.
        ' The id is then read back by that key.
        Dim clave = "M" & Unico("").Substring(2)
        Ejecuta("Insert Into Nom_Empleados (Cve_Empleado, Nombre, Estatus) Values (@p0, @p1, 'ACTIVO')", clave, "MECANICO " & clave)
        Return CInt(Valor("Select Id_Empleado From Nom_Empleados Where Cve_Empleado = @p0", clave))
    End Function

    ''' <summary>
    ''' Answers the service orders screen (button "MO"): a FACTURABLE order for the service's case
    ''' with a labour line of 09:00 to 11:30, which makes the service's MO order.
    ''' </summary>
    Private Shared Sub OrdenDeServicio(ByVal caso As Integer, ByVal mecanico As Integer)
        ' The orders dialog is closed in Finally, so it closes even when one of the steps throws.
        Dialogos.Enqueue(Sub(f)
                             Dim d = CType(f, dalneZa.frmOrdenServicio)
                             Try
                                 Llama(d, "cmdNuevo_Click")
                                 d.cboTipoOS.Text = "FACTURABLE"
                                 d.TxtId_Empleado.Text = CStr(mecanico)
                                 d.TxtConcepto.Text = "MANO DE OBRA DEL SERVICIO"
                                 Dialogos.Enqueue(Sub(c)
                                                      Dim s = CType(c, dalneZa.frmSelCasoServicio)
                                                      s.cmbTipoCaso.Text = "TODOS"
                                                      s.txtCaso.Text = CStr(caso)
                                                      ' cmdRefrescar_Click_1 and cmdAceptar_Click_1 are
                                                      ' the handler names as they stand on that dialog.
                                                      Llama(s, "cmdRefrescar_Click_1")
                                                      s.Grid.CurrentCell = s.Grid.Rows(0).Cells("ColAsunto")
                                                      Llama(s, "Grid_CellContentClick", New DataGridViewCellEventArgs(s.Grid.Columns("ColAsunto").Index, 0))
                                                      Llama(s, "cmdAceptar_Click_1")
                                                  End Sub)
                                 Llama(d, "BtnBuscarCaso_Click")
                                 ' CmdAceptar_Click comes after the case is chosen and before any
                                 ' labour field is set. The labour line itself is added by
                                 ' BtnAgregarMO_Click.
                                 Llama(d, "CmdAceptar_Click")
                                 d.CboClasificacion.Text = "PREVENTIVO"
                                 d.CboTipoMO.SelectedIndex = 0
                                 ' 09:00 to 11:30 is 2.5 real hours, with 2 billable at 300, which
                                 ' makes 600 before IVA. This is the MO part of the totals checked
                                 ' in LosTotalesDelServicioSiguenASusPedidosYSuManoDeObra.
                                 d.dtpHrInicio.Value = Date.Today.AddHours(9)
                                 d.dtpHrFin.Value = Date.Today.AddHours(11.5)
                                 d.txtHrsFacturables.Text = "2"
                                 d.txtPrecioVta.Text = "300"
                                 ' The price's LostFocus is raised by hand after typing, as for
                                 ' the other fields.
                                 Llama(d, "txtPrecioVta_LostFocus")
                                 d.TxtDescripcion.Text = "REVISION DEL MECANICO"
                                 Llama(d, "BtnAgregarMO_Click")
                             Finally
                                 d.Close()
                             End Try
                         End Sub)
    End Sub

    ''' <summary>
    ''' Receives the machine and gives its service a parts order of two lines (2 x REF-FILTRO-01,
    ''' 1 x REF-BANDA-02) and, through a service order (button "MO"), its MO order with a labour
    ''' line; back on the services tab, returns the movement.
    ''' </summary>
    Private Shared Function ServicioConPedidoYManoDeObra(ByVal frm As dalneZa.FrmServicioTaller, ByVal datos As Object(), ByVal mecanico As Integer) As String
        ' The steps run in order: receive the machine, open the service, create the parts order
        ' with REF-FILTRO-01, then queue REF-BANDA-02 and add it to the same order through
        ' CmdAgregaArticulos_Click. The screen then goes back to the orders list before the MO
        ' order is made.
        Dim m = RecibeMaquina(frm, datos)
        AbreServicio(frm, m)
        NuevoPedido(frm, "REF-FILTRO-01", 2)
        AgregaRenglon("REF-BANDA-02", 1)
        Llama(frm, "CmdAgregaArticulos_Click")
        Llama(frm, "CmdRegresar_Click")
        ' The case number comes from the saved reception. The orders screen answer is queued
        ' before cmdMO_Click opens that screen.
        OrdenDeServicio(CInt(Valor("Select Caso From RecepcionMaquinaria Where Movimiento = @p0", m)), mecanico)
        Llama(frm, "cmdMO_Click")
        Llama(frm, "CmdRegresar_Click")
        Return m
    End Function

    ''' <summary>Lists the service alone and puts the cursor on its folio.</summary>
    Private Shared Sub ListaServicio(ByVal frm As dalneZa.FrmServicioTaller, ByVal movimiento As String)
        ' This is the same listing as AbreServicio without the click on the folio, so the screen
        ' stays on the services grid with that service current, ready for Modificar or Eliminar.
        frm.txtMovFiltro.Text = movimiento
        frm.CboEstatus.SelectedIndex = 0
        Llama(frm, "CmdRefrescar_Click")
        frm.GridServicios.CurrentCell = frm.GridServicios.Rows(0).Cells(frm.GridServicios.Columns("ColFolioServicio").Index)
    End Sub

    ''' <summary>Runs a print and returns the rows the report viewer (FrmReporte) shows, closing it.</summary>
    Friend Shared Function Impreso(ByVal imprime As Action) As DataTable
        ' Viewers are counted before the print and again after DoEvents, which lets a viewer shown
        ' by the print be processed first.
        Dim antes = Application.OpenForms.OfType(Of dalneZa.FrmReporte).Count
        imprime()
        Application.DoEvents()
        Dim visores = Application.OpenForms.OfType(Of dalneZa.FrmReporte).ToList
        ' If the print opened no viewer, the count is unchanged and Nothing is returned. The same
        ' happens if one viewer closed while another opened.
        If visores.Count = antes Then Return Nothing
        ' The newest viewer is taken as the last one in the open forms list.
        Dim visor = visores.Last
        ' The table is copied before Close so its rows outlive the viewer. The grid's DataSource
        ' must be a DataTable, or CType throws.
        Dim tabla = CType(visor.Visor.Grid.DataSource, DataTable).Copy
        visor.Close()
        Return tabla
    End Function
#End Region

    <Fact>
    Public Sub RecibeUnaMaquinaParaServicio()
        ' The data rows are created before EnPantalla, and the database checks run after it, so
        ' only the screen work runs inside.
        Dim datos = MaquinaConCheckList()
        Dim mov = EnPantalla(Function()
                                 Dim frm = Abrir(Of dalneZa.FrmServicioTaller)("FrmServicioTaller")
                                 Dim m = RecibeMaquina(frm, datos)
                                 frm.Dispose()
                                 Return m
                             End Function)
        Assert.False(String.IsNullOrEmpty(mov))
        ' A saved reception starts in status SERVICIO. Its checklist row carries the movement, and
        ' its case opens as ACTIVO.
        Assert.Equal("SERVICIO", CStr(Valor("Select Estatus From RecepcionMaquinaria Where Movimiento = @p0", mov)))
        Assert.Equal(mov, CStr(Valor("Select Movimiento From InspeccionMaq Where Serie = 'TT' And Folio = @p0", datos(3))))
        Assert.Equal("ACTIVO", CStr(Valor("Select C.EstatusCaso From Casos C inner join RecepcionMaquinaria R on R.Caso = C.Caso Where R.Movimiento = @p0", mov)))
        ' The case carries the reception's mechanic.
        Assert.Equal(1, CInt(Valor("Select Count(*) From Casos C inner join RecepcionMaquinaria R on R.Caso = C.Caso Where R.Movimiento = @p0 And C.Id_MecanicoResponsable = R.Id_Empleado And R.Id_Empleado > 0", mov)))
    End Sub

    <Fact>
    Public Sub UnaRecepcionSinMaquinaDaSuMensaje()
        ' Only the client is set, so Aceptar must refuse the reception for its missing machine
        ' serial. Mensajes is cleared first, so only this attempt's messages are checked.
        EnPantalla(Sub()
                       Mensajes.Clear()
                       Dim frm = Abrir(Of dalneZa.FrmServicioTaller)("FrmServicioTaller")
                       Llama(frm, "CmdNuevo_Click")
                       frm.TxtId_Cliente.Text = "X00001"
                       Llama(frm, "CmdAceptar_Click")
                       frm.Dispose()
                   End Sub)
        Assert.Contains(Mensajes, Function(m) m.Contains("Serie de la Maquina es obligatorio"))
    End Sub

    <Fact>
    Public Sub UnPedidoDeRefaccionesSeAutorizaYSeActualiza()
        Dim datos = MaquinaConCheckList()
        Dim pedido = EnPantalla(Function()
                                    Dim frm = Abrir(Of dalneZa.FrmServicioTaller)("FrmServicioTaller")
                                    Dim mov = RecibeMaquina(frm, datos)
                                    AbreServicio(frm, mov)
                                    Dim p = NuevoPedido(frm, "REF-FILTRO-01", 2)
                                    ' Regresar goes back to the orders list and Refrescar reloads
                                    ' it, so the new order sits in row 0 of GridPedidos.
                                    Llama(frm, "CmdRegresar_Click")
                                    Llama(frm, "CmdRefrescar_Click")
                                    ' authorise: click on the order's authorisation cell
                                    Dim col = frm.GridPedidos.Columns("Autorizacion").Index
                                    frm.GridPedidos.CurrentCell = frm.GridPedidos.Rows(0).Cells(col)
                                    Llama(frm, "GridPedidos_CellContentClick", New DataGridViewCellEventArgs(col, 0))
                                    ' After the authorisation click, the folio cell of the same
                                    ' order is made current before CmdActualizar_Click.
                                    frm.GridPedidos.CurrentCell = frm.GridPedidos.Rows(0).Cells(frm.GridPedidos.Columns("ColPedido").Index)
                                    Llama(frm, "CmdActualizar_Click")
                                    frm.Dispose()
                                    Return p
                                End Function)
        ' The order keeps its single REF-FILTRO-01 line. Authorising sets Confirmo to SI, and
        ' updating sets Estatus to ACTUALIZAD.
        Assert.Equal(1, CInt(Valor("Select Count(*) From PedidosTallerDet Where Pedido = @p0 And Articulo = 'REF-FILTRO-01'", pedido)))
        Assert.Equal("SI", CStr(Valor("Select Confirmo From PedidosTaller Where Pedido = @p0", pedido)))
        Assert.Equal("ACTUALIZAD", CStr(Valor("Select Estatus From PedidosTaller Where Pedido = @p0", pedido)))
        ' the department validated for a parts order
        Assert.Equal("ALMACEN", CStr(Valor("Select GrupoGastos From PedidosTaller Where Pedido = @p0", pedido)))
    End Sub

    <Fact>
    Public Sub LaManoDeObraSeAgregaYElServicioSePrefacturaYSeFinaliza()
        Dim datos = MaquinaConCheckList()
        ' The mechanic is created before EnPantalla, so the same id is used on screen and in the
        ' commission and hours checks at the end.
        Dim mecanico As Integer = TallerTests.Mecanico()
        Dim r = EnPantalla(Function()
                               Dim frm = Abrir(Of dalneZa.FrmServicioTaller)("FrmServicioTaller")
                               Dim m = ServicioConPedidoYManoDeObra(frm, datos, mecanico)
                               ' Reopening the service lists both of its orders, the parts order
                               ' and the MO order.
                               AbreServicio(frm, m)
                               ' the parts order is authorised and processed (the case detail lists processed orders)
                               Dim filaPR = frm.GridPedidos.Rows.Cast(Of DataGridViewRow).First(Function(x) CStr(x.Cells("ColTipo").Value) = "TALLER").Index
                               Dim colAut = frm.GridPedidos.Columns("Autorizacion").Index
                               frm.GridPedidos.CurrentCell = frm.GridPedidos.Rows(filaPR).Cells(colAut)
                               Llama(frm, "GridPedidos_CellContentClick", New DataGridViewCellEventArgs(colAut, filaPR))
                               frm.GridPedidos.CurrentCell = frm.GridPedidos.Rows(filaPR).Cells(frm.GridPedidos.Columns("ColPedido").Index)
                               Llama(frm, "CmdActualizar_Click")
                               ' a click on the MO order opens its labour
                               Dim fila = frm.GridPedidos.Rows.Cast(Of DataGridViewRow).First(Function(x) CStr(x.Cells("ColTipo").Value) = "MO").Index
                               Dim col = frm.GridPedidos.Columns("ColPedido").Index
                               frm.GridPedidos.CurrentCell = frm.GridPedidos.Rows(fila).Cells(col)
                               Llama(frm, "GridPedidos_CellContentClick", New DataGridViewCellEventArgs(col, fila))
                               Application.DoEvents()
                               ' The MO order's folio is read after DoEvents, once the click has
                               ' run. The folio is later used to find the new labour line in
                               ' PedidosTallerMO.
                               Dim pedidoMO = frm.txtPedidoMO.Text
                               frm.TxtId_Empleado.Text = CStr(mecanico)
                               frm.CboClasificacion.SelectedIndex = 0
                               frm.CboTipoMO.SelectedIndex = 0
                               ' a start past the end moves the end up to it
                               frm.dtpHrFin.Value = Date.Today.AddHours(13)
                               frm.dtpHrInicio.Value = Date.Today.AddHours(14.5)
                               ' finMovido is read before the real times are set. The later 12:00
                               ' to 14:30 gives the 2.5 hours asserted for CAMBIO DE FILTROS.
                               Dim finMovido = frm.dtpHrFin.Value.TimeOfDay
                               frm.dtpHrInicio.Value = Date.Today.AddHours(12)
                               frm.dtpHrFin.Value = Date.Today.AddHours(14.5)
                               ' a price or billable hours begun with the decimal point wait for their digits
                               frm.txtPrecioVta.Text = "."
                               frm.txtPrecioVta.Text = "300"
                               ' The billable hours are saved, replaced by a bare point and then
                               ' put back, so the line keeps the value the screen already had.
                               Dim horas = frm.txtHrsFacturables.Text
                               frm.txtHrsFacturables.Text = "."
                               frm.txtHrsFacturables.Text = horas
                               frm.TxtDescripcion.Text = "CAMBIO DE FILTROS"
                               Llama(frm, "BtnAgregarMO_Click")
                               ' renglones is read right after the add and is asserted to be 2 at
                               ' the end.
                               Dim renglones = frm.GridMO.Rows.Count
                               ' back to the orders, then to the services: pre-invoice from the services grid
                               Llama(frm, "CmdRegresar_Click")
                               Llama(frm, "CmdRegresar_Click")
                               ' The services grid is filtered back to this movement so its
                               ' Facturar cell is in row 0.
                               frm.txtMovFiltro.Text = m
                               Llama(frm, "CmdRefrescar_Click")
                               col = frm.GridServicios.Columns("ColFacturar").Index
                               frm.GridServicios.CurrentCell = frm.GridServicios.Rows(0).Cells(col)
                               ' Mensajes is cleared just before the pre-invoice click, so its
                               ' last entry is that click's quotation notice.
                               Mensajes.Clear()
                               Llama(frm, "GridServicios_CellContentClick", New DataGridViewCellEventArgs(col, 0))
                               ' Accion is read right after pre-invoicing, and it is expected to
                               ' be FINALIZAR.
                               Dim accion = CStr(Valor("Select Accion From RecepcionMaquinaria Where Movimiento = @p0", m))
                               Dim mensaje = Mensajes.LastOrDefault
                               ' finish it: the same cell now offers FINALIZAR, with the case's closing comment
                               Llama(frm, "CmdRefrescar_Click")
                               frm.GridServicios.CurrentCell = frm.GridServicios.Rows(0).Cells(col)
                               ' The comment dialog's answer is queued before the clicks. The
                               ' context menu event is raised on the same cell, then the content
                               ' click that is expected to open the dialog and finish the service.
                               Dialogos.Enqueue(Sub(f)
                                                    Dim c = CType(f, dalneZa.frmRegistrarComentarioCaso)
                                                    c.TxtDescripcion.Text = "SERVICIO CONCLUIDO"
                                                    Llama(c, "btnAgregar_Click")
                                                End Sub)
                               Llama(frm, "GridServicios_CellContextMenuStripChanged", New DataGridViewCellEventArgs(col, 0))
                               Llama(frm, "GridServicios_CellContentClick", New DataGridViewCellEventArgs(col, 0))
                               frm.Dispose()
                               Return New Object() {m, pedidoMO, renglones, accion, mensaje, finMovido}
                           End Function)
        Dim mov = CStr(r(0))
        ' End 13:00 followed by start 14:30 must have moved the end to 14:30.
        Assert.Equal(New TimeSpan(14, 30, 0), CType(r(5), TimeSpan))
        ' its quotation: the two article lines and the two labour lines (MO, commissioned to the
        ' mechanic), adding up to the service's sale; the article lines name it
        Assert.Contains("Se ha generado la cotizacion", CStr(r(4)))
        ' A single query returns the quotation and, through a subquery, the service's
        ' PrecioVentaNeto, so the service's sale and the quotation's Neto are compared from the
        ' same row.
        Dim cotizacion = Consulta("Select Movimiento, Neto, (Select PrecioVentaNeto From RecepcionMaquinaria Where Movimiento = @p0) As Servicio From Facturas Where MovimientoTaller = @p0 And TipoDocto = 'COTIZACION'", mov)
        Assert.Equal(1, cotizacion.Rows.Count)
        Dim cot = CStr(cotizacion.Rows(0)("Movimiento"))
        ' 2934.8 is (1180 for the articles + 600 from the first labour line + 750 from the second,
        ' 2.5 x 300) x 1.16.
        Assert.Equal(2934.8D, CDec(cotizacion.Rows(0)("Neto")))
        Assert.Equal(CDec(cotizacion.Rows(0)("Servicio")), CDec(cotizacion.Rows(0)("Neto")))
        ' Both labour lines carry this test's mechanic for commission, and with the two article
        ' lines the quotation holds 4 detail lines.
        Assert.Equal(2, CInt(Valor("Select Count(*) From FacturasDet Where Movimiento = @p0 And Articulo = 'MO' And Id_Empleado_Comision = @p1", cot, mecanico)))
        Assert.Equal(4, CInt(Valor("Select Count(*) From FacturasDet Where Movimiento = @p0", cot)))
        Dim enCaso = EnPantalla(Function()
                                    ' The case list is opened for this client and case, and its
                                    ' detail is read inside EnPantalla.
                                    Dim c = CasosTests.ListaDelCliente(CStr(datos(0)), CInt(Valor("Select Caso From RecepcionMaquinaria Where Movimiento = @p0", mov)))
                                    c.VerDetalle()
                                    ' The grid's new-entry row is left out, so only the two
                                    ' article lines are compared with the quotation folio.
                                    Dim t = c.GridArti.Rows.Cast(Of DataGridViewRow).Where(Function(x) Not x.IsNewRow).Select(Function(x) CStr(x.Cells("ColCotizacion").Value)).ToArray
                                    c.Dispose()
                                    Return t
                                End Function)
        Assert.Equal({cot, cot}, enCaso)
        Assert.Equal(2, CInt(r(2)))
        ' 2.5 hours is the 12:00 to 14:30 of the second labour line, found by its description
        ' within the MO order.
        Assert.Equal(2.5, CDbl(Valor("Select Horas From PedidosTallerMO Where Pedido = @p0 And Descripcion = 'CAMBIO DE FILTROS'", r(1))))
        Assert.Equal(mov, CStr(Valor("Select Movimiento From PedidosTaller Where Pedido = @p0 And Tipo = 'MO'", r(1))))
        ' Pre-invoicing sets AutorizaFactura to 1. The finish click leaves the reception
        ' TERMINADO, with the comment stored on its case.
        Assert.Equal(1, CInt(Valor("Select AutorizaFactura From RecepcionMaquinaria Where Movimiento = @p0", mov)))
        Assert.Equal("FINALIZAR", CStr(r(3)))
        Assert.Equal("TERMINADO", CStr(Valor("Select Estatus From RecepcionMaquinaria Where Movimiento = @p0", mov)))
        Assert.Equal("SERVICIO CONCLUIDO", CStr(Valor("Select O.Observacion From Casos_Observaciones O inner join RecepcionMaquinaria R on R.Caso = O.Caso Where R.Movimiento = @p0", mov)))
    End Sub

    <Fact>
    Public Sub SoloSeModificaUnServicioEnServicio()
        Dim datos = MaquinaConCheckList()
        Dim mov = EnPantalla(Function()
                                 Dim frm = Abrir(Of dalneZa.FrmServicioTaller)("FrmServicioTaller")
                                 Dim m = RecibeMaquina(frm, datos)
                                 ' The service is listed alone, so its Comentarios cell is in row
                                 ' 0.
                                 frm.txtMovFiltro.Text = m
                                 frm.CboEstatus.SelectedIndex = 0
                                 Llama(frm, "CmdRefrescar_Click")
                                 ' a comment on the case stops the service (column "Comentarios")
                                 Dim col = frm.GridServicios.Columns("ColComentarios").Index
                                 frm.GridServicios.CurrentCell = frm.GridServicios.Rows(0).Cells(col)
                                 ' A comment with OptDetenido checked stops the service. The
                                 ' answer is queued before the clicks that open the dialog.
                                 Dialogos.Enqueue(Sub(f)
                                                      Dim c = CType(f, dalneZa.frmRegistrarComentarioCaso)
                                                      c.TxtDescripcion.Text = "EN ESPERA DE REFACCIONES"
                                                      c.OptDetenido.Checked = True
                                                      Llama(c, "btnAgregar_Click")
                                                  End Sub)
                                 Llama(frm, "GridServicios_CellContextMenuStripChanged", New DataGridViewCellEventArgs(col, 0))
                                 Llama(frm, "GridServicios_CellContentClick", New DataGridViewCellEventArgs(col, 0))
                                 ' After reloading, the folio cell is made current and a
                                 ' supervisor authorisation is set up before Modificar, so the
                                 ' message checked below comes from the service's status.
                                 Llama(frm, "CmdRefrescar_Click")
                                 frm.GridServicios.CurrentCell = frm.GridServicios.Rows(0).Cells(frm.GridServicios.Columns("ColFolioServicio").Index)
                                 Mensajes.Clear()
                                 ContratosTests.AutorizaSupervisor()
                                 Llama(frm, "CmdModificar_Click")
                                 frm.Dispose()
                                 Return m
                             End Function)
        ' The service stays DETENIDO, and Modificar reports that it does not have service status.
        Assert.Equal("DETENIDO", CStr(Valor("Select Estatus From RecepcionMaquinaria Where Movimiento = @p0", mov)))
        Assert.Contains(Mensajes, Function(m) m.Contains("no cuenta con un estatus de Servicio"))
    End Sub

    <Fact>
    Public Sub ModificarMuestraYConservaMecanicoTallerYSucursal()
        Dim datos = MaquinaConCheckList()
        ' the machine was once rented to another client; the reception's client is still its owner
        Dim otro = "Z" & CStr(datos(0)).Substring(1)
        Ejecuta("Insert Into Clientes (Id_Cliente, Nombre, Estatus) Values (@p0, @p1, 'NORMAL')", otro, "ARRENDATARIO " & otro)
        ' This records a RENTA exit of the machine to the other client. The movement id is the key
        ' without its first three characters.
        Ejecuta("Insert Into MovimientosMaquinaria (Movimiento, ID_EMPRESA, ID_CLIENTE, Id_Maquinaria, Entrada_Salida, TipoMovimiento, Fecha) Values (@p2, '01', @p0, @p1, 'S', 'RENTA', getdate())", otro, datos(1), Unico("").Substring(3))
        Dim r = EnPantalla(Function()
                               Dim frm = Abrir(Of dalneZa.FrmServicioTaller)("FrmServicioTaller")
                               Dim m = RecibeMaquina(frm, datos)
                               ListaServicio(frm, m)
                               ContratosTests.AutorizaSupervisor()
                               Llama(frm, "CmdModificar_Click")
                               ' The four combo values are captured right after Modificar loads
                               ' the reception and before Aceptar saves it. They are compared with
                               ' the saved row below.
                               Dim combos = New Object() {frm.CboTaller.SelectedValue, frm.CboSucursalProveedor.SelectedValue, frm.CboMecanico_R.SelectedValue, frm.CboRecibio.SelectedValue}
                               ' The client box must still show the owner, not the client of the
                               ' rental movement.
                               Assert.Equal(CStr(datos(0)), frm.TxtId_Cliente.Text)
                               Mensajes.Clear()
                               Llama(frm, "CmdAceptar_Click")
                               frm.Dispose()
                               Return New Object() {m, combos}
                           End Function)
        Dim guardado = Consulta("Select Id_Sucursal_Taller, Id_Sucursal_Proveedor, Id_Empleado, Id_Usuario_Recibio From RecepcionMaquinaria Where Movimiento = @p0", r(0)).Rows(0)
        Dim mostrados = CType(r(1), Object())
        Assert.Equal(CInt(Valor("Select Id From Gob_Sucursales Where Id_Sucursal = '02'")), CInt(guardado(0)))
        Assert.Equal(CInt(Valor("Select Id From Gob_Sucursales Where Id_Sucursal = '03'")), CInt(guardado(1)))
        Assert.Equal(CInt(Valor("Select Id_Empleado From Nom_Empleados Where Cve_Empleado = 'T001'")), CInt(guardado(2)))
        ' Each of the four shown values (workshop, supplier branch, mechanic and receiver) must
        ' equal its saved column, in the order of the query.
        For i = 0 To 3
            Assert.Equal(CInt(guardado(i)), CInt(mostrados(i)))
        Next
        Assert.Contains(Mensajes, Function(m) m.Contains("Actualizada Satisfactoriamente"))
    End Sub

    <Fact>
    Public Sub EliminarUnaRecepcionCierraLaPantallaLiberaSuCheckListYQuitaSuCaso()
        Dim datos = MaquinaConCheckList()
        Dim r = EnPantalla(Function()
                               Dim frm = Abrir(Of dalneZa.FrmServicioTaller)("FrmServicioTaller")
                               Dim m = RecibeMaquina(frm, datos)
                               ListaServicio(frm, m)
                               ContratosTests.AutorizaSupervisor()
                               Mensajes.Clear()
                               ' Eliminar closes the screen itself, so the test returns IsDisposed
                               ' instead of calling Dispose.
                               Llama(frm, "CmdEliminar_Click")
                               Return New Object() {m, frm.IsDisposed}
                           End Function)
        Assert.Contains(Mensajes, Function(m) m.Contains("Ha Sido Eliminada"))
        Assert.True(CBool(r(1)))
        Assert.Equal(0, CInt(Valor("Select Count(*) From RecepcionMaquinaria Where Movimiento = @p0", r(0))))
        ' Deleting empties the checklist's Movimiento, which frees the folio again, and removes
        ' the case tied to the service.
        Assert.Equal("", CStr(Valor("Select Movimiento From InspeccionMaq Where Serie = 'TT' And Folio = @p0", datos(3))))
        Assert.Equal(0, CInt(Valor("Select Count(*) From Casos Where ServicioTaller = @p0", r(0))))
    End Sub

    <Fact>
    Public Sub LosTotalesDelPedidoSiguenASusRenglones()
        Dim datos = MaquinaConCheckList()
        Dim pedido = EnPantalla(Function()
                                    Dim frm = Abrir(Of dalneZa.FrmServicioTaller)("FrmServicioTaller")
                                    AbreServicio(frm, RecibeMaquina(frm, datos))
                                    Dim p = NuevoPedido(frm, "REF-FILTRO-01", 2)
                                    ' A quantity that is not a number, then an empty price, wait for Aceptar to refuse them.
                                    Dim precioVacio As String = Nothing
                                    ' UNO is tried as the quantity with both LostFocus handlers
                                    ' raised, and the price then shown is saved. Next the quantity
                                    ' becomes 1 and the price is emptied, and Aceptar's refusal is
                                    ' captured. The saved price is put back so the helper's own
                                    ' Aceptar adds the line.
                                    AgregaRenglon("REF-BANDA-02", 1, Sub(d)
                                                                         d.TxtCantidad.Text = "UNO"
                                                                         Llama(d, "TxtCantidad_LostFocus")
                                                                         Llama(d, "txtPrecioVta_LostFocus")
                                                                         Dim precio = d.txtPrecioVta.Text
                                                                         d.TxtCantidad.Text = "1"
                                                                         d.txtPrecioVta.Text = ""
                                                                         Llama(d, "txtPrecioVta_LostFocus")
                                                                         Llama(d, "TxtCantidad_LostFocus")
                                                                         Mensajes.Clear()
                                                                         Llama(d, "CmdAceptar_Click")
                                                                         precioVacio = Mensajes.LastOrDefault
                                                                         d.txtPrecioVta.Text = precio
                                                                     End Sub)
                                    Llama(frm, "CmdAgregaArticulos_Click")
                                    ' The refusal is checked only after CmdAgregaArticulos_Click
                                    ' has run the dialog and added the second line.
                                    Assert.Contains("No tiene Precio de Venta", precioVacio)
                                    ' The dialog closed by its own Salir leaves the main window usable.
                                    Assert.True(Principal().Enabled)
                                    frm.Dispose()
                                    Return p
                                End Function)
        ' 2 x 350 + 1 x 480 = 1180 plus 16% IVA
        Assert.Equal(2, CInt(Valor("Select Renglones From PedidosTaller Where Pedido = @p0", pedido)))
        ' 1368.8 is 1180 x 1.16, that is 1180 + 188.8 of IVA.
        Assert.Equal(1180D, CDec(Valor("Select SubtotalPrecioVenta From PedidosTaller Where Pedido = @p0", pedido)))
        Assert.Equal(1368.8D, CDec(Valor("Select TotalPrecioVenta From PedidosTaller Where Pedido = @p0", pedido)))
    End Sub

    <Fact>
    Public Sub LosTotalesDelServicioSiguenASusPedidosYSuManoDeObra()
        Dim datos = MaquinaConCheckList()
        Dim mecanico As Integer = TallerTests.Mecanico()
        Dim totales = EnPantalla(Function()
                                     Dim frm = Abrir(Of dalneZa.FrmServicioTaller)("FrmServicioTaller")
                                     frm.txtMovFiltro.Text = ServicioConPedidoYManoDeObra(frm, datos, mecanico)
                                     Llama(frm, "CmdRefrescar_Click")
                                     Dim fila = frm.GridServicios.Rows(0)
                                     ' The cells are read in the order asserted: 2 orders, 3
                                     ' article units (2 + 1), 2.5 real and 2 billable MO hours,
                                     ' then cost 812 = (2 x 200 + 1 x 300) x 1.16 = 700 x 1.16 and
                                     ' sale 2064.8 = (1180 + 2 x 300) x 1.16 = 1780 x 1.16.
                                     Dim t = {"ColNumPedidos", "ColArticulos2", "ColHorasMoR", "ColHorasMoCob", "ColCostoTotal", "colPrecioVtaTotal"}.Select(Function(c) CDec(fila.Cells(c).Value)).ToArray
                                     frm.Dispose()
                                     Return t
                                 End Function)
        ' the parts order (2 x 200 + 1 x 300 cost, 2 x 350 + 1 x 480 sale) and the MO order
        ' (2.5 real and 2 billable hours at 300), both with 16% IVA
        Assert.Equal({2D, 3D, 2.5D, 2D, 812D, 2064.8D}, totales)
    End Sub

    <Fact>
    Public Sub UnServicioSePrefacturaUnaSolaVez()
        Dim datos = MaquinaConCheckList()
        Dim r = EnPantalla(Function()
                               Dim frm = Abrir(Of dalneZa.FrmServicioTaller)("FrmServicioTaller")
                               Dim m = RecibeMaquina(frm, datos)
                               frm.Dispose()
                               ' The stored procedure is called twice with the reception's folio.
                               ' The first call returns True and creates the quotation; the second
                               ' returns False and adds none, so one COTIZACION remains.
                               Dim folio = CInt(Valor("Select Folio From RecepcionMaquinaria Where Movimiento = @p0", m))
                               Return New Object() {m, dalneZa.Conexiones.TAL_SP_InsertPrefacturaTallerClientes(folio), dalneZa.Conexiones.TAL_SP_InsertPrefacturaTallerClientes(folio)}
                           End Function)
        Assert.True(CBool(r(1)))
        Assert.False(CBool(r(2)))
        Assert.Equal(1, CInt(Valor("Select Count(*) From Facturas Where MovimientoTaller = @p0 And TipoDocto = 'COTIZACION'", r(0))))
    End Sub

    <Fact>
    Public Sub LosPedidosTomanFoliosSeguidos()
        Dim datos = MaquinaConCheckList()
        Dim pedidos = EnPantalla(Function()
                                     Dim frm = Abrir(Of dalneZa.FrmServicioTaller)("FrmServicioTaller")
                                     AbreServicio(frm, RecibeMaquina(frm, datos))
                                     ' Two orders are created on the same service, with Regresar
                                     ' between them so the second CmdNuevoPedido_Click starts from
                                     ' the orders list.
                                     Dim p1 = NuevoPedido(frm, "REF-FILTRO-01", 1)
                                     Llama(frm, "CmdRegresar_Click")
                                     Dim p2 = NuevoPedido(frm, "REF-BANDA-02", 1)
                                     frm.Dispose()
                                     Return New String() {p1, p2}
                                 End Function)
        ' Folios are PR01 followed by a number. The second folio's number, after the
        ' four-character prefix, is the first one's plus one.
        Assert.StartsWith("PR01", pedidos(0))
        Assert.Equal(CLng(pedidos(0).Substring(4)) + 1, CLng(pedidos(1).Substring(4)))
    End Sub

    <Fact>
    Public Sub ElServicioSuPedidoYSuHojaDeTrabajoSeImprimen()
        Dim datos = MaquinaConCheckList()
        Dim r = EnPantalla(Function()
                               Dim frm = Abrir(Of dalneZa.FrmServicioTaller)("FrmServicioTaller")
                               Dim m = RecibeMaquina(frm, datos)
                               AbreServicio(frm, m)
                               Dim p = NuevoPedido(frm, "REF-FILTRO-01", 2)
                               Llama(frm, "CmdRegresar_Click")
                               Llama(frm, "CmdRefrescar_Click")
                               ' the order (orders tab)
                               frm.GridPedidos.CurrentCell = frm.GridPedidos.Rows(0).Cells(frm.GridPedidos.Columns("ColPedido").Index)
                               Dim pedido = Impreso(Sub() Llama(frm, "BtnReporteResumido_Click"))
                               ' the service (services tab) and its work sheet
                               Llama(frm, "CmdRegresar_Click")
                               Dim servicio = Impreso(Sub() Llama(frm, "BtnReporteResumido_Click"))
                               Dim hoja = Impreso(Sub() Llama(frm, "btnHojaTrabajo_Click"))
                               frm.Dispose()
                               Return New Object() {m, p, pedido, servicio, hoja}
                           End Function)
        ' Each print must yield one row: the order with its folio and article, the service with
        ' its movement and client, and the sheet with its movement and machine serial.
        Dim tPedido = CType(r(2), DataTable), tServicio = CType(r(3), DataTable), tHoja = CType(r(4), DataTable)
        Assert.NotNull(tPedido) : Assert.NotNull(tServicio) : Assert.NotNull(tHoja)
        Assert.Equal(1, tPedido.Rows.Count)
        Assert.Equal(CStr(r(1)), CStr(tPedido.Rows(0)("Pedido")))
        Assert.Equal("REF-FILTRO-01", CStr(tPedido.Rows(0)("Articulo")))
        Assert.Equal(1, tServicio.Rows.Count)
        Assert.Equal(CStr(r(0)), CStr(tServicio.Rows(0)("Movimiento")))
        Assert.Equal(CStr(datos(0)), CStr(tServicio.Rows(0)("Id_Cliente")))
        Assert.Equal(1, tHoja.Rows.Count)
        Assert.Equal(CStr(r(0)), CStr(tHoja.Rows(0)("Movimiento")))
        Assert.Equal(CStr(datos(2)), CStr(tHoja.Rows(0)("Serie")))
    End Sub
End Class
