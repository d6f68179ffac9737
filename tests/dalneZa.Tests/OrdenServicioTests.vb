Imports Xunit

''' <summary>
''' Service orders with their labour (frmOrdenServicio and its case picker frmSelCasoServicio),
''' maintenance-service relations (frmServicioMttoTaller) and the two document viewers: each job
''' through the screen's own handlers, then the rules they rest on.
''' </summary>
Public Class OrdenServicioTests

#Region "Ayudas"
    ''' <summary>
    ''' Every handler call in this class goes through here to CasosTests.Llama with the handler's
    ''' name as a string, so a renamed handler breaks these tests only when they run, not when they
    ''' compile.
    ''' </summary>
    Private Shared Sub Llama(ByVal frm As Object, ByVal metodo As String, Optional ByVal e As EventArgs = Nothing)
        CasosTests.Llama(frm, metodo, e)
    End Sub

    ''' <summary>Opens the orders of the service as FrmServicioTaller's "MO" button does.</summary>
    Private Shared Function OrdenesDelServicio(ByVal movimiento As String) As dalneZa.frmOrdenServicio
        Principal()
        ' The My.Forms default instance is reused until it is disposed; that is why each test
        ' disposes the form at the end, so the next test gets a fresh screen.
        Dim frm = dalneZa.My.MyProject.Forms.frmOrdenServicio
        ' The filter is set before Show so the screen's load already lists only this movement's
        ' orders; the first test relies on the list holding just the new order.
        frm.CboFiltrar.Text = "SERVICIO TALLER"
        frm.TxtFiltro.Text = movimiento
        frm.Show()
        Return frm
    End Function

    ''' <summary>A new FACTURABLE order for the case, picked in frmSelCasoServicio. Returns its folio.</summary>
    Private Shared Function NuevaOrden(ByVal frm As dalneZa.frmOrdenServicio, ByVal caso As Integer, ByVal mecanico As Integer) As String
        ' Puts the screen in new-order mode; the fields below are filled only after this click.
        Llama(frm, "cmdNuevo_Click")
        frm.cboTipoOS.Text = "FACTURABLE"
        frm.TxtId_Empleado.Text = CStr(mecanico)
        ' The name comes from Conexiones.TraeEmpleado for the same id, so the name and the id on
        ' the form agree.
        frm.TxtNomEmpleado.Text = dalneZa.Conexiones.TraeEmpleado(mecanico)
        frm.TxtConcepto.Text = "MANO DE OBRA DEL SERVICIO"
        ' Queued before BtnBuscarCaso_Click, which opens frmSelCasoServicio; the lambda gets that
        ' picker form and drives it. If it were queued after the click, the picker would have no
        ' handler waiting for it.
        Dialogos.Enqueue(Sub(f)
                             Dim d = CType(f, dalneZa.frmSelCasoServicio)
                             d.cmbTipoCaso.Text = "TODOS"
                             d.txtCaso.Text = CStr(caso)
                             Llama(d, "cmdRefrescar_Click_1")
                             ' The current cell is set first, then a content click on ColAsunto of
                             ' row 0 marks the case, and Aceptar returns it to the order screen.
                             d.Grid.CurrentCell = d.Grid.Rows(0).Cells("ColAsunto")
                             Llama(d, "Grid_CellContentClick", New DataGridViewCellEventArgs(d.Grid.Columns("ColAsunto").Index, 0))
                             Llama(d, "cmdAceptar_Click_1")
                         End Sub)
        Llama(frm, "BtnBuscarCaso_Click")
        ' Saves the order; the folio is read back from txtMovimiento afterwards and trimmed of
        ' padding.
        Llama(frm, "CmdAceptar_Click")
        Return frm.txtMovimiento.Text.Trim
    End Function

    ''' <summary>Adds a labour line of 09:00 to 11:30, 2 billable hours at 300 an hour.</summary>
    Private Shared Sub AgregaManoDeObra(ByVal frm As dalneZa.frmOrdenServicio, ByVal descripcion As String)
        ' The times give 2.5 recorded hours (11:30 − 9:00), while 2 hours are billed at 300; the
        ' second test later changes the billable hours to 3, giving an amount of 900.
        frm.CboClasificacion.Text = "PREVENTIVO"
        frm.CboTipoMO.SelectedIndex = 0
        frm.dtpHrInicio.Value = Today.AddHours(9)
        frm.dtpHrFin.Value = Today.AddHours(11.5)
        frm.txtHrsFacturables.Text = "2"
        frm.txtPrecioVta.Text = "300"
        ' Setting Text raises no focus event, so the handler the screen runs on leaving the price
        ' box is called by hand before the line is added.
        Llama(frm, "txtPrecioVta_LostFocus")
        frm.TxtDescripcion.Text = descripcion
        Llama(frm, "BtnAgregarMO_Click")
    End Sub

    ''' <summary>Clicks the action button of the order's row in the list.</summary>
    Private Shared Sub AvanzaEstatus(ByVal frm As dalneZa.frmOrdenServicio, ByVal orden As String)
        ' Finds the order's row by its folio; First throws if the order is not in the list, so a
        ' missing order fails the test here.
        Dim fila = frm.Grid.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("ColOrden").Value) = orden).Index
        frm.Grid.CurrentCell = frm.Grid.Rows(fila).Cells("ColOrden")
        ' The current cell is on ColOrden, but the event names the ColAccion column, which is the
        ' one the handler acts on. Each call advances the order one step: two calls take a new
        ' CAPTURA order to COMPROBACION.
        Llama(frm, "Grid_CellContentClick", New DataGridViewCellEventArgs(frm.Grid.Columns("ColAccion").Index, fila))
    End Sub

    ''' <summary>
    ''' The lowest active Id_Empleado, so every order in these tests gets the same mechanic; the
    ''' database needs at least one ACTIVO employee.
    ''' </summary>
    Private Shared Function Mecanico() As Integer
        Return CInt(Valor("Select Min(Id_Empleado) From Nom_Empleados Where Estatus = 'ACTIVO'"))
    End Function
#End Region

    <Fact>
    Public Sub UnaOrdenSeCreaParaElServicioConSuCaso()
        ' From its use below, datos(0) is the case folio, compared with FolioCaso, and datos(1) is
        ' the service movement, compared with MovimientoTaller.
        Dim datos = CasosTests.NuevoCaso(CasosTests.NuevoCliente(), "SERVICIO TALLER", "ACTIVO", True)
        ' The screen work runs inside EnPantalla, which returns the values gathered there; the
        ' database is only queried after it returns.
        Dim r = EnPantalla(Function()
                               Dim frm = OrdenesDelServicio(CStr(datos(1)))
                               Dim o = NuevaOrden(frm, CInt(datos(0)), Mecanico())
                               ' Read after saving, when the form shows the machine brought in
                               ' with the case; the assert checks that it starts with "MARCA ".
                               Dim maquina = frm.TxtMarca.Text
                               ' Cancelling leaves the edit view, so the list grid shown next is
                               ' the one read below.
                               Llama(frm, "CmdCancela_Click")
                               ' Each row is flattened to order|action|reference, so the whole
                               ' list is compared in one assert.
                               Dim filas = frm.Grid.Rows.Cast(Of DataGridViewRow).Select(Function(x) CStr(x.Cells("ColOrden").Value) & "|" & CStr(x.Cells("ColAccion").Value) & "|" & CStr(x.Cells("ColReferencia").Value)).ToList
                               frm.Dispose()
                               Return New Object() {o, maquina, filas}
                           End Function)
        Dim orden = CStr(r(0))
        Dim fila = Consulta("Select Estatus, Tipo, FolioCaso, MovimientoTaller, Concepto From OrdenesServicio Where Orden = @p0", orden)
        Assert.Equal(1, fila.Rows.Count)
        Assert.Equal("CAPTURA", CStr(fila.Rows(0)("Estatus")))
        Assert.Equal("FACTURABLE", CStr(fila.Rows(0)("Tipo")))
        Assert.Equal(CInt(datos(0)), CInt(fila.Rows(0)("FolioCaso")))
        Assert.Equal(CStr(datos(1)), CStr(fila.Rows(0)("MovimientoTaller")))
        Assert.StartsWith("MARCA ", CStr(r(1)))
        ' The list opens filtered on the service: only its order, offering its next action
        Assert.Equal(New List(Of String) From {orden & "|EJECUTAR|" & CStr(datos(0))}, CType(r(2), List(Of String)))
    End Sub

    <Fact>
    Public Sub LaOrdenRecibeManoDeObraAvanzaYSeCompruebanSusHoras()
        Dim datos = CasosTests.NuevoCaso(CasosTests.NuevoCliente(), "SERVICIO TALLER", "ACTIVO", True)
        Dim r = EnPantalla(Function()
                               Mensajes.Clear()
                               Dim frm = OrdenesDelServicio(CStr(datos(1)))
                               Dim o = NuevaOrden(frm, CInt(datos(0)), Mecanico())
                               ' An end picked before the start is moved up to the start
                               frm.dtpHrInicio.Value = Today.AddHours(9)
                               ' The end is set to 8:00, before the 9:00 start; the form moves it
                               ' up to 9:00, and r(3) checks the moved value.
                               frm.dtpHrFin.Value = Today.AddHours(8)
                               Dim finMovido = frm.dtpHrFin.Value.TimeOfDay
                               AgregaManoDeObra(frm, "CAMBIO DE ACEITE Y FILTROS")
                               ' Counted before cancelling, while the labour grid still shows this
                               ' order's lines.
                               Dim renglones = frm.GridMO.Rows.Count
                               Llama(frm, "CmdCancela_Click")
                               AvanzaEstatus(frm, o)
                               AvanzaEstatus(frm, o)
                               ' In COMPROBACION the billable hours of the line are edited in the grid
                               frm.Grid.CurrentCell = frm.Grid.Rows.Cast(Of DataGridViewRow).First(Function(x) CStr(x.Cells("ColOrden").Value) = o).Cells("ColOrden")
                               ' Reopens the order, now in COMPROBACION, so that its labour grid
                               ' can be edited.
                               Llama(frm, "cmdModificar_Click")
                               Dim col = frm.GridMO.Columns("ColHrsFacturables").Index
                               ' Setting a value in code does not raise CellEndEdit, so the
                               ' handler is called by hand; the stored amount becomes 3 × 300 =
                               ' 900, not the earlier 2 × 300 = 600.
                               frm.GridMO.Rows(0).Cells(col).Value = 3D
                               Llama(frm, "GridMO_CellEndEdit", New DataGridViewCellEventArgs(col, 0))
                               ' The column staying editable shows that COMPROBACION allows
                               ' changing the billable hours.
                               Dim editable = Not frm.GridMO.Rows(0).Cells(col).ReadOnly
                               Llama(frm, "CmdCancela_Click")
                               frm.Dispose()
                               Return New Object() {o, renglones, editable, finMovido}
                           End Function)
        Dim orden = CStr(r(0))
        Assert.Equal(New TimeSpan(9, 0, 0), CType(r(3), TimeSpan))
        Assert.Equal(1, CInt(r(1)))
        Assert.True(CBool(r(2)))
        Assert.Equal("COMPROBACION", CStr(Valor("Select Estatus From OrdenesServicio Where Orden = @p0", orden)))
        ' Each labour line is stored under a taller order of Tipo MO for the service's movement,
        ' and OrdenesServicio.PedidoTaller points to that same order, as the last assert checks.
        Dim mo = Consulta("Select M.Pedido, M.Horas, M.HorasFacturables, M.ImportePrecioVenta, P.Movimiento, P.Tipo From PedidosTallerMO M Inner Join PedidosTaller P On P.Pedido = M.Pedido Where M.Os = @p0", orden)
        Assert.Equal(1, mo.Rows.Count)
        Assert.Equal(2.5D, CDec(mo.Rows(0)("Horas")))
        Assert.Equal(3D, CDec(mo.Rows(0)("HorasFacturables")))
        Assert.Equal(900D, CDec(mo.Rows(0)("ImportePrecioVenta")))
        Assert.Equal(CStr(datos(1)), CStr(mo.Rows(0)("Movimiento")))
        Assert.Equal("MO", CStr(mo.Rows(0)("Tipo")))
        Assert.Equal(CStr(mo.Rows(0)("Pedido")), CStr(Valor("Select PedidoTaller From OrdenesServicio Where Orden = @p0", orden)))
    End Sub

    <Fact>
    Public Sub UnRenglonDeManoDeObraSeQuita()
        Dim datos = CasosTests.NuevoCaso(CasosTests.NuevoCliente(), "SERVICIO TALLER", "ACTIVO", True)
        Dim r = EnPantalla(Function()
                               Dim frm = OrdenesDelServicio(CStr(datos(1)))
                               Dim o = NuevaOrden(frm, CInt(datos(0)), Mecanico())
                               AgregaManoDeObra(frm, "PRIMER RENGLON")
                               AgregaManoDeObra(frm, "SEGUNDO RENGLON")
                               ' Selecting row 0 removes the first line; with one row left, the
                               ' single-value query below can only return SEGUNDO RENGLON.
                               frm.GridMO.CurrentCell = frm.GridMO.Rows(0).Cells("ColDescripcion")
                               Llama(frm, "BtnEliminarMO_Click")
                               Dim quedan = frm.GridMO.Rows.Count
                               frm.Dispose()
                               Return New Object() {o, quedan}
                           End Function)
        Assert.Equal(1, CInt(r(1)))
        Assert.Equal("SEGUNDO RENGLON", CStr(Valor("Select Descripcion From PedidosTallerMO Where Os = @p0", r(0))))
    End Sub

    <Fact>
    Public Sub LaOrdenSeImprimeConSusRenglonesYSeCancela()
        Dim datos = CasosTests.NuevoCaso(CasosTests.NuevoCliente(), "SERVICIO TALLER", "ACTIVO", True)
        Dim r = EnPantalla(Function()
                               Mensajes.Clear()
                               Dim frm = OrdenesDelServicio(CStr(datos(1)))
                               Dim o = NuevaOrden(frm, CInt(datos(0)), Mecanico())
                               AgregaManoDeObra(frm, "AJUSTE DE FRENOS")
                               Llama(frm, "CmdCancela_Click")
                               frm.Grid.CurrentCell = frm.Grid.Rows.Cast(Of DataGridViewRow).First(Function(x) CStr(x.Cells("ColOrden").Value) = o).Cells("ColOrden")
                               Llama(frm, "CmdReporteDetallado_Click")
                               ' Lets the message loop run so the report viewer opens before it is
                               ' looked for; Last takes the newest FrmReporte if others are still
                               ' open.
                               Application.DoEvents()
                               Dim visor = Application.OpenForms.OfType(Of dalneZa.FrmReporte).Last
                               ' The viewer's grid holds the rows handed to the report; one labour
                               ' line gives one row.
                               Dim impreso = CType(visor.Visor.Grid.DataSource, DataTable)
                               visor.Close()
                               ' On a CAPTURA order, eliminar cancels it instead of deleting it:
                               ' the status becomes CANCELADO, and the screen reports it in the
                               ' message checked below.
                               Llama(frm, "cmdEliminar_Click")
                               frm.Dispose()
                               Return New Object() {o, impreso}
                           End Function)
        Dim tabla = CType(r(1), DataTable)
        Assert.Equal(1, tabla.Rows.Count)
        Assert.Equal(CStr(r(0)), CStr(tabla.Rows(0)("OS")))
        Assert.Equal("AJUSTE DE FRENOS", CStr(tabla.Rows(0)("Descripcion")))
        Assert.Equal(CStr(datos(1)), CStr(tabla.Rows(0)("Movimiento")))
        Assert.Contains(Mensajes, Function(m) m.Contains("se cancelo satisfactoriamente"))
        Assert.Equal("CANCELADO", CStr(Valor("Select Estatus From OrdenesServicio Where Orden = @p0", r(0))))
    End Sub

    <Fact>
    Public Sub UnaOrdenCanceladaNoSeModifica()
        Dim datos = CasosTests.NuevoCaso(CasosTests.NuevoCliente(), "SERVICIO TALLER", "ACTIVO", True)
        Dim o = EnPantalla(Function()
                               Mensajes.Clear()
                               Dim frm = OrdenesDelServicio(CStr(datos(1)))
                               Dim orden = NuevaOrden(frm, CInt(datos(0)), Mecanico())
                               Llama(frm, "CmdCancela_Click")
                               frm.Grid.CurrentCell = frm.Grid.Rows.Cast(Of DataGridViewRow).First(Function(x) CStr(x.Cells("ColOrden").Value) = orden).Cells("ColOrden")
                               ' The order is cancelled first, so the following cmdModificar is
                               ' refused with the capture-status message and the status stays
                               ' CANCELADO.
                               Llama(frm, "cmdEliminar_Click")
                               frm.Grid.CurrentCell = frm.Grid.Rows.Cast(Of DataGridViewRow).First(Function(x) CStr(x.Cells("ColOrden").Value) = orden).Cells("ColOrden")
                               Llama(frm, "cmdModificar_Click")
                               frm.Dispose()
                               Return orden
                           End Function)
        Assert.Contains(Mensajes, Function(m) m.Contains("No Presenta un Estatus de Captura"))
        Assert.Equal("CANCELADO", CStr(Valor("Select Estatus From OrdenesServicio Where Orden = @p0", o)))
    End Sub

    <Fact>
    Public Sub UnaRelacionDeMantenimientoRecibeArticulosYSeElimina()
        ' Unico gives a key unique to this run, so each Max(Id) query below finds the row that was
        ' just inserted.
        Dim clave = Unico("")
        Ejecuta("Insert Into TipoMaquinaria (TipoMaquinaria, Id_usuario, Fum) Values (@p0, 1, getdate())", "TIPO MTTO " & clave)
        Dim tipo = CInt(Valor("Select Max(Id_TipoMaquinaria) From TipoMaquinaria Where TipoMaquinaria = @p0", "TIPO MTTO " & clave))
        Ejecuta("Insert Into Marcas (Marca) Values (@p0)", "MARCA MTTO " & clave)
        Dim marca = CInt(Valor("Select Max(Id_Marca) From Marcas Where Marca = @p0", "MARCA MTTO " & clave))
        Ejecuta("Insert Into ModeloMaquinaria (Id_TipoMaquinaria, Id_Marca, Modelo, Id_usuario, Fum) Values (@p0, @p1, @p2, 1, getdate())", tipo, marca, "MOD MTTO " & clave)
        Dim modelo = CInt(Valor("Select Max(Id_Modelo) From ModeloMaquinaria Where Modelo = @p0", "MOD MTTO " & clave))
        Dim r = EnPantalla(Function()
                               Mensajes.Clear()
                               Dim frm = Abrir(Of dalneZa.frmServicioMttoTaller)("frmServicioMttoTaller")
                               Llama(frm, "cmdNuevo_Click")
                               ' The service must already exist in ServicioMttoTaller; the last
                               ' assert checks that deleting the relation keeps it.
                               frm.CboServicioMttoTaller.SelectedValue = "PM250"
                               frm.Cbo_TipoMaquinaria.SelectedValue = tipo
                               frm.CboMarca.SelectedValue = marca
                               ' Called by hand between choosing the brand and choosing the model,
                               ' as leaving the brand box would be.
                               Llama(frm, "CboMarca_LostFocus")
                               frm.CboModelo.SelectedValue = modelo
                               Llama(frm, "CmdAceptar_Click")
                               ' Read after saving; it is the relation's Id_RelSeMttoTaller, used
                               ' for the Fum update and for the final counts.
                               Dim id = frm.txtId.Text
                               frm.TxtArticulo.Text = "REF-FILTRO-01"
                               ' Setting Text raises no focus event, so the article lookup handler
                               ' is called before the quantity is given.
                               Llama(frm, "TxtArticulo_LostFocus")
                               frm.TxtCantidad.Text = "2"
                               Llama(frm, "BtnAgregar_Click")
                               Dim articulos = frm.GridArticulos.Rows.Count
                               ' Back to the list, filtered by the brand, and the relation is deleted
                               Llama(frm, "BtnRegresar_Click")
                               ' A fixed Fum lets the list's ColFum be compared as exact text; the
                               ' assert shows the grid formats it as year/month/day with a 24-hour
                               ' time.
                               Ejecuta("Update Rel_SeMttoTaller Set Fum = '2026-01-02 03:04:05' Where Id_RelSeMttoTaller = @p0", CInt(id))
                               frm.CboMarcaFiltro.SelectedValue = marca
                               Llama(frm, "cmdRefrescar_Click")
                               ' Filtering by the test's own brand leaves exactly one row, the new
                               ' relation.
                               Dim listadas = frm.Grid.Rows.Count
                               Dim fum = CStr(frm.Grid.Rows(0).Cells("ColFum").Value)
                               frm.Grid.CurrentCell = frm.Grid.Rows(0).Cells("ColModelo")
                               Llama(frm, "cmdEliminar_Click")
                               ' Aceptar after eliminar completes the delete; the relation and its
                               ' detail rows are then gone.
                               Llama(frm, "CmdAceptar_Click")
                               frm.Dispose()
                               Return New Object() {id, articulos, listadas, fum}
                           End Function)
        Dim relacion = CInt(r(0))
        Assert.Equal(1, CInt(r(1)))
        Assert.Equal(1, CInt(r(2)))
        ' The list shows the relation's own Fum
        Assert.Equal("2026/01/02 03:04:05", CStr(r(3)))
        Assert.Equal(0, CInt(Valor("Select Count(*) From Rel_SeMttoTaller Where Id_RelSeMttoTaller = @p0", relacion)))
        Assert.Equal(0, CInt(Valor("Select Count(*) From Rel_SeMttoTallerDet Where Id_RelSeMttoTaller = @p0", relacion)))
        Assert.Equal(1, CInt(Valor("Select Count(*) From ServicioMttoTaller Where Id_ServicioMttoTaller = 'PM250'")))
    End Sub

    <Fact>
    Public Sub ElVisorDeNotasMuestraLaNotaDeCredito()
        Dim campos = EnPantalla(Function()
                                    Principal()
                                    ' A new instance rather than the default one; TxtRecibeMov is
                                    ' filled before Show so the form's load shows that document.
                                    Dim frm As New dalneZa.frmSelVistaCliedocta
                                    frm.TxtRecibeMov.Text = "NCR0000001"
                                    frm.Show()
                                    ' The fields are read after Show, once the load has filled
                                    ' them from data already in the database.
                                    Dim c = {frm.txtCliente.Text, frm.txtNombreCliente.Text, frm.CmbTipoDocumento.Text, frm.CboVendedor.Text, frm.txtTotal.Text}
                                    frm.Close()
                                    Return c
                                End Function)
        Assert.Equal("000001", campos(0))
        Assert.Equal("AGRICOLA EL PORVENIR SA DE CV", campos(1))
        Assert.Equal("NOTA DE CREDITO", campos(2))
        Assert.Equal("SOFIA LUGO VEGA", campos(3))
        Assert.Equal(1160D, CDec(campos(4)))
    End Sub

    <Fact>
    Public Sub ElVisorDeDocumentosMuestraLaFacturaYSusRenglones()
        Dim campos = EnPantalla(Function()
                                    Principal()
                                    Dim frm As New dalneZa.frmSelVistafacturaAnt
                                    frm.TxtRecibeMov.Text = "FA0000000001"
                                    frm.Show()
                                    ' The grid's new-row placeholder is left out, so only the
                                    ' invoice's real lines are counted.
                                    Dim c = New Object() {frm.TxtCliente.Text, frm.TxtNombreCliente.Text, frm.CboMetodoPago.Text, frm.CboVendedor.Text, frm.GridArti.Rows.Cast(Of DataGridViewRow).Count(Function(x) Not x.IsNewRow)}
                                    frm.Close()
                                    Return c
                                End Function)
        Assert.Equal("000001", CStr(campos(0)))
        Assert.Equal("AGRICOLA EL PORVENIR SA DE CV", CStr(campos(1)))
        Assert.Equal("TRANSFERENCIA ELECTRONICA", CStr(campos(2)))
        Assert.Equal("CARLOS MENDOZA ARCE", CStr(campos(3)))
        Assert.Equal(2, CInt(campos(4)))
    End Sub
End Class
