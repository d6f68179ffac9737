' Records sales documents in NetFacturas and keeps the header totals of sales documents and orders
' in step with their detail rows. InsertaPedidoVenta draws the next document folio and the branch
' autonumber, builds the document key from them, writes both counters back and inserts the header,
' all on the caller's SqlTransaction. Actualizar_TotalesFacturas then checks through
' ExistePedidoNetFacturacion that the header exists, and rebuilds its totals from NetFacturasDet
' through TotalizaDocumentoNetFacturacion, so the totals reflect whatever detail rows exist when
' it runs. The remaining functions count matching detail rows or give the next line number for a
' new detail row. Every function traps errors with On Error, shows a message box and reports
' failure through its return value instead of raising.
Imports System.Data.SqlClient

Partial Module VOficina


#Region "Transaccione NetFacturacion"
    ''' <summary>
    ''' Returns True only after the header row is inserted. Movimiento and Folio are ByRef outputs
    ''' that are set early, so the caller sees the drawn folio and key even when a later step fails.
    ''' Each value arrives as a string and is trimmed before use. All database work runs on Transa,
    ''' so a caller that rolls back on False also undoes the counter updates made here.
    ''' </summary>
    Public Function InsertaPedidoVenta(ByRef Movimiento As String, ByRef Folio As Integer, _
                                       ByVal Varid_Empresa As String, ByVal Varid_Sucursal As String, ByVal VarEstatus As String, _
                                       ByVal VarId_Cliente As String, ByVal VarFecha As String, ByVal VarId_Vendedor As String, _
                                       ByVal VarRenglones As String, ByVal VarArticulos As String, ByVal VarCantidad As String, _
                                       ByVal VarPorcDsctoGral As String, ByVal VarSubTotal As String, ByVal VarDescuentoArt As String, _
                                       ByVal VarImpuestoArt As String, ByVal VarNeto As String, ByVal VarImpuesto As String, _
                                       ByVal VarTotal As String, ByVal VarMoneda As String, ByVal VarTCambio As String, _
                                       ByVal VarTotalTC As String, ByVal VarNomFac As String, ByVal VarDireccionFac As String, _
                                       ByVal VarEntreCallesFac As String, ByVal VarColoniaFac As String, ByVal VarCiudadFac As String, _
                                       ByVal VarEdoFac As String, ByVal VarPaisFac As String, ByVal VarCPostalFac As String, _
                                       ByVal VarRFC As String, ByVal VarFechaEntrega As String, ByVal VarLugarEnt1 As String, _
                                       ByVal VarLugarEnt2 As String, ByVal VarLugarEnt3 As String, ByVal VarObserv1 As String, _
                                       ByVal VarObserv2 As String, ByVal VarTipoCredito As String, ByVal VarGpoCredito As String, _
                                       ByVal VarPlazo As String, ByVal VarFechaVence As String, ByVal VarTipoDocto As String, _
                                       ByVal VarConcepto As String, ByVal VarReferencia As String, ByVal VarFum As String, _
                                       ByVal VarId_Usuario As String, ByVal VarImpRetencion As String, ByVal VarNumCtaPago As String, _
                                       ByVal VarMetodoDePago As String, ByVal VarFormaDePago As String, ByVal VarRegimen As String, _
                                       ByVal VarLugarExpedicion As String, _
                                       ByVal Transa As SqlTransaction) As Boolean

        ' Any runtime error, including a failing ExecuteNonQuery, jumps to
        ' Err_Inserta_PedidoVenta, which shows the error text and returns False.
        On Error GoTo Err_Inserta_PedidoVenta

        Dim Sql As String
        Dim Cmd As SqlCommand
        Dim Clave_Empresa As Integer
        Dim Clave_Sucursal As Integer
        ' A Double holds the ten-digit consecutive built below, which can exceed the Integer
        ' range.
        Dim AutoNume_Sucursal As Double
        Dim Impre_Consecutivo As Double
        Dim Mov_Cliente As String

        'Encabezado del tipo de documento
        Mov_Cliente = Mid(Trim(VarTipoDocto), 1, 1)

        'Proceso para insertar el pedido, revisar el valor de la variable de errores
        InsertaPedidoVenta = False

        'siguiente folio disponible
        Folio = Sp_NetIncOperacionOfi(Trim(Varid_Empresa), Trim(Varid_Sucursal), Trim(VarTipoDocto), Transa)

        'Trae la clave de la empresa
        Clave_Empresa = PubTraerClaveEmpresa(Trim(Varid_Empresa))

        'Trae la clave de la sucurusal
        Clave_Sucursal = pubTraerClaveSucursal(Trim(Varid_Sucursal))

        '#Movimiento
        AutoNume_Sucursal = Sp_NetIncOperacionOfi(Trim(Varid_Empresa), Trim(Varid_Sucursal), "AUTONUMERO", Transa)
        ' Builds a branch-wide consecutive from the two-digit sucursal key followed by the
        ' eight-digit autonumber, then parses it back as a number. For sucursal 3 and autonumber
        ' 125 the string is 0300000125, stored as 300000125, so the leading zero is lost. The
        ' format widths are minimums, so a key above 99 adds digits instead of being cut.
        Impre_Consecutivo = CDbl(String.Format("{0:00}", Valor(Clave_Sucursal)) & String.Format("{0:00000000}", Valor(AutoNume_Sucursal)))

        ' Document key made of the first letter of the document type, the two-digit empresa key,
        ' the two-digit sucursal key and the six-digit folio. For type FAC, empresa 1, sucursal 3
        ' and folio 57 it becomes F0103000057. It is built before the key checks below, so the
        ' caller receives it through the ByRef argument even when a check fails.
        Movimiento = Trim(Mov_Cliente) & String.Format("{0:00}", Valor(Clave_Empresa)) & String.Format("{0:00}", Valor(Clave_Sucursal)) & String.Format("{0:000000}", Valor(Folio))

        '#La clave de la empresa debe ser mayor a 0
        If Not Valor(Clave_Empresa) > 0 Then
            ' Both counters have already been requested at this point; this check only stops the
            ' insert and the counter write-back that follow.
            InsertaPedidoVenta = False
            MsgBox("Ocurrio un error al traer la clave de la empresa, la transaccion se ha cancelado", MsgBoxStyle.Critical, "Error al traer la clave de la empresa")
            Exit Function
        End If

        '#La clave de la sucursal
        If Not Valor(Clave_Sucursal) > 0 Then
            ' A sucursal key of zero or less stops the insert in the same way as the empresa
            ' check.
            InsertaPedidoVenta = False
            MsgBox("Ocurrio un error al traer la clave de la empresa, la transaccion se ha cancelado", MsgBoxStyle.Critical, "Error al traer la clave de la empresa")
            Exit Function
        End If

        '#actualizar el folio de la opreacition
        If Not ActualizaFolioOperacion(Trim(Varid_Empresa), Trim(Varid_Sucursal), Trim(VarTipoDocto), Folio, Transa) Then
            ' The counters are written back before the insert, so a failed insert leaves them
            ' advanced unless the caller rolls back Transa.
            MsgBox("Ocurrio un error al actualizar, el folio de la operacion '" & Trim(VarTipoDocto) & _
                   "', la transaccion se ha cancelado por completo", MsgBoxStyle.Critical, "Error al actualizar folio de operacion")
            Return False
        End If

        '#actualizar el folio de AUTONUMERO
        If Not ActualizaFolioOperacion(Trim(Varid_Empresa), Trim(Varid_Sucursal), "AUTONUMERO", AutoNume_Sucursal, Transa) Then
            ' Persists the AUTONUMERO value drawn above, which is the one embedded in
            ' Impre_Consecutivo.
            MsgBox("Ocurrio un error al actualizar, el folio de la operacion AUTONUMERO, la transaccion se ha cancelado por completo", MsgBoxStyle.Critical, "Error al actualizar folio Autonumero")
            Return False
        End If

        ' The column list and the Values list are matched by position, so a new column needs its
        ' placeholder at the same position and a matching parameter below.
        Sql = ""
        Sql = Sql & " Insert Into   NetFacturas     "
        Sql = Sql & " (Movimiento,  id_empresa,     id_Sucursal,    "
        Sql = Sql & " Folio,        Estatus,        Id_Cliente,     "
        Sql = Sql & " Fecha,        Id_Vendedor,    Renglones,      "
        Sql = Sql & " Articulos,    Cantidad,       PorcDsctoGral,  "
        Sql = Sql & " SubTotal,     DescuentoArt,   ImpuestoArt,    "

        Sql = Sql & " Neto,         "

        Sql = Sql & " Impuesto,     Total,          Moneda,         "

        Sql = Sql & " TCambio,      TotalTC,        NomFac,         "

        Sql = Sql & " DireccionFac, EntreCallesFac, ColoniaFac,     "
        Sql = Sql & " CiudadFac,    EdoFac,         PaisFac,        "
        Sql = Sql & " CPostalFac,   Rfc,            FechaEntrega,   "
        Sql = Sql & " LugarEnt1,    LugarEnt2,      LugarEnt3,      "
        Sql = Sql & " Observ1,      Observ2,        TipoCredito,    "
        Sql = Sql & " GpoCredito,   Plazo,          FechaVence,     "
        Sql = Sql & " TipoDocto,    Concepto,       Referencia,     "
        ' AutoNumSuc receives Impre_Consecutivo, not a caller argument.
        Sql = Sql & " AutoNumSuc,   Fum,            Id_Usuario,     "
        Sql = Sql & " ImpRetencion, NumCtaPago,     MetodoDePago,   "
        Sql = Sql & " FormaDePago,  Regimen,      LugarExpedicion ) "

        Sql = Sql & " Values    (   "
        Sql = Sql & " @Movimiento,       @Id_Empresa,      @Id_Sucursal,     "
        Sql = Sql & " @Folio,            @Estatus,         @Id_Cliente,      "
        Sql = Sql & " @Fecha,            @Id_Vendedor,     @Renglones,       "
        Sql = Sql & " @Articulos,        @Cantidad,        @PorcDsctoGral,   "
        Sql = Sql & " @SubTotal,         @DescuentoArt,    @ImpuestoArt,     "

        Sql = Sql & " @Neto,             "

        Sql = Sql & " @Impuesto,         @Total,           @Moneda,          "

        Sql = Sql & " @TCambio,          @TotalTC,         @NomFac,          "

        Sql = Sql & " @DireccionFac,     @EntreCallesFac,  @ColoniaFac,      "
        Sql = Sql & " @CiudadFac,        @EdoFac,          @PaisFac,         "
        Sql = Sql & " @CPostalFac,       @Rfc,             @FechaEntrega,    "
        Sql = Sql & " @LugarEnt1,        @LugarEnt2,       @LugarEnt3,       "
        Sql = Sql & " @Observ1,          @Observ2,         @TipoCredito,     "
        Sql = Sql & " @GpoCredito,       @Plazo,           @FechaVence,      "
        Sql = Sql & " @TipoDocto,        @Concepto,        @Referencia,      @AutoNumSuc,"
        Sql = Sql & " @Fum,                                @Id_Usuario,      "
        Sql = Sql & " @ImpRetencion,     @NumCtaPago,      @MetodoDePago,    "
        Sql = Sql & " @FormaDePago,      @Regimen,         @LugarExpedicion) "

        ' The command joins Transa on the shared Glb_cnnServer connection; SqlClient requires the
        ' transaction to belong to that same connection.
        Cmd = New SqlCommand(Sql, Glb_cnnServer, Transa)
        ' AddWithValue with string values sends each one as a text parameter, so SQL Server
        ' converts it to the column type; a value that cannot convert, such as a non-numeric
        ' amount, raises an error that lands in the handler.
        Cmd.Parameters.AddWithValue("@Movimiento", Trim(Movimiento))
        Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(Varid_Empresa))
        Cmd.Parameters.AddWithValue("@Id_Sucursal", Trim(Varid_Sucursal))
        ' Trim on the Integer folio yields its decimal text, so 57 is sent as "57".
        Cmd.Parameters.AddWithValue("@Folio", Trim(Folio))
        Cmd.Parameters.AddWithValue("@Estatus", Trim(VarEstatus))
        Cmd.Parameters.AddWithValue("@Id_Cliente", Trim(VarId_Cliente))
        Cmd.Parameters.AddWithValue("@Fecha", Trim(VarFecha))
        Cmd.Parameters.AddWithValue("@Id_Vendedor", Trim(VarId_Vendedor))
        Cmd.Parameters.AddWithValue("@Renglones", Trim(VarRenglones))
        Cmd.Parameters.AddWithValue("@Articulos", Trim(VarArticulos))
        Cmd.Parameters.AddWithValue("@Cantidad", Trim(VarCantidad))
        Cmd.Parameters.AddWithValue("@PorcDsctoGral", Trim(VarPorcDsctoGral))
        Cmd.Parameters.AddWithValue("@SubTotal", Trim(VarSubTotal))
        Cmd.Parameters.AddWithValue("@DescuentoArt", Trim(VarDescuentoArt))
        Cmd.Parameters.AddWithValue("@ImpuestoArt", Trim(VarImpuestoArt))
        Cmd.Parameters.AddWithValue("@Neto", Trim(VarNeto))
        Cmd.Parameters.AddWithValue("@Impuesto", Trim(VarImpuesto))
        Cmd.Parameters.AddWithValue("@Total", Trim(VarTotal))
        Cmd.Parameters.AddWithValue("@Moneda", Trim(VarMoneda))
        Cmd.Parameters.AddWithValue("@TCambio", Trim(VarTCambio))
        Cmd.Parameters.AddWithValue("@TotalTC", Trim(VarTotalTC))
        Cmd.Parameters.AddWithValue("@NomFac", Trim(VarNomFac))
        Cmd.Parameters.AddWithValue("@DireccionFac", Trim(VarDireccionFac))
        Cmd.Parameters.AddWithValue("@EntreCallesFac", Trim(VarEntreCallesFac))
        Cmd.Parameters.AddWithValue("@ColoniaFac", Trim(VarColoniaFac))
        Cmd.Parameters.AddWithValue("@CiudadFac", Trim(VarCiudadFac))
        Cmd.Parameters.AddWithValue("@EdoFac", Trim(VarEdoFac))
        Cmd.Parameters.AddWithValue("@PaisFac", Trim(VarPaisFac))
        Cmd.Parameters.AddWithValue("@CPostalFac", Trim(VarCPostalFac))
        Cmd.Parameters.AddWithValue("@Rfc", Trim(VarRFC))
        Cmd.Parameters.AddWithValue("@FechaEntrega", Trim(VarFechaEntrega))
        Cmd.Parameters.AddWithValue("@LugarEnt1", Trim(VarLugarEnt1))
        Cmd.Parameters.AddWithValue("@LugarEnt2", Trim(VarLugarEnt2))
        Cmd.Parameters.AddWithValue("@LugarEnt3", Trim(VarLugarEnt3))
        Cmd.Parameters.AddWithValue("@Observ1", Trim(VarObserv1))
        Cmd.Parameters.AddWithValue("@Observ2", Trim(VarObserv2))
        Cmd.Parameters.AddWithValue("@TipoCredito", Trim(VarTipoCredito))
        Cmd.Parameters.AddWithValue("@GpoCredito", Trim(VarGpoCredito))
        ' Plazo goes through Valor and CStr rather than Trim.
        Cmd.Parameters.AddWithValue("@Plazo", CStr(Valor(VarPlazo)))
        Cmd.Parameters.AddWithValue("@FechaVence", Trim(VarFechaVence))
        Cmd.Parameters.AddWithValue("@TipoDocto", Trim(VarTipoDocto))
        Cmd.Parameters.AddWithValue("@Concepto", Trim(VarConcepto))
        Cmd.Parameters.AddWithValue("@Referencia", Trim(VarReferencia))
        ' Trim on the Double yields its plain decimal text, for example 300000125.
        Cmd.Parameters.AddWithValue("@AutoNumSuc", Trim(Impre_Consecutivo))
        ' Fum is the local clock at insert time, formatted year first, and does not come from the
        ' caller.
        Cmd.Parameters.AddWithValue("@Fum", Format(Date.Now, "yyyy/MM/dd HH:mm:ss"))
        ' Id_Usuario is taken from the global Glb_Usuario.
        Cmd.Parameters.AddWithValue("@Id_Usuario", Trim(Glb_Usuario))
        Cmd.Parameters.AddWithValue("@ImpRetencion", Trim(VarImpRetencion))
        Cmd.Parameters.AddWithValue("@NumCtaPago", Trim(VarNumCtaPago))
        Cmd.Parameters.AddWithValue("@MetodoDePago", Trim(VarMetodoDePago))
        Cmd.Parameters.AddWithValue("@FormaDePago", Trim(VarFormaDePago))
        Cmd.Parameters.AddWithValue("@Regimen", Trim(VarRegimen))
        Cmd.Parameters.AddWithValue("@LugarExpedicion", Trim(VarLugarExpedicion))
        ' Any server error raised by the insert goes to the handler, so the function returns
        ' False.
        Cmd.ExecuteNonQuery()
        Cmd = Nothing

        InsertaPedidoVenta = True

        Exit Function

Err_Inserta_PedidoVenta:

        Cmd = Nothing

        InsertaPedidoVenta = False

        ' Shows the runtime error text; the caller learns of the failure only from the False
        ' result.
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( InsertaPedidoVenta )")

    End Function

    ''' <summary>
    ''' Recomputes the totals of a NetFacturas header after confirming that it exists. Returns False
    ''' when the header is not found, when the update changes no rows, or on any error. A lookup
    ''' error makes ExistePedidoNetFacturacion return 0, so it is reported here as a missing header.
    ''' </summary>
    Public Function Actualizar_TotalesFacturas(ByVal VarEmpresa As String, ByVal VarSucursal As String, _
                                              ByVal VarMovimiento As String, ByVal Transa As SqlTransaction) As Boolean
        On Error GoTo Err_Actualizar

        Actualizar_TotalesFacturas = False

        ' ExistePedidoNetFacturacion returns a row count, so the header must match empresa,
        ' sucursal and movimiento for the check to pass.
        If Not ExistePedidoNetFacturacion(Trim(VarEmpresa), Trim(VarSucursal), Trim(VarMovimiento), Transa) > 0 Then
            MsgBox("No Se ha encontrado el movimiento de cliente para la modificacion.", MsgBoxStyle.Critical, "no se encontro el documento del cliente")
            Exit Function
        End If

        '2do paso Hacer el total de cada pedido
        If Not TotalizaDocumentoNetFacturacion(Trim(VarEmpresa), Trim(VarSucursal), Trim(VarMovimiento), Transa) > 0 Then
            ' TotalizaDocumentoNetFacturacion returns the number of rows updated; 0 means no
            ' header matched or the update failed.
            MsgBox("Error al modificar totales ( movimiento de Facturacion ).", MsgBoxStyle.Critical, "Error al actualizar totales del documento de cliente")
            Exit Function
        End If

        '#termina el proceso de la transaccion del cliente
        Actualizar_TotalesFacturas = True

        Exit Function

Err_Actualizar:

        Actualizar_TotalesFacturas = False

        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( Actualizar_TotalesFacturas )")

    End Function

    ''' <summary>
    ''' Counts the NetFacturas headers with the given empresa, sucursal and movimiento inside
    ''' Transa, so a header inserted earlier in the same transaction is counted. Any positive result
    ''' means the header exists. On error the function returns 0, because its own return value is
    ''' never set on that path.
    ''' </summary>
    Public Function ExistePedidoNetFacturacion(ByVal VarEmpresa As String, ByVal VarSucursal As String, _
                                          ByVal VarMovimiento As String, ByVal Transa As SqlTransaction) As Integer
        On Error GoTo Err_Existe

        Dim Sql As String
        Dim Cmd As SqlCommand
        Dim Registro As Integer

        Sql = ""
        Sql = Sql & " Select CoalEsce(Count(*),0)   "
        Sql = Sql & " From NetFacturas              "
        Sql = Sql & " Where Id_Empresa      = @Id_Empresa        "
        Sql = Sql & " And   Id_Sucursal     = @Id_Sucursal       "
        Sql = Sql & " And   Movimiento      = @Movimiento     "
        Cmd = New SqlCommand(Sql, Glb_cnnServer, Transa)
        Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(VarEmpresa))
        Cmd.Parameters.AddWithValue("@Id_Sucursal", Trim(VarSucursal))
        Cmd.Parameters.AddWithValue("@Movimiento", Trim(VarMovimiento))
        ' ExecuteScalar returns an Object, and assigning it to an Integer converts the count
        ' implicitly.
        Registro = Cmd.ExecuteScalar()
        Cmd = Nothing

        Return Registro

        Exit Function

Err_Existe:

        Cmd = Nothing
        ExistePedido = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( ExistePedidoFacturacion )")

    End Function

    ''' <summary>
    ''' Rebuilds one NetFacturas header from its NetFacturasDet rows and returns the number of
    ''' header rows updated. It returns 0 on error, because the return value is never set on that
    ''' path.
    ''' </summary>
    Public Function TotalizaDocumentoNetFacturacion(ByVal VarEmpresa As String, ByVal VarSucursal As String, _
                                               ByVal VarMovimiento As String, ByVal Transa As SqlTransaction) As Integer
        On Error GoTo L0_TotalizaDocumentoNetFacturacion
        Dim Sql As String
        Dim Cmd As SqlCommand
        Dim Regs As Integer

        Sql = ""
        Sql += " Update NetFacturas Set    "
        ' Each subquery is correlated to the outer row on Id_Empresa and Movimiento only, so
        ' detail rows are matched without regard to sucursal. Coalesce turns a sum over no rows
        ' into 0, so a header with no details gets zero totals.
        Sql += " Renglones    = (Select CoalEsce(Count(*),0)            "
        Sql += " From NetFacturasDet Where id_Empresa = NetFacturas.Id_Empresa And Movimiento = NetFacturas.Movimiento ),  "
        ' Articulos is computed the same way as Renglones, as a count of detail rows.
        Sql += " Articulos    = (Select CoalEsce(Count(*),0)            "
        Sql += " From NetFacturasDet Where id_Empresa = NetFacturas.Id_Empresa And Movimiento = NetFacturas.Movimiento ),  "
        Sql += " Cantidad     = (Select CoalEsce(Sum(Cantidad),0)       "
        Sql += " From NetFacturasDet Where id_Empresa = NetFacturas.Id_Empresa And Movimiento = NetFacturas.Movimiento ),  "
        Sql += " SubTotal     = (Select CoalEsce(Sum(SubTotal),0)       "
        Sql += " From NetFacturasDet Where id_Empresa = NetFacturas.Id_Empresa And Movimiento = NetFacturas.Movimiento ),  "
        Sql += " DescuentoArt  = (Select Coalesce(Sum(Descuento),0)     "
        Sql += " From NetFacturasDet Where id_Empresa = NetFacturas.Id_Empresa And Movimiento = NetFacturas.Movimiento ),  "
        Sql += " ImpuestoArt  = (Select CoalEsce(Sum(Impuesto),0)       "
        Sql += " From NetFacturasDet Where id_Empresa = NetFacturas.Id_Empresa And Movimiento = NetFacturas.Movimiento ),  "
        ' Neto and Total both take the sum of the detail Total column. With detail totals of 100
        ' and 50, Renglones becomes 2, and Neto and Total both become 150.
        Sql += " Neto		   = (Select CoalEsce(Sum(Total),0)          "
        Sql += " From NetFacturasDet Where id_Empresa = NetFacturas.Id_Empresa And Movimiento = NetFacturas.Movimiento ),  "
        Sql += " ImpRetencion = (Select CoalEsce(Sum(ImpRetencion),0)   "
        Sql += " From NetFacturasDet Where id_Empresa = NetFacturas.Id_Empresa And Movimiento = NetFacturas.Movimiento ),  "
        Sql += " Total		   = (Select CoalEsce(Sum(Total),0)          "
        Sql += " From NetFacturasDet Where id_Empresa = NetFacturas.Id_Empresa And Movimiento = NetFacturas.Movimiento )   "
        ' The outer filter adds Id_Sucursal, so only the header of that branch is rewritten.
        Sql += " Where NetFacturas.id_empresa  = @Id_Empresa        "
        Sql += " And   NetFacturas.Id_Sucursal = @Id_Sucursal       "
        Sql += " And   NetFacturas.Movimiento  = @Movimiento     "

        Cmd = New SqlCommand(Sql, Glb_cnnServer, Transa)
        Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(VarEmpresa))
        Cmd.Parameters.AddWithValue("@Id_Sucursal", Trim(VarSucursal))
        Cmd.Parameters.AddWithValue("@Movimiento", Trim(VarMovimiento))
        ' ExecuteNonQuery reports the number of rows updated, and Actualizar_TotalesFacturas
        ' treats 0 as failure.
        Regs = Cmd.ExecuteNonQuery()
        Cmd = Nothing

        Return Regs
        Exit Function

L0_TotalizaDocumentoNetFacturacion:
        Cmd = Nothing
        Regs = 0
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( TotalizaDocumentoNetFacturacion )")
    End Function

    ''' <summary>
    ''' Recomputes order header totals from order detail rows and writes them to two header tables
    ''' in the same transaction. When Tabla is CONTROL, PedidosControl and PedidosTiendaControl are
    ''' filled from PedidosControlDet; any other value fills Pedidos and PedidosTienda from
    ''' PedidosDet.
    ''' </summary>
    Public Function TotalizaPedidoConInv(ByVal VarEmpresa As String, ByVal VarSucursal As String, _
                                         ByVal VarPedido As String, ByVal Tabla As String, _
                                         ByVal Transa As SqlTransaction) As Integer

        On Error GoTo Err_Totaliza_Pedido
        Dim Sql As String
        Dim Sql1 As String
        Dim Cmd As SqlCommand
        Dim Regs As Integer

        ' Only the text CONTROL, after trimming and upper-casing, selects the control tables; an
        ' empty or different Tabla falls to the Else branch.
        If Trim(UCase(Tabla)) = "CONTROL" Then
            Sql = ""
            Sql += " Update PedidosControl Set    "
            Sql += " Renglones    = (Select CoalEsce(Count(*),0)            "
            Sql += " From PedidosControlDet Where id_Empresa = PedidosControl.Id_Empresa And Pedido = PedidosControl.Pedido ),  "
            Sql += " Articulos    = (Select CoalEsce(Count(*),0)            "
            Sql += " From PedidosControlDet Where id_Empresa = PedidosControl.Id_Empresa And Pedido = PedidosControl.Pedido ),  "
            ' Cantidad sums the Pedida column and Costo sums SubTotal, whereas the NetFacturas
            ' totals sum Cantidad.
            Sql += " Cantidad     = (Select CoalEsce(Sum(Pedida),0)       "
            Sql += " From PedidosControlDet Where id_Empresa = PedidosControl.Id_Empresa And Pedido = PedidosControl.Pedido ),  "
            Sql += " Costo     = (Select CoalEsce(Sum(SubTotal),0)       "
            Sql += " From PedidosControlDet Where id_Empresa = PedidosControl.Id_Empresa And Pedido = PedidosControl.Pedido ),  "
            Sql += " DescuentoArt  = (Select Coalesce(Sum(Descuento),0)     "
            Sql += " From PedidosControlDet Where id_Empresa = PedidosControl.Id_Empresa And Pedido = PedidosControl.Pedido ),  "
            Sql += " ImpuestoArt  = (Select CoalEsce(Sum(Impuesto),0)       "
            Sql += " From PedidosControlDet Where id_Empresa = PedidosControl.Id_Empresa And Pedido = PedidosControl.Pedido ),  "
            Sql += " Neto		= (Select CoalEsce(Sum(Total),0)             "
            Sql += " From PedidosControlDet Where id_Empresa = PedidosControl.Id_Empresa And Pedido = PedidosControl.Pedido )   "
            Sql += " Where PedidosControl.id_empresa  = @Id_Empresa    "
            Sql += " And   PedidosControl.Id_Sucursal = @Id_Sucursal   "
            Sql += " And   PedidosControl.Pedido      = @Pedido     "

            Sql1 = ""
            ' The store-side header gets the same counts, quantity, cost and net, but no discount
            ' or tax totals.
            Sql1 += " Update PedidosTiendaControl Set    "
            Sql1 += " Renglones    = (Select CoalEsce(Count(*),0)            "
            Sql1 += " From PedidosControlDet Where id_Empresa = PedidosTiendaControl.Id_Empresa And Pedido = PedidosTiendaControl.Pedido ),  "
            Sql1 += " Articulos    = (Select CoalEsce(Count(*),0)            "
            Sql1 += " From PedidosControlDet Where id_Empresa = PedidosTiendaControl.Id_Empresa And Pedido = PedidosTiendaControl.Pedido ),  "
            Sql1 += " Cantidad     = (Select CoalEsce(Sum(Pedida),0)         "
            Sql1 += " From PedidosControlDet Where id_Empresa = PedidosTiendaControl.Id_Empresa And Pedido = PedidosTiendaControl.Pedido ),  "
            Sql1 += " Costo     = (Select CoalEsce(Sum(SubTotal),0)          "
            Sql1 += " From PedidosControlDet Where id_Empresa = PedidosTiendaControl.Id_Empresa And Pedido = PedidosTiendaControl.Pedido ),  "
            Sql1 += " Neto		= (Select CoalEsce(Sum(Total),0)             "
            Sql1 += " From PedidosControlDet Where id_Empresa = PedidosTiendaControl.Id_Empresa And Pedido = PedidosTiendaControl.Pedido )  "
            Sql1 += " Where PedidosTiendaControl.id_empresa  = @Id_Empresa    "
            Sql1 += " And   PedidosTiendaControl.Id_Sucursal = @Id_Sucursal   "
            Sql1 += " And   PedidosTiendaControl.Pedido      = @Pedido     "
        Else
            Sql = ""
            Sql += " Update Pedidos Set    "
            Sql += " Renglones    = (Select CoalEsce(Count(*),0)            "
            Sql += " From PedidosDet Where id_Empresa = Pedidos.Id_Empresa And Pedido = Pedidos.Pedido ),  "
            Sql += " Articulos    = (Select CoalEsce(Count(*),0)            "
            Sql += " From PedidosDet Where id_Empresa = Pedidos.Id_Empresa And Pedido = Pedidos.Pedido ),    "
            Sql += " Cantidad     = (Select CoalEsce(Sum(Pedida),0)         "
            Sql += " From PedidosDet Where id_Empresa = Pedidos.Id_Empresa And Pedido = Pedidos.Pedido ),    "
            Sql += " Costo        = (Select CoalEsce(Sum(SubTotal),0)       "
            Sql += " From PedidosDet Where id_Empresa = Pedidos.Id_Empresa And Pedido = Pedidos.Pedido ),    "
            Sql += " DescuentoArt = (Select Coalesce(Sum(Descuento),0)     "
            Sql += " From PedidosDet Where id_Empresa = Pedidos.Id_Empresa And Pedido = Pedidos.Pedido ),    "
            ' This header stores the tax sum in ImpIva rather than in ImpuestoArt.
            Sql += " ImpIva       = (Select CoalEsce(Sum(Impuesto),0)       "
            Sql += " From PedidosDet Where id_Empresa = Pedidos.Id_Empresa And Pedido = Pedidos.Pedido ),    "
            Sql += " Neto		   = (Select CoalEsce(Sum(Total),0)          "
            Sql += " From PedidosDet Where id_Empresa = Pedidos.Id_Empresa And Pedido = Pedidos.Pedido )     "
            Sql += " Where Pedidos.id_empresa  = @Id_Empresa    "
            Sql += " And   Pedidos.Id_Sucursal = @Id_Sucursal   "
            Sql += " And   Pedidos.Pedido      = @Pedido     "

            Sql1 = ""
            Sql1 += " Update PedidosTienda Set    "
            Sql1 += " Renglones     = (Select CoalEsce(Count(*),0)           "
            Sql1 += " From PedidosDet Where id_Empresa = PedidosTienda.Id_Empresa And Pedido  = PedidosTienda.Pedido ), "
            Sql1 += " Articulos     = (Select CoalEsce(Count(*),0)           "
            Sql1 += " From PedidosDet Where id_Empresa = PedidosTienda.Id_Empresa And Pedido  = PedidosTienda.Pedido ), "
            Sql1 += " Cantidad      = (Select CoalEsce(Sum(Pedida),0)        "
            Sql1 += " From PedidosDet Where id_Empresa = PedidosTienda.Id_Empresa And Pedido  = PedidosTienda.Pedido ), "
            Sql1 += " Costo         = (Select CoalEsce(Sum(SubTotal),0)         "
            Sql1 += " From PedidosDet Where id_Empresa = PedidosTienda.Id_Empresa And Pedido  = PedidosTienda.Pedido ), "
            Sql1 += " Neto		= (Select CoalEsce(Sum(Total),0)            "
            Sql1 += " From PedidosDet Where id_Empresa = PedidosTienda.Id_Empresa And Pedido  = PedidosTienda.Pedido )  "
            Sql1 += " Where PedidosTienda.id_empresa  = @Id_Empresa    "
            Sql1 += " And   PedidosTienda.Id_Sucursal = @Id_Sucursal   "
            Sql1 += " And   PedidosTienda.Pedido      = @Pedido     "
        End If

        ' Both updates use the same three parameters and run in order on Transa, first Sql and
        ' then Sql1.
        Cmd = New SqlCommand(Sql, Glb_cnnServer, Transa)
        Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(VarEmpresa))
        Cmd.Parameters.AddWithValue("@Id_Sucursal", Trim(VarSucursal))
        Cmd.Parameters.AddWithValue("@Pedido", Trim(VarPedido))
        Regs = Cmd.ExecuteNonQuery()
        Cmd = New SqlCommand(Sql1, Glb_cnnServer, Transa)
        Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(VarEmpresa))
        Cmd.Parameters.AddWithValue("@Id_Sucursal", Trim(VarSucursal))
        Cmd.Parameters.AddWithValue("@Pedido", Trim(VarPedido))
        ' Regs adds up the rows updated by both statements, so 2 means both headers matched, 1
        ' means only one did, and 0 means neither did.
        Regs += Cmd.ExecuteNonQuery()
        Cmd = Nothing

        Return Regs
        Exit Function

Err_Totaliza_Pedido:

        Cmd = Nothing

        Regs = 0

        ' An error in either update returns 0, even if the first update already ran; undoing that
        ' update depends on rolling back Transa.
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( TotalizaPedidoConInv )")

    End Function

    ''' <summary>
    ''' Counts the NetFacturasDet rows with the given empresa, movimiento and articulo; VarPedido is
    ''' compared with Movimiento, and sucursal is not checked. A result above 0 means the article is
    ''' already on the document.
    ''' </summary>
    Public Function ExisteArticuloFacturacionDet(ByVal VarEmpresa As String, ByVal VarPedido As String, _
                                                ByVal VarArticulo As String) As Integer
        On Error GoTo Err_ExisteArticuloFacturacionDet
        Dim Sql As String
        Dim Cmd As SqlCommand
        Dim Regs As Integer

        Sql = ""
        Sql = Sql & " Select CoalEsce(Count(*),0) As Registros          "
        Sql = Sql & " From NetFacturasDet  "
        Sql = Sql & " Where Id_empresa  = @Id_Empresa    "
        Sql = Sql & " And Movimiento    = @Movimiento     "
        Sql = Sql & " And Articulo      = @Articulo   "
        ' No transaction is passed, so this must run while no local transaction is pending on
        ' Glb_cnnServer. SqlClient rejects a command without that transaction on such a
        ' connection, and the handler then returns 0.
        Cmd = New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(VarEmpresa))
        Cmd.Parameters.AddWithValue("@Movimiento", Trim(VarPedido))
        Cmd.Parameters.AddWithValue("@Articulo", Trim(VarArticulo))
        Regs = Cmd.ExecuteScalar()
        Cmd = Nothing
        Return Regs
        Exit Function

Err_ExisteArticuloFacturacionDet:
        Cmd = Nothing
        Regs = 0

        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( ExisteArticuloFacturacionDet )")

    End Function

    ''' <summary>
    ''' Returns the next line number for a detail row: the highest Renglon in PedidosDet for the
    ''' empresa, sucursal and pedido, plus one. VarMovimiento is compared with the Pedido column.
    ''' </summary>
    Public Function DameRenglonFacturasDet(ByVal VarEmpresa As String, ByVal VarSucursal As String, _
                                            ByVal VarMovimiento As String) As Integer
        On Error GoTo Err_DameRenglonFacturasDet
        Dim Renglon As Integer
        Dim Sql As String
        Dim Cmd As SqlCommand
        Dim Dr As SqlDataReader

        Sql = ""
        Sql = Sql & " Select CoalEsce       "
        Sql = Sql & " (Max(Renglon),0) As Renglon   "
        Sql = Sql & " From PedidosDet           "
        Sql = Sql & " Where Id_empresa  = @Id_Empresa   "
        Sql = Sql & " And id_Sucursal   = @Id_Sucursal  "
        Sql = Sql & " And Pedido        = @Pedido    "
        ' Like ExisteArticuloFacturacionDet, this command carries no transaction, so it needs
        ' Glb_cnnServer to have no pending local transaction.
        Cmd = New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(VarEmpresa))
        Cmd.Parameters.AddWithValue("@Id_Sucursal", Trim(VarSucursal))
        Cmd.Parameters.AddWithValue("@Pedido", Trim(VarMovimiento))
        Dr = Cmd.ExecuteReader
        Renglon = 1

        ' An aggregate without GROUP BY always returns one row, and Coalesce makes it 0 when the
        ' order has no lines, so the first line number is 1. When the existing lines run up to 4,
        ' the result is 5.
        If Dr.HasRows Then
            Dr.Read()
            Renglon = Dr("Renglon") + 1
        Else
            Renglon = 1
        End If

        Dr.Close()
        Dr = Nothing
        Cmd = Nothing

        Return Renglon
        Exit Function

' Returns 0 on error, a value a successful call never produces, since success yields at least 1.
Err_DameRenglonFacturasDet:
        Dr = Nothing
        Cmd = Nothing
        Renglon = 0


        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( DameRenglonFacturasDet )")
    End Function


    Public Function DameRenglonNetFacturasDet(ByVal VarEmpresa As String, ByVal VarSucursal As String, _
                                            ByVal VarMovimiento As String, ByVal Transa As SqlTransaction) As Integer
        On Error GoTo Err_DameRenglonNetFacturasDet
        Dim Renglon As Integer
        Dim Sql As String
        Dim Cmd As SqlCommand
        Dim Dr As SqlDataReader

        Sql = ""
        Sql = Sql & " Select CoalEsce               "
        Sql = Sql & " (Max(Renglon),0) As Renglon   "
        Sql = Sql & " From NetFacturasDet           "
        Sql = Sql & " Where Id_empresa  = @Id_Empresa   "
        Sql = Sql & " And id_Sucursal   = @Id_Sucursal  "
        Sql = Sql & " And Movimiento    = @Movimiento    "
        Cmd = New SqlCommand(Sql, Glb_cnnServer, Transa)
        Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(VarEmpresa))
        Cmd.Parameters.AddWithValue("@Id_Sucursal", Trim(VarSucursal))
        Cmd.Parameters.AddWithValue("@Movimiento", Trim(VarMovimiento))
        Dr = Cmd.ExecuteReader
        Renglon = 1

        If Dr.HasRows Then
            Dr.Read()
            Renglon = Dr("Renglon") + 1
        Else
            Renglon = 1
        End If

        Dr.Close()
        Dr = Nothing
        Cmd = Nothing

        Return Renglon
        Exit Function

Err_DameRenglonNetFacturasDet:
        Dr = Nothing
        Cmd = Nothing
        Renglon = 0


        ' Returns 0 on error, as DameRenglonFacturasDet does, because the return value is never
        ' set on this path.
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( DameRenglonNetFacturasDet )")
    End Function

#End Region

End Module
