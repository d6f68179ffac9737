Imports System.Configuration
Imports System.Data.SqlClient

''' <summary>
''' The workshop's tool assignment, mechanics' log, labour commissions and weekly summary, driven
''' through their screens on rows of the test's own (a mechanic of the TALLER department of branch
''' 02, a tool in the branch's store).
''' </summary>
Public Class HerramientasTests
    Private Shared Function Ctl(Of T As Control)(ByVal f As Form, ByVal nombre As String) As T
        ' Searches nested containers too and casts the first match; a missing name throws at the
        ' index.
        Return CType(f.Controls.Find(nombre, True)(0), T)
    End Function

    ''' <summary>A mechanic of the workshop (branch 02); returns (Id_Empleado, Cve_Empleado).</summary>
    Private Shared Function CreaMecanico() As Tuple(Of Integer, String)
        ' The unique key becomes both Cve_Empleado and part of the name, so the picker filter and
        ' the name checks find only this mechanic.
        Dim clave = Unico("M")
        Ejecuta("Insert Into Nom_Empleados (Cve_Empleado, Nombre, Cve_Depto, Id_Puesto, Id_Sucursal) Values (@p0, @p1, 'TAL', 1, '02')", clave, "MECANICO " & clave)
        ' The insert does not set Id_Empleado, so it is read back through the unique Cve_Empleado.
        Return Tuple.Create(CInt(Consulta("Select Id_Empleado From Nom_Empleados Where Cve_Empleado = @p0", clave).Rows(0)(0)), clave)
    End Function

    ''' <summary>Picks the employee in frmSelEmpleado as the user does.</summary>
    Private Shared Sub EligeEmpleado(ByVal clave As String)
        ' Only queues the answer. It runs when the caller's next click opens the employee picker
        ' modally, so it must be called just before that click. No grid row is chosen, so the
        ' picker accepts the row its refresh leaves current.
        Dialogos.Enqueue(Sub(d)
                             Ctl(Of TextBox)(d, "txtFiltro").Text = clave
                             Ctl(Of Button)(d, "cmdRefrescar").PerformClick()
                             Ctl(Of Button)(d, "cmdAceptar").PerformClick()
                         End Sub)
    End Sub

    ''' <summary>Picks the tool in the tool picker (FrmSelArtTaldedex) as the user does: by its code, or by a part of its name.</summary>
    Private Shared Sub EligeArticulo(ByVal articulo As String, Optional ByVal parteDelNombre As String = "")
        Dialogos.Enqueue(Sub(d)
                             ' With no name part, the code goes into TxtArticulo; otherwise the
                             ' part of the name goes into txtFiltro and the code box is left as it
                             ' was.
                             If parteDelNombre = "" Then Ctl(Of TextBox)(d, "TxtArticulo").Text = articulo Else Ctl(Of TextBox)(d, "txtFiltro").Text = parteDelNombre
                             Ctl(Of Button)(d, "cmdRefrescar").PerformClick()
                             Dim grid = Ctl(Of DataGridView)(d, "Grid")
                             ' Either search is expected to narrow the list to the test's own
                             ' tool, so the first row is taken.
                             grid.CurrentCell = grid.Rows(0).Cells(1)
                             Ctl(Of Button)(d, "cmdAceptar").PerformClick()
                         End Sub)
    End Sub

    ''' <summary>A tool (an article of the seed's tool department 0301) in the branch's store.</summary>
    Private Shared Function HerramientaConExistencia(ByVal existencia As Integer) As String
        Dim articulo = Unico("H")
        ' The article fields place the tool under division 03, department 0301 and family 030101.
        ' The code and the supplier code are both the unique key, and the name and the description
        ' are the same text.
        Ejecuta("Insert Into Articulos (Articulo, Descripcion, Nombre, CodigoProveedor, Division, Depto, Familia, Estatus) Values (@p0, @p1, @p1, @p0, '03', '0301', '030101', 'ACTIVO')", articulo, "HERRAMIENTA " & articulo)
        ' Stock is set for company 01, store 02, the branch the mechanics are created in.
        Ejecuta("Insert Into Existencias (Id_Empresa, Tienda, Articulo, Existencia) Values ('01', '02', @p0, @p1)", articulo, existencia)
        Return articulo
    End Function

    Private Shared Sub Agrega(ByVal f As Form, ByVal cantidad As String)
        ' The quantity is typed as text, so the screen's own parsing and stock check run; callers
        ' read the outcome from Mensajes.Last.
        Ctl(Of TextBox)(f, "txtCantidad").Text = cantidad
        Ctl(Of Button)(f, "BtnAgregar").PerformClick()
    End Sub

    <Fact>
    Public Sub AsignarHerramientaRespetaLaExistenciaDisponible()
        Dim mecanico = CreaMecanico()
        Dim otro = CreaMecanico()
        ' A stock of 3 is what the quantities below are measured against.
        Dim articulo = HerramientaConExistencia(3)
        EnPantalla(Sub()
                       Dim f = Abrir(Of dalneZa.FrmAsigHerramienta)("FrmAsigHerramienta")
                       Ctl(Of Button)(f, "CmdNuevo").PerformClick()
                       ' Another mechanic is picked first, then the mechanic's own number is typed over his.
                       EligeEmpleado(otro.Item2)
                       ' The picker answer queued just above runs inside this click.
                       Ctl(Of Button)(f, "BtnBuscaEmpleado").PerformClick()
                       Ctl(Of TextBox)(f, "TxtId_Empleado").Text = CStr(mecanico.Item1)
                       ' Setting Text does not move focus, so the box's LostFocus handler is
                       ' invoked directly to make the screen take the typed number. The saved
                       ' row's name below proves that the typed mechanic replaced the picked one.
                       CasosTests.Llama(f, "TxtId_Empleado_LostFocus")
                       EligeArticulo(articulo)
                       Ctl(Of Button)(f, "BtnBuscaServicioTaller").PerformClick()
                       ' The name box shows the code and the description joined by " - ", and the
                       ' available quantity starts at the full stock.
                       Assert.Equal(articulo & " - HERRAMIENTA " & articulo, Ctl(Of TextBox)(f, "txtNomArticulo").Text)
                       Assert.Equal("3", Ctl(Of TextBox)(f, "txtDisponible").Text)
                       Mensajes.Clear()
                       ' 4 is more than the 3 in stock and is refused; 2 is accepted, leaving 1
                       ' available.
                       Agrega(f, "4")
                       Assert.Contains("excede", Mensajes.Last)
                       Agrega(f, "2")
                       Assert.Contains("satisfactoriamente", Mensajes.Last)
                       ' The same quantity again exceeds what the first assignment left available.
                       Agrega(f, "2")
                       Assert.Contains("excede", Mensajes.Last)
                       ' What is left available is the stock less the active assignments (picked by a part of its name).
                       EligeArticulo(articulo, "MIENTA " & articulo)
                       Ctl(Of Button)(f, "BtnBuscaServicioTaller").PerformClick()
                       ' The 3 in stock less the 2 already assigned leaves 1, so a second pick of
                       ' the tool shows the reduced figure, and 2 is still refused.
                       Assert.Equal("1", Ctl(Of TextBox)(f, "txtDisponible").Text)
                       Agrega(f, "2")
                       Assert.Contains("excede", Mensajes.Last)
                       Ctl(Of Button)(f, "CmdAceptar").PerformClick()
                   End Sub)
        ' Only the accepted assignment is saved: one row, with quantity 2 and status 1, under the
        ' mechanic whose number was typed, not the one first picked.
        Dim filas = Consulta("Select cantidad, estatus, nom_empleado From AsigHerramienta Where id_empleado = @p0", mecanico.Item1)
        Assert.Equal(1, filas.Rows.Count)
        Assert.Equal(2, CInt(filas.Rows(0)("cantidad")))
        Assert.Equal(1, CInt(filas.Rows(0)("estatus")))
        Assert.Equal("MECANICO " & mecanico.Item2, CStr(filas.Rows(0)("nom_empleado")))
    End Sub

    <Fact>
    Public Sub ModificarYEliminarActuanSobreLaAsignacionEditada()
        Dim mecanico = CreaMecanico()
        Dim articulo = HerramientaConExistencia(10)
        For Each cantidad In {1, 2}
            ' Two active assignments are written directly, with quantities 1 and 2; ordering by ID
            ' below makes ids(0) the quantity-1 row.
            Ejecuta("Insert Into AsigHerramienta (id_empleado, nom_empleado, id_articulo, descripcion, cantidad, fum, usuario, estatus) Values (@p0, 'X', @p1, 'X', @p2, getdate(), 'ADMIN', 1)", mecanico.Item1, articulo, cantidad)
        Next
        Dim ids = Consulta("Select ID From AsigHerramienta Where id_empleado = @p0 Order By ID", mecanico.Item1).Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToList
        EnPantalla(Sub()
                       Dim f = Abrir(Of dalneZa.FrmAsigHerramienta)("FrmAsigHerramienta")
                       ' The status filter is set by its text; both rows are active and are
                       ' expected in the list.
                       Ctl(Of ComboBox)(f, "CboTipoServicio").Text = "TODOS"
                       Ctl(Of TextBox)(f, "txtId_EmpleadoFiltro").Text = mecanico.Item1.ToString
                       Ctl(Of Button)(f, "CmdRefrescar").PerformClick()
                       Dim grid = Ctl(Of DataGridView)(f, "Grid")
                       Assert.Equal(2, grid.Rows.Count)
                       ' The list is sorted by date: the rows are found by their ID.
                       Dim celda = Function(id As Integer) grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) CInt(r.Cells(0).Value) = id).Cells(0)
                       grid.CurrentCell = celda(ids(0))
                       Ctl(Of Button)(f, "CmdModificar").PerformClick()
                       Ctl(Of TextBox)(f, "txtCantidad").Text = "5"
                       ' The user clicks the other row before accepting: the edited one is saved.
                       grid.CurrentCell = celda(ids(1))
                       Mensajes.Clear()
                       Ctl(Of Button)(f, "CmdAceptar").PerformClick()
                       ' The saved message must carry the first row's ID, the row being edited,
                       ' even though the second row is current when CmdAceptar is clicked.
                       Assert.Contains("ID: " & ids(0), Mensajes.First)

                       grid.CurrentCell = celda(ids(1))
                       ' Deleting asks for supervisor approval; the answer is queued before
                       ' CmdEliminar because that click blocks in the dialog's modal loop.
                       Dialogos.Enqueue(Sub(d)
                                            Ctl(Of TextBox)(d, "txtUsuario").Text = "SUPERVISOR"
                                            Ctl(Of TextBox)(d, "txtPassword").Text = "super"
                                            Ctl(Of Button)(d, "cmdAceptar").PerformClick()
                                        End Sub)
                       Mensajes.Clear()
                       Ctl(Of Button)(f, "CmdEliminar").PerformClick()
                       Assert.Contains(Mensajes, Function(m) m.Contains("Eliminado Correctamente"))
                   End Sub)
        ' Ordered by ID, so row 0 is ids(0), edited to 5 and still active. Row 1 keeps quantity 2
        ' but has status 0, so deleting keeps the row and changes only its status.
        Dim filas = Consulta("Select cantidad, estatus From AsigHerramienta Where id_empleado = @p0 Order By ID", mecanico.Item1)
        Assert.Equal(5, CInt(filas.Rows(0)("cantidad")))
        Assert.Equal(1, CInt(filas.Rows(0)("estatus")))
        Assert.Equal(2, CInt(filas.Rows(1)("cantidad")))
        Assert.Equal(0, CInt(filas.Rows(1)("estatus")))
    End Sub

    <Fact>
    Public Sub ImprimirLasAsignacionesMuestraLaLista()
        Dim mecanico = CreaMecanico()
        Dim articulo = HerramientaConExistencia(10)
        For Each cantidad In {1, 2}
            Ejecuta("Insert Into AsigHerramienta (id_empleado, nom_empleado, id_articulo, descripcion, cantidad, fum, usuario, estatus) Values (@p0, 'X', @p1, 'X', @p2, getdate(), 'ADMIN', 1)", mecanico.Item1, articulo, cantidad)
        Next
        Dim datos = EnPantalla(Function()
                                   Dim f = Abrir(Of dalneZa.FrmAsigHerramienta)("FrmAsigHerramienta")
                                   ' Only active assignments are listed, and both rows qualify.
                                   Ctl(Of ComboBox)(f, "CboTipoServicio").Text = "ACTIVOS"
                                   Ctl(Of TextBox)(f, "txtId_EmpleadoFiltro").Text = mecanico.Item1.ToString
                                   Ctl(Of Button)(f, "CmdRefrescar").PerformClick()
                                   Ctl(Of Button)(f, "CmdReporte").PerformClick()
                                   ' CmdReporte opens the report viewer. Its grid's data source is
                                   ' read as a DataTable before the viewer is closed, so the rows
                                   ' checked are exactly what the report shows.
                                   Dim visor = Application.OpenForms.OfType(Of dalneZa.FrmReporte).Last
                                   Dim tabla = CType(visor.Visor.Grid.DataSource, DataTable)
                                   visor.Close()
                                   Return tabla
                               End Function)
        Assert.Equal(2, datos.Rows.Count)
        ' Both rows are the test's own tool; the column is read under the report's label "ID
        ' Articulo".
        Assert.All(datos.Rows.Cast(Of DataRow), Sub(r) Assert.Equal(articulo, r("ID Articulo").ToString))
    End Sub

    ''' <summary>Logs an activity through the screen's Nuevo and Agregar.</summary>
    Private Shared Sub Registra(ByVal f As Form, ByVal fecha As Date, ByVal inicio As String, ByVal fin As String)
        ' TxtInicio and TxtFin are fetched as plain Control, so only their Text is relied on,
        ' whatever control type they are. Nothing is cleared first: the caller must already have
        ' pressed Nuevo and filled in the employee, classification and description.
        CType(f.Controls.Find("DpFecha", True)(0), DateTimePicker).Value = fecha
        Ctl(Of Control)(f, "TxtInicio").Text = inicio
        Ctl(Of Control)(f, "TxtFin").Text = fin
        Ctl(Of Button)(f, "BtnAgregar").PerformClick()
    End Sub

    <Fact>
    Public Sub UnaActividadQueSeTraslapaSeRechaza()
        Dim mecanico = CreaMecanico()
        ' A past day with no other activity of this newly created mechanic.
        Dim dia = Today.AddDays(-3)
        EnPantalla(Sub()
                       Dim f = Abrir(Of dalneZa.FrmBitacora)("FrmBitacora")
                       Ctl(Of Button)(f, "CmdNuevo").PerformClick()
                       EligeEmpleado(mecanico.Item2)
                       Ctl(Of Button)(f, "BtnBuscaEmpleado").PerformClick()
                       CType(f.Controls.Find("CboClasificacion", True)(0), ComboBox).SelectedValue = 3
                       Ctl(Of TextBox)(f, "TxtDescripcion").Text = "LIMPIEZA"
                       Mensajes.Clear()
                       ' The first activity, 08:00 to 10:00, is the one the four ranges below are
                       ' tested against.
                       Registra(f, dia, "08:00", "10:00")
                       Assert.Contains("Satisfactoriamente", Mensajes.Last)
                       ' Each range meets 08:00–10:00 in a different way: inside it, across its
                       ' start, around it and across its end. Every one must be refused.
                       For Each rango In {({"09:15", "09:45"}), ({"07:00", "09:00"}), ({"07:00", "11:00"}), ({"09:30", "12:00"})}
                           Registra(f, dia, rango(0), rango(1))
                           Assert.Contains("interferido", Mensajes.Last)
                       Next
                       ' 10:30 to 11:00 starts after 10:00, so it is accepted, and two rows are
                       ' saved.
                       Registra(f, dia, "10:30", "11:00")
                       Assert.Contains("Satisfactoriamente", Mensajes.Last)
                       Ctl(Of Button)(f, "CmdAceptar").PerformClick()
                   End Sub)
        Dim filas = Consulta("Select HrInicio From Bitacora Where Id_Empleado = @p0 Order By HrInicio", mecanico.Item1)
        Assert.Equal(2, filas.Rows.Count)
    End Sub

    <Fact>
    Public Sub UnaActividadModificadaPasaAlMecanicoElegido()
        Dim mecanico = CreaMecanico()
        Dim otro = CreaMecanico()
        Dim dia = Today.AddDays(-4)
        EnPantalla(Sub()
                       Dim f = Abrir(Of dalneZa.FrmBitacora)("FrmBitacora")
                       Ctl(Of Button)(f, "CmdNuevo").PerformClick()
                       EligeEmpleado(mecanico.Item2)
                       Ctl(Of Button)(f, "BtnBuscaEmpleado").PerformClick()
                       Ctl(Of ComboBox)(f, "CboClasificacion").SelectedValue = 3
                       Ctl(Of TextBox)(f, "TxtDescripcion").Text = "LIMPIEZA"
                       Registra(f, dia, "08:00", "10:00")
                       Ctl(Of Button)(f, "CmdAceptar").PerformClick()
                       ' After saving, the list is filtered to that day and that mechanic, so row
                       ' 0 is the activity just logged.
                       Ctl(Of DateTimePicker)(f, "dpInicio").Value = dia
                       Ctl(Of DateTimePicker)(f, "dpFin").Value = dia
                       Ctl(Of TextBox)(f, "txtId_EmpleadoFiltro").Text = CStr(mecanico.Item1)
                       Ctl(Of Button)(f, "CmdRefrescar").PerformClick()
                       Dim grid = Ctl(Of DataGridView)(f, "Grid")
                       grid.CurrentCell = grid.Rows(0).Cells(0)
                       Ctl(Of Button)(f, "CmdModificar").PerformClick()
                       ' During Modificar the employee is picked again, this time the other
                       ' mechanic.
                       EligeEmpleado(otro.Item2)
                       Ctl(Of Button)(f, "BtnBuscaEmpleado").PerformClick()
                       Mensajes.Clear()
                       Ctl(Of Button)(f, "CmdAceptar").PerformClick()
                       Assert.Contains(Mensajes, Function(m) m.Contains("Actualizaron Satisfactoriamente"))
                   End Sub)
        ' The activity moved: none is left under the first mechanic, and one at 08:00 is now under
        ' the second.
        Assert.Equal(0, CInt(Valor("Select Count(*) From Bitacora Where Id_Empleado = @p0", mecanico.Item1)))
        Assert.Equal(1, CInt(Valor("Select Count(*) From Bitacora Where Id_Empleado = @p0 And HrInicio = '08:00'", otro.Item1)))
    End Sub

    ''' <summary>A workshop order of the test's own with labour lines of the mechanic and an invoice.</summary>
    Private Shared Sub CreaServicioFacturado(ByVal idEmpleado As Integer, ByVal fecha As Date)
        Dim movimiento = Unico("S")
        Dim pedido = Unico("P")
        ' The order and its invoice are linked by Movimiento, which the invoice holds as
        ' MovimientoTaller; the two labour lines below hang on the order's Pedido.
        Ejecuta("Insert Into PedidosTaller (Pedido, Id_Empresa, Id_Sucursal, Movimiento, Tipo, Folio, Fecha, Moneda) Values (@p0, '01', '02', @p1, 'MO', 1, @p2, 'Pesos')", pedido, movimiento, fecha)
        ' Worked numbers: lines of 3 and 2 hours at 500 give 1500 and 1000, so 5 hours and 2500 of
        ' labour; each subtotal is 1.16 times its amount (1740 and 1160).
        Ejecuta("Insert Into PedidosTallerMO (Pedido, Renglon, Clasificacion, Tipo, Id_TipoMO, Descripcion, Fecha, HrInicio, HrFin, Horas, HorasFacturables, PrecioVenta, ImportePrecioVenta, SubtotalPrecioVenta, Estatus, Id_Empleado) " &
                "Values (@p0, 1, 'SERVICIO', 'MO', 1, 'AFINACION', @p1, '08:00', '11:00', 3, 3, 500, 1500, 1740, 'Activo', @p2)", pedido, fecha, idEmpleado)
        Ejecuta("Insert Into PedidosTallerMO (Pedido, Renglon, Clasificacion, Tipo, Id_TipoMO, Descripcion, Fecha, HrInicio, HrFin, Horas, HorasFacturables, PrecioVenta, ImportePrecioVenta, SubtotalPrecioVenta, Estatus, Id_Empleado) " &
                "Values (@p0, 2, 'SERVICIO', 'MO', 1, 'FRENOS', @p1, '12:00', '14:00', 2, 2, 500, 1000, 1160, 'Activo', @p2)", pedido, fecha, idEmpleado)
        Dim factura = Unico("F")
        Ejecuta("Insert Into Facturas (Id_Empresa, Movimiento, MovimientoTaller, TipoDocto, Estatus, Fecha, Moneda) Values ('01', @p0, @p1, 'FACTURA', 'NORMAL', @p2, 'Pesos')", factura, movimiento, fecha)
        ' The invoice line credits the mechanic through Id_Empleado_Comision: 5 at 450 is 2250,
        ' with a total of 2610 (again 1.16 times), and 2250 is the commission expected.
        Ejecuta("Insert Into FacturasDet (Movimiento, Articulo, Cantidad, Precio, Importe, Total, Id_Empleado_Comision) Values (@p0, 'MO', 5, 450, 2250, 2610, @p1)", factura, idEmpleado)
    End Sub

    <Fact>
    Public Sub LasComisionesSumanLaManoDeObraRegistradaYFacturada()
        Dim mecanico = CreaMecanico()
        Dim otro = CreaMecanico()
        CreaServicioFacturado(mecanico.Item1, Today)
        EnPantalla(Sub()
                       Dim f = Abrir(Of dalneZa.frmComisionesMecanicosTaller)("frmComisionesMecanicosTaller")
                       ' The range from yesterday to today contains the order, which is dated
                       ' today.
                       CType(f.Controls.Find("DpFechaIni", True)(0), DateTimePicker).Value = Today.AddDays(-1)
                       CType(f.Controls.Find("DpFechaFin", True)(0), DateTimePicker).Value = Today
                       Ctl(Of ComboBox)(f, "CboMoneda").Text = "Pesos"
                       ' This filter takes the employee key (Cve_Empleado), not the numeric id.
                       Ctl(Of TextBox)(f, "txtId_EmpleadoFiltro").Text = mecanico.Item2
                       Mensajes.Clear()
                       Ctl(Of Button)(f, "cmdRefrescar").PerformClick()
                       Assert.Empty(Mensajes)
                       Dim grid = Ctl(Of DataGridView)(f, "Grid")
                       ' Three rows are expected: the two labour lines and a totals row at index
                       ' 2.
                       Assert.Equal(3, grid.Rows.Count)
                       Dim totales = grid.Rows(2)
                       ' The expected texts are built with the same FormatNumber and
                       ' FormatCurrency calls, so the check does not depend on the culture's
                       ' separators.
                       Assert.Equal(FormatNumber(5, 2), totales.Cells("ColHorasReales").Value)
                       Assert.Equal(FormatNumber(5, 2), totales.Cells("ColHorasFacturadas").Value)
                       Assert.Equal(FormatNumber(2250, 2), totales.Cells("ColImporteMOFactura").Value)
                       ' The labour total is the order lines' 2500, while the commission is the
                       ' invoiced 2250.
                       Assert.Equal(FormatCurrency(2500, 2), Ctl(Of TextBox)(f, "txtTotalMO").Text)
                       Assert.Equal(FormatCurrency(2250, 2), Ctl(Of TextBox)(f, "txtComision").Text)
                       ' A mechanic with no labour in the range shows no lines and zero totals.
                       Ctl(Of TextBox)(f, "txtId_EmpleadoFiltro").Text = otro.Item2
                       Ctl(Of Button)(f, "cmdRefrescar").PerformClick()
                       Assert.Equal(0, grid.Rows.Count)
                       Assert.Equal(FormatCurrency(0, 2), Ctl(Of TextBox)(f, "txtComision").Text)
                   End Sub)
    End Sub

    ''' <summary>The Monday of the second full week of May of last year, and its week of the month.</summary>
    Private Shared Function LunesDePrueba() As Tuple(Of Date, Integer)
        ' Starts on May 8 and steps to the first Monday on or after it, so the Monday-to-Sunday
        ' week lies wholly in May.
        Dim lunes = New Date(Today.Year - 1, 5, 8)
        Do While lunes.DayOfWeek <> DayOfWeek.Monday
            lunes = lunes.AddDays(1)
        Loop
        ' The week of the month counts from the week holding May 1. If May 1 is a Monday, lunes is
        ' May 8 and the result is 2; if May 1 is a Wednesday, lunes is May 13 and the result is 3.
        Dim semana = DatePart("ww", lunes, FirstDayOfWeek.Monday, FirstWeekOfYear.Jan1) - DatePart("ww", New Date(lunes.Year, 5, 1), FirstDayOfWeek.Monday, FirstWeekOfYear.Jan1) + 1
        Return Tuple.Create(lunes, CInt(semana))
    End Function

    ''' <summary>The weekly summary of the week (of May) as its report shows it.</summary>
    Private Shared Function ResumenDeLaSemana(ByVal semana As Tuple(Of Date, Integer)) As DataTable
        Return EnPantalla(Function()
                              Dim f = Abrir(Of dalneZa.frmResumenBitacoraMecanicos)("frmResumenBitacoraMecanicos")
                              ' The year and week are given as text and the month by the value 5;
                              ' the table behind the report button is taken through
                              ' TallerTests.Impreso.
                              Ctl(Of ComboBox)(f, "CboEjercicio").Text = semana.Item1.Year.ToString
                              Ctl(Of ComboBox)(f, "CboMes").SelectedValue = 5
                              Ctl(Of ComboBox)(f, "CboSemana").Text = semana.Item2.ToString
                              Mensajes.Clear()
                              Ctl(Of Button)(f, "cmdRefrescar").PerformClick()
                              Return TallerTests.Impreso(Sub() Ctl(Of Button)(f, "BtnReporte").PerformClick())
                          End Function)
    End Function

    <Fact>
    Public Sub UnaActividadSobreUnServicioDeTallerCuentaEnElResumen()
        Dim datos = TallerTests.MaquinaConCheckList()
        Dim semana = LunesDePrueba()
        Dim servicio = EnPantalla(Function()
                                      Dim frm = Abrir(Of dalneZa.FrmServicioTaller)("FrmServicioTaller")
                                      ' The TallerTests helpers supply the data and the service
                                      ' number, and the order screen is disposed right after.
                                      Dim m = TallerTests.RecibeMaquina(frm, datos)
                                      frm.Dispose()
                                      Return m
                                  End Function)
        ' The reception's mechanic (T001) logs two hours on it, picked in the service search.
        EnPantalla(Sub()
                       Dim f = Abrir(Of dalneZa.FrmBitacora)("FrmBitacora")
                       Ctl(Of Button)(f, "CmdNuevo").PerformClick()
                       EligeEmpleado("T001")
                       Ctl(Of Button)(f, "BtnBuscaEmpleado").PerformClick()
                       Ctl(Of ComboBox)(f, "CboClasificacion").SelectedValue = 1
                       ' The service picker's answer is queued before BtnBuscaServicioTaller,
                       ' whose click opens the picker; the unique service number is its filter.
                       Dialogos.Enqueue(Sub(d)
                                            Ctl(Of TextBox)(d, "txtMovFiltro").Text = servicio
                                            Ctl(Of Button)(d, "cmdRefrescar").PerformClick()
                                            Ctl(Of Button)(d, "cmdAceptar").PerformClick()
                                        End Sub)
                       Ctl(Of Button)(f, "BtnBuscaServicioTaller").PerformClick()
                       Assert.Equal(servicio, Ctl(Of TextBox)(f, "TxtServicio").Text)
                       Ctl(Of TextBox)(f, "TxtDescripcion").Text = "AFINACION"
                       Mensajes.Clear()
                       Registra(f, semana.Item1, "08:00", "10:00")
                       Assert.Contains("Satisfactoriamente", Mensajes.Last)
                       ' The saved activity must appear in the screen's grid with the service in
                       ' ColServicio.
                       Assert.Contains(Ctl(Of DataGridView)(f, "Grid").Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells("ColServicio").Value) = servicio)
                       Ctl(Of Button)(f, "CmdAceptar").PerformClick()
                   End Sub)
        ' The stored row for T001 on that Monday carries the service number.
        Assert.Equal(servicio, CStr(Valor("Select Servicio From Bitacora Where Id_Empleado = (Select Id_Empleado From Nom_Empleados Where Cve_Empleado = 'T001') And Fecha = @p0", semana.Item1)))
        Dim fila = ResumenDeLaSemana(semana).Rows.Cast(Of DataRow).Single(Function(r) r("Nombre").ToString = "ROBERTO SANCHEZ RUIZ")
        ' The two hours logged on the Monday are expected in the Lunes column of T001's row.
        Assert.Equal("2.00", fila("Lunes").ToString)
    End Sub

    <Fact>
    Public Sub ElResumenSemanalSumaLasHorasDeLunesADomingo()
        Dim mecanico = CreaMecanico()
        Dim semana = LunesDePrueba()
        Dim lunes = semana.Item1
        ' Monday 08:00–10:00 gives 2 hours, and the Sunday (Monday + 6) gives 2 h 40 min; the day
        ' before and the day after test the edges of the week.
        For Each registro In {Tuple.Create(lunes, "08:00", "10:00"), Tuple.Create(lunes.AddDays(6), "09:00", "11:40"),
                              Tuple.Create(lunes.AddDays(-1), "08:00", "09:00"), Tuple.Create(lunes.AddDays(7), "08:00", "09:00")}
            Ejecuta("Insert Into Bitacora (Id_Empleado, Id_Clasificacion, Fecha, HrInicio, HrFin, Descripcion, Clasificacion, Id_Usuario, Fum) Values (@p0, 3, @p1, @p2, @p3, 'X', 'LIMPIEZA DE TALLER', 1, getdate())",
                    mecanico.Item1, registro.Item1, registro.Item2, registro.Item3)
        Next
        ' The Sunday before and the Monday after belong to other weeks.
        Dim fila = ResumenDeLaSemana(semana).Rows.Cast(Of DataRow).Single(Function(r) r("Nombre").ToString = "MECANICO " & mecanico.Item2)
        ' Hours are elapsed time: 09:00 to 11:40 is 2.67 hours.
        Assert.Equal("2.00", fila("Lunes").ToString)
        Assert.Equal("2.67", fila("Domingo").ToString)
        ' A day with no activity is expected as "0", not "0.00".
        Assert.Equal("0", fila("Martes").ToString)
        ' 2 + 2.666… = 4.666…, shown as 4.67. No activity is on a service, so none of it counts as
        ' billed, and all 4.67 hours are unbilled.
        Assert.Equal("4.67", fila("Horas Laboradas").ToString)
        Assert.Equal("0", fila("Horas Facturadas").ToString)
        Assert.Equal("4.67", fila("Horas NO Facturadas").ToString)
    End Sub
End Class
