Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IO

''' <summary>
''' Reports and the grids' export, driven through the machinery movements screen: a movement of
''' the test's own is printed (FrmReporte shows its rows) and the screen's grid is exported.
''' </summary>
Public Class ReportesTests
    ''' <summary>A movement already applied (not in CAPTURA) of a machine of the test's own.</summary>
    Private Shared Function CreaMovimiento() As String
        ' One unique key serves as type, brand, model, serial and concept, so each Max(Id) lookup
        ' finds the row just inserted and the report rows can be matched later.
        Dim clave = Unico("R")
        Ejecuta("Insert Into TipoMaquinaria (TipoMaquinaria, Id_usuario, Fum) Values (@p0, 1, getdate())", clave)
        Ejecuta("Insert Into Marcas (Marca) Values (@p0)", clave)
        Dim tipo = Consulta("Select Max(Id_TipoMaquinaria) From TipoMaquinaria Where TipoMaquinaria = @p0", clave).Rows(0)(0)
        Dim marca = Consulta("Select Max(Id_Marca) From Marcas Where Marca = @p0", clave).Rows(0)(0)
        Ejecuta("Insert Into ModeloMaquinaria (Id_TipoMaquinaria, Id_Marca, Modelo, Id_usuario, Fum) Values (@p0, @p1, @p2, 1, getdate())", tipo, marca, clave)
        Dim modelo = Consulta("Select Max(Id_Modelo) From ModeloMaquinaria Where Modelo = @p0", clave).Rows(0)(0)
        ' The machine belongs to client '000000'; each insert takes the ids found by the lookups
        ' before it, so the inserts must run in this order.
        Ejecuta("Insert Into Maquinaria (Id_Cliente, Serie, Id_Marca, Id_Modelo, FechaAlta, Fum, Id_Usuario) Values ('000000', @p0, @p1, @p2, getdate(), getdate(), 1)", clave, marca, modelo)
        Dim maquina = Consulta("Select Max(Id_Maquinaria) From Maquinaria Where Serie = @p0", clave).Rows(0)(0)
        ' A movement number as the program gives them (six digits).
        Dim movimiento = Unico("").Substring(3)
        ' Estatus AFECTADO keeps the movement out of CAPTURA, and getdate() puts its Fecha inside
        ' the screen's date filter.
        Ejecuta("Insert Into MovimientosMaquinaria (Movimiento, ID_EMPRESA, Id_Maquinaria, Entrada_Salida, TipoMovimiento, Estatus, Fecha, Concepto, Id_Usuario, Fum) " &
                "Values (@p0, '01', @p1, 'E', 'ENTRADA', 'AFECTADO', getdate(), @p2, 1, getdate())", movimiento, maquina, clave)
        Return movimiento
    End Function

    ''' <summary>Opens the movements screen filtered to one movement and selects its row.</summary>
    Private Shared Function PantallaConMovimiento(ByVal movimiento As String) As Form
        Dim f = Abrir(Of dalneZa.FrmMovimientosMaquinaria)("FrmMovimientosMaquinaria")
        ' Yesterday to tomorrow brackets today's Fecha, so the filter on the movement number alone
        ' decides the list.
        CType(f.Controls.Find("DpFechaIni", True)(0), DateTimePicker).Value = Today.AddDays(-1)
        CType(f.Controls.Find("DpFechaFin", True)(0), DateTimePicker).Value = Today.AddDays(1)
        CType(f.Controls.Find("txtMovFiltro", True)(0), TextBox).Text = movimiento
        ' Controls are found by name in all children; index 0 throws if a name is missing.
        ' PerformClick runs the screen's real handler.
        CType(f.Controls.Find("cmdRefrescar", True)(0), Button).PerformClick()
        Dim grid = CType(f.Controls.Find("Grid", True)(0), DataGridView)
        ' Row 0 is taken to be the movement, since the filter leaves only it.
        grid.CurrentCell = grid.Rows(0).Cells("ColMovimiento")
        Return f
    End Function

    <Fact>
    Public Sub ImprimirUnMovimientoAbreElVisorConSusRenglones()
        Dim movimiento = CreaMovimiento()
        Dim datos = EnPantalla(Function()
                                   Mensajes.Clear()
                                   Dim f = PantallaConMovimiento(movimiento)
                                   CType(f.Controls.Find("CmdReporte", True)(0), Button).PerformClick()
                                   Application.DoEvents()
                                   ' Last takes the newest FrmReporte in case an earlier viewer is
                                   ' still open.
                                   Dim visor = Application.OpenForms.OfType(Of dalneZa.FrmReporte).Last
                                   Dim reporte = CType(visor.Visor.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
                                   Assert.Equal("rptMovtosMaquinaria", reporte.Name)
                                   Dim tabla = CType(visor.Visor.Grid.DataSource, DataTable)
                                   visor.Close()
                                   Return tabla
                               End Function)
        ' No message box appeared while printing.
        Assert.Empty(Mensajes)
        Assert.NotEmpty(datos.Rows)
        ' A row matches when any of its values, trimmed, equals the movement number.
        Assert.Contains(datos.Rows.Cast(Of DataRow), Function(r) r.ItemArray.Any(Function(v) Convert.ToString(v).Trim = movimiento))
    End Sub

    <Fact>
    Public Sub ExportarElGridEscribeUnArchivoQueSeLeeDeVuelta()
        Dim movimiento = CreaMovimiento()
        Dim visibles = EnPantalla(Function()
                                      Dim f = PantallaConMovimiento(movimiento)
                                      ' Cleared after the screen opens, so only the export's
                                      ' messages are counted.
                                      Mensajes.Clear()
                                      CType(f.Controls.Find("BtnExportarAExcel", True)(0), Button).PerformClick()
                                      Dim grid = CType(f.Controls.Find("Grid", True)(0), DataGridView)
                                      Return grid.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).Select(Function(c) c.HeaderText).ToList
                                  End Function)
        ' The first message is the question, answered Yes; the second tells where the file is.
        Assert.Equal(2, Mensajes.Count)
        ' The path is the last non-empty line of the second message.
        Dim archivo = Mensajes(1).Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries).Last.Trim
        Assert.EndsWith(".csv", archivo)
        Dim lineas = File.ReadAllLines(archivo)
        Assert.Equal(2, lineas.Length)
        ' The header line holds the visible columns in display order, each one quoted and joined
        ' with commas; the file has two lines, the header and the one movement row.
        Assert.Equal(String.Join(",", visibles.Select(Function(h) """" & h & """")), lineas(0))
        Assert.Contains("""" & movimiento & """", lineas(1))
        ' The file is deleted once it has been read back.
        File.Delete(archivo)
    End Sub
End Class
