''' <summary>
''' Shows a mechanic's labour commission detail for a date range and prints it as a report. On load
''' the form builds an empty in-memory table with fixed typed columns. The refresh button runs
''' RellenaGrid, which clears that table and refills it from sp_ComisionesMO using the company,
''' employee key, date range and currency. It then copies each row into the grid as formatted text
''' and adds a red totals row and two currency totals. The report button binds the same table, so
''' the report holds whatever the last refresh loaded.
''' </summary>
Public Class frmComisionesMecanicosTaller
    Private EstatusEmp As String
    Private CveEmpleado As String


    ''' <summary>
    ''' Shared by RellenaGrid, which refills it, and BtnReporte_Click, which binds it. It is created
    ''' once per form, so CrearDtDetalle must add its columns only once.
    ''' </summary>
    Dim dtDetalleComisiones As New DataTable("DetalleComisiones")

    Private Sub frmComisionesMecanicosTaller_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormateaGrid()
        CrearDtDetalle()

    End Sub
    ''' <summary>
    ''' Column names must match those RellenaGrid reads, and the field names the reader returns, so
    ''' DataTable.Load fills these typed columns instead of adding new ones. Calling this a second
    ''' time would throw, because Columns.Add rejects a name that already exists.
    ''' </summary>
    Sub CrearDtDetalle()

        dtDetalleComisiones.Columns.Add("TipoServicio", GetType(String))
        dtDetalleComisiones.Columns.Add("Caso", GetType(String))
        dtDetalleComisiones.Columns.Add("Movimiento", GetType(String))
        dtDetalleComisiones.Columns.Add("Id_MO", GetType(Integer))
        dtDetalleComisiones.Columns.Add("Fecha", GetType(Date))
        dtDetalleComisiones.Columns.Add("Articulo", GetType(String))
        dtDetalleComisiones.Columns.Add("Descripcion", GetType(String))
        dtDetalleComisiones.Columns.Add("HorasReales", GetType(Decimal))
        dtDetalleComisiones.Columns.Add("HorasFacturables", GetType(Decimal))
        dtDetalleComisiones.Columns.Add("PrecioMOServicio", GetType(Double))
        dtDetalleComisiones.Columns.Add("ImporteMOServicio", GetType(Double))
        dtDetalleComisiones.Columns.Add("TotalMOServicio", GetType(Double))
        dtDetalleComisiones.Columns.Add("Facturas", GetType(String))
        dtDetalleComisiones.Columns.Add("Clasificacion", GetType(String))
        dtDetalleComisiones.Columns.Add("Tipo", GetType(String))
        dtDetalleComisiones.Columns.Add("FacturaActual", GetType(String))
        dtDetalleComisiones.Columns.Add("FacturaAnterior", GetType(String))
        dtDetalleComisiones.Columns.Add("HorasFacturadas", GetType(Decimal))
        dtDetalleComisiones.Columns.Add("PrecioUnitario", GetType(Double))
        dtDetalleComisiones.Columns.Add("ImporteMOFactura", GetType(Double))
        dtDetalleComisiones.Columns.Add("TotalMOFactura", GetType(Double))
        dtDetalleComisiones.Columns.Add("Comision", GetType(Double))
    End Sub

    ''' <summary>
    ''' Keeps the tab and grid filling the form's height. For example, a 700-pixel form gives a
    ''' 660-pixel tab and a grid of 660 minus the frame height minus 40. On Error Resume Next
    ''' ignores any error raised while setting a height.
    ''' </summary>
    Private Sub frmComisionesMecanicosTaller_SizeChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.SizeChanged
        On Error Resume Next
        SSTab.Height = Me.Height - 40
        Grid.Height = SSTab.Height - FrameConsultas.Height - 40
    End Sub

    Private Sub FormateaGrid()

    End Sub

    Private Sub BtnReporte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReporte.Click
        If MsgBox("Deseas Generar el Reporte del Catalogo de Empleados ? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Generar Reporte de Empleados") = vbYes Then
            ' The report shows the lines of the last refresh.
            Dim FrmImprimir As New FrmReporte
            NombreReporteCrystal = "rptComisionesMecanicosTaller.rpt"
            ' The path is the global report folder, then the module folder, then the file name,
            ' e.g. folder\module\rptComisionesMecanicosTaller.rpt.
            Reporte.Load(GlbRutaAccesoReportes & "\" & Glb_Modulo & "\" & NombreReporteCrystal)
            Reporte.SetDataSource(dtDetalleComisiones)
            FrmImprimir.Visor.ReportSource = Reporte
            FrmImprimir.WindowState = FormWindowState.Maximized
            FrmImprimir.Show()
        End If
    End Sub

    ''' <summary>
    ''' Joins each employee to its department row through Depto. DiasAnt is the number of days from
    ''' FechaIngreso to the server's current date. Each fragment starts with a space so the
    ''' concatenated tokens stay apart.
    ''' </summary>
    Private Function EstableceSql() As String
        Dim StrSql As String = ""
        StrSql = StrSql + " Select        "
        StrSql = StrSql + " Cve_empleado, "
        StrSql = StrSql + " Nombre,       "
        StrSql = StrSql + " Depto,        "
        StrSql = StrSql + " D.Descripcion As NomDepartamento, "

        StrSql = StrSql + " Subdepto,     "
        StrSql = StrSql + " Tipo,         "
        StrSql = StrSql + " Actividad,    "
        StrSql = StrSql + " Encargado,    "
        StrSql = StrSql + " FechaIngreso, "
        StrSql = StrSql + " DateDiff (d,FechaIngreso,GETDATE()) DiasAnt,          "

        StrSql = StrSql + " CveSdi,       "
        StrSql = StrSql + " Cve_Horario,  "
        StrSql = StrSql + " IdDigital,    "
        StrSql = StrSql + " Cvenoi,       "
        StrSql = StrSql + " CveNoi2,      "
        StrSql = StrSql + " CveHoras,     "
        StrSql = StrSql + " Grupo,        "
        StrSql = StrSql + " SueldoNominal,"
        StrSql = StrSql + " Tarjeta,      "
        StrSql = StrSql + " Banco,        "
        StrSql = StrSql + " E.Estatus,    "
        StrSql = StrSql + " SueldoReal    "
        StrSql = StrSql + " From Nom_Empleados E, Nom_Departamentos D   "
        StrSql = StrSql + " Where D.Cve_Depto = E.Depto               "

        StrSql = StrSql + " Order By Nombre Asc                       "

        Return StrSql
    End Function

    ''' <summary>
    ''' The progress bar, the grid, the totals row and both text boxes are all derived from
    ''' dtDetalleComisiones, so the table is filled first and everything else reads from it.
    ''' </summary>
    Private Sub RellenaGrid()
        On Error GoTo L0
        Dim DrDatos As DataRow

        ' DataTable.Load appends to existing rows, so without this clear each refresh would stack
        ' new rows on the old ones and inflate the totals.
        dtDetalleComisiones.Rows.Clear()
        Grid.Rows.Clear()
        txtTotalMO.Text = FormatCurrency(0, 2)
        txtComision.Text = FormatCurrency(0, 2)

        Barra.Minimum = 0
        Barra.Value = 0

        ' Dates are sent as yyyy/MM/dd text so the format does not depend on the desktop's
        ' regional settings. The employee key is sent as typed, even when empty.
        Dim Dr As SqlClient.SqlDataReader = sp_ComisionesMO(MdiPrincipal.CboEmpresas.Text, txtId_EmpleadoFiltro.Text, Format(DpFechaIni.Value, "yyyy/MM/dd"), Format(DpFechaFin.Value, "yyyy/MM/dd"), CboMoneda.Text)

        dtDetalleComisiones.Load(Dr)

        ' Rows.Add only works on an unbound grid, so any data source is removed before rows are
        ' added by hand.
        Grid.DataSource = Nothing
        ' Each row adds one to the bar, so it ends exactly at Maximum. With no rows, Maximum and
        ' Value both stay 0 and the loop is skipped.
        Barra.Maximum = dtDetalleComisiones.Rows.Count
        If dtDetalleComisiones.Rows.Count > 0 Then
            For Each DrDatos In dtDetalleComisiones.Rows
                Barra.Value += 1

                ' Values go in grid column order. Numbers become two-decimal text, e.g. 1.5
                ' becomes "1.50", and dates become dd/MM/yyyy.
                Grid.Rows.Add(DrDatos("TipoServicio"), _
                              DrDatos("Caso"), _
                              DrDatos("Movimiento"), _
                              DrDatos("Id_MO"), _
                              Format(DrDatos("Fecha"), "dd/MM/yyyy"), _
                              DrDatos("Articulo"), _
                              DrDatos("Descripcion"), _
                              FormatNumber(DrDatos("HorasReales"), 2), _
                              FormatNumber(DrDatos("HorasFacturables"), 2), _
                              FormatNumber(DrDatos("PrecioMOServicio"), 2), _
                              FormatNumber(DrDatos("ImporteMOServicio"), 2), _
                              FormatNumber(DrDatos("TotalMOServicio"), 2), _
                              DrDatos("Facturas"), _
                              DrDatos("Clasificacion"), _
                              DrDatos("Tipo"), _
                              DrDatos("FacturaActual"), _
                              DrDatos("FacturaAnterior"), _
                              FormatNumber(DrDatos("HorasFacturadas"), 2), _
                              FormatNumber(DrDatos("PrecioUnitario"), 2), _
                              FormatNumber(DrDatos("ImporteMOFactura"), 2), _
                              FormatNumber(DrDatos("TotalMOFactura"), 2), _
                              FormatNumber(DrDatos("Comision"), 2))

            Next

            ' This is the totals row. It has one value per grid column in grid order, with blanks
            ' where a sum would mean nothing, such as prices and text. sp_ComisionesMO returns 0,
            ' never null, in every summed column, so Compute always has a number to format.
            Grid.Rows.Add("", "", "", "", "", "", "", FormatNumber(dtDetalleComisiones.Compute("SUM(HorasReales)", ""), 2), _
                          FormatNumber(dtDetalleComisiones.Compute("SUM(HorasFacturables)", ""), 2), _
                          "", _
                          FormatNumber(dtDetalleComisiones.Compute("SUM(ImporteMOServicio)", ""), 2), _
                          FormatNumber(dtDetalleComisiones.Compute("SUM(TotalMOServicio)", ""), 2), _
                          "", "", "", "", "", _
                          FormatNumber(dtDetalleComisiones.Compute("SUM(HorasFacturadas)", ""), 2), "", _
                          FormatNumber(dtDetalleComisiones.Compute("SUM(ImporteMOFactura)", ""), 2), _
                          FormatNumber(dtDetalleComisiones.Compute("SUM(TotalMOFactura)", ""), 2), _
                          FormatNumber(dtDetalleComisiones.Compute("SUM(Comision)", ""), 2))

            ' The row just added is always the totals row, so the last index picks it out.
            Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Red

            ' Compute returns an object, which is put into the text box and then reformatted as
            ' currency with two decimals using the regional currency symbol.
            txtTotalMO.Text = dtDetalleComisiones.Compute("SUM(ImporteMOServicio)", "")
            txtTotalMO.Text = FormatCurrency(txtTotalMO.Text, 2)

            txtComision.Text = dtDetalleComisiones.Compute("SUM(Comision)", "")
            txtComision.Text = FormatCurrency(txtComision.Text, 2)

        End If


        ' Resets the bar once filling ends, so a finished refresh shows an empty bar.
        Barra.Value = 0


        Exit Sub

' Any error after On Error GoTo jumps here. Rows already added to the table and grid before the
' error stay in place, and only the bar is reset.
L0:

        Cursor = Cursors.Default

        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error (RellenaGrid)")
        Barra.Value = 0

    End Sub


    Private Sub cmdRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefrescar.Click
        RellenaGrid()
    End Sub

    Private Sub CmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.Close()

    End Sub

    Private Sub Grid_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellContentDoubleClick

    End Sub

    ''' <summary>
    ''' After the modal dialog closes, the key and name are read from the shared variables
    ''' sClave_EmpleadoSel and sNombreEmpleadoSel. Focus then moves to refresh so the user can load
    ''' at once.
    ''' </summary>
    Private Sub cmdBuscaEmpleadoFiltro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBuscaEmpleadoFiltro.Click
        On Error Resume Next

        frmSelEmpleado.ShowDialog()

        txtId_EmpleadoFiltro.Text = sClave_EmpleadoSel
        txtEmpleadoFiltro.Text = sNombreEmpleadoSel

        cmdRefrescar.Focus()

    End Sub

    ''' <summary>
    ''' An empty or blank key skips the lookup and leaves the name box unchanged. Otherwise the name
    ''' comes from TraerEmpleado with the trimmed key.
    ''' </summary>
    Private Sub txtId_EmpleadoFiltro_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtId_EmpleadoFiltro.LostFocus
        On Error Resume Next
        If txtId_EmpleadoFiltro.Text.Trim.Length <= 0 Then
            Exit Sub
        End If

        txtEmpleadoFiltro.Text = TraerEmpleado(Trim(txtId_EmpleadoFiltro.Text), 0)
    End Sub

    ''' <summary>
    ''' Closing the form ends its instance, along with the table it owns.
    ''' </summary>
    Private Sub cmdSalir_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSalir.Click
        Me.Close()
    End Sub

    Private Sub Grid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellContentClick

    End Sub
End Class
