Imports System.Data.SqlClient

''' <summary>
''' Helpers of the workshop's tool assignment, mechanics' log, labour commission and weekly
''' summary screens.
''' </summary>
Partial Public Module Conexiones

    ''' <summary>
    ''' Stock of a tool at a branch: (0) what the branch holds (Existencias of the branch's store)
    ''' and (1) what is still available, that is the stock less the active assignments of the
    ''' article to employees of the branch. On failure both come back "".
    ''' </summary>
    Public Function traeExistenciaHerramienta(ByVal Articulo As String, ByVal Id_Sucursal As String) As String()
        Dim Resultado() As String = New String(1) {"", ""}
        Try
            Dim Sql As String = ""
            Sql = Sql & " Select Coalesce(Sum(E.Existencia),0) From Existencias E "
            Sql = Sql & " inner join Sucursales S on S.Id_Empresa = E.Id_Empresa and S.Clave = E.Tienda "
            Sql = Sql & " Where E.Articulo = @Articulo And S.Id_Sucursal = @Id_Sucursal "
            Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
            Cmd.Parameters.AddWithValue("@Articulo", Trim(Articulo))
            Cmd.Parameters.AddWithValue("@Id_Sucursal", Trim(Id_Sucursal))
            Dim Existencia As Double = Cmd.ExecuteScalar

            Sql = ""
            Sql = Sql & " Select Coalesce(Sum(A.Cantidad),0) From AsigHerramienta A "
            Sql = Sql & " inner join Nom_Empleados N on N.Id_Empleado = A.Id_Empleado "
            Sql = Sql & " Where A.Id_Articulo = @Articulo And A.Estatus = 1 And N.Id_Sucursal = @Id_Sucursal "
            Cmd = New SqlCommand(Sql, Glb_cnnServer)
            Cmd.Parameters.AddWithValue("@Articulo", Trim(Articulo))
            Cmd.Parameters.AddWithValue("@Id_Sucursal", Trim(Id_Sucursal))
            Dim Asignado As Double = Cmd.ExecuteScalar
            Cmd = Nothing

            Resultado(0) = Existencia.ToString
            Resultado(1) = (Existencia - Asignado).ToString
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error ( traeExistenciaHerramienta )")
        End Try
        Return Resultado
    End Function

    ''' <summary>
    ''' Fills a combo with the log classifications: the value is Id_ClasificacionBitacora and the
    ''' text its Descripcion. With ConTodos a first row 0 = "TODAS" stands for every classification.
    ''' </summary>
    Public Sub CargaClasificacionBitacora(ByVal Cbo As ComboBox, ByVal ConTodos As Boolean)
        Try
            Dim dt As New DataTable("ClasificacionBitacora")
            Dim Da As New SqlDataAdapter(" Select Id_ClasificacionBitacora, Descripcion From ClasificacionBitacora Order By Id_ClasificacionBitacora", Glb_cnnServer)
            Da.Fill(dt)
            If ConTodos Then
                Dim Renglon As DataRow = dt.NewRow
                Renglon("Id_ClasificacionBitacora") = 0
                Renglon("Descripcion") = "TODAS"
                dt.Rows.InsertAt(Renglon, 0)
            End If
            Cbo.DisplayMember = "Descripcion"
            Cbo.ValueMember = "Id_ClasificacionBitacora"
            Cbo.DataSource = dt
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error ( CargaClasificacionBitacora )")
        End Try
    End Sub

    ''' <summary>
    ''' Name of the employee with the given key (Nom_Empleados.Cve_Empleado); "" when there is none.
    ''' </summary>
    Public Function TraerEmpleado(ByVal Cve_Empleado As String, ByVal iOpcion As Integer) As String
        TraerEmpleado = ""
        Try
            Dim Cmd As New SqlCommand(" Select Nombre From Nom_Empleados Where Cve_Empleado = @Cve_Empleado", Glb_cnnServer)
            Cmd.Parameters.AddWithValue("@Cve_Empleado", Trim(Cve_Empleado))
            Dim Nombre As Object = Cmd.ExecuteScalar
            Cmd = Nothing
            If Not IsNothing(Nombre) AndAlso Not IsDBNull(Nombre) Then TraerEmpleado = Trim(Nombre)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error ( TraerEmpleado )")
        End Try
    End Function

    ''' <summary>
    ''' Labour commission of the workshop mechanics. One row per active labour line
    ''' (PedidosTallerMO) of the mechanic (by key; all mechanics when the key is blank) dated in the
    ''' range, on services of the company in the currency. Beside what the service charges for the
    ''' line stands what was invoiced: the MO and MOP lines (FacturasDet) of the service's NORMAL
    ''' invoices commissioned to the mechanic (Id_Empleado_Comision), shown once, on the
    ''' mechanic's first labour line of the order. The commission is that invoiced labour amount
    ''' (ImporteMOFactura): the mechanic is credited with the labour invoiced in his name, and with
    ''' nothing for labour not yet invoiced. Every number comes back 0, never NULL.
    ''' </summary>
    Public Function sp_ComisionesMO(ByVal Empresa As String, ByVal Cve_Empleado As String, ByVal FechaIni As String, ByVal FechaFin As String, ByVal Moneda As String) As SqlDataReader
        Dim Facturado As String = ""
        Facturado = Facturado & " From Facturas F inner join FacturasDet FD on FD.Movimiento = F.Movimiento "
        Facturado = Facturado & " Where F.MovimientoTaller = P.Movimiento And F.Estatus = 'NORMAL' And F.TipoDocto = 'FACTURA' "
        Facturado = Facturado & " And FD.Articulo In ('MO','MOP') And FD.Id_Empleado_Comision = M.Id_Empleado "
        Facturado = Facturado & " And M.Renglon = (Select Min(M2.Renglon) From PedidosTallerMO M2 Where M2.Pedido = M.Pedido And M2.Id_Empleado = M.Id_Empleado And M2.Estatus = 'Activo') "

        Dim Sql As String = ""
        Sql = Sql & " Select Coalesce(R.TipoServicio,'') as TipoServicio, Coalesce(R.Caso,'') as Caso, P.Movimiento, M.Id_TipoMO as Id_MO, M.Fecha, "
        Sql = Sql & " Coalesce((Select Max(FD.Articulo) " & Facturado & "),'') as Articulo, Coalesce(M.Descripcion,'') as Descripcion, "
        Sql = Sql & " Coalesce(M.Horas,0) as HorasReales, Coalesce(M.HorasFacturables,0) as HorasFacturables, "
        Sql = Sql & " Coalesce(M.PrecioVenta,0) as PrecioMOServicio, Coalesce(M.ImportePrecioVenta,0) as ImporteMOServicio, Coalesce(M.SubtotalPrecioVenta,0) as TotalMOServicio, "
        Sql = Sql & " (Select Count(Distinct F.Movimiento) " & Facturado & ") as Facturas, "
        Sql = Sql & " Coalesce(M.Clasificacion,'') as Clasificacion, Coalesce(M.Tipo,'') as Tipo, "
        Sql = Sql & " Coalesce((Select Max(F.Movimiento) " & Facturado & "),'') as FacturaActual, "
        Sql = Sql & " Coalesce((Select Max(F.Movimiento) " & Facturado & " And F.Movimiento < (Select Max(F.Movimiento) " & Facturado & ")),'') as FacturaAnterior, "
        Sql = Sql & " Coalesce((Select Sum(FD.Cantidad) " & Facturado & "),0) as HorasFacturadas, "
        Sql = Sql & " Coalesce((Select Max(FD.Precio) " & Facturado & "),0) as PrecioUnitario, "
        Sql = Sql & " Coalesce((Select Sum(FD.Importe) " & Facturado & "),0) as ImporteMOFactura, "
        Sql = Sql & " Coalesce((Select Sum(FD.Total) " & Facturado & "),0) as TotalMOFactura, "
        Sql = Sql & " Coalesce((Select Sum(FD.Importe) " & Facturado & "),0) as Comision "
        Sql = Sql & " From PedidosTallerMO M "
        Sql = Sql & " inner join PedidosTaller P on P.Pedido = M.Pedido "
        Sql = Sql & " inner join Nom_Empleados E on E.Id_Empleado = M.Id_Empleado "
        Sql = Sql & " left join RecepcionMaquinaria R on R.Movimiento = P.Movimiento "
        Sql = Sql & " Where M.Estatus = 'Activo' And P.Id_Empresa = @Empresa And P.Moneda = @Moneda "
        Sql = Sql & " And (@Cve_Empleado = '' Or E.Cve_Empleado = @Cve_Empleado) "
        Sql = Sql & " And M.Fecha >= @FechaIni And M.Fecha <= @FechaFin "
        Sql = Sql & " Order By M.Fecha, P.Movimiento, M.Renglon "

        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Empresa", Trim(Empresa))
        Cmd.Parameters.AddWithValue("@Moneda", Trim(Moneda))
        Cmd.Parameters.AddWithValue("@Cve_Empleado", Trim(Cve_Empleado))
        Cmd.Parameters.AddWithValue("@FechaIni", Trim(FechaIni) & " 00:00:00")
        Cmd.Parameters.AddWithValue("@FechaFin", Trim(FechaFin) & " 23:59:59")
        Return Cmd.ExecuteReader
    End Function
End Module
