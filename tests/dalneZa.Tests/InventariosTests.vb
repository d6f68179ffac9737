Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IO
Imports System.Reflection

''' <summary>
''' Physical counts (frmInvFisicos) of a branch of the test's own whose store holds two articles:
''' A (10 at 15.00) and B (4 at 100.00).
''' </summary>
Public Class InventariosTests
    ''' <summary>
    ''' Searches the form's whole control tree for controls with this name and casts the first one
    ''' found. A name with no match makes the (0) index throw, and a control of another type makes
    ''' the cast fail.
    ''' </summary>
    Private Shared Function Ctl(Of T As Control)(ByVal f As Form, ByVal nombre As String) As T
        Return CType(f.Controls.Find(nombre, True)(0), T)
    End Function

    ''' <summary>The user clicks the content (the button) of a cell of the grid.</summary>
    Private Shared Sub ClicEnCelda(ByVal grid As DataGridView, ByVal columna As Integer, ByVal fila As Integer)
        ' OnCellContentClick is protected, so it is called through reflection. The grid then
        ' raises CellContentClick for the given column and row as a click on the cell's button
        ' would, with no mouse and no visible grid needed.
        GetType(DataGridView).GetMethod("OnCellContentClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, {New DataGridViewCellEventArgs(columna, fila)})
    End Sub

    ''' <summary>A branch with its two articles; returns (branch, article A, article B).</summary>
    Private Shared Function CreaSucursal() As Tuple(Of String, String, String)
        ' The branch and both articles get keys of their own from Unico, so the later lookups by
        ' article and by branch each find exactly one row even when other tests' rows are present.
        Dim sucursal = Unico("S")
        Dim a = Unico("A")
        Dim b = Unico("B")
        Ejecuta("Insert Into Sucursales (Id_Empresa, Id_Sucursal, Clave, Nombre) Values ('01', @p0, @p0, 'PRUEBA')", sucursal)
        Ejecuta("Insert Into Gob_Rel_DirEmpSuc (Id_Empresa, Id_Sucursal, Clave) Values ('01', @p0, @p0)", sucursal)
        Ejecuta("Insert Into Articulos (Articulo, Descripcion, Division, Depto, Familia) Values (@p0, 'ARTICULO A', '02', '0201', '020101')", a)
        Ejecuta("Insert Into Articulos (Articulo, Descripcion, Division, Depto, Familia) Values (@p0, 'ARTICULO B', '02', '0201', '020101')", b)
        ' Stock sets the system cost the form shows. A is 10 × 15 = 150 and B is 4 × 100 = 400,
        ' which gives 550 in all, the value checked right after a count is opened.
        Ejecuta("Insert Into Existencias (Id_Empresa, Tienda, Articulo, Existencia, CostoProm) Values ('01', @p0, @p1, 10, 15)", sucursal, a)
        Ejecuta("Insert Into Existencias (Id_Empresa, Tienda, Articulo, Existencia, CostoProm) Values ('01', @p0, @p1, 4, 100)", sucursal, b)
        Return Tuple.Create(sucursal, a, b)
    End Function

    ''' <summary>Opens a count of the branch through Nuevo and Aceptar; returns its movement.</summary>
    Private Shared Function AbreConteo(ByVal f As Form, ByVal sucursal As String) As String
        ' Nuevo puts the form into capture. The header is then filled with the branch, the first
        ' responsible person, the current year and month "05" before Aceptar creates the count.
        Ctl(Of Button)(f, "cmdNuevo").PerformClick()
        Ctl(Of ComboBox)(f, "cboSucursal").Text = sucursal
        Ctl(Of ComboBox)(f, "CboResponsable").SelectedIndex = 0
        Ctl(Of ComboBox)(f, "CboEjercicio").Text = Today.Year.ToString
        Ctl(Of ComboBox)(f, "CboMes").Text = "05"
        ' Clearing the messages first makes Mensajes.Last the message of this Aceptar, so the
        ' assertion cannot pass on an older message.
        Mensajes.Clear()
        Ctl(Of Button)(f, "CmdAceptar").PerformClick()
        Assert.Contains("Dado De Alta", Mensajes.Last)
        ' The movement number is read from the header once the count is saved. Callers use it to
        ' find the count in the list and in InvFisicos.
        Return Ctl(Of TextBox)(f, "txtMovimiento").Text
    End Function

    ''' <summary>The user types a counted quantity into the article's row.</summary>
    Private Shared Sub CapturaFisico(ByVal f As Form, ByVal articulo As String, ByVal cantidad As Decimal)
        Dim grid = Ctl(Of DataGridView)(f, "GridArti")
        ' Single throws when the article has no row in GridArti or has more than one, so a missing
        ' article fails here instead of typing into another row.
        Dim fila = grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("Articulo").Value.ToString = articulo)
        ' The cell is made current, then BeginEdit, typing into the editing control and EndEdit
        ' commit the value through the grid's own edit path. The form then recomputes its totals
        ' as it does for typed input.
        grid.CurrentCell = fila.Cells("ExistenciaFisica")
        grid.BeginEdit(True)
        grid.EditingControl.Text = cantidad.ToString
        grid.EndEdit()
    End Sub

    Private Shared Function Detalle(ByVal movimiento As String, ByVal articulo As String) As DataRow
        ' Rows(0) throws when the movement has no detail row for the article.
        Return Consulta("Select * From InvFisicosDet Where Movimiento = @p0 And Articulo = @p1", movimiento, articulo).Rows(0)
    End Function

    <Fact>
    Public Sub UnConteoSeAbreSeCapturaYSeGuarda()
        Dim datos = CreaSucursal()
        Dim archivo = Path.Combine(Path.GetTempPath(), Unico("escaner") & ".txt")
        ' The scanner file holds B twice and a code that is not in the catalog; each line is one
        ' read.
        File.WriteAllLines(archivo, {datos.Item3, datos.Item3, "NOEXISTE" & datos.Item3})
        Dim movimiento = EnPantalla(Function()
                                        Dim f = Abrir(Of dalneZa.frmInvFisicos)("frmInvFisicos")
                                        Dim mov = AbreConteo(f, datos.Item1)
                                        ' There is one row per article with stock at the branch, A
                                        ' and B.
                                        Assert.Equal(2, Ctl(Of DataGridView)(f, "GridArti").Rows.Count)
                                        Assert.Equal(FormatNumber(550, 2), Ctl(Of TextBox)(f, "TxtCostoTotalSistema").Text)
                                        ' By hand: 7 of A (3 short), then saved.
                                        CapturaFisico(f, datos.Item2, 7)
                                        ' A counted 7 at cost 15 gives 7 × 15 = 105. B is not
                                        ' counted yet and adds nothing to the physical total.
                                        Assert.Equal(FormatNumber(105, 2), Ctl(Of TextBox)(f, "txtCostoTotalFisico").Text)
                                        Mensajes.Clear()
                                        Ctl(Of Button)(f, "CmdAceptar").PerformClick()
                                        Assert.Contains("modificado satisfactoriamente", Mensajes.Last)
                                        ' Modificar, then from the scanner: two reads of B and an unknown code.
                                        SeleccionaEnLista(f, datos.Item1, mov)
                                        Ctl(Of Button)(f, "cmdModificar").PerformClick()
                                        ' Reopening through Modificar must show the saved count,
                                        ' so the physical total is 105 again.
                                        Assert.Equal(FormatNumber(105, 2), Ctl(Of TextBox)(f, "txtCostoTotalFisico").Text)
                                        Ctl(Of TextBox)(f, "txtRutatxt").Text = archivo
                                        Ctl(Of Button)(f, "BtnCargaTxt").PerformClick()
                                        ' The two reads of B add 2 × 100 = 200, giving 105 + 200 =
                                        ' 305. The unknown code adds no cost.
                                        Assert.Equal(FormatNumber(305, 2), Ctl(Of TextBox)(f, "txtCostoTotalFisico").Text)
                                        ' The difference is system minus physical: 550 − 305 =
                                        ' 245.
                                        Assert.Equal(FormatNumber(245, 2), Ctl(Of TextBox)(f, "txtCostoTotalDiferencia").Text)
                                        ' The header's period is corrected too.
                                        Ctl(Of ComboBox)(f, "CboMes").Text = "06"
                                        Mensajes.Clear()
                                        Ctl(Of Button)(f, "CmdAceptar").PerformClick()
                                        Assert.Contains("modificado satisfactoriamente", Mensajes.Last)
                                        Return mov
                                    End Function)
        ' The header is read after the screen work returns, so it holds what the last Aceptar
        ' saved, including the month changed to "06".
        Dim cabecera = Consulta("Select Ejercicio, Periodo, Coalesce(Estatus,0) as Estatus From InvFisicos Where Movimiento = @p0", movimiento).Rows(0)
        Assert.Equal(Today.Year, CInt(cabecera("Ejercicio")))
        Assert.Equal("06", cabecera("Periodo").ToString)
        Dim a = Detalle(movimiento, datos.Item2)
        Assert.Equal(7D, CDec(a("ExistenciaFisica")))
        ' A had 10 in stock and 7 were counted, so 10 − 7 = 3 goes to exit adjustments and nothing
        ' goes to entries.
        Assert.Equal(3D, CDec(a("AjusteSalidas")))
        Assert.Equal(0D, CDec(a("AjusteEntradas")))
        Assert.Equal(105D, CDec(a("CostoTotalExistenciaFisica")))
        Dim b = Detalle(movimiento, datos.Item3)
        ' The two reads of B become a counted 2, and 4 − 2 = 2 goes to exit adjustments.
        Assert.Equal(2D, CDec(b("ExistenciaFisica")))
        Assert.Equal(2D, CDec(b("AjusteSalidas")))
        Dim nuevo = Detalle(movimiento, "NOEXISTE" & datos.Item3)
        ' The unknown code gets a detail row of its own with one counted unit, recorded as one
        ' entry adjustment.
        Assert.Equal(1D, CDec(nuevo("ExistenciaFisica")))
        Assert.Equal(1D, CDec(nuevo("AjusteEntradas")))
        File.Delete(archivo)
    End Sub

    ''' <summary>Lists the branch's counts and selects the row of the movement.</summary>
    Private Shared Function SeleccionaEnLista(ByVal f As Form, ByVal sucursal As String, ByVal movimiento As String) As Integer
        ' Year and month are blanked, so the row is picked by branch and movement number and not
        ' by the count's period.
        Ctl(Of ComboBox)(f, "CboSucursalConsulta").Text = sucursal
        Ctl(Of ComboBox)(f, "CboEjercicioConsulta").Text = ""
        Ctl(Of ComboBox)(f, "CboMesConsulta").Text = ""
        Ctl(Of Button)(f, "cmdRefrescar").PerformClick()
        Dim grid = Ctl(Of DataGridView)(f, "Grid")
        ' Single throws when the movement is missing from the list or is listed twice.
        Dim fila = grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("ColMovimiento").Value.ToString = movimiento)
        grid.CurrentCell = fila.Cells("ColMovimiento")
        ' Callers use the index to read cells of the selected row and to click its action button.
        Return fila.Index
    End Function

    <Fact>
    Public Sub UnConteoCerradoYaNoSeModificaNiSeCancela()
        Dim datos = CreaSucursal()
        EnPantalla(Sub()
                       Dim f = Abrir(Of dalneZa.frmInvFisicos)("frmInvFisicos")
                       Dim mov = AbreConteo(f, datos.Item1)
                       ' Cancela leaves capture. The count is still open, so it can be listed and
                       ' then closed.
                       Ctl(Of Button)(f, "CmdCancela").PerformClick()
                       Dim fila = SeleccionaEnLista(f, datos.Item1, mov)
                       Dim grid = Ctl(Of DataGridView)(f, "Grid")
                       ' An empty closing date shows the count is still open before the action
                       ' button is clicked.
                       Assert.Equal("", grid.Rows(fila).Cells("ColFechaCierre").Value.ToString)
                       Mensajes.Clear()
                       ' A click on the row's action button closes the count. The message says
                       ' Cerrado and the header's Estatus becomes 1.
                       ClicEnCelda(grid, grid.Columns("ColAccion").Index, fila)
                       Assert.Contains("Cerrado", Mensajes.Last)
                       Assert.Equal(1, CInt(Consulta("Select Estatus From InvFisicos Where Movimiento = @p0", mov).Rows(0)(0)))

                       ' The list is refreshed again to show the status the close wrote.
                       fila = SeleccionaEnLista(f, datos.Item1, mov)
                       Assert.Equal("CERRADO", grid.Rows(fila).Cells("ColEstatus").Value.ToString)
                       Mensajes.Clear()
                       Ctl(Of Button)(f, "cmdModificar").PerformClick()
                       ' Mensajes is not cleared between the two clicks, so Last is still the
                       ' newest message, the one from Eliminar.
                       Assert.Contains("no es Posible Modificarlo", Mensajes.Last)
                       Ctl(Of Button)(f, "cmdEliminar").PerformClick()
                       Assert.Contains("no es Posible Eliminarlo", Mensajes.Last)
                   End Sub)
        ' Both detail rows, one per article, remain after the refused deletion.
        Assert.Equal(2, CInt(Consulta("Select Count(*) From InvFisicosDet Where Id_Sucursal = @p0", datos.Item1).Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub UnConteoSinRenglonesSeListaConCostoCero()
        Dim datos = CreaSucursal()
        ' With no stock at the branch, the count opens with no rows at all.
        Ejecuta("Delete From Existencias Where Tienda = @p0", datos.Item1)
        Dim costo = EnPantalla(Function()
                                   Dim f = Abrir(Of dalneZa.frmInvFisicos)("frmInvFisicos")
                                   Dim mov = AbreConteo(f, datos.Item1)
                                   Ctl(Of Button)(f, "CmdCancela").PerformClick()
                                   Dim fila = SeleccionaEnLista(f, datos.Item1, mov)
                                   ' The system cost listed for a count with no rows is compared
                                   ' with zero formatted with two decimals.
                                   Return Ctl(Of DataGridView)(f, "Grid").Rows(fila).Cells("ColTotalCostoSistema").Value.ToString
                               End Function)
        Assert.Equal(FormatNumber(0, 2), costo)
    End Sub

    <Fact>
    Public Sub CancelarUnConteoAbiertoLoBorra()
        Dim datos = CreaSucursal()
        Dim movimiento = EnPantalla(Function()
                                        Dim f = Abrir(Of dalneZa.frmInvFisicos)("frmInvFisicos")
                                        Dim mov = AbreConteo(f, datos.Item1)
                                        Ctl(Of Button)(f, "CmdCancela").PerformClick()
                                        SeleccionaEnLista(f, datos.Item1, mov)
                                        Mensajes.Clear()
                                        ' Deleting an open count removes both its header and its
                                        ' detail rows, as the two counts after the screen work
                                        ' show.
                                        Ctl(Of Button)(f, "cmdEliminar").PerformClick()
                                        Assert.Contains("eliminado satisfactoriamente", Mensajes.Last)
                                        Return mov
                                    End Function)
        Assert.Equal(0, CInt(Consulta("Select Count(*) From InvFisicos Where Movimiento = @p0", movimiento).Rows(0)(0)))
        Assert.Equal(0, CInt(Consulta("Select Count(*) From InvFisicosDet Where Movimiento = @p0", movimiento).Rows(0)(0)))
    End Sub
End Class
