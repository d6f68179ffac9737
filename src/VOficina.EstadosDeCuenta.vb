' Keeps customer and supplier statements of account in SQL Server through the shared connection
' Glb_cnnServer: it sums outstanding balances, fills combo boxes with document series and types,
' and checks whether a document has applications. Each query is built as text, run with a
' SqlCommand, and read through a SqlDataReader that is closed before the function returns.
' pubActSaldoCLIOFI posts a charge and a credit to a customer's yearly balance row in CliSaldos.
' It first makes sure the row exists, inserting it through Inserta_CliSaldosOFI when needed, then
' carries the movement forward to later months and years, and finally updates Clientes.Saldo. Most
' routines trap errors with On Error, show a message box and return a neutral value instead of
' raising.
Imports System.Data.SqlClient

Partial Module VOficina

#Region "Entradas Salidas"

#Region "Estados de Cuenta"

    ''' <summary>
    ''' Sums SaldoDocto for the customer's 'D' rows in NetCLI_EdoCta whose due date is before
    ''' VarFecha, giving the overdue balance; any error returns 0 after a message box.
    ''' </summary>
    Public Function NetSaldoClienteVencido(VarCliente As String, VarFecha As String) As Decimal
        On Error GoTo ErrorCalculaNetSaldoClienteVENCIDODOS
        Dim Sql As String = ""
        ' COALESCE over an ungrouped SUM always yields exactly one row, so a customer with no
        ' matching documents gives 0, not NULL.
        Sql = Sql & " Select CoalEsce (Sum(SaldoDocto),0) As Neto       "
        Sql = Sql & " From NetCLI_EdoCta CEC     "
        Sql = Sql & " Where CEC.id_Cliente = @Cliente "
        ' Strictly less than: a document due on VarFecha itself is not yet counted as overdue,
        ' unlike the <= date filters used by the other balance functions.
        Sql = Sql & " And CEC.FechaVence  < @Fecha    "
        Sql = Sql & " And CEC.CveDocto     = 'D' "

        Dim CmdDI As New SqlCommand(Sql, Glb_cnnServer)
        ' Both arguments go to the server as trimmed text, so the date comparison depends on SQL
        ' Server converting VarFecha's string format to a date.
        CmdDI.Parameters.AddWithValue("@Cliente", Trim(VarCliente))
        CmdDI.Parameters.AddWithValue("@Fecha", Trim(VarFecha))
        Dim DtrDI As SqlDataReader = CmdDI.ExecuteReader

        NetSaldoClienteVencido = 0
        If DtrDI.HasRows Then
            DtrDI.Read()
            ' Neto comes back as an Object and is converted implicitly to Decimal on assignment.
            NetSaldoClienteVencido = DtrDI!Neto
        End If

        DtrDI.Close()

        CmdDI = Nothing
        DtrDI = Nothing
        Exit Function

' Reached on any runtime error, including a failed date conversion on the server; the caller sees
' 0 and cannot tell it from a real zero balance.
ErrorCalculaNetSaldoClienteVENCIDODOS:
        CmdDI = Nothing
        DtrDI = Nothing
        NetSaldoClienteVencido = 0
        MsgBox(Err.Description, vbCritical, "Error ( NetSaldoClienteVencido )")
        Exit Function
    End Function

    ''' <summary>
    ''' Sums SaldoDocto for the customer's 'M' rows dated on or before VarFecha, the amount still to
    ''' be applied; 0 when there are none or on error.
    ''' </summary>
    Public Function NetSaldoClientePorAplicar(VarCliente As String, VarFecha As String) As Decimal
        On Error GoTo ErrorFunctionNetSaldoClientePorAplicar
        Dim Sql As String = ""
        Sql = Sql & " Select CoalEsce               "
        Sql = Sql & " (Sum(SaldoDocto),0) As Neto   "
        ' The inner join with Clientes means statement rows whose customer has no Clientes record
        ' are not counted.
        Sql = Sql & " From  NetCLI_EdoCta CEC, Clientes C     "
        Sql = Sql & " Where CEC.Id_Cliente  = C.Id_Cliente   "
        Sql = Sql & " And   CEC.id_Cliente  = @Cliente"
        Sql = Sql & " And   CEC.Fecha <= @Fecha       "
        Sql = Sql & " And   CEC.CveDocto   = 'M'                        "

        ' Set before the query runs, so the handler path and the no-row path both leave 0.
        NetSaldoClientePorAplicar = 0
        Dim CmdMov As New SqlCommand(Sql, Glb_cnnServer)
        CmdMov.Parameters.AddWithValue("@Cliente", Trim(VarCliente))
        CmdMov.Parameters.AddWithValue("@Fecha", Trim(VarFecha))
        Dim DtrMov As SqlDataReader = CmdMov.ExecuteReader

        If DtrMov.HasRows Then
            DtrMov.Read()
            NetSaldoClientePorAplicar = DtrMov!Neto
        End If

        DtrMov.Close()

        CmdMov = Nothing
        DtrMov = Nothing
        Exit Function

ErrorFunctionNetSaldoClientePorAplicar:
        CmdMov = Nothing
        DtrMov = Nothing
        NetSaldoClientePorAplicar = 0
        MsgBox(Err.Description, vbCritical, "Error ( NetSaldoClientePorAplicar )")
        Exit Function
    End Function

    ''' <summary>
    ''' Supplier counterpart of the customer balance: sums SaldoDocto of 'D' rows in NetPro_Edocta
    ''' dated on or before VarFecha for a supplier that exists in Proveedores.
    ''' </summary>
    Public Function NetSaldoProveedor(VarProveedor As String, VarFecha As String) As Decimal
        On Error GoTo ErrorFunctionNetSaldoProveedor
        Dim Sql As String = ""
        Sql = Sql & " Select CoalEsce (Sum(SaldoDocto),0) As Neto   "
        Sql = Sql & " From NetPro_Edocta PEC, Proveedores P          "
        Sql = Sql & " Where PEC.Proveedor = P.proveedor             "
        Sql = Sql & " And PEC.Proveedor = @Proveedor"
        ' Filters on the document date, not FechaVence, so this is the whole balance to date
        ' rather than only the overdue part.
        Sql = Sql & " And PEC.Fecha    <= @Fecha  "
        Sql = Sql & " And PEC.CveDocto  = 'D' "

        NetSaldoProveedor = 0
        Dim CmdDI As New SqlCommand(Sql, Glb_cnnServer)
        CmdDI.Parameters.AddWithValue("@Proveedor", Trim(VarProveedor))
        CmdDI.Parameters.AddWithValue("@Fecha", Trim(VarFecha))
        Dim DtrDI As SqlDataReader = CmdDI.ExecuteReader
        If DtrDI.HasRows Then
            DtrDI.Read()
            NetSaldoProveedor = DtrDI!Neto
        End If

        DtrDI.Close()

        CmdDI = Nothing
        DtrDI = Nothing
        Exit Function

ErrorFunctionNetSaldoProveedor:
        CmdDI = Nothing
        DtrDI = Nothing
        NetSaldoProveedor = 0
        MsgBox(Err.Description, vbCritical, "Error ( NetSaldoProveedor )")
        Exit Function
    End Function

    ''' <summary>
    ''' Sums the supplier's 'D' balances whose due date is strictly before VarFecha, with no join to
    ''' Proveedores; returns 0 on no rows or error.
    ''' </summary>
    Public Function NetSaldoProveedorVencido(VarProveedor As String, VarFecha As String) As Decimal
        On Error GoTo ErrorCalculaNetSaldoProveedorVENCIDODOS
        Dim Sql As String = ""
        Sql = Sql & " Select CoalEsce (Sum(SaldoDocto),0) As Neto       "
        Sql = Sql & " From NetPro_Edocta PEC     "
        Sql = Sql & " Where PEC.Proveedor = @Proveedor"
        Sql = Sql & " And PEC.FechaVence  < @Fecha    "
        Sql = Sql & " And PEC.CveDocto     = 'D' "

        Dim CmdDI As New SqlCommand(Sql, Glb_cnnServer)
        CmdDI.Parameters.AddWithValue("@Proveedor", Trim(VarProveedor))
        CmdDI.Parameters.AddWithValue("@Fecha", Trim(VarFecha))
        Dim DtrDI As SqlDataReader = CmdDI.ExecuteReader

        NetSaldoProveedorVencido = 0
        If DtrDI.HasRows Then
            DtrDI.Read()
            NetSaldoProveedorVencido = DtrDI!Neto
        End If

        DtrDI.Close()

        CmdDI = Nothing
        DtrDI = Nothing
        Exit Function

ErrorCalculaNetSaldoProveedorVENCIDODOS:
        CmdDI = Nothing
        DtrDI = Nothing
        NetSaldoProveedorVencido = 0
        MsgBox(Err.Description, vbCritical, "Error ( NetSaldoProveedorVencido )")
        Exit Function
    End Function

    ''' <summary>
    ''' Sums the supplier's 'M' rows dated on or before VarFecha, restricted to suppliers present in
    ''' Proveedores; 0 when nothing matches or on error.
    ''' </summary>
    Public Function NetSaldoProveedorPorAplicar(VarProveedor As String, VarFecha As String) As Decimal
        On Error GoTo ErrorFunctionNetSaldoProveedorPorAplicar
        Dim Sql As String = ""

        Sql = Sql & " Select CoalEsce   "
        Sql = Sql & " (Sum(SaldoDocto),0) As Neto           "
        Sql = Sql & " From  NetPro_Edocta PEC, Proveedores P "
        Sql = Sql & " Where PEC.Proveedor  = P.Proveedor    "
        Sql = Sql & " And   PEC.Proveedor  = @Proveedor"
        Sql = Sql & " And   PEC.Fecha <= @Fecha       "
        Sql = Sql & " And   PEC.CveDocto   = 'M'                        "

        NetSaldoProveedorPorAplicar = 0
        Dim CmdMov As New SqlCommand(Sql, Glb_cnnServer)
        CmdMov.Parameters.AddWithValue("@Proveedor", Trim(VarProveedor))
        CmdMov.Parameters.AddWithValue("@Fecha", Trim(VarFecha))
        Dim DtrMov As SqlDataReader = CmdMov.ExecuteReader

        If DtrMov.HasRows Then
            DtrMov.Read()
            NetSaldoProveedorPorAplicar = DtrMov!Neto
        End If

        DtrMov.Close()

        CmdMov = Nothing
        DtrMov = Nothing
        Exit Function

ErrorFunctionNetSaldoProveedorPorAplicar:
        CmdMov = Nothing
        DtrMov = Nothing
        NetSaldoProveedorPorAplicar = 0
        MsgBox(Err.Description, vbCritical, "Error ( NetSaldoProveedorPorAplicar )")
        Exit Function
    End Function

#End Region

#Region "PubRellena"

    ''' <summary>
    ''' Refills Combo with the distinct, sorted Serie values of TipoDoctos for CliPro, optionally
    ''' narrowed by company, branch, Naturaleza and Externa, and optionally headed by "TODAS".
    ''' </summary>
    Public Sub pubRellenarCboSerieDoctosOFI(
      ByRef Combo As ComboBox,
      ByVal CliPro As String,
      ByVal Todas As Boolean,
      ByVal Id_Empresa As String,
      Optional ByVal id_sucursal As String = "",
      Optional ByVal CargoAbono As String = "",
      Optional Externa As String = "TODAS")

        On Error GoTo ErrorTrae
        Dim Sql As String = ""

        ' Len returns an Integer that VB treats as a Boolean, so any non-blank company adds the
        ' company filter (and the branch filter when id_sucursal is non-blank); a blank company
        ' filters by CliPro alone.
        If Len(Trim(Id_Empresa)) Then
            Sql = " Select Distinct (Serie) As Serie                    "
            Sql = Sql & " From  TipoDoctos                              "
            Sql = Sql & " Where Clipro          = @CliPro"
            Sql = Sql & " And   Id_empresa      = @Id_Empresa "
            If Len(Trim(id_sucursal)) Then
                Sql = Sql & " And Id_Sucursal   = @id_sucursal "
            End If
        Else
            Sql = " Select Distinct (Serie) As Serie                    "
            Sql = Sql & " From TipoDoctos                               "
            Sql = Sql & " Where CliPro =  @CliPro        "
        End If

        ' A blank CargoAbono means no Naturaleza filter; any other text must match Naturaleza
        ' exactly.
        If Not Trim(CargoAbono) = "" Then Sql = Sql & " And Naturaleza = @Naturaleza   "

        ' The default "TODAS" skips the Externa filter; any other value, even blank, filters on
        ' it.
        If Trim(Externa) <> "TODAS" Then Sql = Sql & " And Externa = @Externa         "

        Sql = Sql & " Order By Serie"

        ' Existing items are always discarded, even if the query later fails.
        Combo.Items.Clear()
        ' Added before the query results so that, when Todas is True, the later SelectedIndex = 0
        ' selects "TODAS" rather than the first series.
        If Todas Then Combo.Items.Add("TODAS")

        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        ' All five parameters are always added, even when the SQL text does not reference some of
        ' them; SQL Server accepts parameters the statement doesn't use.
        Cmd.Parameters.AddWithValue("@CliPro", Trim(CliPro))
        Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(Id_Empresa))
        Cmd.Parameters.AddWithValue("@id_sucursal", Trim(id_sucursal))
        Cmd.Parameters.AddWithValue("@Naturaleza", Trim(CargoAbono))
        Cmd.Parameters.AddWithValue("@Externa", Trim(Externa))
        Dim Dtr As SqlDataReader = Cmd.ExecuteReader

        'Checamos que realmente vengan datos
        If Dtr.HasRows Then
            Do While Dtr.Read()
                ' Serie values are trimmed, so padded char columns appear without trailing spaces.
                Combo.Items.Add(Trim(Dtr!Serie))
            Loop
        End If

        Dtr.Close()

        Dtr = Nothing
        Cmd = Nothing

        ' With no rows and Todas False the combo stays empty and no item is selected.
        If Combo.Items.Count >= 1 Then
            Combo.SelectedIndex = 0
        End If

        Exit Sub

' Only reports the error; the combo keeps whatever items were added before the failure.
ErrorTrae:

        MsgBox(Err.Description, vbCritical, "Error al Rellenar Series de Tipos de Documentos")
    End Sub

    ''' <summary>
    ''' Same pattern as the series loader but lists distinct Tipo values, filtered by CliPro and
    ''' optionally company and branch, with no Naturaleza or Externa filters.
    ''' </summary>
    Public Sub pubRellenarCboTipoDoctosOFI(
      ByRef Combo As ComboBox,
      ByVal CliPro As String,
      Optional ByVal Todas As Boolean = False,
      Optional ByVal Id_Empresa As String = "",
      Optional id_sucursal As String = "")

        On Error GoTo ErrorTrae
        Dim Sql As String

        ' Company and branch filters are added only when their trimmed values are non-blank; the
        ' branch filter is ignored when the company is blank.
        If Trim(Id_Empresa) <> "" Then
            Sql = " Select Distinct (Tipo) As Tipo  "
            Sql = Sql & " From  TipoDoctos          "
            Sql = Sql & " Where CliPro      = @CliPro        "
            Sql = Sql & " And Id_empresa    = @Id_Empresa    "
            If Len(Trim(id_sucursal)) > 0 Then
                Sql = Sql & " And Id_sucursal = @id_sucursal "
            End If
        Else
            Sql = " Select Distinct (Tipo) As Tipo  "
            Sql = Sql & " From TipoDoctos "
            Sql = Sql & " Where Clipro      =  @CliPro "
        End If

        Sql = Sql & " Order By Tipo "

        Combo.Items.Clear()
        If Todas Then Combo.Items.Add("TODAS")

        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@CliPro", Trim(CliPro))
        Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(Id_Empresa))
        Cmd.Parameters.AddWithValue("@id_sucursal", Trim(id_sucursal))
        Dim Dtr As SqlDataReader = Cmd.ExecuteReader
        'Checamos que realmente vengan datos
        If Dtr.HasRows Then
            Do While Dtr.Read()
                Combo.Items.Add(Trim(Dtr!Tipo))
            Loop
        End If

        Dtr.Close()

        Dtr = Nothing
        Cmd = Nothing

        ' Selects "TODAS" when it was added, otherwise the alphabetically first type.
        If Combo.Items.Count >= 1 Then Combo.SelectedIndex = 0

        Exit Sub
ErrorTrae:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error al rellenar tipo de series de documentos")
    End Sub

#End Region

    ''' <summary>
    ''' Looks in NetCliAplicacion for rows where the document is either the applied document or the
    ''' one applying, returns 1 if any exist and -1 if none or on error, and writes a related key
    ''' into Cve_Movimiento.
    ''' </summary>
    Public Function DocumentoClienteNetTieneAplicacion(
                                            ByRef Var_Cve_Documento As String,
                                            ByRef Cve_Movimiento As String,
                                            Accion As String) As Integer
        On Error GoTo TieneAplicacion
        Dim Sql As String
        Sql = ""
        ' Grouped by document and movement, so one row comes back per pair; Cuenta is computed but
        ' not read by this function.
        Sql = Sql & " Select CoalEsce (Count(*),0) As Cuenta, "
        Sql = Sql & " Cve_Documento,    "
        Sql = Sql & " Cve_Movimiento, Max(Cve_Aplico) As Cve_Aplico "
        Sql = Sql & " From NetCliAplicacion     "
        Sql = Sql & " Where Cve_Documento   = @Cve_Documento "
        ' Matching on Cve_Aplico as well finds the document when it appears as the applier of
        ' another document.
        Sql = Sql & " Or Cve_Aplico         = @Cve_Documento "
        Sql = Sql & " Group By cve_documento, cve_movimiento                    "

        ' -1 is the "no applications" result and also the error result; Cve_Movimiento is left
        ' untouched in both cases.
        DocumentoClienteNetTieneAplicacion = -1
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Cve_Documento", Trim(Var_Cve_Documento))
        Dim Dtr As SqlDataReader = Cmd.ExecuteReader
        If Dtr.HasRows Then
            ' Only the first group is read; with no ORDER BY, the server decides which group comes
            ' first when several match.
            Dtr.Read()
            ' Exact, case-sensitive match: "MODIFICAR" returns the group's highest Cve_Aplico, and
            ' any other Accion returns its Cve_Documento.
            If Accion = "MODIFICAR" Then
                Cve_Movimiento = Trim(Dtr!cve_aplico)
            Else
                Cve_Movimiento = Trim(Dtr!Cve_Documento)
            End If
            DocumentoClienteNetTieneAplicacion = 1
        End If

        Dtr.Close()
        Dtr = Nothing
        Cmd = Nothing
        Exit Function

TieneAplicacion:
        ' The reader may still be open if the error happened while reading, so it is closed here
        ' to free the shared connection.
        If Dtr IsNot Nothing AndAlso Not Dtr.IsClosed Then Dtr.Close()
        Cmd = Nothing
        DocumentoClienteNetTieneAplicacion = -1
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error al checar aplicaciones del documento ")
    End Function

    ''' <summary>
    ''' Supplier twin of DocumentoClienteNetTieneAplicacion over NetProAplicacion, with the same
    ''' 1/-1 results and the same Accion handling of Cve_Movimiento.
    ''' </summary>
    Public Function DocumentoProveedorNetTieneAplicacion(
                                            ByRef Var_Cve_Documento As String,
                                            ByRef Cve_Movimiento As String,
                                            Accion As String) As Integer

        On Error GoTo TieneAplicacion
        Dim Sql As String = ""
        Sql = Sql & " Select CoalEsce(Count(*),0) As Cuenta,   "
        Sql = Sql & " Cve_Documento,            "
        Sql = Sql & " Cve_Movimiento, Max(Cve_Aplico) As Cve_Aplico "
        Sql = Sql & " From NetProAplicacion     "
        Sql = Sql & " Where Cve_Documento   = @Cve_Documento "
        Sql = Sql & " Or Cve_Aplico         = @Cve_Documento "
        Sql = Sql & " Group By cve_documento, cve_movimiento                    "

        DocumentoProveedorNetTieneAplicacion = -1
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Cve_Documento", Trim(Var_Cve_Documento))
        Dim Dtr As SqlDataReader = Cmd.ExecuteReader
        If Dtr.HasRows Then
            Dtr.Read()
            If Accion = "MODIFICAR" Then
                Cve_Movimiento = Trim(Dtr!cve_aplico)
            Else
                Cve_Movimiento = Trim(Dtr!Cve_Documento)
            End If
            DocumentoProveedorNetTieneAplicacion = 1
        End If

        Dtr.Close()
        Dtr = Nothing
        Cmd = Nothing
        Exit Function

TieneAplicacion:
        If Dtr IsNot Nothing AndAlso Not Dtr.IsClosed Then Dtr.Close()
        Cmd = Nothing
        DocumentoProveedorNetTieneAplicacion = -1
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error al checar aplicaciones del documento")


    End Function

#Region "Contable"

    ''' <summary>
    ''' Posts Cargo and Abono for a customer's date to CliSaldos and Clientes; returns rows affected
    ''' by the last CliSaldos update, 0 when the period is closed, -1 on a failed insert or missing
    ''' row. It has no error handler, so database exceptions reach the caller.
    ''' </summary>
    Public Function pubActSaldoCLIOFI(
      ByVal Id_Empresa As String,
      ByVal id_sucursal As String,
      ByVal id_cliente As String,
      ByVal GpoCredito As String,
      ByVal Fecha As Date,
      ByVal Cargo As Decimal,
      ByVal Abono As Decimal
     ) As Integer

        Dim Sql As String
        Dim II As Integer
        Dim NumMes As Integer
        Dim NomMes As String

        Dim DtrSaldo As SqlDataReader
        Dim SaldoActual As SqlDataReader
        Dim CmdSaldo As SqlCommand

        Dim Cmd As SqlCommand

        Dim CmdRst As SqlCommand
        Dim CtaCtb1 As String
        Dim CtaCtb2 As String
        Dim Cta As SqlCommand
        Dim Dta As SqlDataReader

        Dim Ejercicio As String
        Dim SaldoAnterior As Decimal = 0

        ' Every CliSaldos query and insert below uses an empty branch, whatever the caller passed.
        id_sucursal = "" 'SIEMBRE !!!
        ' Stays -1 on the exits that follow failed inserts or updates, since those paths never
        ' assign the result again.
        pubActSaldoCLIOFI = -1

        ' The month number picks which monthly columns receive the movement, and the four-digit
        ' year selects the CliSaldos row by Ejercicio.
        NumMes = Val(Format(Fecha, "MM"))
        Ejercicio = Format(Fecha, "yyyy")

        ' The closed-period check runs only when the global flag is set and the CIERRE_CONTABLE
        ' parameter for the company is "SI"; otherwise posting proceeds for any date.
        If Glb_ValidaPeriodo Then
            Dim Respuesta As String = PubParametro("CIERRE_CONTABLE", Nothing, Id_Empresa, "", "Todas", "")
            If Respuesta = "SI" Then
                If Not (pub_PeriodoAbierto(
                      "CLIENTES",
                      "CIERREMES",
                      Id_Empresa,
                      "Todas",
                      Format(Fecha, "MMMYY"),
                      "", CDate(Format(Fecha, "dd/MM/yyyy")), Nothing)) Then
                    MsgBox("No se puede actualizar el saldo del cliente pues el período contable ha sido cerrado.",
                           vbCritical,
                           "ACTUALIZAR POLIZA"
                    )
                    ' Returns 0 before any table is touched, so nothing is posted for a closed
                    ' month.
                    Return 0
                End If
            End If
        End If

        ' Reads the customer's row for this company, empty branch, credit group and year to learn
        ' whether it must be created first.
        Sql = ""
        Sql = Sql & " Select Id_cliente,      "
        Sql = Sql & " Saldo_dic         "
        Sql = Sql & " From CliSaldos    "
        Sql = Sql & " Where id_empresa  = @Id_Empresa    "
        Sql = Sql & " And id_sucursal   = @id_sucursal   "
        Sql = Sql & " And id_cliente    = @id_cliente    "
        Sql = Sql & " And GpoCredito    = @GpoCredito    "
        Sql = Sql & " And Ejercicio     = @Ejercicio     "

        CmdSaldo = New SqlCommand(Sql, Glb_cnnServer)
        CmdSaldo.Parameters.AddWithValue("@Id_Empresa", Trim(Id_Empresa))
        CmdSaldo.Parameters.AddWithValue("@id_sucursal", Trim(id_sucursal))
        CmdSaldo.Parameters.AddWithValue("@id_cliente", Trim(id_cliente))
        CmdSaldo.Parameters.AddWithValue("@GpoCredito", Trim(GpoCredito))
        CmdSaldo.Parameters.AddWithValue("@Ejercicio", Trim(Ejercicio))
        SaldoActual = CmdSaldo.ExecuteReader

        ' No row yet: the reader is closed before new commands run on the same connection, then
        ' the accounts are fetched and a zeroed row is inserted.
        If Not SaldoActual.HasRows Then
            SaldoActual.Close()
            SaldoActual = Nothing
            CmdSaldo = Nothing

            Sql = " Select CtaCtb1, CtaCtb2 From Clientes Where Id_cliente = @id_cliente"

            Cta = New SqlCommand(Sql, Glb_cnnServer)
            Cta.Parameters.AddWithValue("@id_cliente", Trim(id_cliente))
            Dta = Cta.ExecuteReader

            If Dta.HasRows Then
                Dta.Read()
                ' Concatenating with "" turns a DBNull account into an empty string.
                CtaCtb1 = Dta(0) & ""
                CtaCtb2 = Dta(1) & ""
            Else
                CtaCtb1 = ""
                CtaCtb2 = ""
            End If

            Dta.Close()
            Dta = Nothing
            Cta = Nothing


            ' Values must follow Inserta_CliSaldosOFI's 46-column order: five keys, saldo_ant, 36
            ' monthly cargo/abono/saldo zeros, then fum, user and two accounts. Text values have
            ' single quotes doubled because they are embedded as literals.
            Sql = ""
            Sql = Sql & "'" & Replace(Trim(id_cliente), "'", "''") & "',    "
            Sql = Sql & "'" & Replace(Trim(Id_Empresa), "'", "''") & "',    "
            Sql = Sql & "'" & Replace(Trim(id_sucursal), "'", "''") & "',   "
            Sql = Sql & "'" & Replace(Trim(GpoCredito), "'", "''") & "',    "
            Sql = Sql & "'" & Trim(Ejercicio) & "',      "
            Sql = Sql & "'0',                           "
            Sql = Sql & "0,0,0,0,0,0,"
            Sql = Sql & "0,0,0,0,0,0,"
            Sql = Sql & "0,0,0,0,0,0,"
            Sql = Sql & "0,0,0,0,0,0,"
            Sql = Sql & "0,0,0,0,0,0,"
            Sql = Sql & "0,0,0,0,0,0, "
            ' The timestamp is written as yyyy/MM/dd HH:mm:ss text for the fum column.
            Sql = Sql & "'" & Format(Date.Now(), "yyyy/MM/dd HH:mm:ss") & "',"
            Sql = Sql & "'" & Replace(Trim(Glb_Usuario), "'", "''") & "',"
            Sql = Sql & "'" & Replace(CtaCtb1, "'", "''") & "',"
            Sql = Sql & "'" & Replace(CtaCtb2, "'", "''") & "'"

            ' A result of zero or less, including the insert's own error result, aborts with -1
            ' before any balance is changed.
            If Inserta_CliSaldosOFI(Sql) <= 0 Then
                pubActSaldoCLIOFI = -1
                Exit Function
            End If
        Else
            SaldoActual.Read()
            ' Reads Saldo_dic through Valor into SaldoAnterior before the reader is closed.
            SaldoAnterior = Valor(SaldoActual!saldo_dic)
            SaldoActual.Close()
            SaldoActual = Nothing
        End If

        ' Builds one UPDATE for the posting year: only the posting month gets cargo and abono
        ' added, but saldo is moved in that month and every month after it.
        Sql = "Update CliSaldos Set "
        ' Example: a date in March gives NumMes = 3; with Cargo 100 and Abono 40, month 3 gets
        ' cargo +100 and abono +40, and saldo for months 3 through 12 each grows by 60.
        For II = NumMes To 12
            ' The lowered short month name must match the column suffixes listed in
            ' Inserta_CliSaldosOFI, or the generated SQL names a missing column.
            NomMes = LCase(pubMesCorto(II))

            If II = NumMes Then
                ' Val turns the Decimal amounts into numbers whose text form is spliced directly
                ' into the SQL.
                Sql = Sql & "cargo_" & NomMes & " = cargo_" & NomMes & " + " & Val(Cargo) & ", "
                Sql = Sql & "abono_" & NomMes & " = abono_" & NomMes & " + " & Val(Abono) & ", "
                Sql = Sql & "saldo_" & NomMes & " = saldo_" & NomMes & " + " & Val(Cargo) & " - " & Val(Abono) & ", "
            Else
                Sql = Sql & "saldo_" & NomMes & " = saldo_" & NomMes & " + " & Val(Cargo) & " - " & Val(Abono) & ", "
            End If
        Next

        Sql = Sql & " Fum = '" & Format(Date.Now(), "yyyy/MM/dd HH:mm:ss") & "', "
        Sql = Sql & " Id_usuario = @Usuario "

        Sql = Sql & " Where id_empresa  = @Id_Empresa    "
        Sql = Sql & " And Id_sucursal   = @id_sucursal   "
        Sql = Sql & " And Id_cliente    = @id_cliente    "
        Sql = Sql & " And Gpocredito    = @GpoCredito    "
        Sql = Sql & " And Ejercicio     = @Ejercicio     "

        Cmd = New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Usuario", Trim(Glb_Usuario))
        Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(Id_Empresa))
        Cmd.Parameters.AddWithValue("@id_sucursal", Trim(id_sucursal))
        Cmd.Parameters.AddWithValue("@id_cliente", Trim(id_cliente))
        Cmd.Parameters.AddWithValue("@GpoCredito", Trim(GpoCredito))
        Cmd.Parameters.AddWithValue("@Ejercicio", Trim(Ejercicio))
        ' RecAfe is written here without a local declaration; the same name is written by
        ' Inserta_CliSaldosOFI.
        RecAfe = Cmd.ExecuteNonQuery()

        ' Zero rows means no row matched the keys; the function exits with -1 and does not touch
        ' later years or Clientes.
        If RecAfe <= 0 Then
            MsgBox("No se pudo localizar la tabla de saldos.", vbCritical, "Ejercicio " & Ejercicio)
            Exit Function
        End If

        SaldoAnterior = SaldoAnterior + Val(Cargo) - Val(Abono)

        ' Checks whether rows exist for later years, because those already-opened years must also
        ' carry the new balance forward.
        Sql = " Select Id_Cliente From CliSaldos "
        Sql = Sql & " Where id_empresa  = @Id_Empresa    "
        Sql = Sql & " And id_sucursal   = @id_sucursal   "
        Sql = Sql & " And id_cliente    = @id_cliente    "
        Sql = Sql & " And GpoCredito    = @GpoCredito    "
        Sql = Sql & " And Ejercicio     > @Ejercicio     "

        CmdRst = New SqlCommand(Sql, Glb_cnnServer)
        CmdRst.Parameters.AddWithValue("@Id_Empresa", Trim(Id_Empresa))
        CmdRst.Parameters.AddWithValue("@id_sucursal", Trim(id_sucursal))
        CmdRst.Parameters.AddWithValue("@id_cliente", Trim(id_cliente))
        CmdRst.Parameters.AddWithValue("@GpoCredito", Trim(GpoCredito))
        CmdRst.Parameters.AddWithValue("@Ejercicio", Trim(Ejercicio))
        DtrSaldo = CmdRst.ExecuteReader

        ' HasRows is captured before closing the reader; skipping the second update when there are
        ' none avoids a zero-row result that would show the error message.
        Dim HayRestantes As Boolean = DtrSaldo.HasRows
        DtrSaldo.Close()
        DtrSaldo = Nothing

        If HayRestantes Then
            Sql = "Update CliSaldos SET "
            ' In each later year the opening balance and all twelve monthly balances move by Cargo
            ' - Abono; their cargo and abono columns stay untouched.
            Sql = Sql & "saldo_ant = saldo_ant + " & Val(Cargo) & " - " & Val(Abono) & ", "

            For II = 1 To 12
                NomMes = LCase(pubMesCorto(II))
                Sql = Sql & "saldo_" & NomMes & " = saldo_" & NomMes & " + " & Val(Cargo) & " - " & Val(Abono) & ", "
            Next

            Sql = Sql & " Fum               = '" & Format(Date.Now(), "yyyy/MM/dd HH:mm:ss") & "', "
            Sql = Sql & " id_usuario        = @Usuario    "

            Sql = Sql & " Where id_empresa  = @Id_Empresa    "
            Sql = Sql & " And id_sucursal = @id_sucursal     "
            Sql = Sql & " And id_cliente  = @id_cliente      "
            Sql = Sql & " And GpoCredito  = @GpoCredito      "
            ' One statement updates every later year at once, so RecAfe can exceed 1 here.
            Sql = Sql & " And Ejercicio   > @Ejercicio       "

            Dim CmdRestantes As New SqlCommand(Sql, Glb_cnnServer)
            CmdRestantes.Parameters.AddWithValue("@Usuario", Trim(Glb_Usuario))
            CmdRestantes.Parameters.AddWithValue("@Id_Empresa", Trim(Id_Empresa))
            CmdRestantes.Parameters.AddWithValue("@id_sucursal", Trim(id_sucursal))
            CmdRestantes.Parameters.AddWithValue("@id_cliente", Trim(id_cliente))
            CmdRestantes.Parameters.AddWithValue("@GpoCredito", Trim(GpoCredito))
            CmdRestantes.Parameters.AddWithValue("@Ejercicio", Trim(Ejercicio))
            RecAfe = CmdRestantes.ExecuteNonQuery()

            If RecAfe <= 0 Then
                MsgBox("No se pudo localizar la tabla de saldos.", vbCritical, "Ejercicio " & Ejercicio)
                Exit Function
            End If
        End If

        ' Clientes.Saldo changes by the same net amount; its affected-row count is not checked and
        ' does not change the result.
        Sql = " Update Clientes Set "
        Sql = Sql & " Saldo = saldo + " & Val(Cargo) & " - " & Val(Abono)
        Sql = Sql & " Where Id_Cliente = @id_cliente "

        Dim CmdCliente As New SqlCommand(Sql, Glb_cnnServer)
        CmdCliente.Parameters.AddWithValue("@id_cliente", id_cliente)
        CmdCliente.ExecuteNonQuery()

        ' Returns the count from the later-years update when that ran, otherwise from the
        ' posting-year update.
        pubActSaldoCLIOFI = RecAfe
    End Function

    ''' <summary>
    ''' Inserts one CliSaldos row from a ready-made VALUES list whose items must line up with the 46
    ''' columns named here; returns rows inserted, or -1 after a message box on error.
    ''' </summary>
    Public Function Inserta_CliSaldosOFI(ByVal SqlValores As String) As Integer
        On Error GoTo ErrorInsertaSaldos
        Dim Sql As String
        Sql = ""

        Sql = Sql & " id_cliente,   "
        Sql = Sql & " id_empresa,   "
        Sql = Sql & " id_sucursal,  "
        Sql = Sql & " GpoCredito,   "
        Sql = Sql & " ejercicio,    "
        Sql = Sql & " saldo_ant,    "
        Sql = Sql & " cargo_ene,    "
        Sql = Sql & " abono_ene,    "
        Sql = Sql & " saldo_ene,    "
        Sql = Sql & " cargo_feb,    "
        Sql = Sql & " abono_feb,    "
        Sql = Sql & " saldo_feb,    "
        Sql = Sql & " cargo_mar,    "
        Sql = Sql & " abono_mar,    "
        Sql = Sql & " saldo_mar,    "
        Sql = Sql & " cargo_abr,    "
        Sql = Sql & " abono_abr,    "
        Sql = Sql & " saldo_abr,    "
        Sql = Sql & " cargo_may,    "
        Sql = Sql & " abono_may,    "
        Sql = Sql & " saldo_may,    "
        Sql = Sql & " cargo_jun,    "
        Sql = Sql & " abono_jun,    "
        Sql = Sql & " saldo_jun,    "
        Sql = Sql & " cargo_jul,    "
        Sql = Sql & " abono_jul,    "
        Sql = Sql & " saldo_jul,    "
        Sql = Sql & " cargo_ago,    "
        Sql = Sql & " abono_ago,    "
        Sql = Sql & " saldo_ago,    "
        Sql = Sql & " cargo_sep,    "
        Sql = Sql & " abono_sep,    "
        Sql = Sql & " saldo_sep,    "
        Sql = Sql & " cargo_oct,    "
        Sql = Sql & " abono_oct,    "
        Sql = Sql & " saldo_oct,    "
        Sql = Sql & " cargo_nov,    "
        Sql = Sql & " abono_nov,    "
        Sql = Sql & " saldo_nov,    "
        Sql = Sql & " cargo_dic,    "
        Sql = Sql & " abono_dic,    "
        Sql = Sql & " saldo_dic,    "
        Sql = Sql & " fum,          "
        Sql = Sql & " id_usuario,   "
        Sql = Sql & " ctactb1,      "
        Sql = Sql & " ctactb2       "

        ' SqlValores is placed into the statement as text with no parameters, so quoting and
        ' escaping must already be done by the caller.
        Dim Sentencia As String = "Insert Into CliSaldos (" & Sql & ") Values (" & SqlValores & ")"

        Dim Cmd As New SqlCommand(Sentencia, Glb_cnnServer)

        RecAfe = Cmd.ExecuteNonQuery()
        ' The count is also kept in RecAfe, which pubActSaldoCLIOFI overwrites with its own update
        ' counts.
        Inserta_CliSaldosOFI = RecAfe
        Exit Function

' Errors are shown and reported as -1, which callers such as pubActSaldoCLIOFI treat as a failed
' insert.
ErrorInsertaSaldos:
        MsgBox(Err.Description, vbCritical, "Error al Insertar Saldos Contables")
        Inserta_CliSaldosOFI = -1
    End Function

#End Region

#End Region

End Module
