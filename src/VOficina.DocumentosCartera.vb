Partial Module VOficina

    ''' <summary>
    ''' SqlValores must be comma-separated SQL literals in exactly the column order built below: 31
    ''' values normally, or 33 when CveDocto is "D". Runs outside any transaction, so the row
    ''' commits on its own.
    ''' </summary>
    Public Function Inserta_CLI_EdoCtaOFI(SqlValores As String, CveDocto As String) As Integer
        Dim Campos As String = ""

        ' Any runtime error jumps to the handler, which shows the message and returns -1; the
        ' normal path returns before reaching the label.
        On Error GoTo Err_Renamed

        Campos += " cve_documento,"
        Campos += " id_cliente,   "
        Campos += " id_empresa,   "
        Campos += " id_sucursal,  "
        Campos += " ejercicio,    "
        Campos += " fecha,        "
        Campos += " tipocartera,  "
        Campos += " tipodoc,      "
        Campos += " serie,        "
        Campos += " numero,       "
        Campos += " referencia,   "
        ' Only when CveDocto equals "D" are the due and payment dates added, right after
        ' referencia. The caller's value list must hold its two extra values in that same
        ' position, or every later value lands in the wrong column.
        If CveDocto = "D" Then
            Campos += " fechavence,   "
            Campos += " fechapago,    "
        End If
        Campos += " id_vendedor,  "
        Campos += " concepto,     "
        Campos += " moneda,       "
        Campos += " importe,      "
        Campos += " iva,          "
        Campos += " total,        "
        Campos += " tcambio,      "
        Campos += " gpocredito,   "
        Campos += " cargo,        "
        Campos += " abono,        "
        Campos += " cvedocto,     "
        Campos += " saldodocto,   "
        Campos += " folio_aclaracion, "
        Campos += " fum,          "
        Campos += " id_usuario,   "
        Campos += " feccap,       "
        Campos += " autonumsuc,   "
        Campos += " poliza,       "
        Campos += " fechapoliza,  "
        ' The last column has no trailing comma, so the list closes cleanly before the closing
        ' parenthesis.
        Campos += " apl_contable  "

        Dim MiSql As String = ""
        ' SqlValores is spliced in verbatim, so any quoting and doubling of apostrophes must
        ' already be done by the caller, as Sp_NetIncTipoDoctosOFI does when it builds its values.
        MiSql = "Insert Into CLI_EdoCta (" & Campos & ") Values (" & SqlValores & ")"

        Dim MyCmd As New SqlClient.SqlCommand(MiSql, Glb_cnnServer)
        ' For this single-row insert a success returns 1. The count is also left in RecAfe, which
        ' is not a local variable.
        RecAfe = MyCmd.ExecuteNonQuery
        Return RecAfe

Err_Renamed:
        MsgBox(Err().Description, MsgBoxStyle.Critical, "Error al Insertar Estado de Cuenta de Clientes")
        Inserta_CLI_EdoCtaOFI = -1
    End Function

    ''' <summary>
    ''' Same column layout and "D" rule as Inserta_CLI_EdoCtaOFI, but it writes NetCLI_EdoCta inside
    ''' Transa. The row only persists if the caller commits, and Transa must belong to Glb_cnnServer
    ''' for the command to run.
    ''' </summary>
    Public Function Inserta_NetCLI_EdoCtaOFI(SqlValores As String, CveDocto As String, Transa As SqlClient.SqlTransaction) As Integer
        Dim Campos As String = ""

        On Error GoTo Err_Renamed

        Campos += " cve_documento,"
        Campos += " id_cliente,   "
        Campos += " id_empresa,   "
        Campos += " id_sucursal,  "
        Campos += " ejercicio,    "
        Campos += " fecha,        "
        Campos += " tipocartera,  "
        Campos += " tipodoc,      "
        Campos += " serie,        "
        Campos += " numero,       "
        Campos += " referencia,   "
        If CveDocto = "D" Then
            Campos += " fechavence,   "
            Campos += " fechapago,    "
        End If
        Campos += " id_vendedor,  "
        Campos += " concepto,     "
        Campos += " moneda,       "
        Campos += " importe,      "
        Campos += " iva,          "
        Campos += " total,        "
        Campos += " tcambio,      "
        Campos += " gpocredito,   "
        Campos += " cargo,        "
        Campos += " abono,        "
        Campos += " cvedocto,     "
        Campos += " saldodocto,   "
        Campos += " folio_aclaracion, "
        Campos += " fum,          "
        Campos += " id_usuario,   "
        Campos += " feccap,       "
        Campos += " autonumsuc,   "
        Campos += " poliza,       "
        Campos += " fechapoliza,  "
        Campos += " apl_contable  "

        Dim MiSql As String = ""
        MiSql = "Insert Into NetCLI_EdoCta (" & Campos & ") Values (" & SqlValores & ")"

        Dim MyCmd As New SqlClient.SqlCommand(MiSql, Glb_cnnServer, Transa)
        RecAfe = MyCmd.ExecuteNonQuery
        Return RecAfe

Err_Renamed:
        MsgBox(Err().Description, MsgBoxStyle.Critical, "Error al Insertar Estado Cuenta Clientes")
        Inserta_NetCLI_EdoCtaOFI = -1
    End Function

    ''' <summary>
    ''' Supplier version of the statement insert. It uses Proveedor, tipopasivo and id_comprador and
    ''' has no gpocredito column, so the caller supplies 30 values, or 32 when CveDocto is "D".
    ''' </summary>
    Public Function Inserta_NetPro_EdoctaOFI(SqlValores As String, CveDocto As String, Transa As SqlClient.SqlTransaction) As Integer
        Dim Campos As String = ""

        On Error GoTo Err_Renamed

        Campos += " cve_documento,"
        Campos += " Proveedor,    "
        Campos += " id_empresa,   "
        Campos += " id_sucursal,  "
        Campos += " ejercicio,    "
        Campos += " fecha,        "
        Campos += " tipopasivo,   "
        Campos += " tipodoc,      "
        Campos += " serie,        "
        Campos += " numero,       "
        Campos += " referencia,   "
        ' As in the client inserts, the two date columns sit after referencia only for CveDocto
        ' "D".
        If CveDocto = "D" Then
            Campos += " fechavence,   "
            Campos += " fechapago,    "
        End If
        Campos += " id_comprador, "
        Campos += " concepto,     "
        Campos += " moneda,       "
        Campos += " importe,      "
        Campos += " iva,          "
        Campos += " total,        "
        Campos += " tcambio,      "
        Campos += " cargo,        "
        Campos += " abono,        "
        Campos += " cvedocto,     "
        Campos += " saldodocto,   "
        Campos += " folio_aclaracion, "
        Campos += " fum,          "
        Campos += " id_usuario,   "
        Campos += " feccap,       "
        Campos += " autonumsuc,   "
        Campos += " poliza,       "
        Campos += " fechapoliza,  "
        Campos += " apl_contable  "

        Dim MiSql As String = ""
        MiSql = "Insert Into NetPro_Edocta (" & Campos & ") Values (" & SqlValores & ")"

        Dim MyCmd As New SqlClient.SqlCommand(MiSql, Glb_cnnServer, Transa)
        RecAfe = MyCmd.ExecuteNonQuery
        Return RecAfe

Err_Renamed:
        MsgBox(Err().Description, MsgBoxStyle.Critical, "Error al Insertar Estado Cuenta Proveedores")
        Inserta_NetPro_EdoctaOFI = -1
    End Function

    ''' <summary>
    ''' Returns the next folio for the company, branch, series and CliPro key, all run inside
    ''' Transa. An existing counter holding 41 is written back as 42 and 42 is returned. A missing
    ''' key gets a new counter row with folio 1 and returns 1, or -1 if that insert fails. Any
    ''' exception returns 0.
    ''' </summary>
    Public Function Sp_NetIncTipoDoctosOFI(VarId_Empresa As String, VarId_Sucursal As String, VarSerie As String, VarCliPro As String, Transa As SqlClient.SqlTransaction) As Long
        Dim MiSql As String
        Dim SqlValores As String
        Dim Bien As Boolean
        Dim Reintentos As Integer = 0
        Dim Folio As Long = 0
        Dim MyData As SqlClient.SqlDataReader = Nothing

        On Error GoTo Err_Renamed

        MiSql = " Select * From TipoDoctos    "
        MiSql = MiSql & " Where id_empresa  = @Id_Empresa    "
        MiSql = MiSql & " And id_sucursal   = @Id_Sucursal   "
        MiSql = MiSql & " And Serie         = @Serie         "
        MiSql = MiSql & " And CliPro        = @CliPro        "

        Bien = False

        Dim Precio As Double
        Precio = 0

        ' Loops until the folio update reports an affected row. Each pass re-reads the counter, so
        ' a retry picks up the latest stored folio.
        While Bien = False
            Dim MyCmd As New SqlClient.SqlCommand(MiSql, Glb_cnnServer, Transa)
            MyCmd.Parameters.AddWithValue("@Id_Empresa", Trim(VarId_Empresa))
            MyCmd.Parameters.AddWithValue("@Id_Sucursal", Trim(VarId_Sucursal))
            MyCmd.Parameters.AddWithValue("@Serie", Trim(VarSerie))
            MyCmd.Parameters.AddWithValue("@CliPro", Trim(VarCliPro))
            MyData = MyCmd.ExecuteReader

            ' The reader is closed before the insert because another command cannot run on the
            ' same connection while the reader is open.
            If MyData.HasRows = False Then
                MyData.Close()
                MyData = Nothing
                MyCmd = Nothing

                ' This -1 is never returned; the branch exits below with 1 or -1, depending on the
                ' insert.
                Folio = -1

                'Inserta Clave de Documento en Tabla de Docuentos Concecutivos
                SqlValores = ""
                ' Values follow Inserta_TipoDoctosOFI's 25 columns in order: key fields, name,
                ' tipo, naturaleza, externa, automatica, cvedocto, folio 1, three zero previous
                ' folios, three previous dates, user, fum, apl_contable and five account fields.
                ' Text is trimmed and apostrophes doubled.
                SqlValores = SqlValores & "'" & Replace(Trim(VarCliPro), "'", "''") & "',"
                SqlValores = SqlValores & "'" & Replace(Trim(VarId_Empresa), "'", "''") & "',"
                SqlValores = SqlValores & "'" & Replace(Trim(VarId_Sucursal), "'", "''") & "',"
                SqlValores = SqlValores & "'" & Replace(Trim(VarSerie), "'", "''") & "',"
                SqlValores = SqlValores & "'" & "CONSECUTIVO " & Replace(Trim(VarSerie), "'", "''") & "',"
                SqlValores = SqlValores & "'" & "COMPRA" & "',"
                ' The CliPro text is lowercased but not trimmed here, so "PRO" selects the
                ' supplier branch (CARGO, cvedocto D). Any other value, including " pro" with a
                ' space, gets ABONO and M.
                If LCase(VarCliPro) = "pro" Then
                    SqlValores = SqlValores & "'" & "CARGO" & "',"
                    SqlValores = SqlValores & "'" & "NO" & "',"
                    SqlValores = SqlValores & "'" & "SI" & "',"
                    SqlValores = SqlValores & "'D',"
                Else
                    SqlValores = SqlValores & "'" & "ABONO" & "',"
                    SqlValores = SqlValores & "'" & "NO" & "',"
                    SqlValores = SqlValores & "'" & "SI" & "',"
                    SqlValores = SqlValores & "'M',"
                End If
                ' The new counter starts at folio 1, which is the value returned for this first
                ' use.
                SqlValores = SqlValores & "1,"
                SqlValores = SqlValores & "0,"
                SqlValores = SqlValores & "0,"
                SqlValores = SqlValores & "0,"
                SqlValores = SqlValores & "'" & Format(Now(), "yyyy/MM/dd HH:mm:ss") & "',"
                SqlValores = SqlValores & "'" & Format(Now(), "yyyy/MM/dd HH:mm:ss") & "',"
                SqlValores = SqlValores & "'" & Format(Now(), "yyyy/MM/dd HH:mm:ss") & "',"
                SqlValores = SqlValores & "'" & Replace(Trim(Glb_Usuario), "'", "''") & "',"
                SqlValores = SqlValores & "'" & Format(Now(), "yyyy/MM/dd HH:mm:ss") & "', "
                SqlValores = SqlValores & "'', "       'Aplico Contable
                SqlValores = SqlValores & "'', "       'Cuenta 1
                SqlValores = SqlValores & "'', "       'Cuenta 2
                SqlValores = SqlValores & "'', "       'Cuenta 3
                SqlValores = SqlValores & "'', "       'Cuenta 4
                SqlValores = SqlValores & "'' "        'Cuenta 5

                ' Returning here skips the update below, so a freshly created counter is not
                ' incremented on this call.
                If Inserta_TipoDoctosOFI(SqlValores, Transa) > 0 Then
                    Return 1
                Else
                    Return -1
                End If
            Else
                ' Positions on the first matching row; if the key matched several rows, only the
                ' first one's folio is used.
                MyData.Read()
            End If

            ' Example: a stored Folio of 41 gives 42. A null Folio would raise an error and send
            ' control to the handler, which returns 0.
            Folio = MyData("Folio") + 1

            Dim MiSqlInc As String
            ' The new folio is written as a quoted literal, and the WHERE clause uses the same
            ' four trimmed parameters as the select, so it targets the row just read.
            MiSqlInc = " Update TipoDoctos Set Folio  = '" & Folio & "' "
            MiSqlInc = MiSqlInc & " Where id_empresa    = @Id_Empresa    "
            MiSqlInc = MiSqlInc & " And id_sucursal     = @Id_Sucursal   "
            MiSqlInc = MiSqlInc & " And Serie           = @Serie         "
            MiSqlInc = MiSqlInc & " And Clipro          = @CliPro        "

            Dim MyCmdInc As New SqlClient.SqlCommand(MiSqlInc, Glb_cnnServer, Transa)
            MyCmdInc.Parameters.AddWithValue("@Id_Empresa", Trim(VarId_Empresa))
            MyCmdInc.Parameters.AddWithValue("@Id_Sucursal", Trim(VarId_Sucursal))
            MyCmdInc.Parameters.AddWithValue("@Serie", Trim(VarSerie))
            MyCmdInc.Parameters.AddWithValue("@CliPro", Trim(VarCliPro))
            RecAfe = MyCmdInc.ExecuteNonQuery

            ' Zero affected rows counts as a failed attempt. After more than 10 failures (the
            ' 11th), a message box is shown and the counter resets, so the loop keeps retrying
            ' until an update succeeds.
            If RecAfe <= 0 Then
                Reintentos = Reintentos + 1
                If Reintentos > 10 Then
                    MsgBox("No se puede lograr incrementar el folio de operación debido a que otro proceso se encuentra utilizando el registro", MsgBoxStyle.Critical, "Error")
                    Reintentos = 0
                End If
            Else
                Bien = True
            End If

            ' The reader must be closed on every pass so the next iteration's ExecuteReader can
            ' run on the connection.
            MyData.Close()
            MyData = Nothing
            MyCmd = Nothing
        End While

        Return Folio

Err_Renamed:
        ' Closes a reader left open by the failure so the connection can still be used by the
        ' caller's transaction.
        If MyData IsNot Nothing AndAlso Not MyData.IsClosed Then MyData.Close()
        MsgBox(Err().Description, MsgBoxStyle.Critical, "Error ( sp_NetIncTipoDoctosOFI )")
        Sp_NetIncTipoDoctosOFI = 0
    End Function

    ''' <summary>
    ''' Expects 25 literal values in column order, as built in Sp_NetIncTipoDoctosOFI, and runs
    ''' inside Transa so the new counter row commits or rolls back with the caller's work.
    ''' </summary>
    Public Function Inserta_TipoDoctosOFI(SqlValores As String, Transa As SqlClient.SqlTransaction) As Integer
        Dim Campos As String = ""

        On Error GoTo Err_Renamed

        Campos += " clipro,       "
        Campos += " id_empresa,   "
        Campos += " id_sucursal,  "
        Campos += " serie,        "
        Campos += " nombre,       "
        Campos += " tipo,         "
        Campos += " naturaleza,   "
        Campos += " externa,      "
        Campos += " automatica,   "
        Campos += " cvedocto,     "
        Campos += " folio,        "
        Campos += " folioant1,    "
        Campos += " folioant2,    "
        Campos += " folioant3,    "
        Campos += " fechaant1,    "
        Campos += " fechaant2,    "
        Campos += " fechaant3,    "
        Campos += " id_usuario,   "
        Campos += " fum,          "
        Campos += " apl_contable, "
        Campos += " cuenta1,      "
        Campos += " cuenta2,      "
        Campos += " cuenta3,      "
        Campos += " cuenta4,      "
        Campos += " cuenta5       "

        Dim MiSql As String = ""
        MiSql = "Insert Into TipoDoctos (" & Campos & ") VALUES (" & SqlValores & ")"

        Dim MyCmd As New SqlClient.SqlCommand(MiSql, Glb_cnnServer, Transa)
        RecAfe = MyCmd.ExecuteNonQuery
        Return RecAfe

Err_Renamed:
        MsgBox(Err().Description, MsgBoxStyle.Critical, "Error al Insertar Tipo Documentos")
        Inserta_TipoDoctosOFI = -1
    End Function

    Public Sub CargaVendedores(Combo As ComboBox, Todos As Boolean)
        Dim MiSql As String = ""

        MiSql += " Select Id_Vendedor                "
        MiSql += " From  Vendedores V                "
        MiSql += " Order By Id_Vendedor, Nombre Asc  "

        Dim MyCmd As New SqlClient.SqlCommand(MiSql, Glb_cnnServer)
        Dim MyData As SqlClient.SqlDataReader
        MyData = MyCmd.ExecuteReader

        Combo.Items.Clear()
        If Todos = True Then
            Combo.Items.Add("TODOS")
        End If

        If MyData.HasRows Then
            While MyData.Read()
                Combo.Items.Add(Trim(MyData.Item("Id_Vendedor")))
            End While
        End If

        ' Closing the reader frees the shared connection for the next command.
        MyData.Close()
        MyCmd = Nothing
        MyData = Nothing

    End Sub

    ''' <summary>
    ''' Inserts one client application row from 13 ordered values, outside any transaction.
    ''' </summary>
    Public Function Inserta_CliAplicacionOFI(SqlValores As String) As Integer
        Dim Campos As String = ""

        On Error GoTo Err_Renamed

        Campos += " Cve_movimiento,   "
        Campos += " Numero,           "
        Campos += " Cve_documento,    "
        Campos += " Id_cliente,       "
        Campos += " Fecha,        "
        Campos += " Cve_aplico,   "
        Campos += " Cargo,        "
        Campos += " Abono,        "
        Campos += " Fum,          "
        Campos += " Id_usuario,   "
        Campos += " FecCap,       "
        Campos += " Referencia,   "
        Campos += " Autonumsuc    "


        Dim MiSql As String = ""

        MiSql = "Insert Into CliAplicacion (" & Campos & ") Values (" & SqlValores & ")"
        Dim MyCmd As New SqlClient.SqlCommand(MiSql, Glb_cnnServer)
        RecAfe = MyCmd.ExecuteNonQuery
        Return RecAfe

Err_Renamed:
        MsgBox(Err().Description, MsgBoxStyle.Critical, "Al insertar en Aplicacion de Clientes")
        Inserta_CliAplicacionOFI = -1
    End Function

    ''' <summary>
    ''' Same 13-column layout as Inserta_CliAplicacionOFI, but it writes NetCliAplicacion inside
    ''' Transa, so it is only kept if the caller commits.
    ''' </summary>
    Public Function Inserta_NetCliAplicacionOFI(SqlValores As String, Transa As SqlClient.SqlTransaction) As Integer
        Dim Campos As String = ""

        On Error GoTo Err_Renamed

        Campos += " Cve_Movimiento,   "
        Campos += " Numero,           "
        Campos += " Cve_documento,    "
        Campos += " Id_cliente,       "
        Campos += " Fecha,            "
        Campos += " Cve_aplico,       "
        Campos += " Cargo,            "
        Campos += " Abono,            "
        Campos += " Fum,              "
        Campos += " Id_usuario,       "
        Campos += " FecCap,           "
        Campos += " Referencia,       "
        Campos += " Autonumsuc        "


        Dim MiSql As String = ""

        MiSql = "Insert Into NetCliAplicacion (" & Campos & ") Values (" & SqlValores & ")"
        Dim MyCmd As New SqlClient.SqlCommand(MiSql, Glb_cnnServer, Transa)
        RecAfe = MyCmd.ExecuteNonQuery
        Return RecAfe

Err_Renamed:
        MsgBox(Err().Description, MsgBoxStyle.Critical, "Error ( Inserta_NetCliAplicacionOFI )")
        Inserta_NetCliAplicacionOFI = -1
    End Function

    ''' <summary>
    ''' Supplier counterpart of the application insert, with Proveedor in place of Id_cliente. The
    ''' caller still supplies 13 values, written inside Transa.
    ''' </summary>
    Public Function Inserta_NetProAplicacionOFI(SqlValores As String, Transa As SqlClient.SqlTransaction) As Integer
        Dim Campos As String = ""

        On Error GoTo Err_Renamed

        Campos += " Cve_Movimiento,   "
        Campos += " Numero,           "
        Campos += " Cve_Documento,    "
        Campos += " Proveedor,    "
        Campos += " Fecha,        "
        Campos += " Cve_aplico,   "
        Campos += " Cargo,        "
        Campos += " Abono,        "
        Campos += " Fum,          "
        Campos += " Id_usuario,   "
        Campos += " FecCap,       "
        Campos += " Referencia,   "
        Campos += " Autonumsuc    "


        Dim MiSql As String = ""

        MiSql = "Insert Into NetProAplicacion (" & Campos & ") Values (" & SqlValores & ")"
        Dim MyCmd As New SqlClient.SqlCommand(MiSql, Glb_cnnServer, Transa)
        RecAfe = MyCmd.ExecuteNonQuery
        Return RecAfe

Err_Renamed:
        MsgBox(Err().Description, MsgBoxStyle.Critical, " Error ( Inserta_NetProAplicacionOFI )")
        Inserta_NetProAplicacionOFI = -1
    End Function

    ''' <summary>
    ''' Inserts the deposit request header from 30 ordered values with no transaction. Its
    ''' Movimiento value is the one the detail and application rows below carry in their movimiento
    ''' column.
    ''' </summary>
    Public Function Inserta_SolDepositoOFI(SqlValores As String) As Integer
        Dim Campos As String = ""

        On Error GoTo Err_Renamed

        Campos += " Movimiento,   "
        Campos += " Id_cuenta,    "
        Campos += " Id_empresa,   "
        Campos += " Id_sucursal,  "
        Campos += " Autonumsuc,   "
        Campos += " Folio,        "
        Campos += " Fecha,        "
        Campos += " Fecha_deposito,"
        Campos += " Estatus,      "
        Campos += " Retenido,     "
        Campos += " Concepto,     "
        Campos += " Total,        "
        Campos += " Sub_comision, "
        Campos += " Iva_comision, "
        Campos += " Id_cuenta_origen,     "
        Campos += " Id_empresa_origen,    "
        Campos += " Id_sucursal_origen,   "
        Campos += " Tipo,         "
        Campos += " Crypt,        "
        Campos += " Opero,        "
        Campos += " Fecha_opero,  "
        Campos += " Apl_contable, "
        Campos += " Poliza,       "
        Campos += " Fecha_poliza, "
        Campos += " Id_ccosto,    "
        Campos += " Flujo,        "
        Campos += " Fum,          "
        Campos += " Id_usuario,   "
        Campos += " plaza_deposito,   "
        Campos += " referencia        "
        Dim MiSql As String = ""

        MiSql = "Insert Into SolDeposito (" & Campos & ") Values (" & SqlValores & ")"
        Dim MyCmd As New SqlClient.SqlCommand(MiSql, Glb_cnnServer)
        RecAfe = MyCmd.ExecuteNonQuery
        Return RecAfe

Err_Renamed:
        MsgBox(Err().Description, MsgBoxStyle.Critical, "Error al Insertar SolDeposito")
        Inserta_SolDepositoOFI = -1
    End Function

    ''' <summary>
    ''' Inserts one deposit detail row from 22 ordered values, keyed by movimiento and renglon. It
    ''' runs outside any transaction, so a failure here leaves any header already inserted in place.
    ''' </summary>
    Public Function Inserta_SolDepositoDetOFI(SqlValores As String) As Integer
        Dim Campos As String = ""

        On Error GoTo Err_Renamed

        Campos += " movimiento,   "
        Campos += " renglon,      "
        Campos += " agrupacion,   "
        Campos += " id_cuenta,    "
        Campos += " autonumsuc,   "
        Campos += " tipo,         "
        Campos += " id_banco,     "
        Campos += " cuenta,       "
        Campos += " referencia,   "
        Campos += " anombrede,    "
        Campos += " total,        "
        Campos += " sub_comision, "
        Campos += " iva_comision, "
        Campos += " id_cliente,   "
        Campos += " concepto,     "
        Campos += " apl_contable, "
        Campos += " poliza,       "
        Campos += " fecha_poliza, "
        Campos += " id_ccosto,    "
        Campos += " flujo,        "
        Campos += " fum,          "
        Campos += " id_usuario    "
        Dim MiSql As String = ""

        MiSql = "Insert Into SolDepositoDet (" & Campos & ") Values (" & SqlValores & ")"
        Dim MyCmd As New SqlClient.SqlCommand(MiSql, Glb_cnnServer)
        RecAfe = MyCmd.ExecuteNonQuery
        Return RecAfe

Err_Renamed:
        MsgBox(Err().Description, MsgBoxStyle.Critical, "Error al Insertar SolDeposito")
        Inserta_SolDepositoDetOFI = -1
    End Function

    ''' <summary>
    ''' Inserts one application of a deposit line to a client document from 8 ordered values,
    ''' sharing movimiento and renglon with the detail row. On error it returns -1 like the other
    ''' inserts.
    ''' </summary>
    Public Function Inserta_SolDepositoAplOFI(SqlValores As String) As Integer
        On Error GoTo Err_Renamed

        Dim Campos As String = ""

        Campos += " movimiento,   "
        Campos += " renglon,      "
        Campos += " cve_documento,"
        Campos += " id_cliente,   "
        Campos += " importe,      "
        Campos += " apl_contable, "
        Campos += " id_usuario,   "
        Campos += " fum           "

        Dim MiSql As String = ""
        MiSql = "Insert Into SolDepositoApl (" & Campos & ") Values (" & SqlValores & ")"
        Dim MyCmd As New SqlClient.SqlCommand(MiSql, Glb_cnnServer)
        RecAfe = MyCmd.ExecuteNonQuery
        Return RecAfe

Err_Renamed:
        MsgBox(Err().Description, MsgBoxStyle.Critical, "Error al Insertar SolDeposito")
        Inserta_SolDepositoAplOFI = -1
    End Function
End Module
