' Lookup, loading and insert helpers for the sales, accounts and catalog tables, all run as
' ADO.NET commands on the shared Glb_cnnServer connection, which must already be open before any
' of them is called. Some functions return one value, such as a document status, an open balance
' or a row count. The TraeDatos functions copy one database row into module-level Glb_ variables,
' which other code reads afterwards. The Carga routines refill a ComboBox, and the Inserta and
' Inicializa functions add rows stamped with Glb_Usuario. Most members catch errors with On Error
' GoTo, show a MsgBox and return a default, but DameNetCliSaldoDocumento, DameNetProSaldoDocumento
' and CargaNetVendedores let exceptions reach the caller.
Imports System.Data.SqlClient
Partial Module VOficina

    ''' <summary>
    ''' Returns the Estatus or the Fecha of the NetFacturas row for a movement, as text chosen by
    ''' VarCampo. Only VarMovimiento is used in the query.
    ''' </summary>
    Public Function DameValorDocumentoVenta(ByVal VarEmpresa As String, ByVal VarSucursal As String, ByVal VarMovimiento As String, _
                                  ByVal VarCampo As String) As String
        ' Any failure, including a missing connection or a DBNull Estatus that Trim cannot
        ' convert, jumps to CatchDame, which returns "".
        On Error GoTo CatchDame

        Dim Tsql As String
        Dim Dr As SqlClient.SqlDataReader
        Dim Cmd As SqlClient.SqlCommand

        Tsql = ""
        Tsql = Tsql & " Select Estatus,Fecha  "
        Tsql = Tsql & " From NetFacturas      "
        Tsql = Tsql & " Where Movimiento = @Movimiento "
        Cmd = New SqlClient.SqlCommand(Tsql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Movimiento", Trim(VarMovimiento))
        Dr = Cmd.ExecuteReader()

        ' Preset so that a movement with no rows returns an empty string rather than Nothing.
        DameValorDocumentoVenta = ""
        If Dr.HasRows Then
            ' Each row read overwrites the result, so if several rows share the movement the value
            ' from the last row read wins.
            Do While Dr.Read
                ' The field name is trimmed and upper-cased first, so "fecha " and "FECHA" both
                ' select the date branch.
                Select Case UCase(Trim(VarCampo))
                    Case "ESTATUS"
                        DameValorDocumentoVenta = Trim(Dr("Estatus"))
                    Case "FECHA"
                        ' The date comes back as text in year/month/day order, for example
                        ' "2020/03/07", whatever the regional settings of the machine.
                        DameValorDocumentoVenta = Format(Dr("Fecha"), "yyyy/MM/dd")
                    ' Any field name other than ESTATUS or FECHA, including an empty one, falls
                    ' back to returning the status.
                    Case Else
                        DameValorDocumentoVenta = Trim(Dr("Estatus"))
                End Select
            Loop
        End If
        Dr.Close()
        Dr = Nothing
        Cmd = Nothing
        Exit Function
' Closes the reader if it was opened, so the shared connection is not left with an open reader,
' then reports the error and returns "".
CatchDame:
        Cmd = Nothing
        If Dr IsNot Nothing Then Dr.Close()
        Dr = Nothing
        DameValorDocumentoVenta = ""
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( DameValorDocumentoVenta )")
    End Function

    ''' <summary>
    ''' Returns SaldoDocto from NetCLI_EdoCta for one customer document identified by CveDocto,
    ''' Cve_Documento and Id_Cliente. It returns 0 both when no row matches and when the balance is
    ''' NULL.
    ''' </summary>
    Public Function DameNetCliSaldoDocumento(ByVal VarCliente As String, ByVal VarClaveDocumento As String, ByVal VarClaveDocto As String, Optional ByVal Transa As SqlClient.SqlTransaction = Nothing) As Decimal
        Dim Tsql As String
        Dim Cmd As SqlClient.SqlCommand
        Dim Dr As SqlClient.SqlDataReader
        Tsql = ""
        Tsql = Tsql & " Select SaldoDocto    "
        Tsql = Tsql & " From NetCLI_EdoCta    "
        Tsql = Tsql & " Where CveDocto       = @CveDocto    "
        Tsql = Tsql & " And Cve_Documento    = @Cve_Documento"
        Tsql = Tsql & " And Id_Cliente       = @Id_Cliente       "

        ' When the caller has an open transaction on Glb_cnnServer, the command must be enlisted
        ' in it, because ADO.NET refuses to run an unenlisted command on a connection with a
        ' pending local transaction.
        If IsNothing(Transa) = False Then
            Cmd = New SqlClient.SqlCommand(Tsql, Glb_cnnServer, Transa)
        Else
            Cmd = New SqlClient.SqlCommand(Tsql, Glb_cnnServer)
        End If
        Cmd.Parameters.AddWithValue("@CveDocto", Trim(VarClaveDocto))
        Cmd.Parameters.AddWithValue("@Cve_Documento", Trim(VarClaveDocumento))
        Cmd.Parameters.AddWithValue("@Id_Cliente", Trim(VarCliente))

        ' There is no error handler here, so query or conversion errors propagate to the caller,
        ' along with any transaction it is managing.
        Dr = Cmd.ExecuteReader()

        DameNetCliSaldoDocumento = 0
        If Dr.HasRows Then
            ' Only the first row is read. If the key matches several rows, the others are ignored.
            Dr.Read()
            ' A NULL balance keeps the preset 0. Any other value is converted implicitly to
            ' Decimal.
            If Not IsDBNull(Dr!SaldoDocto) Then DameNetCliSaldoDocumento = Dr!SaldoDocto
            Dr.Close()
            Dr = Nothing
            Cmd = Nothing
        Else
            Dr.Close()
            Dr = Nothing
            Cmd = Nothing
            DameNetCliSaldoDocumento = 0
        End If
    End Function

    ''' <summary>
    ''' Supplier counterpart of DameNetCliSaldoDocumento. It reads SaldoDocto from NetPro_Edocta,
    ''' with the same transaction handling, first-row rule and 0 default.
    ''' </summary>
    Public Function DameNetProSaldoDocumento(ByVal VarProveedor As String, ByVal VarClaveDocumento As String, ByVal VarClaveDocto As String, Optional ByVal Transa As SqlClient.SqlTransaction = Nothing) As Decimal
        Dim Tsql As String
        Dim Cmd As SqlClient.SqlCommand
        Dim Dr As SqlClient.SqlDataReader
        Tsql = ""
        Tsql = Tsql & " Select SaldoDocto    "
        Tsql = Tsql & " From NetPro_Edocta    "
        Tsql = Tsql & " Where CveDocto       = @CveDocto    "
        Tsql = Tsql & " And Cve_Documento    = @Cve_Documento"
        ' The third key column is Proveedor, where the customer version filters on Id_Cliente.
        Tsql = Tsql & " And Proveedor        = @Proveedor     "

        If IsNothing(Transa) = False Then
            Cmd = New SqlClient.SqlCommand(Tsql, Glb_cnnServer, Transa)
        Else
            Cmd = New SqlClient.SqlCommand(Tsql, Glb_cnnServer)
        End If
        Cmd.Parameters.AddWithValue("@CveDocto", Trim(VarClaveDocto))
        Cmd.Parameters.AddWithValue("@Cve_Documento", Trim(VarClaveDocumento))
        Cmd.Parameters.AddWithValue("@Proveedor", Trim(VarProveedor))

        Dr = Cmd.ExecuteReader()

        DameNetProSaldoDocumento = 0
        If Dr.HasRows Then
            Dr.Read()
            If Not IsDBNull(Dr!SaldoDocto) Then DameNetProSaldoDocumento = Dr!SaldoDocto
            Dr.Close()
            Dr = Nothing
            Cmd = Nothing
        Else
            Dr.Close()
            Dr = Nothing
            Cmd = Nothing
            DameNetProSaldoDocumento = 0
        End If
    End Function

    ''' <summary>
    ''' Reports whether Tipo is one of nine fixed movement codes. The comparison is exact and
    ''' case-sensitive with no trimming, so "ENTRAD" returns True while "entrad" or "ENTRAD "
    ''' returns False.
    ''' </summary>
    Public Function Revisar_Tipo(ByVal Tipo As String) As Boolean
        ' Tipo is rejected only when it differs from every listed code. Matching any single code
        ' reaches the True branch.
        If Tipo <> "RECPED" And Tipo <> "ENTRAD" And Tipo <> "DEVPRO" And Tipo <> "TRAENV" And Tipo <> "TRAREC" And Tipo <> "SALIDA" And Tipo <> "AJUSTE" And Tipo <> "ENTPROD" And Tipo <> "MERMAS" Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Counts the TipoDoctos rows matching company, branch, series and CliPro, so a result greater
    ''' than zero means the document type exists.
    ''' </summary>
    Public Function ExisteTipoDoctoCartera(ByVal VarEmpresa As String, ByVal VarSucursal As String, ByVal VarSerie As String, ByVal VarCliPro As String) As Integer
        On Error GoTo Catch2

        ExisteTipoDoctoCartera = 0

        Dim Tsql As String
        Dim Cmd As SqlClient.SqlCommand

        Tsql = ""
        ' Count(*) always yields one row, so ExecuteScalar returns a number even when nothing
        ' matches.
        Tsql = Tsql & " Select CoalEsce(Count(*),0) As Cuenta             "
        Tsql = Tsql & " From TipoDoctos      "
        Tsql = Tsql & " Where Id_empresa  = @Id_empresa    "
        Tsql = Tsql & " And Id_sucursal   = @Id_sucursal   "
        Tsql = Tsql & " And Serie		    = @Serie      "
        Tsql = Tsql & " And CliPro        = @CliPro     "

        Cmd = New SqlClient.SqlCommand(Tsql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id_empresa", Trim(VarEmpresa))
        Cmd.Parameters.AddWithValue("@Id_sucursal", Trim(VarSucursal))
        Cmd.Parameters.AddWithValue("@Serie", Trim(VarSerie))
        Cmd.Parameters.AddWithValue("@CliPro", Trim(VarCliPro))
        ' ExecuteScalar returns an Object, which is converted implicitly to the Integer result.
        ExisteTipoDoctoCartera = Cmd.ExecuteScalar

        Cmd = Nothing
        Exit Function
' On error the result is 0, which the caller cannot tell apart from "no matching type" except by
' the message box shown.
Catch2:
        Cmd = Nothing
        ExisteTipoDoctoCartera = 0
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( ExisteTipoDoctoCartera )")
    End Function

    ''' <summary>
    ''' Inserts one Cli_TipoDoctosdET row for a document series, with its current folio and three
    ''' earlier folios and dates. It returns True on success and False after showing an error.
    ''' </summary>
    Public Function InsertaDoctoCartera(ByVal VarId_Empresa As String, ByVal VarId_Sucursal As String, ByVal VarSerie As String, _
                                        ByVal VarSerieFiscal As String, ByVal VarCveTipoDocto As String, ByVal VarFolio As String, _
                                        ByVal VarFolioAnt1 As String, ByVal VarFolioAnt2 As String, ByVal VarFolioAnt3 As String, _
                                        ByVal VarFechaAnt1 As String, ByVal VarFechaAnt2 As String, ByVal VarFechaAnt3 As String) As Boolean
        On Error GoTo Catch2

        ' Preset to True. Only the error path changes it to False.
        InsertaDoctoCartera = True
        Dim Tsql As String
        Dim Cmd As SqlClient.SqlCommand

        Tsql = ""
        Tsql = Tsql & " Insert Into   "
        Tsql = Tsql & " Cli_TipoDoctosdET(   "
        Tsql = Tsql & " id_empresa,   "
        Tsql = Tsql & " id_sucursal,  "
        Tsql = Tsql & " cvetipodocto,         "
        Tsql = Tsql & " serie,        "
        Tsql = Tsql & " seriefiscal,       "
        Tsql = Tsql & " folio,        "
        Tsql = Tsql & " folioant1,    "
        Tsql = Tsql & " folioant2,    "
        Tsql = Tsql & " folioant3,    "
        Tsql = Tsql & " fechaant1,    "
        Tsql = Tsql & " fechaant2,    "
        Tsql = Tsql & " fechaant3,    "
        Tsql = Tsql & " id_usuario,   "
        Tsql = Tsql & " fum)   "
        Tsql = Tsql & " Values    (   "
        Tsql = Tsql & " @Id_Empresa,        "
        Tsql = Tsql & " @Id_Sucursal,       "
        Tsql = Tsql & " @CveTipoDocto,       "
        Tsql = Tsql & " @Serie,             "
        Tsql = Tsql & " @SerieFiscal,            "

        Tsql = Tsql & " @Folio,            "
        Tsql = Tsql & " @FolioAnt1,        "
        Tsql = Tsql & " @FolioAnt2,        "
        Tsql = Tsql & " @FolioAnt3,        "

        Tsql = Tsql & " @FechaAnt1,         "
        Tsql = Tsql & " @FechaAnt2,         "
        Tsql = Tsql & " @FechaAnt3,         "
        Tsql = Tsql & " @Usuario,           "
        ' The modification timestamp is taken from the client clock and written into the SQL text
        ' as a literal, formatted year/month/day with 24-hour time, rather than passed as a
        ' parameter.
        Tsql = Tsql & " '" & Format(Date.Now, "yyyy/MM/dd HH:mm:ss") & "')"

        Cmd = New SqlClient.SqlCommand(Tsql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(VarId_Empresa))
        Cmd.Parameters.AddWithValue("@Id_Sucursal", Trim(VarId_Sucursal))
        Cmd.Parameters.AddWithValue("@CveTipoDocto", Trim(VarCveTipoDocto))
        Cmd.Parameters.AddWithValue("@Serie", Trim(VarSerie))
        Cmd.Parameters.AddWithValue("@SerieFiscal", Trim(VarSerieFiscal))
        ' Each folio goes through Valor and then CStr before being sent, so all four folio
        ' parameters are strings.
        Cmd.Parameters.AddWithValue("@Folio", CStr(Valor(VarFolio)))
        Cmd.Parameters.AddWithValue("@FolioAnt1", CStr(Valor(VarFolioAnt1)))
        Cmd.Parameters.AddWithValue("@FolioAnt2", CStr(Valor(VarFolioAnt2)))
        Cmd.Parameters.AddWithValue("@FolioAnt3", CStr(Valor(VarFolioAnt3)))
        Cmd.Parameters.AddWithValue("@FechaAnt1", Trim(VarFechaAnt1))
        Cmd.Parameters.AddWithValue("@FechaAnt2", Trim(VarFechaAnt2))
        Cmd.Parameters.AddWithValue("@FechaAnt3", Trim(VarFechaAnt3))
        ' The acting user comes from the module-level Glb_Usuario, which must be set before this
        ' is called.
        Cmd.Parameters.AddWithValue("@Usuario", Trim(Glb_Usuario))
        Cmd.ExecuteNonQuery()

        Cmd = Nothing
        Exit Function
Catch2:
        Cmd = Nothing
        InsertaDoctoCartera = False
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( InsertaDoctoCartera )")
    End Function

    ''' <summary>
    ''' Loads the signing-certificate paths, key password, PAC credentials, XML output path and
    ''' status of one company into module globals. It returns True only when the company row is
    ''' found.
    ''' </summary>
    Public Function TraeDatosEmpresa(ByVal VarEmpresa As String, ByVal VarCveEmpresa As String, ByVal Transa As SqlClient.SqlTransaction) As Boolean
        On Error GoTo Catch2
        Dim Dr As SqlClient.SqlDataReader
        Dim Cmd As SqlClient.SqlCommand
        Dim Tsql As String

        Tsql = ""
        Tsql = Tsql & " Select Clave,     "
        Tsql = Tsql & " Id_empresa,Ruta_Archivo_Cer,  "
        Tsql = Tsql & " Ruta_Archivo_Key, "
        Tsql = Tsql & " Contrasenia,      "
        Tsql = Tsql & " User_Pac,         "
        Tsql = Tsql & " Password_PAC,     "
        Tsql = Tsql & " Url_comprobantes_Cfdi,    "
        Tsql = Tsql & " Estatus From Gob_Empresas     "
        Tsql = Tsql & " Where Id_empresa	= @Id_empresa        "
        Tsql = Tsql & " And Clave			= @Clave     "
        ' The command is always created with the caller's transaction, so this can run inside an
        ' open transaction on Glb_cnnServer.
        Cmd = New SqlClient.SqlCommand(Tsql, Glb_cnnServer, Transa)
        Cmd.Parameters.AddWithValue("@Id_empresa", Trim(VarEmpresa))
        Cmd.Parameters.AddWithValue("@Clave", Trim(VarCveEmpresa))
        Dr = Cmd.ExecuteReader

        TraeDatosEmpresa = False
        If Dr.HasRows Then
            ' Only the first matching row is used.
            Dr.Read()
            ' Trim cannot convert a NULL column. A NULL in any of these fields jumps to Catch2 and
            ' returns False, leaving the globals assigned before that field already updated.
            Glb_Archivo_cer = Trim(Dr!Ruta_Archivo_Cer)
            Glb_Archivo_key = Trim(Dr!Ruta_Archivo_Key)
            Glb_pass_Key = Trim(Dr!Contrasenia)
            Glb_user_PAC = Trim(Dr!User_Pac)
            Glb_pwd_PAC = Trim(Dr!Password_PAC)
            Glb_Ruta_GuardarFactXml = Trim(Dr!Url_Comprobantes_Cfdi)
            Glb_Estatus_Empresa = Trim(Dr!Estatus)
            TraeDatosEmpresa = True
        End If
        Dr.Close()
        Cmd = Nothing
        Dr = Nothing
        Exit Function
' Error path: closes the reader if it was opened, reports the error and returns False.
Catch2:
        Cmd = Nothing
        If Dr IsNot Nothing Then Dr.Close()
        Dr = Nothing
        TraeDatosEmpresa = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( TraeDatosEmpresa )")
    End Function

    Public Sub CargaNetVendedores(ByVal Combo As ComboBox, ByVal Todos As Boolean)
        Dim Tsql As String
        Dim Cmd As SqlClient.SqlCommand
        Dim Dr As SqlClient.SqlDataReader

        Tsql = ""
        Tsql = Tsql & " Select Usuario            "
        Tsql = Tsql & " From Gob_Usuarios    "
        ' Only rows whose EsVendedor is exactly 'SI' are listed.
        Tsql = Tsql & " Where EsVendedor = 'SI'   "
        Tsql = Tsql & " Order By Usuario Asc      "

        Cmd = New SqlClient.SqlCommand(Tsql, Glb_cnnServer)
        Dr = Cmd.ExecuteReader()

        ' The list is cleared only after the query has run, so a failing query leaves the old
        ' items in place. There is no error handler here.
        Combo.Items.Clear()
        If Todos = True Then
            Combo.Items.Add("TODOS")
        End If
        If Dr.HasRows Then
            Do While Dr.Read
                Combo.Items.Add(Trim(Dr!Usuario))
            Loop
        End If
        Dr.Close()
        Cmd = Nothing
        Dr = Nothing
    End Sub

    ''' <summary>
    ''' Loads one supplier of the current company, Glb_Id_Empresa, into the Glb_*Proveedor globals.
    ''' It returns True when found and False otherwise.
    ''' </summary>
    Public Function TraeDatosProveedor(ByVal VarProveedor As String) As Boolean
        On Error GoTo ErrorLoad
        Dim cmd As SqlClient.SqlCommand
        Dim Dr As SqlClient.SqlDataReader
        Dim Tsql As String

        Tsql = ""
        Tsql = Tsql & " Select Proveedor, Rfc, Nombre,            "
        ' These columns are coalesced, so NULLs arrive as '' or 0. Proveedor, Rfc and Nombre are
        ' not, so a NULL in them makes Trim fail and sends control to ErrorLoad.
        Tsql = Tsql & " Coalesce(Telefono, '')    As Telefono,    "
        Tsql = Tsql & " Coalesce(Telefono2,'')    As Celular,     "
        Tsql = Tsql & " Coalesce(Plazo,     0)    As Plazo,       "
        Tsql = Tsql & " Coalesce(Estatus,  '')    As Estatus,     "
        Tsql = Tsql & " Coalesce(Direccion,'')    As Direccion,   "
        Tsql = Tsql & " Coalesce(Colonia,  '')    As Colonia,     "
        Tsql = Tsql & " Coalesce(Entrecalles,'')  As EntreCalles, "
        Tsql = Tsql & " Coalesce(CPostal,  '')    As CodigoPostal,"
        Tsql = Tsql & " Coalesce(Ciudad,   '')    As Ciudad ,     "
        Tsql = Tsql & " Coalesce(Edo,      '')    As Estado,      "
        Tsql = Tsql & " Coalesce(Pais,     '')    As Pais         "
        Tsql = Tsql & " From Proveedores                          "
        Tsql = Tsql & " Where Id_Empresa=@Id_Empresa"
        Tsql = Tsql & " and Proveedor = @Proveedor"

        cmd = New SqlClient.SqlCommand(Tsql, Glb_cnnServer)
        ' Concatenating "" turns a Nothing Glb_Id_Empresa into an empty string, so the parameter
        ' always has a value.
        cmd.Parameters.AddWithValue("@Id_Empresa", Glb_Id_Empresa & "")
        cmd.Parameters.AddWithValue("@Proveedor", Trim(VarProveedor))
        Dr = cmd.ExecuteReader
        ' All globals are cleared before reading, so a caller never sees values left from the
        ' previous supplier when this one is not found.
        Glb_Proveedor = ""
        Glb_RfcProveedor = ""
        Glb_NombreProveedor = ""
        Glb_TelefonoProveedor = ""
        Glb_CelularProveedor = ""
        Glb_EstatusProveedor = ""
        Glb_PlazoProveedor = "0"
        Glb_DireccionProveedor = ""
        ' No column feeds Glb_NoExteriorProveedor, so it always stays empty after this call.
        Glb_NoExteriorProveedor = ""
        Glb_ColoniaProveedor = ""
        Glb_EntreCallesProveedor = ""
        Glb_CodigoPostalProveedor = ""
        Glb_CiudadProveedor = ""
        Glb_EstadoProveedor = ""
        Glb_PaisProveedor = ""

        TraeDatosProveedor = False
        If Dr.HasRows Then
            ' If several rows match, each row overwrites the globals and the last row read is
            ' kept.
            Do While Dr.Read
                Glb_Proveedor = Trim(Dr!Proveedor)
                Glb_RfcProveedor = Trim(Dr!Rfc)
                Glb_NombreProveedor = Trim(Dr!Nombre)
                Glb_DireccionProveedor = Trim(Dr!Direccion)
                Glb_ColoniaProveedor = Trim(Dr!Colonia)
                Glb_EntreCallesProveedor = Trim(Dr!EntreCalles)
                Glb_CodigoPostalProveedor = Trim(Dr!CodigoPostal)
                Glb_CiudadProveedor = Trim(Dr!Ciudad)
                Glb_EstadoProveedor = Trim(Dr!Estado)
                Glb_PaisProveedor = Trim(Dr!Pais)
                ' Plazo is numeric, and Trim turns it into text, for example 30 becomes "30". The
                ' empty default is "0".
                Glb_PlazoProveedor = Trim(Dr!Plazo)
                Glb_TelefonoProveedor = Trim(Dr!Telefono)
                Glb_CelularProveedor = Trim(Dr!Celular)
                Glb_PlazoProveedor = Trim(Dr!Plazo)
                Glb_EstatusProveedor = Trim(Dr!Estatus)
            Loop
            Dr.Close()
            cmd = Nothing
            Dr = Nothing
            TraeDatosProveedor = True
        Else
            Dr.Close()
            cmd = Nothing
            Dr = Nothing
            ' The not-found case leaves this fixed text in the name global, which callers may
            ' display directly.
            Glb_NombreProveedor = "CLIENTE NO LOCALIZADO"
            TraeDatosProveedor = False
        End If
        Exit Function
' The error path does not restore the globals, so they may be partly filled from the row being
' read when the failure occurred.
ErrorLoad:
        If Dr IsNot Nothing Then Dr.Close()
        TraeDatosProveedor = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( TraeDatosProveedor )")
    End Function

    ''' <summary>
    ''' Inserts one row into the generic Tablas parameter table, with every value trimmed and sent
    ''' as a string parameter. MostrarMensajeError decides whether a failure is shown or only
    ''' reported through the False result.
    ''' </summary>
    Public Function InsertaParametroTablas(ByVal VarTabla As String, ByVal VarClave As String, ByVal VarDescripcion As String, ByVal VarCampo1 As String, ByVal VarCampo2 As String, ByVal VarCampo3 As String, ByVal VarValor1 As String, ByVal VarValor2 As String, ByVal VarValor3 As String, ByVal VarFecha1 As String, ByVal VarFecha2 As String, ByVal VarFecha3 As String, ByVal MostrarMensajeError As Boolean) As Boolean
        On Error GoTo Catcherror
        ' Preset to True. Only the error handler sets False.
        InsertaParametroTablas = True

        Dim cmd As SqlClient.SqlCommand
        Dim tsql As String

        tsql = ""
        tsql = tsql & " Insert into Tablas (  "
        tsql = tsql & " Tabla,    Clave,      Descripcion,    "
        tsql = tsql & " Campo1,   Campo2,     Campo3,         "
        tsql = tsql & " Valor1,   Valor2,     Valor3,         "
        tsql = tsql & " Fecha1,   Fecha2,     Fecha3 )        "
        tsql = tsql & " Values (  "
        tsql = tsql & " @Tabla,@Clave,@Descripcion, "
        tsql = tsql & " @Campo1,@Campo2,@Campo3,    "
        tsql = tsql & " @Valor1,@Valor2,@Valor3,    "
        tsql = tsql & " @Fecha1,@Fecha2,@Fecha3)    "

        cmd = New SqlClient.SqlCommand(tsql, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Tabla", Trim(VarTabla))
        cmd.Parameters.AddWithValue("@Clave", Trim(VarClave))
        cmd.Parameters.AddWithValue("@Descripcion", Trim(VarDescripcion))
        cmd.Parameters.AddWithValue("@Campo1", Trim(VarCampo1))
        cmd.Parameters.AddWithValue("@Campo2", Trim(VarCampo2))
        cmd.Parameters.AddWithValue("@Campo3", Trim(VarCampo3))
        cmd.Parameters.AddWithValue("@Valor1", Trim(VarValor1))
        cmd.Parameters.AddWithValue("@Valor2", Trim(VarValor2))
        cmd.Parameters.AddWithValue("@Valor3", Trim(VarValor3))
        cmd.Parameters.AddWithValue("@Fecha1", Trim(VarFecha1))
        cmd.Parameters.AddWithValue("@Fecha2", Trim(VarFecha2))
        cmd.Parameters.AddWithValue("@Fecha3", Trim(VarFecha3))
        cmd.ExecuteNonQuery()
        cmd = Nothing
        Exit Function
Catcherror:
        cmd = Nothing
        InsertaParametroTablas = False
        ' With MostrarMensajeError False, a failure such as a duplicate key is silent, and only
        ' the return value shows it.
        If MostrarMensajeError = True Then
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( InsertaParametro )")
        End If
    End Function

    ''' <summary>
    ''' Creates a Precios row for every ACTIVO article that has none yet for VarEmpresa. Each new
    ''' row uses group '01' and '0' for all eight prices, offers and discounts. It returns True on
    ''' success and False on error, with a message only when Mensaje is True.
    ''' </summary>
    Public Function InicializaPreciosArticulos(ByVal VarEmpresa As String, ByVal Mensaje As Boolean) As Boolean
        On Error GoTo htmlError
        Dim Tsql As String = ""
        Tsql = Tsql & ""

        Tsql = Tsql & " Insert Into Precios               "
        Tsql = Tsql & " (Id_Empresa, Articulo, Grupo,     "
        Tsql = Tsql & " Precio1, Precio2, Precio3, Precio4, Precio5, Precio6, Precio7, Precio8,       "
        Tsql = Tsql & " Oferta1, Oferta2, Oferta3, Oferta4, Oferta5, Oferta6, Oferta7, Oferta8,       "
        Tsql = Tsql & " Descuento1, Descuento2, Descuento3, Descuento4, Descuento5, Descuento6, Descuento7, Descuento8,   "
        Tsql = Tsql & " Boletin, Fum, Id_usuario)         "
        ' This is a single INSERT ... SELECT, so all missing articles are added in one statement
        ' rather than row by row.
        Tsql = Tsql & " Select @Empresa As Id_Empresa , A.Articulo,  '01' As Grupo, "

        Tsql = Tsql & " '0','0','0','0','0','0','0','0',      "
        Tsql = Tsql & " '0','0','0','0','0','0','0','0',      "
        Tsql = Tsql & " '0','0','0','0','0','0','0','0',      "

        ' Fum is written as a client-clock literal in the same year/month/day 24-hour format used
        ' elsewhere in this module.
        Tsql = Tsql & " '' As Boletin, '" & Format(Date.Now, "yyyy/MM/dd HH:mm:ss") & "' As Fum,      "
        Tsql = Tsql & "@Usuario As Id_Usuario  "
        ' Articulos is read with no company condition. Only the existing Precios rows are matched
        ' against @Empresa.
        Tsql = Tsql & " From Articulos A Where A.Estatus = 'ACTIVO' "
        ' The correlated NOT IN skips articles that already have a price row for this company.
        ' Running the function twice therefore adds nothing the second time. For example, with 10
        ' active articles of which 3 are priced, 7 rows are inserted.
        Tsql = Tsql & " And Articulo Not in (Select Articulo From Precios       "
        Tsql = Tsql & " Where Id_Empresa = @Empresa And Articulo = A.Articulo)      "

        Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(Tsql, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Empresa", Trim(VarEmpresa))
        cmd.Parameters.AddWithValue("@Usuario", Trim(Glb_Usuario))
        cmd.ExecuteNonQuery()
        cmd = Nothing

        Return True
' Reached only on error, because the success path returns True before this label.
htmlError:
        If Mensaje = True Then
            MsgBox(Err.Description, vbCritical, "Error al inicializar Precios Art")
        End If
        Return False
    End Function
    ''' <summary>
    ''' Runs the same INSERT ... SELECT text as InicializaPreciosArticulos, filling every active
    ''' article that lacks a Precios row for the company. It is not limited to a single new article,
    ''' and it uses the same True/False and Mensaje behaviour.
    ''' </summary>
    Public Function InicializaPrecioArticuloNuevo(ByVal VarEmpresa As String, ByVal Mensaje As Boolean) As Boolean
        On Error GoTo htmlError

        Dim Tsql As String = ""
        Tsql = Tsql & ""

        Tsql = Tsql & " Insert Into Precios               "
        Tsql = Tsql & " (Id_Empresa, Articulo, Grupo,     "
        Tsql = Tsql & " Precio1, Precio2, Precio3, Precio4, Precio5, Precio6, Precio7, Precio8,       "
        Tsql = Tsql & " Oferta1, Oferta2, Oferta3, Oferta4, Oferta5, Oferta6, Oferta7, Oferta8,       "
        Tsql = Tsql & " Descuento1, Descuento2, Descuento3, Descuento4, Descuento5, Descuento6, Descuento7, Descuento8,   "
        Tsql = Tsql & " Boletin, Fum, Id_usuario)         "
        Tsql = Tsql & " Select @Empresa As Id_Empresa , A.Articulo,  '01' As Grupo, "

        Tsql = Tsql & " '0','0','0','0','0','0','0','0',      "
        Tsql = Tsql & " '0','0','0','0','0','0','0','0',      "
        Tsql = Tsql & " '0','0','0','0','0','0','0','0',      "

        Tsql = Tsql & " '' As Boletin, '" & Format(Date.Now, "yyyy/MM/dd HH:mm:ss") & "' As Fum,      "
        Tsql = Tsql & "@Usuario As Id_Usuario  "
        Tsql = Tsql & " From Articulos A Where A.Estatus = 'ACTIVO' "
        Tsql = Tsql & " And Articulo Not in (Select Articulo From Precios       "
        Tsql = Tsql & " Where Id_Empresa = @Empresa And Articulo = A.Articulo)      "

        Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(Tsql, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Empresa", Trim(VarEmpresa))
        cmd.Parameters.AddWithValue("@Usuario", Trim(Glb_Usuario))
        cmd.ExecuteNonQuery()
        cmd = Nothing
        Return True
htmlError:
        If Mensaje = True Then
            MsgBox(Err.Description, vbCritical, "Error al inicializar Precios Art")
        End If
        Return False
    End Function

    Public Sub CargaTiposClientes(ByVal Combo As ComboBox, ByVal Todos As Boolean)
        On Error GoTo CatchError
        Dim Tsql As String
        Dim Cmd As SqlClient.SqlCommand
        Dim Dr As SqlClient.SqlDataReader
        Dim Idx As Integer = 0

        Tsql = ""
        ' Distinct, together with the two conditions below, lists each non-empty type once and
        ' leaves out blank and NULL types.
        Tsql = Tsql & " Select Distinct Tipo  "
        Tsql = Tsql & " From Clientes         "
        Tsql = Tsql & " Where Tipo <> ''      "
        Tsql = Tsql & " And Tipo is Not Null  "
        Tsql = Tsql & " Order by Tipo ASC     "

        Cmd = New SqlClient.SqlCommand(Tsql, Glb_cnnServer)
        Dr = Cmd.ExecuteReader()

        Combo.Items.Clear()
        If Todos = True Then
            Combo.Items.Add("TODOS")
        End If
        If Dr.HasRows Then
            Do While Dr.Read
                Combo.Items.Add(Trim(Dr!Tipo))
            Loop
        End If
        Dr.Close()
        Cmd = Nothing
        Dr = Nothing
        Exit Sub
' Error path: reports the error. The combo keeps whatever items were added before the failure.
CatchError:
        Cmd = Nothing
        Dr = Nothing
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( CargaTiposClientes )")
    End Sub

    Public Sub CargaTiposProveedores(ByVal Combo As ComboBox, ByVal Todos As Boolean)
        On Error GoTo CatchError
        Dim Tsql As String
        Dim Cmd As SqlClient.SqlCommand
        Dim Dr As SqlClient.SqlDataReader
        Dim Idx As Integer = 0

        Tsql = ""
        Tsql = Tsql & " Select Distinct Tipo  "
        Tsql = Tsql & " From Proveedores      "
        Tsql = Tsql & " Where Tipo <> ''      "
        Tsql = Tsql & " And Tipo is Not Null  "
        Tsql = Tsql & " Order by Tipo ASC     "

        Cmd = New SqlClient.SqlCommand(Tsql, Glb_cnnServer)
        Dr = Cmd.ExecuteReader()

        Combo.Items.Clear()
        If Todos = True Then
            Combo.Items.Add("TODOS")
        End If
        If Dr.HasRows Then
            Do While Dr.Read
                Combo.Items.Add(Trim(Dr!Tipo))
            Loop
        End If
        Dr.Close()
        Cmd = Nothing
        Dr = Nothing
        Exit Sub
CatchError:
        Cmd = Nothing
        Dr = Nothing
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( CargaTiposProveedores )")
    End Sub

    Public Sub CargaValorArticulo(ByVal Combo As ComboBox, ByVal Campo As String, ByVal Todos As Boolean)
        On Error GoTo CatchError
        Dim Tsql As String
        Dim Cmd As SqlClient.SqlCommand
        Dim Dr As SqlClient.SqlDataReader
        Dim Idx As Integer = 0

        Tsql = ""
        ' A column name cannot be sent as a SQL parameter, so Campo is inserted into the statement
        ' text. It must be the plain name of an Articulos column.
        Tsql = Tsql & " Select Distinct " & Trim(Campo) & "   "
        Tsql = Tsql & " From Articulos Where " & Trim(Campo) & " <> ''"
        Tsql = Tsql & " And " & Trim(Campo) & " is Not Null   "
        Tsql = Tsql & " Order By " & Trim(Campo) & " Asc      "

        Cmd = New SqlClient.SqlCommand(Tsql, Glb_cnnServer)
        Dr = Cmd.ExecuteReader()

        Combo.Items.Clear()
        If Todos = True Then
            Combo.Items.Add("TODOS")
        End If
        If Dr.HasRows Then
            Do While Dr.Read
                ' The value is read back by the same column name, so the column the query selects
                ' and the one read here must match.
                Combo.Items.Add(Trim(Dr(Campo)))
            Loop
        End If
        Dr.Close()
        Cmd = Nothing
        Dr = Nothing
        Exit Sub
CatchError:
        Cmd = Nothing
        Dr = Nothing
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( CargaValorArticulos )")

    End Sub

End Module
