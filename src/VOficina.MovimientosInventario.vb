Partial Module VOficina

    ''' <summary>
    ''' Builds an INSERT into MovtosInventDet from a fixed column list and the caller's SqlValores
    ''' text. SqlValores must already hold formatted SQL literals in exactly the order of the
    ''' columns below. The function returns the affected-row count from ExecuteNonQuery, or -1 after
    ''' showing a message box on any error. It never throws, so the caller must test for -1 and
    ''' decide whether to roll back its transaction.
    ''' </summary>
    Public Function AInserta_MovtosInventDetOFI(ByVal SqlValores As String, Optional ByVal Transa As SqlClient.SqlTransaction = Nothing) As Integer

        On Error GoTo Err_Inserta
        Dim Sql As String
        Dim SqlCampos As String
        Dim Reg As Integer

        ' The column order here is the contract with every caller's SqlValores. Inserting,
        ' removing or reordering a column means changing every caller too. The last column has no
        ' trailing comma because the closing parenthesis follows it.
        SqlCampos = ""
        SqlCampos = SqlCampos + " id_empresa,   "
        SqlCampos = SqlCampos + " movimiento,   "
        SqlCampos = SqlCampos + " renglon,      "
        SqlCampos = SqlCampos + " id_sucursal,  "
        SqlCampos = SqlCampos + " cve_sucursal, "
        SqlCampos = SqlCampos + " fecha,        "
        SqlCampos = SqlCampos + " articulo,     "
        SqlCampos = SqlCampos + " cantidad,     "
        SqlCampos = SqlCampos + " pedido,       "
        SqlCampos = SqlCampos + " devuelta,     "
        SqlCampos = SqlCampos + " danada,       "
        SqlCampos = SqlCampos + " facturada,    "
        SqlCampos = SqlCampos + " costofactura, "
        SqlCampos = SqlCampos + " costobruto,   "
        SqlCampos = SqlCampos + " costoneto,    "

        SqlCampos = SqlCampos + " precio,       "
        SqlCampos = SqlCampos + " iva,          "
        SqlCampos = SqlCampos + " unidadcompra, "
        SqlCampos = SqlCampos + " unidades,     "
        SqlCampos = SqlCampos + " fum,          "
        SqlCampos = SqlCampos + " id_usuario,   "
        SqlCampos = SqlCampos + " tipo,         "
        SqlCampos = SqlCampos + " folio,        "

        SqlCampos = SqlCampos + " Pedida,       "
        SqlCampos = SqlCampos + " LCredito,     "
        SqlCampos = SqlCampos + " Comentarios,  "
        SqlCampos = SqlCampos + " Centrocosto,  "
        SqlCampos = SqlCampos + " Unidadcosto,  "
        SqlCampos = SqlCampos + " Total,        "
        SqlCampos = SqlCampos + " Orden,        "
        SqlCampos = SqlCampos + " Exist_Inicial,"
        SqlCampos = SqlCampos + " Embarque,     "
        SqlCampos = SqlCampos + " Exist_final,  "
        SqlCampos = SqlCampos + " Entrada,      "
        SqlCampos = SqlCampos + " Salida,       "
        SqlCampos = SqlCampos + " Debe,         "
        SqlCampos = SqlCampos + " Haber,        "
        SqlCampos = SqlCampos + " CostoProm,    "
        SqlCampos = SqlCampos + " Flete,        "
        SqlCampos = SqlCampos + " Msyo,         "
        SqlCampos = SqlCampos + " Gastos1,      "
        SqlCampos = SqlCampos + " Gastos2       "

        Reg = 0

        ' SqlValores is pasted between the parentheses as given, so its value count and types must
        ' match the column list above.
        Sql = "Insert InTo MovtosInventDet (" + SqlCampos + ") VALUES (" + SqlValores + ")"

        Dim Comando As SqlClient.SqlCommand

        ' With no transaction the command runs directly on the shared connection. When one is
        ' passed, the command enlists in it. ADO.NET rejects a command that lacks the pending
        ' transaction of its connection, so callers inside a transaction must pass it.
        If IsNothing(Transa) Then
            Comando = New SqlClient.SqlCommand(Sql, Glb_cnnServer)
        Else
            Comando = New SqlClient.SqlCommand(Sql, Glb_cnnServer, Transa)
        End If

        RecAfe = Comando.ExecuteNonQuery

        AInserta_MovtosInventDetOFI = RecAfe

        Exit Function

' Any runtime error lands here. The function returns -1 instead of a row count and leaves the
' transaction, if any, for the caller to handle.
Err_Inserta:

        AInserta_MovtosInventDetOFI = -1


        MsgBox(Err.Description, MsgBoxStyle.Critical, "Proceso de Inserta MovtosInvent Detalle")

        Exit Function
    End Function

    ''' <summary>
    ''' Same pattern as AInserta_MovtosInventDetOFI, but it targets NetMovtosInventDet. Its column
    ''' list omits Exist_Inicial, Embarque and Exist_final, so SqlValores built for the other table
    ''' will not fit here.
    ''' </summary>
    Public Function Inserta_NetMovtosInventDetOFI(ByVal SqlValores As String, Optional ByVal Transa As SqlClient.SqlTransaction = Nothing) As Integer

        On Error GoTo Err_Inserta
        Dim Sql As String
        Dim SqlCampos As String
        Dim Reg As Integer

        SqlCampos = ""
        SqlCampos = SqlCampos + " Id_empresa,   "
        SqlCampos = SqlCampos + " Movimiento,   "
        SqlCampos = SqlCampos + " Renglon,      "
        SqlCampos = SqlCampos + " Id_Sucursal,  "
        SqlCampos = SqlCampos + " Cve_Sucursal, "
        SqlCampos = SqlCampos + " Fecha,        "
        SqlCampos = SqlCampos + " Articulo,     "
        SqlCampos = SqlCampos + " Cantidad,     "
        SqlCampos = SqlCampos + " Pedido,       "
        SqlCampos = SqlCampos + " Devuelta,     "
        SqlCampos = SqlCampos + " Danada,       "
        SqlCampos = SqlCampos + " Facturada,    "
        SqlCampos = SqlCampos + " CostoFactura, "
        SqlCampos = SqlCampos + " CostoBruto,   "
        SqlCampos = SqlCampos + " CostoNeto,    "

        SqlCampos = SqlCampos + " Precio,       "
        SqlCampos = SqlCampos + " Iva,          "
        SqlCampos = SqlCampos + " UnidadCompra, "
        SqlCampos = SqlCampos + " Unidades,     "
        SqlCampos = SqlCampos + " Fum,          "
        SqlCampos = SqlCampos + " Id_Usuario,   "
        SqlCampos = SqlCampos + " Tipo,         "
        SqlCampos = SqlCampos + " Folio,        "

        SqlCampos = SqlCampos + " Pedida,       "
        SqlCampos = SqlCampos + " LCredito,     "
        SqlCampos = SqlCampos + " Comentarios,  "
        SqlCampos = SqlCampos + " Centrocosto,  "
        SqlCampos = SqlCampos + " Unidadcosto,  "
        SqlCampos = SqlCampos + " Total,        "
        SqlCampos = SqlCampos + " Orden,        "

        SqlCampos = SqlCampos + " Entrada,      "
        SqlCampos = SqlCampos + " Salida,       "
        SqlCampos = SqlCampos + " Debe,         "
        SqlCampos = SqlCampos + " Haber,        "
        SqlCampos = SqlCampos + " CostoProm,    "
        SqlCampos = SqlCampos + " Flete,        "
        SqlCampos = SqlCampos + " Msyo,         "
        SqlCampos = SqlCampos + " Gastos1,      "
        SqlCampos = SqlCampos + " Gastos2       "

        Reg = 0

        Sql = "Insert InTo NetMovtosInventDet (" + SqlCampos + ") VALUES (" + SqlValores + ")"

        ' The transaction is passed straight through even when it is Nothing, in which case the
        ' command runs without one.
        Dim Comando As New SqlClient.SqlCommand(Sql, Glb_cnnServer, Transa)

        RecAfe = Comando.ExecuteNonQuery

        Inserta_NetMovtosInventDetOFI = RecAfe

        Exit Function

' On error the function returns -1 and shows the error text; the exception is not rethrown.
Err_Inserta:

        Inserta_NetMovtosInventDetOFI = -1

        MsgBox(Err.Description, MsgBoxStyle.Critical, "Proceso de Inserta NetMovtosInvent Detalle")

    End Function

    ''' <summary>
    ''' Inserts one row into operacionesinv, holding a current folio with three earlier folios and
    ''' their dates. A transaction must be supplied. The result is the affected-row count, or -1
    ''' after a message box.
    ''' </summary>
    Public Function Inserta_OperacionesInvOFI(ByVal SqlValores As String, ByVal Transa As SqlClient.SqlTransaction) As Integer

        On Error GoTo Err_Inserta
        Dim Sql As String
        Dim SqlCampos As String
        Dim Reg As Integer

        SqlCampos = ""
        SqlCampos = SqlCampos + " id_empresa,   "
        SqlCampos = SqlCampos + " id_sucursal,  "
        SqlCampos = SqlCampos + " tipo,         "
        SqlCampos = SqlCampos + " nombre,       "
        SqlCampos = SqlCampos + " enuso,        "
        SqlCampos = SqlCampos + " folio,        "
        SqlCampos = SqlCampos + " folioant1,    "
        SqlCampos = SqlCampos + " folioant2,    "
        SqlCampos = SqlCampos + " folioant3,    "
        SqlCampos = SqlCampos + " fechaant1,    "
        SqlCampos = SqlCampos + " fechaant2,    "
        SqlCampos = SqlCampos + " fechaant3,    "
        SqlCampos = SqlCampos + " fum,          "
        SqlCampos = SqlCampos + " Usuariofum    "

        Reg = 0

        Sql = "INSERT INTO operacionesinv (" + SqlCampos + ") VALUES (" + SqlValores + ")"

        Dim Comando As New SqlClient.SqlCommand(Sql, Glb_cnnServer, Transa)

        RecAfe = Comando.ExecuteNonQuery

        Inserta_OperacionesInvOFI = RecAfe

        Exit Function

Err_Inserta:

        Inserta_OperacionesInvOFI = -1

        MsgBox(Err.Description, MsgBoxStyle.Critical, "Proceso de Inserta Operaciones de Inventarios")

    End Function

    ''' <summary>
    ''' Posts one inventory movement for an article in a store, all inside the caller's transaction.
    ''' The function first reads or creates the Existencias row, then recalculates stock, cost
    ''' balance, last cost and average cost according to CveTipo. It then writes Existencias, the
    ''' article costs in Articulos and the monthly counters in CostosArt, in that order. It returns
    ''' True only if every step succeeds. Otherwise it shows a message and returns False without
    ''' rolling back, so the caller must roll back.
    ''' </summary>
    Public Function pub_GrabaExistenciasDet(ByVal VarId_Empresa As String,
                                            ByVal VarId_Sucursal As String,
                                            ByVal VarCve_empresa As String,
                                            ByVal VarCve_sucursal As String,
                                            ByVal VarArticulo As String,
                                            ByVal AutoNumSuc As String,
                                            ByVal Fecha As Date,
                                            ByVal Tipo As String,
                                            ByVal CveTipo As String,
                                            ByVal Referencia As String,
                                            ByVal Entrada As Decimal,
                                            ByVal Salida As Decimal,
                                            ByVal Apartado As Decimal,
                                            ByVal Separado As Decimal,
                                            ByVal CostoTotal As Decimal,
                                            ByVal PrecioVta As Decimal,
                                            ByVal movimiento As String,
                                            ByVal Transa As SqlClient.SqlTransaction,
                                            Optional ByVal CostoProm As Decimal = 0,
                                            Optional ByVal CosteoAutomatico As Boolean = False)

        Dim BndActCosto As Boolean
        Dim BndActProm As Boolean

        Dim Sql As String
        Dim SqlW As String
        Dim NewComando As SqlClient.SqlCommand
        Dim NewReader As SqlClient.SqlDataReader

        Dim WorkUltimaEntrada As String
        Dim WorkUltimaSalida As String

        Dim VarExistencia As Decimal
        Dim VarSaldoCosto As Decimal
        Dim VarCostoUltimo As Decimal
        Dim VarCostoPromAnt As Decimal

        Dim VarEjercicio As String
        Dim VarMes As String
        Dim VarMesCorto As String

        WorkUltimaEntrada = ""
        WorkUltimaSalida = ""

        pub_GrabaExistenciasDet = False
        On Error GoTo Err_ExistenciasDet

        VarCostoPromAnt = 0

        ' Primero asegurarse que el registro este

        Sql = ""
        Sql = Sql + " Select "
        Sql = Sql + " Existencia , apartado , separado,     "
        Sql = Sql + " Costoultimo, CostoProm, Saldocosto,   "
        Sql = Sql + " Ultentrada, ultsalida                 "
        Sql = Sql + " From Existencias                      "

        Sql = Sql + " Where Id_empresa  = @Id_Empresa  "
        Sql = Sql + " And articulo      = @Articulo    "
        Sql = Sql + " And tienda        = @Tienda"

        NewComando = New SqlClient.SqlCommand(Sql, Glb_cnnServer, Transa)
        NewComando.Parameters.AddWithValue("@Id_Empresa", Trim(VarId_Empresa))
        NewComando.Parameters.AddWithValue("@Articulo", Trim(VarArticulo))
        NewComando.Parameters.AddWithValue("@Tienda", Trim(VarCve_sucursal))
        NewReader = NewComando.ExecuteReader

        BndActCosto = False
        BndActProm = False


        ' No row exists yet, so a zero-filled one is inserted first. The working balances stay at
        ' zero and the movement is applied to an empty stock. CostoProm keeps the value the caller
        ' passed, which defaults to 0, and it drives the cost of a type 20 exit.
        If NewReader.HasRows = False Then

            NewReader.Close()
            NewReader = Nothing
            NewComando = Nothing

            Sql = ""
            Sql = Sql + "'" + TextoLiteralSql(VarId_Empresa) + "',     "
            Sql = Sql + "'" + TextoLiteralSql(VarArticulo) + "',       "
            Sql = Sql + "'" + TextoLiteralSql(VarCve_sucursal) + "',   "

            Sql = Sql + "'0',"
            Sql = Sql + "'0',"
            Sql = Sql + "'0',"
            Sql = Sql + "'0',"
            Sql = Sql + "'0',"
            Sql = Sql + "'0',"
            Sql = Sql + "'0',"
            Sql = Sql + "'0',"
            Sql = Sql + "'',"
            Sql = Sql + "'0',"
            Sql = Sql + "'0',"
            Sql = Sql + "'0',"
            Sql = Sql + "'',"
            Sql = Sql + "'',"
            If Inserta_ExistenciasOFI(Sql, Transa) <= 0 Then
                MsgBox("No se pudo grabar existencias nuevo para el articulo", MsgBoxStyle.Critical, " Error : " + Trim(VarArticulo))
                Exit Function
            End If
        Else
            ' For an existing row the stored values overwrite the Apartado, Separado and CostoProm
            ' arguments. Those are ByVal, so the caller's values are simply ignored.
            ' VarCostoPromAnt keeps the old average so a change can be detected later.
            NewReader.Read()
            VarExistencia = Valor(NewReader!existencia)
            Apartado = Valor(NewReader!apartado)
            Separado = Valor(NewReader!separado)

            VarCostoUltimo = Valor(NewReader!costoultimo)
            CostoProm = Valor(NewReader!costoprom)
            VarCostoPromAnt = CostoProm
            VarSaldoCosto = Valor(NewReader!saldocosto)

            ' The dates become yyyy/MM/dd strings so they can later be compared as text; that
            ' format sorts chronologically.
            WorkUltimaEntrada = Format(NewReader!ultentrada, "yyyy/MM/dd")
            WorkUltimaSalida = Format(NewReader!ultsalida, "yyyy/MM/dd")

            NewReader.Close()
            NewReader = Nothing
            NewComando = Nothing
        End If

        ' A blank CveTipo defaults to "10" (entry) when there is an entry quantity, and to "20"
        ' (exit) otherwise.
        If CveTipo = "" Then
            If Entrada <> 0 Then
                CveTipo = 10
            Else
                CveTipo = 20
            End If
        End If
        ' Entry types use a weighted average. Example: existence 10 with balance 100, plus an
        ' entry of 5 costing 60, gives existence 15, balance 160, last cost 12 and average 160/15
        ' ≈ 10.67. A zero net quantity or zero resulting stock sets the derived cost to 0 instead
        ' of dividing.
        Select Case CveTipo
            Case "10", "11", "15"

                VarExistencia = VarExistencia + (Entrada - Salida)
                VarSaldoCosto = VarSaldoCosto + CostoTotal

                If (Entrada - Salida) <> 0 Then
                    VarCostoUltimo = CostoTotal / (Entrada - Salida)
                Else
                    VarCostoUltimo = 0
                End If

                If VarExistencia <> 0 Then
                    CostoProm = VarSaldoCosto / VarExistencia
                Else
                    CostoProm = 0
                End If

            ' Exit type 20 values the net quantity at the current average, which stays unchanged.
            ' Example: existence 15, balance 160, average 10.67, exit 3 gives existence 12 and
            ' balance 128. A negative Salida is then turned into an Entrada of the same size, so
            ' the monthly counters record it as an entry.
            Case "20"

                VarExistencia = VarExistencia - (Salida - Entrada)
                VarSaldoCosto = VarSaldoCosto - (Salida - Entrada) * CostoProm

                If Salida < 0 Then
                    Entrada = Math.Abs(Salida)
                    Salida = 0
                Else
                    Salida = Salida
                    Entrada = 0
                End If

            ' Exit type 25 uses the given CostoTotal, or quantity times average when
            ' CosteoAutomatico is set, and then recomputes the average. Example: existence 12,
            ' balance 128, exit 2 costing 30 gives existence 10, balance 98 and average 9.8. Any
            ' CveTipo not listed leaves the balances exactly as read.
            Case "25"
                If CosteoAutomatico Then
                    CostoTotal = (Salida - Entrada) * CostoProm
                End If

                VarExistencia = VarExistencia - (Salida - Entrada)
                VarSaldoCosto = VarSaldoCosto - (CostoTotal)

                If VarExistencia <> 0 Then
                    CostoProm = VarSaldoCosto / VarExistencia
                Else
                    CostoProm = 0
                End If

        End Select

        BndActProm = False

        ' Codes starting with "1" are entries. Both the last cost and the average are flagged for
        ' copying into Articulos further down.
        If Mid(CveTipo, 1, 1) = "1" Then  ' entradas
            BndActProm = True
            BndActCosto = True

            Sql = ""
            Sql = Sql & " saldocosto = " & VarSaldoCosto & ","
            Sql = Sql & " existencia =  " & VarExistencia & ", "
            ' The last-entry date only moves forward, never back, when an older movement is
            ' posted.
            If Format(Fecha, "yyyy/MM/dd") > Format(WorkUltimaEntrada, "yyyy/MM/dd") Then
                Sql = Sql + " ultentrada = '" + Format(Fecha, "yyyy/MM/dd") + "',"
            End If
            Sql = Sql & " costoultimo = " & VarCostoUltimo & ", "

            ' The previous average and its change date are stored only when the average really
            ' changed.
            If VarCostoPromAnt <> CostoProm Then
                Sql = Sql & " Costopromant = " & VarCostoPromAnt & ", "
                Sql = Sql + " Fechacambio  = '" + Format(Fecha, "yyyy/MM/dd") + "', "
            End If

            Sql = Sql & " costoprom = " & CostoProm & ", "
            ' Receiving an order moves the quantity out of pedtransit and into pedprov.
            If Tipo = "RECPED" Then
                Sql = Sql & " pedtransit = pedtransit - " & (Entrada - Salida) & ","
                Sql = Sql & " pedprov = pedprov + " & (Entrada - Salida) & ","
            End If
            Sql = Sql & " entanual   = entanual + " & (Entrada - Salida) & ","
            Sql = Sql & " disponible = disponible + " & (Entrada - Salida)
        Else

            ' Exits write the new balances. Only type 25 also rewrites the average.
            Sql = ""
            Sql = Sql & " saldocosto = " & VarSaldoCosto & ", "
            Sql = Sql & " existencia = " & VarExistencia & ", "

            If CveTipo = "25" Then
                BndActProm = True
                If VarCostoPromAnt <> CostoProm Then
                    ' SQL Server evaluates every right-hand side of SET on the values before the
                    ' update, so CostoPromAnt receives the old stored average.
                    Sql = Sql + " CostoPromAnt = CostoProm, "
                    Sql = Sql + " FechaCambio = '" + Format(Fecha, "yyyy/MM/dd") + "', "
                End If

                Sql = Sql & " CostoProm = " & CostoProm & ", "
            End If

            If Format(Fecha, "yyyy/MM/dd") > Format(WorkUltimaSalida, "yyyy/MM/dd") Then
                Sql = Sql + " ultsalida = '" + Format(Fecha, "yyyy/MM/dd") + "',"
            End If

            ' Annual exits and available stock move by the net outgoing quantity, Salida minus
            ' Entrada, as adjusted in the Select above.
            Sql = Sql & " salanual  = salanual + " & (Salida - Entrada) & ","
            Sql = Sql & " disponible = disponible - " & (Salida - Entrada)

        End If

        ' Key values are escaped with TextoLiteralSql and match the same row read by the
        ' parameterized SELECT.
        SqlW = ""
        SqlW = SqlW + " id_empresa      = '" + TextoLiteralSql(VarId_Empresa) + "'  "
        SqlW = SqlW + " And Articulo    = '" + TextoLiteralSql(VarArticulo) + "'    "
        SqlW = SqlW + " And Tienda      = '" + TextoLiteralSql(VarCve_sucursal) + "'"

        ' A non-positive result from Modifica_TablaOFI counts as failure and aborts with False.
        If Modifica_TablaOFI("existencias", Sql, SqlW, Transa, False) <= 0 Then
            MsgBox("No se pudo actualizar la tabla de Existencias", MsgBoxStyle.Critical, "Articulo " + Trim(VarArticulo))
            Exit Function
        End If

        ' Entries set UltCosto, its date and CostoProm in Articulos. Type 25 sets only CostoProm,
        ' and type 20 touches nothing. The comma is added only when both parts are present.
        Sql = ""
        If BndActCosto Then

            Sql = " UltCosto = " & VarCostoUltimo & ", "
            Sql = Sql + " FechaUltCosto = '" + Format(Fecha, "yyyy/MM/dd") + "'"
        End If

        If BndActProm Then
            If BndActCosto Then
                Sql = Sql + ", "
            End If
            Sql = Sql & " CostoProm = '" & CostoProm & "'"
        End If
        If BndActProm Or BndActCosto Then
            ' Articulos is filtered only by article code, so every row with that code gets the new
            ' costs.
            SqlW = "articulo = '" + TextoLiteralSql(VarArticulo) + "'"


            If Modifica_TablaOFI("articulos", Sql, SqlW, Transa, False) <= 0 Then
                MsgBox("No se pudo actualizar tabla de Artículos", MsgBoxStyle.Critical, "Articulo " + Trim(VarArticulo))
                Exit Function
            End If
        End If

        ' The monthly CostosArt columns are chosen by appending the lowercased short month name
        ' from pubMesCorto to each column prefix.
        VarEjercicio = Format(Fecha, "yyyy")

        VarMes = Format(Fecha, "MM")
        VarMesCorto = LCase(pubMesCorto(Val(VarMes)))

        ' The yearly CostosArt row must exist before the update below. It is keyed by
        ' VarId_Sucursal, not by the store key used for Existencias.
        If pubRevisaCostosArtOFI(Trim(VarArticulo), Trim(VarId_Sucursal), Trim(VarId_Empresa), Val(VarEjercicio), Transa, True) = False Then
            MsgBox("No se pudo agregar el articulo a Costos Art " + Trim(VarArticulo), MsgBoxStyle.Information, "Error RollBack Efectuado")
            Exit Function
        End If

        ' A nonzero Entrada updates the entry counters and raises the month total by CostoTotal.
        ' Otherwise the exit counters are updated and the total is lowered. For type 20,
        ' CostoTotal is the caller's value, not the quantity times average used in Existencias.
        Sql = ""
        If Entrada <> 0 Then
            Sql = Sql & " unient_" & VarMesCorto & " =  unient_" & VarMesCorto & " + " & Entrada & ",     "
            Sql = Sql & " impent_" & VarMesCorto & " =  impent_" & VarMesCorto & " + " & CostoTotal & ",  "
            Sql = Sql & " imptot_" & VarMesCorto & " =  imptot_" & VarMesCorto & " + " & CostoTotal & ",  "
        Else
            Sql = Sql & " unisal_" & VarMesCorto & " =  unisal_" & VarMesCorto & " + " & Salida & ",      "
            Sql = Sql & " impsal_" & VarMesCorto & " =  impsal_" & VarMesCorto & " + " & CostoTotal & ",  "
            Sql = Sql & " imptot_" & VarMesCorto & " =  imptot_" & VarMesCorto & " - " & CostoTotal & ",  "
        End If
        ' Month stock adds Entrada minus Salida after the adjustments above. Example: a type 20
        ' exit of 3 leaves Entrada 0, adding -3, while a type 20 Salida of -2 becomes Entrada 2,
        ' adding +2.
        Sql = Sql & " uniexi_" & VarMesCorto & "       =  uniexi_" & VarMesCorto & " + " & Entrada & " - " & Salida & ","
        ' Average and last cost overwrite the month values rather than accumulating them.
        Sql = Sql & " impctoprom_" & VarMesCorto & "   = " & CostoProm & ","
        Sql = Sql & " impultcosto_" & VarMesCorto & "  = " & VarCostoUltimo


        SqlW = ""
        SqlW = SqlW + " id_empresa        = '" + TextoLiteralSql(VarId_Empresa) + "'     "
        SqlW = SqlW + " And Id_sucursal   = '" + TextoLiteralSql(VarId_Sucursal) + "'    "
        SqlW = SqlW + " And Ejercicio     = '" + TextoLiteralSql(VarEjercicio) + "'         "

        SqlW = SqlW + " And Articulo      = '" + TextoLiteralSql(VarArticulo) + "'       "

        If Modifica_TablaOFI("CostosArt", Sql, SqlW, Transa, False) <= 0 Then
            MsgBox("Error al actualizar Costos art", MsgBoxStyle.Information, "Costos Art")
            Exit Function
        End If

        ' This is reached only after Existencias, Articulos when flagged, and CostosArt have all
        ' been updated.
        pub_GrabaExistenciasDet = True

        Exit Function

' Runtime errors return False and show the error text; undoing the earlier writes is left to the
' caller's transaction.
Err_ExistenciasDet:
        pub_GrabaExistenciasDet = False

        MsgBox(Err.Description, MsgBoxStyle.Critical, "Ocurrio un error al grabar Existencias Det")

    End Function

    ''' <summary>
    ''' Trims the text and doubles every single quote so it can sit inside a '...' SQL literal; for
    ''' example a'b becomes a''b.
    ''' </summary>
    Private Function TextoLiteralSql(ByVal Texto As String) As String
        Return Trim(Texto).Replace("'", "''")
    End Function
End Module
