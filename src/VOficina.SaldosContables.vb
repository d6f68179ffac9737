' Builds an HTML notification email summarizing one ranch's activities for a given date, and runs
' a set of SQL Server reads and writes for diesel movements, accounting balances, journal totals,
' active employee counts and parameter updates. Each database method runs on the shared
' Glb_cnnServer connection, binds its filter values as command parameters (mostly trimmed
' strings), and traps failures with On Error. On failure it shows a message box and returns a
' neutral value (0, False or 1) instead of throwing. The email builder wraps row HTML produced by
' three table helpers inside its own fixed header, section bands and footer.
Partial Module VOficina
    ''' <summary>
    ''' Returns one HTML string in three parts: a banner table, a four-column body table with
    ''' comment, irrigation, tractor activity and diesel sections, and a support footer table.
    ''' Rancho and Fecha are only printed and passed to the helpers; they are not validated or
    ''' parsed here.
    ''' </summary>
    Public Function MensajeNetRanchos(
                                 ByVal Rancho As String,
                          ByVal Fecha As String,
                                ByVal TituloCuerpoCorreo As String,
                                  ByVal Comentarios As String
                                ) As String

        Dim MensajeCorreo As String = ""
        Dim Encabezado As String = ""

        MensajeCorreo = ""
        ' The banner is appended to MensajeCorreo directly, not to cuerpo, so the later
        ' carriage-return and tab replacement never touches it.
        MensajeCorreo += "<table class=MsoTableGrid border=1 cellspacing=0 cellpadding=0 width='100%' style='width:100.0%;background:#FBBD00;border-collapse:collapse;border:none'>"
        MensajeCorreo += "<tr style='height:2.0cm;mso-height-rule:exactly'>"
        MensajeCorreo += "<td width='100%' style='width:100.0%; text-align:center; border:solid windowtext 1.0pt;padding:0cm 5.4pt 0cm 5.4pt;height:2.0cm;mso-height-rule:exactly'>"
        MensajeCorreo += "<H1><b>ALBENO HERMANOS SPR DE RL DE CV<b></H1>"
        MensajeCorreo += "</td></tr></table>"

        Dim cuerpo As String = ""

        cuerpo += "<br>"
        cuerpo += "<table align='center' width='100%' border='1'>"
        cuerpo += "<tr><td colspan='4' align='center' width='100%' bgcolor='#40FF00'><h3>Mensaje de Correo enviado Desde NetRanchos<h3></td></tr>"
        cuerpo += "<tr>"
        cuerpo += "<td>Fecha y Hora que se Reporto :</td>"
        ' The report timestamp is the local clock when the message is built, independent of the
        ' Fecha argument, which is shown separately as the report date.
        cuerpo += "<td colspan='3'>" & Format(Date.Now, "dd/MM/yyyy HH:mm:ss") & "</td>"
        cuerpo += "</tr>"
        cuerpo += "<tr>"
        cuerpo += "<td>Actividades del Rancho :</td>"
        cuerpo += "<td colspan='3'>" & Trim(Rancho) & "</td>"
        cuerpo += "</tr>"
        cuerpo += "<tr>"
        cuerpo += "<td>Fecha del Reporte :</td>"
        cuerpo += "<td colspan='3'>" & Trim(Fecha) & "</td>"
        cuerpo += "</tr>"
        cuerpo += "<tr>"
        cuerpo += "<td>Informe Enviado Por :</td>"
        ' The sender name comes from the global Glb_NombreUsuario, so it must be set before this
        ' is called or the cell is empty.
        cuerpo += "<td colspan='3'>" & Trim(Glb_NombreUsuario) & "</td>"
        cuerpo += "</tr>"
        cuerpo += "<tr><td colspan='4' align='center' width='100%' bgcolor='#40FF00'>.</td></tr>"

        cuerpo += "<tr>"
        ' The inner Trim calls clean the arguments, and the outer Trim only strips the ends of the
        ' whole title. For example, Rancho " Norte " gives "...Realizadas En (Norte) El Dia
        ' (...)".
        cuerpo += "<td colspan = '4' align='center' width='100%' bgcolor='#F4FA58'><h3>" & Trim("Comentarios Sobre las Actividades Realizadas En (" & Trim(Rancho) & ") El Dia (" & Trim(Fecha) & ")") & "<h3></td>"
        cuerpo += "</tr>"
        cuerpo += "<tr>"
        cuerpo += "<td colspan = '4' align='center' width='100%'>" & Trim(Comentarios) & "</td>"
        cuerpo += "</tr>"
        cuerpo += "<tr><td colspan='4' align='center' width='100%' bgcolor='#F4FA58'>.</td></tr>"

        cuerpo += "<tr>"
        cuerpo += "<td colspan='4' align='center' bgcolor='#81DAF5'><b><h3>" & Trim("Listado de Riegos Realizados En (" & Trim(Rancho) & ") El Dia (" & Trim(Fecha) & ")") & "<h3></b></td>"
        cuerpo += "</tr>"
        cuerpo += "<tr>"
        cuerpo += "<td width='20%' align='center'><b>Fecha<b></td>"
        cuerpo += "<td width='40%' align='center'><b>Rancho<b></td>"
        cuerpo += "<td width='20%' align='center'><b>Tabla<b></td>"
        cuerpo += "<td width='20%' align='center'><b>Usuario<b></td>"
        cuerpo += "</tr>"
        ' The helper's HTML is spliced between this section's column headers and its closing
        ' colored band, so its rows must fit the four-column layout of the table.
        cuerpo += TablaDeRiegosHtml(Rancho, Fecha)
        cuerpo += "<tr>"
        cuerpo += "<td colspan='4' align='center' bgcolor='#81DAF5'><b><h3>.<h3></b></td>"
        cuerpo += "</tr>"

        cuerpo += "<tr>"
        cuerpo += "<td colspan='4' align='center' bgcolor='#F79F81'><b><h3>" & Trim("Actividades de Tractor Realizadas En (" & Trim(Rancho) & ") El Dia (" & Trim(Fecha) & ")") & "<h3></b></td>"
        cuerpo += "</tr>"
        cuerpo += "<tr>"
        cuerpo += "<td width='20%' align='center'><b>Tabla<b></td>"
        cuerpo += "<td width='40%' align='center'><b>Actividad<b></td>"
        cuerpo += "<td width='20%' align='center'><b>Tractor<b></td>"
        cuerpo += "<td width='20%' align='center'><b>Modelo<b></td>"
        cuerpo += "</tr>"
        cuerpo += TablaDeActividadesHtml(Rancho, Fecha)
        cuerpo += "<tr>"
        cuerpo += "<td colspan='4' align='center' bgcolor='#F79F81'><b><h3>.<h3></b></td>"
        cuerpo += "</tr>"

        cuerpo += "<tr>"
        cuerpo += "<td colspan='4' align='center' bgcolor='#B18904'><b><h3>" & Trim("Consumo de Diesel de Tractores en (" & Trim(Rancho) & ") El Dia (" & Trim(Fecha) & ")") & "<h3></b></td>"
        cuerpo += "</tr>"
        cuerpo += "<tr>"
        cuerpo += "<td width='20%' align='center'><b>Sucursal<b></td>"
        ' The middle header spans two columns, so the diesel section still totals four columns and
        ' lines up with the other sections.
        cuerpo += "<td ColSpan='2' width='70%' align='center'><b>Numero de Unidad / Operador / Actividad <b></td>"
        cuerpo += "<td width='10%' align='center'><b>Litros<b></td>"
        cuerpo += "</tr>"
        cuerpo += TablaDeConsumosDieselRanchosHtml(Rancho, Fecha)
        cuerpo += "<tr>"
        cuerpo += "<td colspan='4' align='center' bgcolor='#B18904'><b><h3>.<h3></b></td>"
        cuerpo += "</tr>"
        cuerpo += "</table><hr>"

        ' This runs after all helper output and Comentarios are in cuerpo, so any carriage return
        ' from them becomes a line break. A CRLF pair leaves "<br>" followed by the bare line
        ' feed, and tabs also become line breaks rather than spacing.
        cuerpo = Replace(cuerpo, vbCr, "<br>")
        cuerpo = Replace(cuerpo, vbTab, "<br>")

        MensajeCorreo += cuerpo

        'Por favor no modificar estos datos sin consultar al departamento de sistemas, ya que pueden generar 
        'problemas con el envio de correos.
        MensajeCorreo += "<table align='center' width='100%' bgcolor = '#FFBF00' border='1'>"
        MensajeCorreo += "<tr><td width='100%' align='center'><b><h4>Dudas o Sugerencias acerca del Funcionamiento del Sistema Enviar Correo a : <h4><b></td></tr>"
        MensajeCorreo += "<tr><td width='100%' align='center'><b><h4><a href='mailto:soporte@agricola.example'>ISC Juan Pérez López</a><h4><b></td></tr>"
        MensajeCorreo += "</table>"

        Return MensajeCorreo

    End Function
    ''' <summary>
    ''' Inserts one row into RanchosCombustible and returns True on success. On any error it shows a
    ''' message box and returns False, so the caller only sees the Boolean.
    ''' </summary>
    Public Function InsertaMovimientoDiesel(ByVal Rancho As String,
                                         ByVal Sucursal As String,
                                         ByVal Fecha As String,
                                         ByVal Unidad As String,
                                         ByVal Actividad As String,
                                            ByVal Operador As String,
                                            ByVal Cantidad As String,
                                            ByVal Hectareas As String,
                                            ByVal Comentarios As String,
                                            ByVal TipoMov As String
                                         ) As Boolean
        On Error GoTo hayerror
        Dim cmd As SqlClient.SqlCommand
        Dim sSql As String = ""

        sSql += " Insert Into   "
        sSql += " RanchosCombustible    "
        sSql += " (Rancho,      "
        sSql += " Sucursal,     "
        sSql += " Fecha,        "
        sSql += " Unidad,       "
        sSql += " Actividad,    "
        sSql += " Operador,     "
        sSql += " Cantidad,     "
        sSql += " Hectareas,    "
        sSql += " Comentarios,  "
        sSql += " TipoMov,      "
        sSql += " Fum,          "
        sSql += " Id_Usuario )  "
        sSql += " Values     (  "
        sSql += " @Rancho,       "
        sSql += " @Sucursal,     "
        sSql += " @Fecha,        "
        sSql += " @Unidad,       "
        sSql += " @Actividad,    "
        sSql += " @Operador,     "
        sSql += " @Cantidad,     "
        sSql += " @Hectareas,    "
        sSql += " @Comentarios,  "
        sSql += " @TipoMov,      "
        sSql += " @Fum,   "
        sSql += " @Id_Usuario)                         "


        ' Glb_cnnServer must already be open; ExecuteNonQuery on a closed connection raises an
        ' error, which lands in hayerror.
        cmd = New SqlClient.SqlCommand(sSql, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Rancho", Trim(Rancho))
        cmd.Parameters.AddWithValue("@Sucursal", Trim(Sucursal))
        cmd.Parameters.AddWithValue("@Fecha", Trim(Fecha))
        cmd.Parameters.AddWithValue("@Unidad", Trim(Unidad))
        cmd.Parameters.AddWithValue("@Actividad", Trim(Actividad))
        cmd.Parameters.AddWithValue("@Operador", Trim(Operador))
        ' Cantidad and Hectareas are sent as strings, so AddWithValue types them as text and any
        ' numeric conversion happens on the server against the column types.
        cmd.Parameters.AddWithValue("@Cantidad", Trim(Cantidad))
        cmd.Parameters.AddWithValue("@Hectareas", Trim(Hectareas))
        cmd.Parameters.AddWithValue("@Comentarios", Trim(Comentarios))
        cmd.Parameters.AddWithValue("@TipoMov", Trim(TipoMov))
        ' Fum is stamped with today's date as a "yyyy/MM/dd" string, regardless of the Fecha of
        ' the movement.
        cmd.Parameters.AddWithValue("@Fum", Format(Date.Today, "yyyy/MM/dd"))
        ' A Nothing Glb_Usuario is sent as an empty string rather than as NULL.
        cmd.Parameters.AddWithValue("@Id_Usuario", If(Glb_Usuario, ""))
        cmd.ExecuteNonQuery()
        cmd = Nothing
        Return True
hayerror:
        cmd = Nothing
        InsertaMovimientoDiesel = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( InsertaMovimientoDiesel )")
        Exit Function
    End Function
    ''' <summary>
    ''' Returns the opening balance of the month containing Fecha by reading the previous month's
    ''' balance column from CtbSaldos for Fecha's fiscal year. It returns 0 when nothing matches or
    ''' on error.
    ''' </summary>
    Public Function saldo_inicial(ByVal id_Empresa As String,
                                  ByVal id_Sucursal As String,
                                  ByVal Cuenta As String,
                                  ByVal Fecha As Date) As Decimal
        On Error GoTo hayerror
        Dim sEjercicio As String = Year(Fecha)
        Dim sMes As String = Month(Fecha)
        Dim sMesInicial As String
        Dim smescorto As String

        ' The month number minus one is zero-padded. For Fecha in month 3, sMes is "3" and
        ' sMesInicial is "02", which pubMesCorto maps to the short month name used in the column
        ' name.
        sMesInicial = Format(Val(sMes) - 1, "00")
        If sMesInicial = "00" Then
            ' For January there is no previous month in the year, so the carried-forward column
            ' saldo_ant is used instead.
            smescorto = "ant"
        Else
            smescorto = LCase(pubMesCorto(sMesInicial))
        End If
        Dim sSql As String = " Select C.id_cuentactb,      "
        sSql += " C.id_mayor,           "
        sSql += " C.nombre As Nombre,   "
        ' The month suffix is concatenated into the column name, since a column cannot be a
        ' parameter; smescorto must therefore match an existing saldo_ column.
        sSql += " sum(saldo_" & smescorto & " ) As Saldo_ant1,           "
        sSql += " SubString (C.naturaleza, 1, 1) As Naturaleza  "
        sSql += " From  Cuentasctb C,CtbSaldos S                "
        sSql += " Where S.id_cuentactb  = C.id_cuentactb        "
        sSql += " And   S.id_empresa    = C.id_empresa          "
        sSql += " And   S.id_empresa    = @id_Empresa"
        If Trim(UCase(id_Sucursal)) <> "" And
           Trim(UCase(id_Sucursal)) <> "TODOS" And
           Trim(UCase(id_Sucursal)) <> "TODAS" Then
            sSql += " And   S.id_sucursal    = @id_Sucursal"
        End If
        sSql += " And   C.afectable     = 'SI'                  "
        ' LIKE uses @Cuenta exactly as passed, so the caller must include any wildcards. A Nothing
        ' account becomes an empty pattern.
        sSql += " And   C.id_cuentactb LIKE @Cuenta    "
        sSql += " And   S.ejercicio = @Ejercicio             "
        sSql += " Group By C.id_mayor, C.id_cuentactb,  "
        sSql += " C.Nombre, "
        sSql += " SubString (C.Naturaleza, 1, 1)        "

        Dim cmd As New SqlClient.SqlCommand(sSql, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@id_Empresa", Trim(id_Empresa))
        cmd.Parameters.AddWithValue("@id_Sucursal", Trim(id_Sucursal))
        cmd.Parameters.AddWithValue("@Cuenta", If(Cuenta, ""))
        cmd.Parameters.AddWithValue("@Ejercicio", sEjercicio)
        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
        ' The query groups by account, but only the first row returned is read, so a pattern
        ' matching several accounts yields just one account's balance.
        If dr.HasRows Then
            dr.Read()
            saldo_inicial = Valor(dr("Saldo_ant1"))
        Else
            saldo_inicial = 0
        End If
        dr.Close()
        dr = Nothing
        cmd = Nothing
        Exit Function
hayerror:
        saldo_inicial = 0
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( SaldoIncial )")
        Exit Function
    End Function
    ''' <summary>
    ''' Sums the Debe and Haber columns of the captured journal entry detail for one company and
    ''' entry. It returns the debit total when Tipo is "DEBE" (after trimming, in any case) and the
    ''' credit total for any other Tipo.
    ''' </summary>
    Public Function TotalDebeHaberPolizaCaptura(ByVal Empresa As String, ByVal Poliza As String, ByVal Tipo As String) As Decimal
        On Error GoTo hayerror
        Dim sSql As String = " Select "
        ' An aggregate without GROUP BY always returns one row, and COALESCE turns the NULL sum of
        ' zero matching lines into 0. An unknown Poliza therefore yields 0 rather than an error.
        sSql += " CoalEsce(Sum(Debe),0) As Total_Debe,   "
        sSql += " CoalEsce(Sum(Haber),0) As Total_Haber  "
        sSql += " From PolizasCapturaDet PD  "
        sSql += " Where PD.id_empresa = @Empresa "
        sSql += " And Poliza = @Poliza             "

        Dim cmd As New SqlClient.SqlCommand(sSql, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Empresa", Trim(Empresa))
        cmd.Parameters.AddWithValue("@Poliza", If(Poliza, ""))
        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader()
        TotalDebeHaberPolizaCaptura = 0
        If dr.HasRows Then
            dr.Read()
            If UCase(Trim(Tipo)) = "DEBE" Then
                TotalDebeHaberPolizaCaptura = dr("Total_Debe")
            Else
                TotalDebeHaberPolizaCaptura = dr("Total_Haber")
            End If
        End If
        dr.Close()
        dr = Nothing
        cmd = Nothing
        Exit Function
hayerror:
        TotalDebeHaberPolizaCaptura = 0
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( TotalDebeHaberPoliza )")
        Exit Function
    End Function
    ''' <summary>
    ''' Totals posted debits or credits from Polizasdet for a company over a date range and an
    ''' account range, optionally for one branch. It returns the result as Object straight from the
    ''' reader.
    ''' </summary>
    Public Function DebeOHaberAcumulado(ByVal Empresa As String,
                                        ByVal Sucursal As String,
                                        ByVal Cuenta As String,
                                        ByVal CuentaFinal As String,
                                        ByVal FechaIni As String,
                                        ByVal FechaFin As String,
                                        ByVal Nivel As String,
                                        ByVal DebeOHaber As String) As Object
        On Error GoTo hayerror
        Dim cmd As SqlClient.SqlCommand
        Dim sSql As String = ""

        sSql += " Select    "
        sSql += " CoalEsce (Sum (Debe ),0) As TotalDebe,    "
        sSql += " CoalEsce (Sum (Haber),0) As TotalHaber    "
        sSql += " From Polizasdet PD, CuentasCtb C          "
        sSql += " Where C.id_cuentactb = PD.id_cuentactb    "
        sSql += " And PD.Id_Empresa = C.id_empresa          "
        sSql += " And PD.id_Empresa = @Empresa"

        If Trim(Sucursal) <> "" _
            And Trim(Sucursal) <> "TODOS" _
            And Trim(Sucursal) <> "TODAS" Then
            sSql += " And PD.id_Sucursal = @Sucursal"
        End If
        ' The account matches anywhere as a substring and is also capped by string comparison. For
        ' example, Cuenta "110" with CuentaFinal "2999" admits "1101" and "2110" but not "3110".
        sSql += " And Pd.id_cuentactb Like('%' + @Cuenta + '%')"
        sSql += " And Pd.id_cuentactb <= @CuentaFinal"
        sSql += " And PD.Fecha >= @FechaIni  "
        sSql += " And PD.Fecha <= @FechaFin  "
        ' Dates and Nivel are bound as trimmed strings, so the server converts them to the column
        ' types when comparing.
        sSql += " And Nivel >= @Nivel        "

        cmd = New SqlClient.SqlCommand(sSql, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Empresa", Trim(Empresa))
        cmd.Parameters.AddWithValue("@Sucursal", Trim(Sucursal))
        cmd.Parameters.AddWithValue("@Cuenta", Trim(Cuenta))
        cmd.Parameters.AddWithValue("@CuentaFinal", Trim(CuentaFinal))
        cmd.Parameters.AddWithValue("@FechaIni", Trim(FechaIni))
        cmd.Parameters.AddWithValue("@FechaFin", Trim(FechaFin))
        cmd.Parameters.AddWithValue("@Nivel", Trim(Nivel))
        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
        If dr.HasRows Then
            dr.Read()
            ' Only an exact "DEBE" selects debits; any other value, including "debe", returns the
            ' credit total.
            If Trim(DebeOHaber) = "DEBE" Then
                DebeOHaberAcumulado = dr("TotalDebe")
            Else
                DebeOHaberAcumulado = dr("TotalHaber")
            End If
        Else
            DebeOHaberAcumulado = 0
        End If
        dr.Close()
        dr = Nothing
        cmd = Nothing
        Exit Function
hayerror:
        DebeOHaberAcumulado = 0
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( DebeOHaberAcumulado )")
        Exit Function
    End Function
    ''' <summary>
    ''' Counts active employees linked to the global company Glb_Id_Empresa through an active
    ''' relation row, optionally narrowed by type and department. It returns 0 on error.
    ''' </summary>
    Public Function DameEmpleadosActivos(ByVal Depto As String, ByVal Tipo As String) As Integer
        On Error GoTo hayerror

        Dim cadSql As String = ""

        cadSql += " Select CoalEsce(COUNT (*),0 ) As Empleados "
        cadSql += " From Nom_Empleados E "
        cadSql += " Inner Join Nom_Rel_Emp_Emp r on   e.id_empleado=r.id_empleado "
        cadSql += " And R.id_empresa = @Id_Empresa And r.Estatus=1 "
        cadSql += " WHERE E.Estatus ='ACTIVO'   "

        If UCase(Trim(Tipo)) <> "TODOS" And UCase(Trim(Tipo)) <> "TODAS" Then
            cadSql += " And Tipo = @Tipo   "
        End If
        ' Depto is compared trimmed here and bound trimmed below, so " 00" means all departments.
        If Trim(Depto) <> "00" Then
            cadSql += " And Cve_Depto = @Depto"
        End If

        Dim cmd As New SqlClient.SqlCommand(cadSql, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Id_Empresa", If(Glb_Id_Empresa, ""))
        ' Both parameters are bound whether or not their filter was added. An unreferenced
        ' parameter is simply ignored by the query.
        cmd.Parameters.AddWithValue("@Tipo", Trim(Tipo))
        cmd.Parameters.AddWithValue("@Depto", Trim(Depto))
        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
        DameEmpleadosActivos = 0
        If dr.HasRows Then
            dr.Read()
            ' The count is trimmed and converted through its string form; COALESCE guarantees a
            ' value, so an empty match gives 0.
            DameEmpleadosActivos = CInt(Trim(dr("Empleados")))
        End If
        dr.Close()
        dr = Nothing
        cmd = Nothing
        Exit Function
hayerror:
        cmd = Nothing
        dr = Nothing
        DameEmpleadosActivos = 0
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( DameEmpleadosActivos )")
        Exit Function

    End Function
    ''' <summary>
    ''' Returns how many detail lines in PolizasDet and PolizasCapturaDet reference the account for
    ''' the company. Zero means no posted or captured entry uses it.
    ''' </summary>
    Public Function CuentaContableSePuedeEliminar(ByVal id_empresa As String, ByVal id_cuentactb As String) As Integer
        Dim Cuenta As Integer
        On Error GoTo hayerror
        Dim sSql As String = ""


        sSql += " Select CoalEsce(Count(*),0) As Cuenta             "
        sSql += " From PolizasDet   "
        sSql += " Where id_empresa  = @id_empresa    "
        sSql += " And id_cuentactb  = @id_cuentactb  "

        Dim cmd As New SqlClient.SqlCommand(sSql, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@id_empresa", Trim(id_empresa))
        cmd.Parameters.AddWithValue("@id_cuentactb", Trim(id_cuentactb))
        ' Cuenta starts at the Integer default of 0, so after this line it holds just the
        ' posted-entry count.
        Cuenta = Cuenta + CInt(cmd.ExecuteScalar)

        sSql = ""
        sSql += " Select CoalEsce(COUNT(*),0) As Cuenta             "
        sSql += " From PolizasCapturaDet        "
        sSql += " Where id_empresa = @id_empresa     "
        sSql += " And id_cuentactb  = @id_cuentactb  "

        Dim cmdPolCap As New SqlClient.SqlCommand(sSql, Glb_cnnServer)
        cmdPolCap.Parameters.AddWithValue("@id_empresa", Trim(id_empresa))
        cmdPolCap.Parameters.AddWithValue("@id_cuentactb", Trim(id_cuentactb))
        ' The captured-entry count is added to the posted one. For example, 2 posted lines and 1
        ' captured line return 3.
        Return Cuenta + CInt(cmdPolCap.ExecuteScalar)
hayerror:
        cmd = Nothing
        ' The error path returns 1, a nonzero result that reads the same as an account in use.
        CuentaContableSePuedeEliminar = 1
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( CuentaContableSePuedeEliminar )")
        Exit Function
    End Function
    ''' <summary>
    ''' Sets both the local and remote values of one NetParametros row inside the caller's
    ''' transaction. It returns True when the update runs and False on error.
    ''' </summary>
    Public Function ActualizaNetParametro(ByVal Parametro As String,
                                          ByVal ValorLocal As String,
                                          ByVal ValorRemoto As String,
                                          ByVal Transa As SqlClient.SqlTransaction) As Boolean
        On Error GoTo Hayerror
        Dim sSql As String = ""

        sSql += " Update NetParametros "
        sSql += " Set Valor         = @ValorLocal ,     "
        sSql += " Valor2            = @ValorRemoto"
        sSql += " Where Parametro   = @Parametro   "

        ' The command joins Transa, so committing or rolling back is left to the caller. Transa
        ' must belong to Glb_cnnServer for the command to run.
        Dim cmd As New SqlClient.SqlCommand(sSql, Glb_cnnServer, Transa)
        cmd.Parameters.AddWithValue("@ValorLocal", Trim(ValorLocal))
        cmd.Parameters.AddWithValue("@ValorRemoto", Trim(ValorRemoto))
        cmd.Parameters.AddWithValue("@Parametro", Trim(Parametro))
        ' The affected row count is not checked, so an unknown Parametro still returns True.
        cmd.ExecuteNonQuery()
        Return True
Hayerror:

        cmd = Nothing
        ActualizaNetParametro = False
        ' The error path also sets ActualizaXmlParametrosTodos to False, in addition to this
        ' function's own result.
        ActualizaXmlParametrosTodos = False
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( ActualizaNetParametro )")
        Exit Function

    End Function

End Module
