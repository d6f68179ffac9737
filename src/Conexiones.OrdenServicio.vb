Imports System.Data.SqlClient

''' <summary>
''' Routines of the service orders (frmOrdenServicio) with their labour lines, of the
''' maintenance-service relations (frmServicioMttoTaller) and of the document viewers
''' (frmSelVistaCliedocta, frmSelVistafacturaAnt).
''' </summary>
Partial Public Module Conexiones

#Region "Ordenes de Servicio"
    ''' <summary>
    ''' The action a service order in the status offers next (ColAccion), "" when none.
    ''' </summary>
    Private Function AccionOrdenServicio(ByVal Estatus As String) As String
        Select Case UCase(Trim(Estatus))
            Case "CAPTURA"
                Return "EJECUTAR"
            Case "EJECUCION"
                Return "COMPROBAR"
            Case "COMPROBACION"
                Return "FINALIZAR"
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Value of a column (Campo) of the service order; "" when not found.
    ''' </summary>
    Public Function DameValorOrdenServicio(ByVal Orden As String, ByVal Campo As String) As String
        On Error GoTo L0
        DameValorOrdenServicio = ""
        ' Campo becomes part of the select list as text, so it must name a column (or expression)
        ' of OrdenesServicio, while Orden goes in as a parameter; the first matching row's value
        ' is the one returned.
        Dim Cmd As New SqlCommand("Select " & Campo & " From OrdenesServicio Where Orden = @Orden", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Orden", Trim(Orden))
        ' ExecuteScalar gives Nothing when no order matches and DBNull when the column is null;
        ' both leave the "" set above, so "" means not found, null or failed alike.
        Dim Valor As Object = Cmd.ExecuteScalar
        If Not IsNothing(Valor) AndAlso Not IsDBNull(Valor) Then DameValorOrdenServicio = Trim(CStr(Valor))
        Exit Function
' Reached only through On Error, for example on an unknown column or a closed connection; the
' message is shown here and the caller just sees "".
L0:
        DameValorOrdenServicio = ""
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( DameValorOrdenServicio )")
    End Function

    ''' <summary>
    ''' Registers a service order in CAPTURA: 0 Id_Empresa, 1 Fecha, 2 Tipo, 3 Id_Empleado,
    ''' 4 Concepto, 5 MovimientoTaller, 6 FolioCaso, 7 Evidencia (Byte() or Nothing). Returns
    ''' (0) the new Orden, (1) "0" on success or "1", (2) the error.
    ''' </summary>
    Public Function TAL_SP_GeneraOrdenServicio(ByVal Param() As Object) As String()
        ' Slots: (0) the new Orden, (1) the status flag, (2) the error message; (3) and (4) are
        ' never filled.
        Dim sResultado(4) As String
        Dim Trans As SqlTransaction = Nothing
        Try
            sResultado(1) = "1"
            Trans = Glb_cnnServer.BeginTransaction
            ' The next folio is the highest existing one plus one, read inside the transaction; an
            ' empty table gives 0 + 1 = 1. Folio 42 becomes "OS000042" through the "000000"
            ' format, and a folio above 999999 simply gets more digits.
            Dim Cmd As New SqlCommand("Select Coalesce(Max(Folio),0) + 1 From OrdenesServicio", Glb_cnnServer, Trans)
            Dim iFolio As Integer = CInt(Cmd.ExecuteScalar)
            Dim sOrden As String = "OS" & Format(iFolio, "000000")
            ' A new order starts in CAPTURA with TempAccion EJECUTAR (from AccionOrdenServicio),
            ' zero Renglones and Horas, and an empty PedidoTaller that the labour-line insert
            ' fills in later.
            Cmd = New SqlCommand("Insert Into OrdenesServicio (Folio, Orden, Id_Empresa, Fecha, Tipo, Id_Empleado, Concepto, MovimientoTaller, FolioCaso, Evidencia, Estatus, TempAccion, Renglones, Horas, PedidoTaller, Fum, Id_Usuario) " &
                                 "Values (@Folio, @Orden, @Id_Empresa, @Fecha, @Tipo, @Id_Empleado, @Concepto, @MovimientoTaller, @FolioCaso, @Evidencia, 'CAPTURA', @TempAccion, 0, 0, '', @Fum, @Id_Usuario)", Glb_cnnServer, Trans)
            Cmd.Parameters.AddWithValue("@Folio", iFolio)
            Cmd.Parameters.AddWithValue("@Orden", sOrden)
            Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(Param(0)))
            Cmd.Parameters.AddWithValue("@Fecha", CDate(Param(1)))
            Cmd.Parameters.AddWithValue("@Tipo", Trim(Param(2)))
            ' Val reads only the leading number, so "12abc" gives 12 and a non-numeric value gives
            ' 0 instead of throwing.
            Cmd.Parameters.AddWithValue("@Id_Empleado", CInt(Val(Param(3))))
            Cmd.Parameters.AddWithValue("@Concepto", Trim(Param(4)))
            ' Appending "" turns a Nothing argument into "" before Trim, so MovimientoTaller and
            ' FolioCaso may be omitted; an empty FolioCaso is stored as 0.
            Cmd.Parameters.AddWithValue("@MovimientoTaller", Trim(Param(5) & ""))
            Cmd.Parameters.AddWithValue("@FolioCaso", CInt(Val(Param(6) & "")))
            ' The parameter is typed VarBinary explicitly so that DBNull still carries a column
            ' type; Nothing becomes a null Evidencia.
            Cmd.Parameters.Add("@Evidencia", SqlDbType.VarBinary).Value = IIf(IsNothing(Param(7)), DBNull.Value, Param(7))
            Cmd.Parameters.AddWithValue("@TempAccion", AccionOrdenServicio("CAPTURA"))
            Cmd.Parameters.AddWithValue("@Fum", Date.Now)
            Cmd.Parameters.AddWithValue("@Id_Usuario", Trim(Glb_Usuario))
            Cmd.ExecuteNonQuery()
            ' Commit happens only after the insert succeeds, and the Orden is placed in the result
            ' only after Commit, so a failed call never returns an order number.
            Trans.Commit()
            sResultado(0) = sOrden
            sResultado(1) = "0"
        Catch ex As Exception
            ' Rollback has its own empty Try so that a failing rollback, such as on a lost
            ' connection, does not replace the original error in the result.
            If Not Trans Is Nothing Then
                Try
                    Trans.Rollback()
                Catch
                End Try
            End If
            sResultado(1) = "1"
            sResultado(2) = ex.Message
            ' The error is both shown to the user here and returned in slot (2).
            MsgBox("Error: " + ex.Message, MsgBoxStyle.Exclamation, "TAL_SP_GeneraOrdenServicio")
        End Try
        Return sResultado
    End Function

    ''' <summary>
    ''' Modifies a service order in CAPTURA or COMPROBACION: 0 Id_Empresa, 1 Orden, 2 Fecha, 3 Tipo,
    ''' 4 Id_Empleado, 5 Concepto, 6 MovimientoTaller, 7 Evidencia, 8 FolioCaso. Returns (1) "0" on
    ''' success or "1".
    ''' </summary>
    Public Function TAL_SP_ModificaOrdenServicio(ByVal Param() As Object) As String()
        ' Slot (1) is the flag and (2) the error; slot (0) stays empty, unlike
        ' Tal_SP_ActualizaEstausOSTaller, whose flag is in (0).
        Dim sResultado(4) As String
        Try
            sResultado(1) = "1"
            ' The Where clause lets only CAPTURA or COMPROBACION orders of the same Id_Empresa
            ' change; an order in EJECUCION, FINALIZADO or CANCELADO, or of another company,
            ' updates no row and the call returns "1" with no message. Estatus, Folio, TempAccion
            ' and the totals are left as they are.
            Dim Cmd As New SqlCommand("Update OrdenesServicio Set Fecha = @Fecha, Tipo = @Tipo, Id_Empleado = @Id_Empleado, Concepto = @Concepto, MovimientoTaller = @MovimientoTaller, " &
                                      "Evidencia = @Evidencia, FolioCaso = @FolioCaso, Fum = @Fum, Id_Usuario = @Id_Usuario " &
                                      "Where Orden = @Orden And Id_Empresa = @Id_Empresa And Estatus In ('CAPTURA','COMPROBACION')", Glb_cnnServer)
            Cmd.Parameters.AddWithValue("@Fecha", CDate(Param(2)))
            Cmd.Parameters.AddWithValue("@Tipo", Trim(Param(3)))
            Cmd.Parameters.AddWithValue("@Id_Empleado", CInt(Val(Param(4))))
            Cmd.Parameters.AddWithValue("@Concepto", Trim(Param(5)))
            Cmd.Parameters.AddWithValue("@MovimientoTaller", Trim(Param(6) & ""))
            ' Evidencia is always overwritten, so passing Nothing clears an image stored earlier.
            Cmd.Parameters.Add("@Evidencia", SqlDbType.VarBinary).Value = IIf(IsNothing(Param(7)), DBNull.Value, Param(7))
            Cmd.Parameters.AddWithValue("@FolioCaso", CInt(Val(Param(8) & "")))
            Cmd.Parameters.AddWithValue("@Fum", Date.Now)
            Cmd.Parameters.AddWithValue("@Id_Usuario", Trim(Glb_Usuario))
            ' The parameter order differs from TAL_SP_GeneraOrdenServicio: here Orden is at 1 and
            ' FolioCaso at 8.
            Cmd.Parameters.AddWithValue("@Orden", Trim(Param(1)))
            Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(Param(0)))
            If Cmd.ExecuteNonQuery > 0 Then sResultado(1) = "0"
        Catch ex As Exception
            sResultado(1) = "1"
            sResultado(2) = ex.Message
            MsgBox("Error: " + ex.Message, MsgBoxStyle.Exclamation, "TAL_SP_ModificaOrdenServicio")
        End Try
        Return sResultado
    End Function

    ''' <summary>
    ''' Carries out the action the order offers ({Id_Empresa, Orden, accion}): EJECUTAR puts it in
    ''' EJECUCION, COMPROBAR in COMPROBACION, FINALIZAR in FINALIZADO. Returns (0) "0" on success
    ''' or "1" when the order does not offer that action.
    ''' </summary>
    Public Function Tal_SP_ActualizaEstausOSTaller(ByVal Param() As String) As String()
        ' Slot (0) is the flag and (1) the error message.
        Dim sResultado(4) As String
        Try
            sResultado(0) = "1"
            Dim sEstatus As String = ""
            ' The requested action is mapped to the status it leads to; any other action leaves
            ' sEstatus empty and returns "1" before the database is touched.
            Select Case UCase(Trim(Param(2) & ""))
                Case "EJECUTAR"
                    sEstatus = "EJECUCION"
                Case "COMPROBAR"
                    sEstatus = "COMPROBACION"
                Case "FINALIZAR"
                    sEstatus = "FINALIZADO"
            End Select
            If sEstatus = "" Then Return sResultado
            ' Matching TempAccion against the requested action guards the transition: a CAPTURA
            ' order stores EJECUTAR, so only EJECUTAR updates it, while FINALIZAR on that order
            ' changes 0 rows and returns "1". Repeating an action after it succeeded also fails,
            ' because TempAccion has moved on.
            Dim Cmd As New SqlCommand("Update OrdenesServicio Set Estatus = @Estatus, TempAccion = @TempAccion, Fum = @Fum, Id_Usuario = @Id_Usuario " &
                                      "Where Orden = @Orden And Id_Empresa = @Id_Empresa And TempAccion = @Accion", Glb_cnnServer)
            Cmd.Parameters.AddWithValue("@Estatus", sEstatus)
            ' The new TempAccion follows the target status: EJECUCION gives COMPROBAR,
            ' COMPROBACION gives FINALIZAR, and FINALIZADO gives "", which ends the chain.
            Cmd.Parameters.AddWithValue("@TempAccion", AccionOrdenServicio(sEstatus))
            Cmd.Parameters.AddWithValue("@Fum", Date.Now)
            Cmd.Parameters.AddWithValue("@Id_Usuario", Trim(Glb_Usuario))
            Cmd.Parameters.AddWithValue("@Orden", Trim(Param(1)))
            Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(Param(0)))
            ' The action is upper-cased to match the upper-case value stored by
            ' AccionOrdenServicio, so "ejecutar" works too.
            Cmd.Parameters.AddWithValue("@Accion", UCase(Trim(Param(2))))
            If Cmd.ExecuteNonQuery > 0 Then sResultado(0) = "0"
        Catch ex As Exception
            sResultado(0) = "1"
            sResultado(1) = ex.Message
            MsgBox("Error: " + ex.Message, MsgBoxStyle.Exclamation, "Tal_SP_ActualizaEstausOSTaller")
        End Try
        Return sResultado
    End Function

    ''' <summary>
    ''' Cancels the service order; False when it was already cancelled or on error.
    ''' </summary>
    Public Function TAL_SP_CancelarOrdenServicio(ByVal Orden As String) As Boolean
        ' There is no company filter, so Orden alone picks the order, and it applies from any
        ' status but CANCELADO, FINALIZADO included. Clearing TempAccion leaves
        ' Tal_SP_ActualizaEstausOSTaller nothing to match afterwards.
        On Error GoTo L0
        Dim Cmd As New SqlCommand("Update OrdenesServicio Set Estatus = 'CANCELADO', TempAccion = '', Fum = @Fum, Id_Usuario = @Id_Usuario Where Orden = @Orden And Estatus <> 'CANCELADO'", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Fum", Date.Now)
        Cmd.Parameters.AddWithValue("@Id_Usuario", Trim(Glb_Usuario))
        Cmd.Parameters.AddWithValue("@Orden", Trim(Orden))
        ' At least one changed row means the order existed and was not cancelled yet; an unknown
        ' Orden also gives False.
        TAL_SP_CancelarOrdenServicio = Cmd.ExecuteNonQuery > 0
        Exit Function
L0:
        TAL_SP_CancelarOrdenServicio = False
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( TAL_SP_CancelarOrdenServicio )")
    End Function

    ''' <summary>
    ''' Recounts the labour lines and hours of the order into OrdenesServicio.
    ''' </summary>
    Private Sub TotalesOrdenServicio(ByVal Orden As String, ByVal Trans As SqlTransaction)
        ' Both totals are recounted over all PedidosTallerMO rows whose Os is this order, whatever
        ' Pedido they sit in; an order with no lines gets 0 and 0 through Coalesce. Passing the
        ' caller's transaction lets the count see a line inserted but not yet committed.
        Dim Cmd As New SqlCommand("Update OrdenesServicio Set Renglones = (Select Count(*) From PedidosTallerMO M Where M.Os = @Orden), " &
                                  "Horas = (Select Coalesce(Sum(M.Horas),0) From PedidosTallerMO M Where M.Os = @Orden) Where Orden = @Orden", Glb_cnnServer, Trans)
        Cmd.Parameters.AddWithValue("@Orden", Trim(Orden))
        Cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Adds a labour line to the order: 0 Orden, 1 Fecha, 2 Clasificacion, 3 MO type, 4 MO type id,
    ''' 5 Descripcion, 6 price per hour, 7 amount, 8 HrInicio, 9 HrFin, 10 Horas,
    ''' 11 HorasFacturables, 12 Id_Empleado. The line goes to the order's MO order, else to the
    ''' 'MO' order of its workshop service, else to a new 'MO' order "MO" + Orden; the MO order's
    ''' and its service's totals follow (ModificaPedidoTaller). Returns
    ''' (0) "0" on success or "1", (1) the Renglon, (2) the MO order.
    ''' </summary>
    Public Function TAL_SP_InsertaPedidosTallerMO_OS(ByVal v() As String) As String()
        ' Slots: (0) flag, (1) Renglon, (2) the MO order, (3) error message.
        Dim sResultado(4) As String
        Dim Trans As SqlTransaction = Nothing
        Try
            sResultado(0) = "1"
            Trans = Glb_cnnServer.BeginTransaction
            ' Coalesce turns a null PedidoTaller or MovimientoTaller into "" so the Trim calls
            ' below never meet DBNull; Id_Empresa is not coalesced, which is why "" is appended to
            ' it.
            Dim Cmd As New SqlCommand("Select Coalesce(PedidoTaller,''), Coalesce(MovimientoTaller,''), Id_Empresa From OrdenesServicio Where Orden = @Orden", Glb_cnnServer, Trans)
            Cmd.Parameters.AddWithValue("@Orden", Trim(v(0)))
            Dim Dr As SqlDataReader = Cmd.ExecuteReader
            ' An unknown order throws, so the Catch rolls back and the message lands in (3).
            If Not Dr.Read Then
                Dr.Close()
                Throw New Exception("La Orden de Servicio " & Trim(v(0)) & " no existe")
            End If
            Dim sPedido As String = Trim(Dr(0))
            Dim sMovimiento As String = Trim(Dr(1))
            Dim sEmpresa As String = Trim(Dr(2) & "")
            ' The reader is closed before the next command, because SqlClient refuses a new
            ' command while a reader is open on the same connection (without MARS).
            Dr.Close()

            ' The lookup runs only when the order has no MO order yet but belongs to a workshop
            ' service; it takes the highest 'MO' Pedido of that service, so a second order on the
            ' same service shares the first one's MO order.
            If sPedido = "" And sMovimiento <> "" Then
                Cmd = New SqlCommand("Select Coalesce(Max(Pedido),'') From PedidosTaller Where Movimiento = @Movimiento And Tipo = 'MO'", Glb_cnnServer, Trans)
                Cmd.Parameters.AddWithValue("@Movimiento", sMovimiento)
                sPedido = Trim(Cmd.ExecuteScalar & "")
            End If
            ' When neither exists, the MO order is "MO" plus the order number, for example
            ' OS000042 gives MOOS000042; it is created already ACTUALIZAD and confirmed, with
            ' Folio 0, an empty branch, and Movimiento "" when the order has no service.
            If sPedido = "" Then
                sPedido = "MO" & Trim(v(0))
                Cmd = New SqlCommand("Insert Into PedidosTaller (Id_Empresa, Id_Sucursal, Movimiento, Pedido, Tipo, Folio, Fecha, Estatus, Confirmo, Fum, Id_Usuario) Values (@Id_Empresa, '', @Movimiento, @Pedido, 'MO', 0, @Fecha, 'ACTUALIZAD', 'SI', @Fum, @Id_Usuario)", Glb_cnnServer, Trans)
                Cmd.Parameters.AddWithValue("@Id_Empresa", sEmpresa)
                Cmd.Parameters.AddWithValue("@Movimiento", sMovimiento)
                Cmd.Parameters.AddWithValue("@Pedido", sPedido)
                Cmd.Parameters.AddWithValue("@Fecha", Date.Today)
                Cmd.Parameters.AddWithValue("@Fum", Date.Now)
                Cmd.Parameters.AddWithValue("@Id_Usuario", Trim(Glb_Usuario))
                Cmd.ExecuteNonQuery()
            End If

            ' Renglon counts within the Pedido, not within the order, so when several orders share
            ' one MO order their lines share one numbering; a new Pedido starts at 1.
            Cmd = New SqlCommand("Select Coalesce(Max(Renglon),0) + 1 From PedidosTallerMO Where Pedido = @Pedido", Glb_cnnServer, Trans)
            Cmd.Parameters.AddWithValue("@Pedido", sPedido)
            Dim iRenglon As Integer = CInt(Cmd.ExecuteScalar)

            ' NumberStyles.Currency accepts a currency symbol and thousands separators in the
            ' current culture, so "$1,250.00" parses as 1250.00.
            Dim dImporte As Decimal = Decimal.Parse(v(7), Globalization.NumberStyles.Currency)
            ' The rate is Glb_Iva when above zero, else 16. With an amount of 1250.00 at 16, the
            ' IVA is 200.00 and the subtotal 1450.00; Math.Round on Decimal sends midpoints to the
            ' even digit, so 0.125 becomes 0.12.
            Dim dIva As Decimal = IIf(Glb_Iva > 0, CDec(Glb_Iva), 16D)
            Dim dImpIva As Decimal = Math.Round(dImporte * dIva / 100, 2)
            Cmd = New SqlCommand("Insert Into PedidosTallerMO (Pedido, Renglon, Clasificacion, Tipo, Id_TipoMO, Descripcion, Fecha, HrInicio, HrFin, Horas, HorasFacturables, PrecioVenta, ImportePrecioVenta, Iva, ImpIvaPrecioVenta, SubtotalPrecioVenta, Estatus, Id_Empleado, Os, Id_Usuario, Fum) " &
                                 "Values (@Pedido, @Renglon, @Clasificacion, @Tipo, @Id_TipoMO, @Descripcion, @Fecha, @HrInicio, @HrFin, @Horas, @HorasFacturables, @PrecioVenta, @Importe, @Iva, @ImpIva, @Subtotal, 'Activo', @Id_Empleado, @Os, @Id_Usuario, @Fum)", Glb_cnnServer, Trans)
            Cmd.Parameters.AddWithValue("@Pedido", sPedido)
            Cmd.Parameters.AddWithValue("@Renglon", iRenglon)
            Cmd.Parameters.AddWithValue("@Clasificacion", Trim(v(2)))
            Cmd.Parameters.AddWithValue("@Tipo", Trim(v(3)))
            Cmd.Parameters.AddWithValue("@Id_TipoMO", CInt(Val(v(4))))
            Cmd.Parameters.AddWithValue("@Descripcion", Trim(v(5)))
            ' Only the date part of Fecha is kept; HrInicio and HrFin are stored as given, while
            ' the comprobación step cuts them to five characters.
            Cmd.Parameters.AddWithValue("@Fecha", CDate(v(1)).Date)
            Cmd.Parameters.AddWithValue("@HrInicio", Trim(v(8)))
            Cmd.Parameters.AddWithValue("@HrFin", Trim(v(9)))
            ' CDec follows the current culture and throws on an empty or non-numeric value, which
            ' rolls back the whole insert, including a new MO order.
            Cmd.Parameters.AddWithValue("@Horas", CDec(v(10)))
            Cmd.Parameters.AddWithValue("@HorasFacturables", CDec(v(11)))
            Cmd.Parameters.AddWithValue("@PrecioVenta", CDec(v(6)))
            Cmd.Parameters.AddWithValue("@Importe", dImporte)
            Cmd.Parameters.AddWithValue("@Iva", dIva)
            Cmd.Parameters.AddWithValue("@ImpIva", dImpIva)
            Cmd.Parameters.AddWithValue("@Subtotal", dImporte + dImpIva)
            Cmd.Parameters.AddWithValue("@Id_Empleado", CInt(Val(v(12))))
            ' Os ties the line back to the order; the totals recount and the printout both join on
            ' it.
            Cmd.Parameters.AddWithValue("@Os", Trim(v(0)))
            Cmd.Parameters.AddWithValue("@Id_Usuario", Trim(Glb_Usuario))
            Cmd.Parameters.AddWithValue("@Fum", Date.Now)
            Cmd.ExecuteNonQuery()

            ' The order remembers its MO order, so its next line goes straight there without the
            ' service lookup.
            Cmd = New SqlCommand("Update OrdenesServicio Set PedidoTaller = @Pedido Where Orden = @Orden", Glb_cnnServer, Trans)
            Cmd.Parameters.AddWithValue("@Pedido", sPedido)
            Cmd.Parameters.AddWithValue("@Orden", Trim(v(0)))
            Cmd.ExecuteNonQuery()
            ' The totals are recounted inside the transaction, before Commit, so the new line is
            ' already counted.
            TotalesOrdenServicio(v(0), Trans)
            Trans.Commit()
            ' The MO order's totals are updated after Commit, outside the transaction, using the
            ' company read from the order.
            ModificaPedidoTaller(sEmpresa, sPedido)
            sResultado(0) = "0"
            sResultado(1) = CStr(iRenglon)
            sResultado(2) = sPedido
        Catch ex As Exception
            If Not Trans Is Nothing Then
                Try
                    Trans.Rollback()
                Catch
                End Try
            End If
            sResultado(0) = "1"
            sResultado(3) = ex.Message
            MsgBox("Error: " + ex.Message, MsgBoxStyle.Exclamation, "TAL_SP_InsertaPedidosTallerMO_OS")
        End Try
        Return sResultado
    End Function

    ''' <summary>
    ''' Records the checked hours and amounts of a labour line of the order: 0 Orden, 1 Pedido,
    ''' 2 Renglon, 3 HrInicio, 4 HrFin, 5 Horas, 6 HorasFacturables, 7 Precio, 8 Importe, 9 IVA
    ''' amount, 10 Total; the MO order's and its service's totals follow. Returns (0) "0" on
    ''' success or "1".
    ''' </summary>
    Public Function TAL_SP_ComprobacionPedidosTallerMO_OS(ByVal v() As String) As String()
        ' Slot (0) is the flag and (1) the error message.
        Dim sResultado(4) As String
        Try
            sResultado(0) = "1"
            ' The key takes Pedido, Renglon and Os together, so a line can only be checked through
            ' the order it was entered for. Clasificacion, Tipo, Descripcion, Fecha and the IVA
            ' rate stay unchanged, and the IVA amount and total are taken from the caller, not
            ' recomputed here.
            Dim Cmd As New SqlCommand("Update PedidosTallerMO Set HrInicio = @HrInicio, HrFin = @HrFin, Horas = @Horas, HorasFacturables = @HorasFacturables, " &
                                      "PrecioVenta = @PrecioVenta, ImportePrecioVenta = @Importe, ImpIvaPrecioVenta = @ImpIva, SubtotalPrecioVenta = @Subtotal, Fum = @Fum, Id_Usuario = @Id_Usuario " &
                                      "Where Pedido = @Pedido And Renglon = @Renglon And Os = @Os", Glb_cnnServer)
            ' Only the first five characters of each time are kept, so "08:30:00" is stored as
            ' "08:30".
            Cmd.Parameters.AddWithValue("@HrInicio", Left(Trim(v(3)), 5))
            Cmd.Parameters.AddWithValue("@HrFin", Left(Trim(v(4)), 5))
            Cmd.Parameters.AddWithValue("@Horas", CDec(v(5)))
            Cmd.Parameters.AddWithValue("@HorasFacturables", CDec(v(6)))
            Cmd.Parameters.AddWithValue("@PrecioVenta", CDec(v(7)))
            Cmd.Parameters.AddWithValue("@Importe", CDec(v(8)))
            Cmd.Parameters.AddWithValue("@ImpIva", CDec(v(9)))
            Cmd.Parameters.AddWithValue("@Subtotal", CDec(v(10)))
            Cmd.Parameters.AddWithValue("@Fum", Date.Now)
            Cmd.Parameters.AddWithValue("@Id_Usuario", Trim(Glb_Usuario))
            Cmd.Parameters.AddWithValue("@Pedido", Trim(v(1)))
            Cmd.Parameters.AddWithValue("@Renglon", CInt(Val(v(2))))
            Cmd.Parameters.AddWithValue("@Os", Trim(v(0)))
            ' The totals are recounted only when a line actually changed; a key that matches
            ' nothing returns "1" with no message.
            If Cmd.ExecuteNonQuery > 0 Then
                ' No transaction here: the update has already been applied on its own, and the MO
                ' order is then refreshed with an empty company, unlike the insert, which passes
                ' the order's company.
                TotalesOrdenServicio(v(0), Nothing)
                ModificaPedidoTaller("", v(1))
                sResultado(0) = "0"
            End If
        Catch ex As Exception
            sResultado(0) = "1"
            sResultado(1) = ex.Message
            MsgBox("Error: " + ex.Message, MsgBoxStyle.Exclamation, "TAL_SP_ComprobacionPedidosTallerMO_OS")
        End Try
        Return sResultado
    End Function

    ''' <summary>
    ''' The printout of the service order: its header with the service, machine and client, one
    ''' row per labour line (dsTaller.dtOrdenServicio).
    ''' </summary>
    Public Function TAL_SP_RptOrdenServicio(ByVal Orden As String) As SqlDataReader
        ' The left join to PedidosTallerMO gives one row per labour line, ordered by Renglon, with
        ' the header repeated; an order without lines still gives one row with empty line columns.
        ' The inner join on Nom_Empleados drops the order entirely when its Id_Empleado has no
        ' employee row.
        Dim Sql As String = ""
        Sql = Sql & " Select S.Tipo As TipoOS, S.Orden As OS, S.Fecha As FechaOS, S.Id_Empleado, E.Nombre As NomEmpleado,"
        Sql = Sql & " Coalesce(S.MovimientoTaller,'') As Movimiento, S.FolioCaso As Caso, Coalesce(R.TipoServicio,'') As TipoServicio,"
        Sql = Sql & " Coalesce((Select G.Id_Sucursal From Gob_Sucursales G Where G.Id = R.Id_Sucursal_Taller),'') As Sucursal_Taller,"
        Sql = Sql & " Coalesce((Select G.Id_Sucursal From Gob_Sucursales G Where G.Id = R.Id_Sucursal_Proveedor),'') As Sucursal_Proveedor,"
        Sql = Sql & " Coalesce(C.Id_Cliente,'') As Id_Cliente, Coalesce(C.Nombre,'') As Cliente, Coalesce(C.Direccion,'') As Direccion,"
        Sql = Sql & " Coalesce(R.Id_Maquinaria,0) As Id_Maquinaria, Coalesce(T.TipoMaquinaria,'') As TipoMaquinaria, Coalesce(Ma.Marca,'') As Marca,"
        Sql = Sql & " Coalesce(Mo.Modelo,'') As Modelo, Coalesce(M.Serie,'') As Serie, S.Concepto,"
        Sql = Sql & " Coalesce(U.Nombre,'') As Recibio, R.FechaRecepcion, S.PedidoTaller,"
        Sql = Sql & " Coalesce(L.HrInicio,'') As HrInicio, Coalesce(L.HrFin,'') As HrFin, Coalesce(L.Descripcion,'') As Descripcion"
        Sql = Sql & " From OrdenesServicio S"
        Sql = Sql & " Inner Join Nom_Empleados E On E.Id_Empleado = S.Id_Empleado"
        ' Service, machine, client, brand and model are all left-joined in a chain, so an order
        ' without MovimientoTaller still prints, with '' or 0 in those columns and a null
        ' FechaRecepcion.
        Sql = Sql & " Left Join RecepcionMaquinaria R On R.Movimiento = S.MovimientoTaller"
        Sql = Sql & " Left Join Maquinaria M On M.Id_Maquinaria = R.Id_Maquinaria"
        Sql = Sql & " Left Join Clientes C On C.Id_Cliente = M.Id_Cliente"
        Sql = Sql & " Left Join Marcas Ma On Ma.Id_Marca = M.Id_Marca"
        Sql = Sql & " Left Join ModeloMaquinaria Mo On Mo.Id_Modelo = M.Id_Modelo"
        Sql = Sql & " Left Join TipoMaquinaria T On T.Id_TipoMaquinaria = Mo.Id_TipoMaquinaria"
        Sql = Sql & " Left Join Gob_Usuarios U On U.Id = R.Id_Usuario_Recibio"
        Sql = Sql & " Left Join PedidosTallerMO L On L.Os = S.Orden"
        Sql = Sql & " Where S.Orden = @Orden"
        Sql = Sql & " Order By L.Renglon"
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Orden", Trim(Orden))
        ' The reader comes back open and nothing here catches errors; the caller must close it
        ' before Glb_cnnServer runs any other command.
        Return Cmd.ExecuteReader
    End Function

    ''' <summary>
    ''' The sales document (Facturas with its lines) as the quotation mail lays it out.
    ''' </summary>
    Public Function SP_ReporteVentas(ByVal Movimiento As String) As SqlDataReader
        ' The inner join with FacturasDet gives one row per document line with the header
        ' repeated, so a document without lines returns no rows; company and salesperson are
        ' left-joined and come out blank when missing. There is no Order By, so the line order is
        ' up to the server.
        Dim Sql As String = ""
        Sql = Sql & " Select Coalesce(G.Nombre,'') As NombreEmpresa, Coalesce(G.Direccion,'') As Detalle1, Coalesce(G.Ciudad,'') As Detalle2,"
        Sql = Sql & " Coalesce(G.Rfc,'') As RFCEmpresa, Coalesce(G.Telefono,'') As TelefonoEmpresa, F.TipoDocto, F.Folio, F.Fecha, F.Movimiento,"
        Sql = Sql & " F.Id_Cliente, F.DireccionFac As Direccion, F.EntreCallesFac As EntreCalles, F.ColoniaFac As Colonia, F.CiudadFac As Ciudad,"
        Sql = Sql & " F.EdoFac As Edo, F.PaisFac As Pais, F.CPostalFac As Cp, F.Rfc, F.Moneda, F.TCambio, F.TipoCredito, F.Plazo, F.FechaVence,"
        Sql = Sql & " F.Concepto, F.Id_Vendedor, Coalesce(V.Nombre,'') As NombreVendedor, Coalesce(V.Email,'') As EmailVendedor,"
        Sql = Sql & " D.Articulo, D.Concepto As Descripcion, D.UnidadVta, D.Cantidad, D.PrecioVenta, D.Importe As ImporteArt, D.Iva As IvaArt,"
        Sql = Sql & " D.Impuesto As ImpuestoArt, D.Descuento As DescuentoArt, D.Subtotal As SubtotalArt,"
        Sql = Sql & " F.Subtotal, F.ImpuestoArt As Impuesto, F.Neto As Total"
        Sql = Sql & " From Facturas F"
        Sql = Sql & " Inner Join FacturasDet D On D.Movimiento = F.Movimiento"
        Sql = Sql & " Left Join Gob_Empresas G On G.Id_Empresa = F.Id_Empresa"
        Sql = Sql & " Left Join Vendedores V On V.Id_Vendedor = F.Id_Vendedor"
        Sql = Sql & " Where F.Movimiento = @Movimiento"
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Movimiento", Trim(Movimiento))
        Return Cmd.ExecuteReader
    End Function
#End Region

#Region "Servicios de Mantenimiento"
    ''' <summary>
    ''' Maintenance services of the catalogue: value Id_ServicioMttoTaller, text Descripcion.
    ''' </summary>
    Public Sub CargaServiciosMttoTaller(ByVal Combo As ComboBox, ByVal bTodos As Boolean)
        ' The catalogue table, value column and text column go to pubRellenarCbos, and bTodos is
        ' passed through unchanged.
        pubRellenarCbos(Combo, "ServicioMttoTaller", "Id_ServicioMttoTaller", "Descripcion", bTodos, True)
    End Sub
#End Region

#Region "Clientes"
    ''' <summary>
    ''' Data of the client for a document: (0) "0" when not found, else "1"; (1) name, (2) RFC,
    ''' (3) status, (4) salesperson, (5) balance in the currency, (6) balance not yet due,
    ''' (7) balance past due, (8) balance to apply (credit notes). Serie and the last three
    ''' arguments are not used by the callers' data.
    ''' </summary>
    Public Function TraeDatosCliente(ByVal Id_Cliente As String, ByVal Moneda As String, ByVal Serie As String,
                                     ByVal iOpcion As Integer, ByVal Dato1 As String, ByVal Dato2 As String) As String()
        ' The defaults, flag "0" and zero balances, are what a client that is not found returns;
        ' on an error the flag is reset to "0", but slots filled before the failure keep their
        ' values.
        Dim sDatos() As String = {"0", "", "", "", "", "0", "0", "0", "0"}
        On Error GoTo L0
        Dim Sql As String = ""
        ' All three balances sum SaldoDocto over ACTUALIZAD Cliedocta documents in the given
        ' currency only: Saldo leaves out series NCA and NCR, Vencido is the same set with
        ' FechaVence before today, and PorAplicar takes only NCR.
        Sql = Sql & " Select C.Nombre, Coalesce(C.Rfc,'') As Rfc, Coalesce(C.Estatus,'') As Estatus, Coalesce(C.Id_Vendedor,'') As Id_Vendedor,"
        Sql = Sql & " (Select Coalesce(Sum(D.SaldoDocto),0) From Cliedocta D Where D.Id_Cliente = C.Id_Cliente And D.Moneda = @Moneda And D.sEstatus = 'ACTUALIZAD' And D.Serie Not In ('NCA','NCR')) As Saldo,"
        Sql = Sql & " (Select Coalesce(Sum(D.SaldoDocto),0) From Cliedocta D Where D.Id_Cliente = C.Id_Cliente And D.Moneda = @Moneda And D.sEstatus = 'ACTUALIZAD' And D.Serie Not In ('NCA','NCR') And D.FechaVence < @Hoy) As Vencido,"
        Sql = Sql & " (Select Coalesce(Sum(D.SaldoDocto),0) From Cliedocta D Where D.Id_Cliente = C.Id_Cliente And D.Moneda = @Moneda And D.sEstatus = 'ACTUALIZAD' And D.Serie = 'NCR') As PorAplicar"
        Sql = Sql & " From Clientes C Where C.Id_Cliente = @Id_Cliente"
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Moneda", Trim(Moneda))
        ' @Hoy is today's date with no time, so a document due today does not count as past due.
        Cmd.Parameters.AddWithValue("@Hoy", Date.Today)
        Cmd.Parameters.AddWithValue("@Id_Cliente", Trim(Id_Cliente))
        Dim Dr As SqlDataReader = Cmd.ExecuteReader
        If Dr.Read Then
            sDatos(0) = "1"
            sDatos(1) = Trim(Dr("Nombre") & "")
            sDatos(2) = Trim(Dr("Rfc") & "")
            sDatos(3) = Trim(Dr("Estatus") & "")
            sDatos(4) = Trim(Dr("Id_Vendedor") & "")
            sDatos(5) = CStr(Dr("Saldo"))
            ' The not-yet-due balance is derived: a Saldo of 5000 with 1200 Vencido gives 3800.
            sDatos(6) = CStr(CDec(Dr("Saldo")) - CDec(Dr("Vencido")))
            sDatos(7) = CStr(Dr("Vencido"))
            sDatos(8) = CStr(Dr("PorAplicar"))
        End If
        Dr.Close()
        Return sDatos
' Reached only by the On Error jump, because the Return before it ends the normal path.
L0:
        sDatos(0) = "0"
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( TraeDatosCliente )")
        Return sDatos
    End Function
#End Region

End Module
