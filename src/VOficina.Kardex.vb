' Keeps the per-store stock and cost balances in NetExistencias current as inventory movements
' post, and builds or runs the queries behind the kardex (movement history) screens.
' pub_NetGrabaExistenciasDet reads the article's current row inside the caller's transaction and
' creates a zeroed row if none exists. It then recomputes quantity, cost balance, last cost and
' average cost by movement code and writes them back on the same transaction. The
' EstableceSqlKardex functions only return SQL text for the caller to execute. The other helpers
' query Glb_cnnServer directly, outside any transaction, to fill a combo, read prior-month
' balances, find first or last movement dates, count movements or delete empty stock rows.
Option Strict Off
Option Explicit On

Imports System.Math
Imports System.Data.SqlClient

Partial Module VOficina

#Region "Movimientos de Inv. Det y Existencias"
    ''' <summary>
    ''' Applies one movement line to the article's balance for one store and returns True only when
    ''' the row was inserted and updated or just updated. Every handled failure shows a MsgBox and
    ''' returns False. The CostoProm argument is only the starting average for an article with no
    ''' stored row; when a row exists it is overwritten with the stored average.
    ''' </summary>
    Public Function pub_NetGrabaExistenciasDet(ByVal VarId_Empresa As String, ByVal VarId_Sucursal As String,
                                               ByVal VarCve_empresa As String, ByVal VarCve_sucursal As String,
                                               ByVal VarArticulo As String, ByVal Fecha As Date,
                                               ByVal Tipo As String, ByVal CveTipo As String,
                                               ByVal Entrada As Decimal, ByVal Salida As Decimal,
                                               ByVal CostoTotal As Decimal, ByVal Movimiento As String,
                                               ByVal Transa As SqlClient.SqlTransaction,
                                               Optional ByVal CostoProm As Decimal = 0, Optional ByVal CosteoAutomatico As Boolean = False)

        Dim UltimoCostoArt As Decimal
        Dim SaldoCosto As Decimal
        Dim CostoPromAnt As Decimal
        Dim Existencias As Decimal
        ' Kept as yyyy/MM/dd text so the later date checks compare strings, which order correctly
        ' because that format is fixed-width and year-first.
        Dim UltFechaEntrada As String = ""
        Dim UltFechaSalida As String = ""

        Dim csqlExis As String
        Dim csqlWhere As String
        ' This is the default result; only the final success path sets True.
        pub_NetGrabaExistenciasDet = False
        On Error GoTo Err_Renamed
        CostoPromAnt = 0
        Dim CambiaCosto As Boolean

        '================================================
        '== BUSCA SI TIENE EXISTENCIAS EN LA SUCURSAL
        '================================================

        csqlExis = ""
        csqlExis = csqlExis & " Select Existencia,        "
        csqlExis = csqlExis & " Costoultimo, CostoProm, Saldocosto,   "
        csqlExis = csqlExis & " UltEntrada, UltSalida     "
        csqlExis = csqlExis & " From NetExistencias       "
        csqlExis = csqlExis & " Where Id_Empresa  = @Id_Empresa  "
        csqlExis = csqlExis & " And Articulo      = @Articulo    "
        csqlExis = csqlExis & " And Tienda        = @Tienda"
        ' The lookup runs on the caller's transaction, so it sees rows written earlier in the same
        ' posting. The key is company, article and store, and Tienda receives the store code
        ' VarCve_sucursal rather than the id.
        Dim dtcExis As New SqlClient.SqlCommand(csqlExis, Glb_cnnServer, Transa)
        dtcExis.Parameters.AddWithValue("@Id_Empresa", Trim(VarId_Empresa))
        dtcExis.Parameters.AddWithValue("@Articulo", Trim(VarArticulo))
        dtcExis.Parameters.AddWithValue("@Tienda", Trim(VarCve_sucursal))
        Dim drcExis As SqlClient.SqlDataReader = dtcExis.ExecuteReader

        ' No balance row yet: the reader is closed first because the insert runs on the same
        ' connection. Then a zeroed row is inserted. The locals stay at zero, so the movement
        ' below is computed from an empty balance.
        If Not drcExis.HasRows Then
            drcExis.Close()
            drcExis = Nothing
            dtcExis = Nothing
            csqlExis = ""
            ' Builds the value list passed to Inserta_NetExistenciasOFI: the three key values
            ' escaped with TextoLiteralSql, followed by zero and blank placeholders for the
            ' remaining values.
            csqlExis = csqlExis & "'" & TextoLiteralSql(Trim(VarId_Empresa)) & "',     "
            csqlExis = csqlExis & "'" & TextoLiteralSql(Trim(VarArticulo)) & "',       "
            csqlExis = csqlExis & "'" & TextoLiteralSql(Trim(VarCve_sucursal)) & "',   "
            csqlExis = csqlExis & "'0',"
            csqlExis = csqlExis & "'0',"
            csqlExis = csqlExis & "'0',"
            csqlExis = csqlExis & "'0',"
            csqlExis = csqlExis & "'0',"
            csqlExis = csqlExis & "'0',"
            csqlExis = csqlExis & "'0',"
            csqlExis = csqlExis & "'0',"
            csqlExis = csqlExis & "'', "
            csqlExis = csqlExis & "'', "
            csqlExis = csqlExis & "'0',"
            csqlExis = csqlExis & "'0',"
            csqlExis = csqlExis & "'',"

            'Inserta en la tabla de Existencias por almacen la nueva existencia
            If Inserta_NetExistenciasOFI(csqlExis, Transa) <= 0 Then
                MsgBox("No se pudo grabar existencias nuevo para el articulo", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, " Error : " & Trim(VarArticulo))
                Exit Function
            End If
        Else
            ' Only the first returned row is used.
            drcExis.Read()
            Existencias = Valor(drcExis.Item("Existencia"))
            UltimoCostoArt = Valor(drcExis.Item("CostoUltimo"))       'Costo del articulo del movimiento
            CostoProm = Valor(drcExis.Item("CostoProm"))
            ' The stored average is kept so the update step can tell whether it changed and record
            ' the previous value.
            CostoPromAnt = CostoProm
            SaldoCosto = Valor(drcExis.Item("SaldoCosto"))
            ' Both dates are formatted as yyyy/MM/dd strings for the forward-only date checks in
            ' the update step.
            UltFechaEntrada = Format(drcExis.Item("UltEntrada"), "yyyy/MM/dd")
            UltFechaSalida = Format(drcExis.Item("UltSalida"), "yyyy/MM/dd")

            drcExis.Close()
            drcExis = Nothing
            dtcExis = Nothing
        End If

        '========================================================
        '== Costo Promedio Para el Movimiento de Inv. Detalle
        '== Existe Costo en el Archivo de Detalle del
        '== Movimiento y en Caso contrario Pasa al Centro de Costos
        '== que Tiene Asignado el Usuario el dia de Hoy
        '========================================================
        'Entradas por Compras, es decir Por Stock Inventario
        If CveTipo = "" Then
            ' A blank movement code is inferred from direction: any nonzero Entrada counts as an
            ' entry (10), otherwise the line is a billed exit (20).
            If Entrada <> 0 Then
                CveTipo = "10"
            Else
                CveTipo = "20"
            End If
        End If

        '=========>>>>> Busca Costo por Movimiento
        Select Case CveTipo

            ' Entries add quantity and cost and recompute both costs. Example: stored Existencias
            ' 10 and SaldoCosto 100 with Entrada 5, Salida 0 and CostoTotal 60 give Existencias
            ' 15, SaldoCosto 160, UltimoCostoArt 60/5 = 12 and CostoProm 160/15 ≈ 10.67. A zero
            ' net quantity or zero resulting stock sets that cost to 0 instead of dividing by
            ' zero.
            Case "10", "11", "15" 'Compras Efectuadas, Entradas por Transferencias, Recepcion Comprobado/No Comprobado

                Existencias = Existencias + (Entrada - Salida)
                SaldoCosto = SaldoCosto + CostoTotal
                If (Entrada - Salida) <> 0 Then UltimoCostoArt = CostoTotal / (Entrada - Salida) Else UltimoCostoArt = 0
                If Existencias <> 0 Then CostoProm = SaldoCosto / Existencias Else CostoProm = 0

            ' Billed exits remove quantity at the current average without changing it. Example:
            ' Existencias 15, CostoProm 10.67 and Salida 3 give Existencias 12 and SaldoCosto 160
            ' − 32 = 128, and CostoProm stays 10.67. CostoTotal is ignored here.
            Case "20" 'Salida de Mercancia facturadas
                Existencias = Existencias - (Salida - Entrada)
                SaldoCosto = SaldoCosto - ((Salida - Entrada) * CostoProm)
                ' A negative Salida is turned into an Entrada of the same size, so the Disponible
                ' adjustment below still nets correctly. Example: Salida −2 has already added 2 to
                ' Existencias above; then Entrada 2 and Salida 0 make Disponible − (0 − 2), which
                ' adds 2.
                If Salida < 0 Then
                    Entrada = Abs(Salida)
                    Salida = 0
                Else
                    Salida = Salida
                    Entrada = 0
                End If

            ' This exit carries its own cost: SaldoCosto drops by CostoTotal and the average is
            ' recomputed from what remains. With CosteoAutomatico the cost is first derived from
            ' the stored average. For example, Salida 4 at CostoProm 10 gives CostoTotal 40.
            Case "25"


                If CosteoAutomatico Then CostoTotal = (Salida - Entrada) * CostoProm

                Existencias = Existencias - (Salida - Entrada)
                SaldoCosto = SaldoCosto - CostoTotal
                If Existencias <> 0 Then CostoProm = SaldoCosto / Existencias Else CostoProm = 0

        End Select


        '========================================================
        '== Actualizar Existencias del Articulo en la Sucursal
        '========================================================

        CambiaCosto = False
        ' Codes starting with 1 take the entry branch: the update writes the new balance, last
        ' cost and average, and adds the net quantity to Disponible. Every other code takes the
        ' exit branch. Codes not matched by the Select above still reach here, with the quantity
        ' and cost as read.
        If Mid(CveTipo, 1, 1) = "1" Then
            'Cuando se reciba la mercancia es Aqui donde se Cambia el Costo en Centros de Costos
            'pero hay que verificar que en la Fecha del Movimiento sea Mayor a la Ultima Fecha de Entrada
            'del Articulo.
            CambiaCosto = True

            ' Builds only the SET list; Modifica_TablaOFI receives it with the WHERE text
            ' separately. Numbers are concatenated into the text as they are.
            csqlExis = ""
            csqlExis = csqlExis & " Saldocosto = " & SaldoCosto & ","
            csqlExis = csqlExis & " Existencia =  " & Existencias & ", "
            ' UltEntrada only moves forward. A movement dated on or before the stored last entry
            ' leaves that date as it is, so back-dated postings change quantities without
            ' rewinding the date.
            If Not Format(Fecha, "yyyy/MM/dd") > Format(UltFechaEntrada, "yyyy/MM/dd") Then
            Else
                csqlExis = csqlExis & " UltEntrada = '" & Format(Fecha, "yyyy/MM/dd") & "',"
            End If
            csqlExis = csqlExis & " CostoUltimo = " & UltimoCostoArt & ", "

            ' The previous average and the change date are written only when the average actually
            ' changed. Entries at the same average therefore keep the earlier change record.
            If CostoPromAnt <> CostoProm Then
                csqlExis = csqlExis & " CostoPromAnt = " & CostoPromAnt & ", "
                csqlExis = csqlExis & " FechaCambio  = '" & Format(Fecha, "yyyy/MM/dd") & "', "
            End If

            csqlExis = csqlExis & " CostoProm  = " & CostoProm & ", "
            ' Disponible is adjusted relative to its stored value rather than recalculated, so
            ' each posting of the same line shifts it again.
            csqlExis = csqlExis & " Disponible = Disponible + " & (Entrada - Salida)
        Else
            ' In the exit branch, quantity and SaldoCosto are always written. The average is
            ' written only for code 25, because code 20 leaves it unchanged.
            csqlExis = ""
            csqlExis = csqlExis & " Saldocosto = " & SaldoCosto & ", "
            csqlExis = csqlExis & " Existencia = " & Existencias & ", "

            If CveTipo = "25" Then
                CambiaCosto = True

                If CostoPromAnt <> CostoProm Then
                    ' Here the previous average is taken from the column itself. In an SQL UPDATE
                    ' the right-hand side reads the value from before the update, so CostoPromAnt
                    ' receives the old stored average.
                    csqlExis = csqlExis & " CostoPromAnt = CostoProm, "
                    csqlExis = csqlExis & " FechaCambio = '" & Format(Fecha, "yyyy/MM/dd") & "', "
                End If

                csqlExis = csqlExis & " CostoProm = " & CostoProm & ", "
            End If

            ' The same forward-only rule as UltEntrada, applied to the last exit date.
            If Not Format(Fecha, "yyyy/MM/dd") > Format(UltFechaSalida, "yyyy/MM/dd") Then
            Else
                csqlExis = csqlExis & " UltSalida = '" & Format(Fecha, "yyyy/MM/dd") & "',"
            End If

            ' Salida − Entrada is the net outflow, so a converted negative sale (Entrada > 0,
            ' Salida 0) increases Disponible.
            csqlExis = csqlExis & " Disponible = Disponible - " & (Salida - Entrada)
        End If

        ' The WHERE text matches the lookup key. It is built as escaped literals because
        ' Modifica_TablaOFI takes text rather than parameters.
        csqlWhere = ""
        csqlWhere = csqlWhere & " Id_Empresa      = '" & TextoLiteralSql(Trim(VarId_Empresa)) & "'  "
        csqlWhere = csqlWhere & " And Articulo    = '" & TextoLiteralSql(Trim(VarArticulo)) & "'    "
        csqlWhere = csqlWhere & " And Tienda      = '" & TextoLiteralSql(Trim(VarCve_sucursal)) & "'"
        ' A result of zero or less is treated as failure. Committing or rolling back Transa is
        ' left to the caller on both outcomes.
        If Modifica_TablaOFI("NetExistencias", csqlExis, csqlWhere, Transa, False) <= 0 Then
            MsgBox("No se pudo actualizar la tabla de NetExistencias", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Articulo " & Trim(VarArticulo))
            Exit Function
        End If

        '=================================================

        pub_NetGrabaExistenciasDet = True

        Exit Function
' Any runtime error, including a database error inside the transaction, lands here and returns
' False after showing the error text; the transaction is not touched.
Err_Renamed:
        pub_NetGrabaExistenciasDet = False
        MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Ocurrio un error al grabar Existencias Det")
    End Function
#End Region ' Fin Movimientos de Inv. Det y Existencias 

#Region "Subs"

    Public Sub pubRellenarCboTiposMovtosAlmacen(ByRef Combo As ComboBox, ByVal Empresa As String, ByVal Sucursal As String, ByVal Todos As Boolean)
        On Error GoTo Err_Renamed
        Combo.Items.Clear()
        Dim p_Recepcion As Boolean = True
        Dim p_Entrada As Boolean = True

        Dim p_DevProveedor As Boolean = True
        Dim p_TraspasoEnv As Boolean = True
        Dim p_Traspaso As Boolean = True

        Dim p_Salida As Boolean = True
        Dim p_Mermas As Boolean = True

        Dim p_Ventas As Boolean = True

        Dim p_Ajustes As Boolean
        Dim p_ENTPROD As Boolean = True

        Dim csqlTipos As String = ""

        csqlTipos = csqlTipos & " Select Tipo, enuso    "
        csqlTipos = csqlTipos & " From OperacionesInv   "
        csqlTipos = csqlTipos & " Where Id_empresa  = @Id_Empresa   "
        csqlTipos = csqlTipos & " And Id_sucursal   = @Id_Sucursal  "
        csqlTipos = csqlTipos & " And (tipo = 'RECPED' Or Tipo = 'ENTRAD'       "
        csqlTipos = csqlTipos & " Or Tipo = 'DEVPRO'   Or Tipo = 'TRAENV'       "
        csqlTipos = csqlTipos & " Or Tipo = 'TRAREC'   Or Tipo = 'SALIDA'       "
        csqlTipos = csqlTipos & " Or Tipo = 'MERMAS'   Or Tipo = 'VENTA'        "
        csqlTipos = csqlTipos & " Or Tipo = 'ENTPROD'  Or Tipo = 'AJUSTE'       "
        csqlTipos = csqlTipos & " Or tipo = 'RUTA')   "

        Combo.Items.Clear()
        ' The query runs on Glb_cnnServer with no transaction.
        Dim dtcTipos As New SqlClient.SqlCommand(csqlTipos, Glb_cnnServer)
        dtcTipos.Parameters.AddWithValue("@Id_Empresa", Trim(Empresa))
        dtcTipos.Parameters.AddWithValue("@Id_Sucursal", Trim(Sucursal))
        Dim drcTipos As SqlClient.SqlDataReader = dtcTipos.ExecuteReader
        If drcTipos.HasRows Then
            While drcTipos.Read()
                ' EnUso is compared to NO after trimming; any other value, including blank, leaves
                ' the type enabled.
                If Trim(drcTipos.Item("EnUso")) = "NO" Then
                    ' Item(0) is the Tipo column. Rows for types with no matching case, such as
                    ' RUTA, change nothing.
                    Select Case Trim(drcTipos.Item(0))
                        Case "RECPED" : p_Recepcion = False
                        Case "ENTRAD" : p_Entrada = False
                        Case "DEVPRO" : p_DevProveedor = False
                        Case "TRAENV" : p_TraspasoEnv = False
                        Case "TRAREC" : p_Traspaso = False
                        Case "SALIDA" : p_Salida = False
                        Case "MERMAS" : p_Mermas = False
                        Case "VENTA" : p_Ventas = False
                        Case "AJUSTE" : p_Ajustes = False
                        Case "ENTPROD" : p_ENTPROD = False
                    End Select
                End If
            End While
        End If

        If Todos = True Then Combo.Items.Add("TODOS")
        If p_Recepcion = True Then Combo.Items.Add("RECPED")
        If p_Entrada = True Then Combo.Items.Add("ENTRAD")
        If p_DevProveedor = True Then Combo.Items.Add("DEVPRO")
        If p_TraspasoEnv = True Then Combo.Items.Add("TRAENV")
        If p_Traspaso = True Then Combo.Items.Add("TRAREC")
        If p_Salida = True Then Combo.Items.Add("SALIDA")
        If p_Mermas = True Then Combo.Items.Add("MERMAS")
        If p_Ventas = True Then Combo.Items.Add("VENTAS")

        If p_ENTPROD = True Then Combo.Items.Add("ENTPROD")

        drcTipos.Close()
        drcTipos = Nothing

        Exit Sub
Err_Renamed:
        ' The reader is closed only if it was opened and is still open, since the error may occur
        ' before ExecuteReader returns.
        If drcTipos IsNot Nothing AndAlso Not drcTipos.IsClosed Then drcTipos.Close()
        MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Error al Rellenar Grupos")
    End Sub

#End Region

    ''' <summary>
    ''' Looks up the article's CostosArt row for the fiscal year and reads the balances of the month
    ''' before Periodo into locals. The result only reports whether the lookup ran without error.
    ''' </summary>
    Function Saldos_Anteriores(ByVal Empresa As String, ByVal Sucursal As String, ByVal Ejercicio As Integer, ByVal Periodo As Integer, ByVal Articulo As String) As Boolean
        On Error GoTo Err_Renamed

        '//////////////////////////////////////////////////////////////////////////////////////////
        Saldos_Anteriores = False

        Dim csqlsaldo As String


        Dim uniexiant As Decimal
        Dim imptantcosto As Decimal
        Dim imptultcosto As Decimal
        Dim unientant As Decimal
        Dim unisalant As Decimal
        Dim mesant As String

        Dim nmesant As Integer

        ' For Periodo 1 the previous month is 0, so the columns ending in _ant are read instead of
        ' month columns. For Periodo 3 the suffix is the lowercased pubMesCorto value for month 2.
        nmesant = Val(Periodo) - 1

        If nmesant = 0 Then
            mesant = "ant"
        Else
            mesant = LCase(pubMesCorto(Val(nmesant)))
        End If

        csqlsaldo = "Select * From CostosArt                          "
        csqlsaldo = csqlsaldo & " Where id_empresa  = @Id_Empresa     "
        csqlsaldo = csqlsaldo & " And Id_sucursal   = @Id_Sucursal    "
        csqlsaldo = csqlsaldo & " And Ejercicio     = @Ejercicio   "
        csqlsaldo = csqlsaldo & " And Articulo      = @Articulo    "

        Dim dtcsaldo As New SqlClient.SqlCommand(csqlsaldo, Glb_cnnServer)
        ' If(x, "") sends an empty string instead of Nothing, because a parameter added with a
        ' Nothing value is treated as not supplied when the command runs.
        dtcsaldo.Parameters.AddWithValue("@Id_Empresa", If(Empresa, ""))
        dtcsaldo.Parameters.AddWithValue("@Id_Sucursal", If(Sucursal, ""))
        dtcsaldo.Parameters.AddWithValue("@Ejercicio", CStr(Ejercicio))
        dtcsaldo.Parameters.AddWithValue("@Articulo", If(Articulo, ""))
        Dim drcsaldo As SqlClient.SqlDataReader = dtcsaldo.ExecuteReader
        ' No row for the year means zero balances.
        If Not drcsaldo.HasRows Then
            uniexiant = 0
            imptantcosto = 0
            imptultcosto = 0
            unientant = 0
            unisalant = 0
        Else
            drcsaldo.Read()
            ' Column names are built from the suffix, so a suffix without matching columns raises
            ' an error and the function returns False from the default set above.
            uniexiant = drcsaldo.Item("UniExi_" & mesant)
            imptantcosto = drcsaldo.Item("ImpctoProm_" & mesant)

            imptultcosto = drcsaldo.Item("ImpultCosto_" & mesant)
            unientant = drcsaldo.Item("UniEnt_" & mesant)
            unisalant = drcsaldo.Item("UniSal_" & mesant)
        End If

        drcsaldo.Close()
        drcsaldo = Nothing
        dtcsaldo = Nothing

        Saldos_Anteriores = True
        Exit Function
Err_Renamed:

        If drcsaldo IsNot Nothing AndAlso Not drcsaldo.IsClosed Then drcsaldo.Close()
        MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Error al Buscar Saldos Anteriores")
    End Function

    ''' <summary>
    ''' Returns, without running it, the kardex detail query for one article in one store. It
    ''' selects posted headers (status Actualizad) joined to their detail lines, with null
    ''' quantities and costs coalesced to 0. The company filter is on the header, while store and
    ''' article are filtered on the detail. TipoKardex True limits the rows to a year and month,
    ''' with NumMes turning Periodo into a month number; False uses the inclusive FechaIni to
    ''' FechaFin range.
    ''' </summary>
    Function EstableceSqlKardex(ByVal Id_Empresa As String, ByVal Id_sucursal As String, ByVal Articulo As String, ByVal TipoKardex As Boolean, ByVal Ejercicio As String, ByVal Periodo As String, ByVal FechaIni As String, ByVal FechaFin As String) As String
        '/////////////////////////////////////////////////////////////////////////////////////////////////////////
        '//// ESTABLECE EL QUERY DE DETALLE DE KARDEX EN CUESTION
        Dim csql As String = ""

        csql = csql & " Select    "
        csql = csql & " MI.Fecha,         "
        csql = csql & " MI.Movimiento,    "
        csql = csql & " MI.Tipo,          "
        csql = csql & " MI.Folio,         "
        csql = csql & " MI.Referencia,    "
        csql = csql & " MI.Movimiento1,   "
        csql = csql & " MI.Id_sucursal1,  "
        csql = csql & " MI.Autonumsuc,    "
        csql = csql & " MI.coment1,       "
        csql = csql & " CoalEsce(MI.coment2,'') As Coment2,       "
        csql = csql & " MI.tcambio,       "
        csql = csql & " MI.numerofactura, "
        csql = csql & " MI.Estatus,       "
        csql = csql & " MI.Fum,           "
        csql = csql & " MI.Id_Usuario,    "
        csql = csql & " coalesce(MID.Entrada,0) as Entrada,       "
        csql = csql & " coalesce(MID.Salida,0) as Salida,         "
        csql = csql & " Coalesce(MID.CostoNeto,0) as CostoNeto,    "
        csql = csql & " Coalesce(MID.Debe,0)  As Debe,            "
        csql = csql & " Coalesce(MID.Haber,0) As Haber,           "
        csql = csql & " Coalesce(MID.CostoProm,0) as CostoProm,    "
        csql = csql & " CoalEsce(MID.Folio_Recosteo,'') AS Folio_Recosteo     "
        ' This is a comma join. The WHERE conditions on movimiento and id_empresa do the joining,
        ' and removing them would produce a cross product.
        csql = csql & " From MovtosInvent MI, MovtosInventDet MID "
        csql = csql & " Where MI.movimiento   = MID.movimiento    "
        csql = csql & " And MI.id_empresa     = MID.id_empresa    "
        csql = csql & " And MI.id_empresa     = '" & TextoLiteralSql(Trim(Id_Empresa)) & "'    "
        csql = csql & " And MI.estatus        = 'Actualizad'                  "
        csql = csql & " And MID.Id_sucursal   = '" & TextoLiteralSql(Trim(Id_sucursal)) & "'   "
        csql = csql & " And MID.Articulo      = '" & TextoLiteralSql(Trim(Articulo)) & "'      "
        If TipoKardex = True Then
            csql = csql & " And Year  (MI.Fecha) = '" & TextoLiteralSql(Trim(Ejercicio)) & "'  "
            csql = csql & " And Month (MI.Fecha) = '" & TextoLiteralSql(CStr(NumMes(Periodo))) & "'  "
        Else
            csql = csql & " And MI.Fecha  >= '" & TextoLiteralSql(Trim(FechaIni)) & "'"
            csql = csql & " And MI.Fecha  <= '" & TextoLiteralSql(Trim(FechaFin)) & "'"
        End If
        ' Ties within a date are broken by Folio_Recosteo. That alias is the coalesced value, so
        ' lines without one sort first.
        csql = csql & " Order By MID.Fecha, "
        csql = csql & " Folio_Recosteo "

        Return csql

    End Function

    ''' <summary>
    ''' Same shape as EstableceSqlKardex, but over the per-pedimento detail table and returning
    ''' quantities only, with no costs. A blank Pedimento drops that filter, so lines for every
    ''' pedimento of the article come back. Ordering is by date alone.
    ''' </summary>
    Function EstableceSqlKardexPedimento(ByVal Id_Empresa As String, ByVal Id_Sucursal As String, ByVal Pedimento As String, ByVal Articulo As String, ByVal TipoKardex As Boolean, ByVal Ejercicio As String, ByVal Periodo As String, ByVal FechaIni As String, ByVal FechaFin As String) As String
        '//// ESTABLECE EL QUERY DE DETALLE DE KARDEX EN CUESTION DE ACUERDO A UN PEDIMENTO
        Dim csql As String = ""

        csql = csql & " Select    "
        csql = csql & " MI.Fecha,         "
        csql = csql & " MI.Movimiento,    "
        csql = csql & " MI.Tipo,          "
        csql = csql & " MI.Folio,         "
        csql = csql & " MI.Referencia,    "
        csql = csql & " MI.Movimiento1,   "
        csql = csql & " MI.Id_sucursal1,  "
        csql = csql & " MI.Autonumsuc,    "
        csql = csql & " MI.coment1,       "
        csql = csql & " CoalEsce(MI.coment2,'') As Coment2,       "
        csql = csql & " MI.tcambio,       "
        csql = csql & " Coalesce(MI.numerofactura,'') numerofactura, "
        csql = csql & " MI.Estatus,       "
        csql = csql & " MI.Fum,           "
        csql = csql & " MI.Id_Usuario,    "
        csql = csql & " coalesce(MID.Entrada,0) as Entrada,       "
        csql = csql & " coalesce(MID.Salida,0) as Salida         "
        csql = csql & " From MovtosInvent MI, MovtosInventDetPedimento MID "
        csql = csql & " Where MI.movimiento   = MID.movimiento    "
        csql = csql & " And MI.id_empresa     = MID.id_empresa    "
        csql = csql & " And MI.id_empresa     = '" & TextoLiteralSql(Trim(Id_Empresa)) & "'    "
        csql = csql & " And MI.estatus        = 'Actualizad'                  "
        If Len(Trim(Pedimento)) > 0 Then
            csql = csql & " And MID.Pedimento   = '" & TextoLiteralSql(Trim(Pedimento)) & "'   "
        End If
        csql = csql & " And MID.Id_Sucursal   = '" & TextoLiteralSql(Trim(Id_Sucursal)) & "'   "
        csql = csql & " And MID.Articulo      = '" & TextoLiteralSql(Trim(Articulo)) & "'      "
        If TipoKardex = True Then
            csql = csql & " And Year  (MI.Fecha) = '" & TextoLiteralSql(Trim(Ejercicio)) & "'  "
            csql = csql & " And Month (MI.Fecha) = '" & TextoLiteralSql(CStr(NumMes(Periodo))) & "'  "
        Else
            csql = csql & " And MI.Fecha  >= '" & TextoLiteralSql(Trim(FechaIni)) & "'"
            csql = csql & " And MI.Fecha  <= '" & TextoLiteralSql(Trim(FechaFin)) & "'"
        End If
        csql = csql & " Order By MID.Fecha "

        Return csql

    End Function

    ''' <summary>
    ''' Returns the date of the article's first posted movement (Tipo PRIMERO) or its last one (any
    ''' other Tipo) as yyyy/MM/dd text. 1990/01/01 is returned only if the reader yields no row.
    ''' Unlike the kardex queries, the store filter here is on the header's id_sucursal.
    ''' </summary>
    Function FechaMovimientoAlmacen(ByVal Id_Empresa As String, ByVal Id_Sucursal As String, ByVal Articulo As String, ByVal Tipo As String) As String
        Dim csqlFechas As String = ""

        csqlFechas = csqlFechas & " Select CoalEsce(Min(MI.Fecha),'')     "
        csqlFechas = csqlFechas & " As FechaPrimerMovimiento,             "
        csqlFechas = csqlFechas & " CoalEsce(Max(MI.Fecha),'')            "
        csqlFechas = csqlFechas & " As FechaUltimoMovimiento              "
        csqlFechas = csqlFechas & " From MovtosInvent MI , MovtosInventDet MID        "
        csqlFechas = csqlFechas & " Where MI.movimiento = MID.Movimiento              "
        csqlFechas = csqlFechas & " And MI.id_empresa   = MID.Id_empresa              "
        csqlFechas = csqlFechas & " And MI.Id_Empresa   = @Id_Empresa  "
        csqlFechas = csqlFechas & " And MI.id_sucursal  = @Id_Sucursal "
        csqlFechas = csqlFechas & " And MID.Articulo    = @Articulo    "
        ' Lines that move no quantity are skipped, so they cannot set the first or last date.
        csqlFechas = csqlFechas & " And (MID.Entrada <> 0 Or Salida <> 0)             "
        csqlFechas = csqlFechas & " And MI.Estatus = 'Actualizad'                     "

        Dim dtcFechas As New SqlClient.SqlCommand(csqlFechas, Glb_cnnServer)
        dtcFechas.Parameters.AddWithValue("@Id_Empresa", Trim(Id_Empresa))
        dtcFechas.Parameters.AddWithValue("@Id_Sucursal", Trim(Id_Sucursal))
        dtcFechas.Parameters.AddWithValue("@Articulo", Trim(Articulo))
        Dim drcFechas As SqlClient.SqlDataReader = dtcFechas.ExecuteReader()

        Dim Fecha As String = "1990/01/01"

        If drcFechas.HasRows Then
            drcFechas.Read()
            If Trim(Tipo) = "PRIMERO" Then
                Fecha = Format(drcFechas.Item("FechaPrimerMovimiento"), "yyyy/MM/dd")
            Else
                Fecha = Format(drcFechas.Item("FechaUltimoMovimiento"), "yyyy/MM/dd")
            End If

            drcFechas.Close()
            drcFechas = Nothing
            dtcFechas = Nothing
        Else
            drcFechas.Close()
            drcFechas = Nothing
            dtcFechas = Nothing
        End If

        Return Fecha

    End Function

    ''' <summary>
    ''' Counts the article's detail lines in the store across all statuses and dates. Header and
    ''' detail must agree on store as well as company, so lines whose store differs from their
    ''' header's are not counted.
    ''' </summary>
    Function ChecaMovtosExistenciaArticuloSucursal(ByVal ID_Empresa As String, ByVal ID_Sucursal As String, ByVal Articulo As String) As Integer
        Dim Nu_registros As Integer
        Dim csql As String = ""

        csql = csql & " Select CoalEsce(Count(*),0)           "
        csql = csql & " From MovtosInventdet D Inner Join     "
        csql = csql & " Movtosinvent M on M.movimiento = D.Movimiento "
        csql = csql & " Where M.id_empresa = D.id_empresa     "
        csql = csql & " And M.id_sucursal  = D.Id_Sucursal    "
        csql = csql & " And M.Id_Empresa   = @Id_Empresa   "
        csql = csql & " And M.Id_Sucursal  = @Id_Sucursal  "
        csql = csql & " And D.Articulo     = @Articulo     "

        Dim Dtc As New SqlClient.SqlCommand(csql, Glb_cnnServer)
        Dtc.Parameters.AddWithValue("@Id_Empresa", Trim(ID_Empresa))
        Dtc.Parameters.AddWithValue("@Id_Sucursal", Trim(ID_Sucursal))
        Dtc.Parameters.AddWithValue("@Articulo", Trim(Articulo))
        ' ExecuteScalar returns the single count value, which is converted implicitly to Integer
        ' under Option Strict Off.
        Nu_registros = Dtc.ExecuteScalar
        Dtc = Nothing

        Return Nu_registros

    End Function

    ''' <summary>
    ''' Deletes the article's row in the Existencias table for the store only when its Existencia is
    ''' exactly 0. A nonzero row or a missing row makes the call a no-op that still returns True.
    ''' </summary>
    Function EliminaExistenciaNula(ByVal Id_Empresa As String, ByVal Tienda As String, ByVal Articulo As String) As Boolean

        On Error GoTo Err_Renamed

        Dim csqlElimina As String = ""

        csqlElimina = csqlElimina & " Delete Existencias        "
        csqlElimina = csqlElimina & " Where id_empresa	= @Id_Empresa"
        csqlElimina = csqlElimina & " And Tienda		= @Tienda    "
        csqlElimina = csqlElimina & " And Articulo		= @Articulo  "
        csqlElimina = csqlElimina & " And Existencia    = 0     "

        Dim dtcDelete As New SqlClient.SqlCommand(csqlElimina, Glb_cnnServer)
        dtcDelete.Parameters.AddWithValue("@Id_Empresa", Trim(Id_Empresa))
        dtcDelete.Parameters.AddWithValue("@Tienda", Trim(Tienda))
        dtcDelete.Parameters.AddWithValue("@Articulo", Trim(Articulo))
        dtcDelete.ExecuteNonQuery()
        dtcDelete = Nothing

        ' Return True exits before the error label, so the label runs only after an error and then
        ' returns False.
        Return True

Err_Renamed:

        EliminaExistenciaNula = False
        MsgBox(Err.Description, MsgBoxStyle.OKOnly, "Error ( EliminaExistenciaNula )")
    End Function

End Module
