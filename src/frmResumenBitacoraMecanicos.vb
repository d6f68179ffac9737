''' <summary>
''' Shows a weekly summary of the hours each workshop employee logged, one grid row per employee,
''' for a year, month and week-of-month chosen in three combo boxes. On load the combos are filled
''' and preset to the current year, month and week; the refresh button then builds a query in
''' EstableceSql, runs it on the shared server connection and fills the grid in RellenaGrid. Each
''' row holds hours per weekday, week totals worked and invoiced, their difference and an efficiency
''' percentage. The report button copies whatever the grid shows into a text-only table and hands it
''' to a Crystal Reports viewer, so the grid must be filled first.
''' </summary>
Public Class frmResumenBitacoraMecanicos

    ''' <summary>
    ''' Text columns (position, employee) align left and the numeric ones right; run from Load
    ''' before the grid is filled.
    ''' </summary>
    Private Sub FormateaGrid()
        Grid.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomLeft
        Grid.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomLeft
        Grid.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.DefaultCellStyle.Font = New Font("Arial", 8.25, FontStyle.Regular)
    End Sub
    ''' <summary>
    ''' Filters enter the text through Val, so they arrive as plain numbers; an empty or non-numeric
    ''' combo gives 0, which matches no year, month or week and returns zero hours for everyone.
    ''' </summary>
    Private Function EstableceSql() As String
        Dim Sql As String = ""
        Sql = Sql & " SELECT  P.Puesto , E.NOMBRE  as  Empleado ,"
        ' Hours are the elapsed minutes over 60, to two decimals: 08:10 to 08:50 gives 0.67.
        Sql = Sql & " (SELECT   cast(sum(DATEDIFF(MI,B.HrInicio,B.hrfin))/60.0 as decimal(10,2))  as hrs FROM Bitacora B "
        ' Week-of-month is the date's week of the year minus the week of the first of its month,
        ' plus one, using SQL Server's own week start; e.g. a date two calendar weeks after the
        ' first's week gives 3.
        Sql = Sql _
        & " WHERE B.Id_Empleado=E.ID_EMPLEADO AND " _
        & "(datepart(week,b.Fecha)- datepart(week, dateadd(dd,-day(b.Fecha)+1,b.Fecha))+1 = " & Val(CboSemana.Text) & ") AND " _
        & "( DATENAME(WEEKDAY ,B.Fecha )='LUNES' OR DATENAME(WEEKDAY ,B.Fecha )='MONDAY') and year(b.fecha)=" & Val(CboEjercicio.Text) & " and month(b.Fecha) =" & Val(CboMes.SelectedValue) & "" _
        & "  GROUP BY B.FECHA) AS LUNES,"

        Sql = Sql & " (SELECT   cast(sum(DATEDIFF(MI,B.HrInicio,B.hrfin))/60.0 as decimal(10,2))  as hrs FROM Bitacora B "
        Sql = Sql _
        & " WHERE B.Id_Empleado=E.ID_EMPLEADO AND " _
        & "(datepart(week,b.Fecha)- datepart(week, dateadd(dd,-day(b.Fecha)+1,b.Fecha))+1 = " & Val(CboSemana.Text) & ")  AND " _
        & "( DATENAME(WEEKDAY ,B.Fecha )='MARTES' OR DATENAME(WEEKDAY ,B.Fecha )='TUESDAY') and year(b.fecha)=" & Val(CboEjercicio.Text) & " and month(b.Fecha) =" & Val(CboMes.SelectedValue) & "" _
        & " GROUP BY B.FECHA) AS MARTES,"

        Sql = Sql & " (SELECT   cast(sum(DATEDIFF(MI,B.HrInicio,B.hrfin))/60.0 as decimal(10,2))  as hrs FROM Bitacora B "
        Sql = Sql _
        & " WHERE B.Id_Empleado=E.ID_EMPLEADO AND " _
        & "(datepart(week,b.Fecha)- datepart(week, dateadd(dd,-day(b.Fecha)+1,b.Fecha))+1 = " & Val(CboSemana.Text) & ")  AND " _
        & "( DATENAME(WEEKDAY ,B.Fecha )='MIERCOLES' OR DATENAME(WEEKDAY ,B.Fecha )='WEDNESDAY') and year(b.fecha)=" & Val(CboEjercicio.Text) & " and month(b.Fecha) =" & Val(CboMes.SelectedValue) & "" _
        & " GROUP BY B.FECHA) AS MIERCOLES,"

        Sql = Sql & " (SELECT   cast(sum(DATEDIFF(MI,B.HrInicio,B.hrfin))/60.0 as decimal(10,2))  as hrs FROM Bitacora B "
        Sql = Sql _
        & " WHERE B.Id_Empleado=E.ID_EMPLEADO AND " _
        & "(datepart(week,b.Fecha)- datepart(week, dateadd(dd,-day(b.Fecha)+1,b.Fecha))+1 = " & Val(CboSemana.Text) & ")  AND " _
        & "( DATENAME(WEEKDAY ,B.Fecha )='JUEVES' OR DATENAME(WEEKDAY ,B.Fecha )='THURSDAY') and year(b.fecha)=" & Val(CboEjercicio.Text) & " and month(b.Fecha) =" & Val(CboMes.SelectedValue) & "" _
        & " GROUP BY B.FECHA) AS JUEVES,"

        Sql = Sql & " (SELECT   cast(sum(DATEDIFF(MI,B.HrInicio,B.hrfin))/60.0 as decimal(10,2))  as hrs FROM Bitacora B "
        Sql = Sql _
        & " WHERE B.Id_Empleado=E.ID_EMPLEADO AND " _
        & "(datepart(week,b.Fecha)- datepart(week, dateadd(dd,-day(b.Fecha)+1,b.Fecha))+1 = " & Val(CboSemana.Text) & ")  AND " _
        & "( DATENAME(WEEKDAY ,B.Fecha )='VIERNES' OR DATENAME(WEEKDAY ,B.Fecha )='FRIDAY') and year(b.fecha)=" & Val(CboEjercicio.Text) & " and month(b.Fecha) =" & Val(CboMes.SelectedValue) & "" _
        & " GROUP BY B.FECHA) AS VIERNES,"

        Sql = Sql & " (SELECT   cast(sum(DATEDIFF(MI,B.HrInicio,B.hrfin))/60.0 as decimal(10,2))  as hrs FROM Bitacora B "
        Sql = Sql _
        & " WHERE B.Id_Empleado=E.ID_EMPLEADO AND " _
        & "(datepart(week,b.Fecha)- datepart(week, dateadd(dd,-day(b.Fecha)+1,b.Fecha))+1 = " & Val(CboSemana.Text) & ")  AND " _
        & "( DATENAME(WEEKDAY ,B.Fecha )='SABADO' OR DATENAME(WEEKDAY ,B.Fecha )='SATURDAY') and year(b.fecha)=" & Val(CboEjercicio.Text) & " and month(b.Fecha) =" & Val(CboMes.SelectedValue) & "" _
        & " GROUP BY B.FECHA) AS SABADO,"

        Sql = Sql & " (SELECT   cast(sum(DATEDIFF(MI,B.HrInicio,B.hrfin))/60.0 as decimal(10,2))  as hrs FROM Bitacora B "
        Sql = Sql _
        & " WHERE B.Id_Empleado=E.ID_EMPLEADO AND " _
        & "(datepart(week,b.Fecha)- datepart(week, dateadd(dd,-day(b.Fecha)+1,b.Fecha))+1 = " & Val(CboSemana.Text) & ")  AND " _
        & "( DATENAME(WEEKDAY ,B.Fecha )='DOMINGO' OR DATENAME(WEEKDAY ,B.Fecha )='SUNDAY') and year(b.fecha)=" & Val(CboEjercicio.Text) & " and month(b.Fecha) =" & Val(CboMes.SelectedValue) & "" _
        & " GROUP BY B.FECHA) AS DOMINGO,"


        ' No weekday filter and no grouping, so this sums every entry of the chosen week into one
        ' value, or NULL when there are none.
        Sql = Sql & " (SELECT   cast(sum(DATEDIFF(MI,B.HrInicio,B.hrfin))/60.0 as decimal(10,2))  as hrs FROM Bitacora B "
        Sql = Sql _
        & " WHERE B.Id_Empleado=E.ID_EMPLEADO AND " _
        & "(datepart(week,b.Fecha)- datepart(week, dateadd(dd,-day(b.Fecha)+1,b.Fecha))+1 = " & Val(CboSemana.Text) & ")  AND " _
        & " year(b.fecha)=" & Val(CboEjercicio.Text) & " and month(b.Fecha) =" & Val(CboMes.SelectedValue) & "" _
        & " ) AS HORASLABORADAS,"

        Sql = Sql & " (SELECT   cast(sum(DATEDIFF(MI,B.HrInicio,B.hrfin))/60.0 as decimal(10,2))  as hrs FROM Bitacora B "
        Sql = Sql & " WHERE EXISTS (SELECT R.Movimiento FROM RecepcionMaquinaria R "
        Sql = Sql & " INNER JOIN facturas F ON F.MovimientoTaller=R.MOVIMIENTO"
        ' Billed hours count the logged hours of services with MO or MOP lines commissioned to the
        ' same employee, on invoices with status NORMAL tied to that workshop reception; each
        ' logged entry counts once, however many such lines there are.
        Sql = Sql & " INNER JOIN facturasdet FD ON FD.MOVIMIENTO=F.movimiento AND FD.Id_Empleado_Comision =B.ID_EMPLEADO   AND FD.ARTICULO IN ('MO','MOP')"
        Sql = Sql & " WHERE B.Servicio =R.Movimiento AND F.estatus ='NORMAL')"
        ' The week, year and month filters sit outside the EXISTS, so billed hours cover the same
        ' entries as HORASLABORADAS, narrowed to those with a matching invoice.
        Sql = Sql _
        & " AND B.Id_Empleado=E.ID_EMPLEADO AND " _
        & "(datepart(week,b.Fecha)- datepart(week, dateadd(dd,-day(b.Fecha)+1,b.Fecha))+1 = " _
        & " " & Val(CboSemana.Text) & ")  AND " _
        & " year(b.fecha)=" & Val(CboEjercicio.Text) & " and month(b.Fecha) =" & Val(CboMes.SelectedValue) & "" _
        & ") AS HORASFACTURADAS"


        Sql = Sql & " FROM  Nom_Empleados E "
        ' Inner joins keep only employees in departments whose description starts with TALLER and
        ' who have a position; employees there with no entries still appear, with NULL hours.
        Sql = Sql & " INNER JOIN Nom_Departamentos D ON E.CVE_DEPTO =D.cve_depto and  d.Descripcion  like 'TALLER%'"
        Sql = Sql & " INNER JOIN Nom_Puestos P ON E.Id_Puesto  =P.Id_Puesto "
        Sql = Sql & " ORDER BY E.Nombre "
        Return Sql
    End Function
    Private Sub RellenaGrid()
        Dim Renglon As Integer
        On Error GoTo Err_Renamed
        Dim Sql As String
        Sql = EstableceSql()


        Dim Cmd As New SqlClient.SqlCommand
        Dim Data As SqlClient.SqlDataReader
        ' ExecuteReader needs Glb_cnnServer already open; if it fails, control jumps to the
        ' handler before Clear, so the previous rows stay on screen.
        Cmd = New SqlClient.SqlCommand(Sql, Glb_cnnServer)
        Data = Cmd.ExecuteReader
        Grid.Rows.Clear()
        Cursor = Cursors.WaitCursor
        Dim tmpKm As Double = 0
        Dim tmpHoras As Double = 0
        Dim tmpEfiencia As Integer = 0
        If Data.HasRows = True Then
            Do While Data.Read
                ' Hours worked and invoiced in the week; the efficiency is the invoiced share of
                ' the hours worked, in percent.
                tmpKm = IIf(IsDBNull(Data("HorasLaboradas")), 0, Data("HorasLaboradas"))
                tmpHoras = IIf(IsDBNull(Data("HorasFacturadas")), 0, Data("HorasFacturadas"))
                ' IIf evaluates both branches, but Double division by zero gives Infinity or NaN
                ' rather than an exception, and the 0 branch is chosen; e.g. 6.5 invoiced of 8
                ' worked gives 81.25, stored in the Integer as 81.
                tmpEfiencia = IIf(tmpKm = 0, 0, tmpHoras * 100 / tmpKm)
                ' Values go in as day columns, then worked, invoiced, worked minus invoiced (8 -
                ' 6.5 = 1.5) and efficiency; Trim turns the last four into text.
                Grid.Rows.Add( _
                    Data("Puesto"), Trim(Data("Empleado")), IIf(IsDBNull(Data("Lunes")), 0, Data("Lunes")), IIf(IsDBNull(Data("Martes")), 0, Data("Martes")), IIf(IsDBNull(Data("Miercoles")), 0, Data("Miercoles")), IIf(IsDBNull(Data("Jueves")), 0, Data("Jueves")), IIf(IsDBNull(Data("Viernes")), 0, Data("Viernes")), IIf(IsDBNull(Data("Sabado")), 0, Data("Sabado")), IIf(IsDBNull(Data("Domingo")), 0, Data("Domingo")), Trim(tmpKm), Trim(tmpHoras), Trim(tmpKm - tmpHoras), Trim(tmpEfiencia))
                Renglon = Renglon + 1

            Loop
        End If

        Cursor = Cursors.Default
        ' Renglon counts the rows read, one per employee.
        Me.Text = "Resumen de Actividades de Bitacora (" & Renglon & " Dias Consultados ) "
        Data.Close()
        Data = Nothing
        Cmd = Nothing
        Exit Sub
Err_Renamed:
        Cmd = Nothing
        Data = Nothing
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( RellenaGrid ) ")
    End Sub

    Private Sub frmResumenBitacoraMecanicos_Load(sender As Object, e As EventArgs) Handles Me.Load
        FormateaGrid()

        ' Only the current year and the two before it are offered; SelectedIndex 0 below picks the
        ' current one.
        CboEjercicio.Items.Add(Year(Today))
        CboEjercicio.Items.Add(Year(Today) - 1)
        CboEjercicio.Items.Add(Year(Today) - 2)

        Dim Result As New DataTable("Temp")
        Result.Columns.Add("Id", GetType(System.Int32))
        Result.Columns.Add("Clasificaicon", GetType(System.String))

        With Result
            .Rows.Add(1, "Enero")
            .Rows.Add(2, "Febrero")
            .Rows.Add(3, "Marzo")
            .Rows.Add(4, "Abril")
            .Rows.Add(5, "Mayo")
            .Rows.Add(6, "Junio")
            .Rows.Add(7, "Julio")
            .Rows.Add(8, "Agosto")
            .Rows.Add(9, "Septiembre")
            .Rows.Add(10, "Octubre")
            .Rows.Add(11, "Noviembre")
            .Rows.Add(12, "Diciembre")
        End With
        CboMes.DataSource = Result
        ' DisplayMember and ValueMember come from the column captions, which default to the column
        ' names, "Clasificaicon" and "Id".
        CboMes.DisplayMember = Result.Columns(1).Caption.ToString
        CboMes.ValueMember = Result.Columns(0).Caption.ToString.Trim
        ' Set after DataSource and ValueMember, since selecting by value needs both in place.
        CboMes.SelectedValue = Today.Month
        CboEjercicio.SelectedIndex = 0
        Dim sFechaTmp As String = "01/" & Today.Month & "/" & Today.Year
        ' Same week-of-month rule as the query, but with Monday as first day: if the 1st is a
        ' Sunday, Monday the 2nd falls one week later and gives week 2.
        CboSemana.Text = DatePart("ww", Today.Date, FirstDayOfWeek.Monday, FirstWeekOfYear.Jan1) - DatePart("ww", DateValue(sFechaTmp), FirstDayOfWeek.Monday, FirstWeekOfYear.Jan1) + 1
    End Sub

    Private Sub GridProduccion_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs)
        RellenaGrid()
    End Sub

    Private Sub cmdRefrescar_Click(sender As Object, e As EventArgs) Handles cmdRefrescar.Click
        RellenaGrid()
    End Sub

    Private Sub cmdSalir_Click(sender As Object, e As EventArgs) Handles cmdSalir.Click
        Me.Close()
    End Sub

    Private Sub BtnReporte_Click(sender As Object, e As EventArgs) Handles BtnReporte.Click
        ' Answering No ends here without building the report table.
        If MsgBox("Deseas Generar el Reporte de Produccion de Leche ? ", vbQuestion + vbYesNo, "Generar Reporte Produccion") = vbNo Then Exit Sub
        If GeneraReporteProduccion() = True Then
            Dim Forma As New FrmReporte
            Dim Reporte As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            NombreReporteCrystal = "rptResumenBitacoraMecanicos.rpt"
            ' The report file is found under the reports root, then the module folder.
            Reporte.Load(GlbRutaAccesoReportes & "\" & Glb_Modulo & "\" & NombreReporteCrystal)
            Reporte.SetDataSource(dtResumen)
            Forma.Visor.ReportSource = Reporte
            ' The viewer title repeats the year, month and week chosen in the combos.
            Forma.Text = "Resumen Semanal de Bitacora : " & Trim(CboEjercicio.Text) & " - " & Trim(CboMes.Text) & " - Semana " & Trim(CboSemana.Text)
            Forma.WindowState = FormWindowState.Maximized
            Forma.Show()
        End If
    End Sub

    ''' <summary>
    ''' The report's rows: the summary the grid shows, one text column per grid column.
    ''' </summary>
    Private dtResumen As DataTable

    ''' <summary>
    ''' Returns True only when the grid shows rows. Any error shows a message and returns False,
    ''' so no viewer opens.
    ''' </summary>
    Private Function GeneraReporteProduccion() As Boolean
        On Error GoTo Err_Renamed
        GeneraReporteProduccion = False
        ' Rebuilt on every call, so rows from an earlier report never carry over.
        dtResumen = New DataTable("dtResumenBitacoraMecanicos")
        For Each Col As DataGridViewColumn In Grid.Columns
            ' Columns are named after the grid headers and all typed as text; a repeated header
            ' raises an error and ends in the handler with False.
            dtResumen.Columns.Add(Col.HeaderText, GetType(String))
        Next
        For Each Renglon As DataGridViewRow In Grid.Rows
            ' Each cell becomes text through Convert.ToString, which turns a Nothing value into an
            ' empty string.
            dtResumen.Rows.Add(Renglon.Cells.Cast(Of DataGridViewCell).Select(Function(c) CObj(Convert.ToString(c.Value))).ToArray)
        Next
        GeneraReporteProduccion = dtResumen.Rows.Count > 0
        Exit Function
Err_Renamed:
        GeneraReporteProduccion = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( GeneraReporteProduccion )")
    End Function

    Private Sub frmResumenBitacoraMecanicos_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        On Error Resume Next
        ' The tab fills the form height left above the action frame, less 40 pixels; any error
        ' while resizing is ignored.
        SSTab.Height = Me.Height - FrameAcciones.Height - 40
    End Sub
End Class
