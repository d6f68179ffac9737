' Expands an account-number template by repeatedly finding its first "@" token and replacing it
' with a value from the arguments or from a database row. The rebuilt string is fed back into the
' same loop until no "@" remains. A token ends at a "/" (which is dropped) or a "." (which is
' kept). The text after that marker is re-attached after the substituted value, so the next token
' is handled on the next pass. Lookups use parameterized SqlCommand objects on the connection from
' Glb_cnnServer, and every branch closes its reader. Most lookups that find no row replace the
' whole result with "*** NO EXISTE ***".
Imports System.Data.SqlClient
Partial Module VOficina

    ''' <summary>
    ''' Returns Cuentaaux with each recognized token substituted; an input with no "@" comes back
    ''' unchanged. Campo, Clave, Tipo, Id_Empresa, CveSucursal, Vta, PVenta, Ejercicio and Mes
    ''' supply the inserted values or the lookup keys, and which one a token uses depends on its
    ''' case below. Tipo_Costo matters only to the cost-center tokens, where any non-empty value
    ''' changes the filter.
    ''' </summary>
    Public Function pub_TraerCuenta(ByVal Cuentaaux As String,
                                    ByVal Campo As String,
                                    ByVal Id_Empresa As String,
                                    ByVal Tipo As String, ByVal Clave As String,
                                    ByVal CveSucursal As String, ByVal Vta As String,
                                    Optional ByVal sucursal As String = "",
                                    Optional ByVal PVenta As String = "",
                                    Optional ByVal Ejercicio As String = "",
                                    Optional ByVal Mes As String = "",
                                    Optional ByVal Tipo_Costo As String = "") As String

        ' Fin is never set inside the loop, so the loop exits only through Exit While once InStr
        ' finds no "@" and returns 0.
        Dim Fin As Boolean = False
        Dim Cad_Aux As String : Dim Aux As Double
        Dim CadAux2 As String : Dim ContLetras As Integer
        Dim Orden As String
        Dim CadSql As String

        ' Each pass consumes only the first token. Because Cuentaaux is replaced by the rebuilt
        ' string, any "@" inside a value read from the database becomes a new token on the next
        ' pass. A token that matches no case leaves Cad_Aux as the bare prefix, so that token and
        ' all text after it are dropped.
        While Fin = False

            Aux = InStr(1, Cuentaaux, "@", CompareMethod.Text)

            If Aux = 0 Then
                Exit While
            End If

            ' Cad_Aux is the literal text before the token, which is empty when the string starts
            ' with "@". CadAux2 is the token and everything after it.
            Cad_Aux = Mid(Cuentaaux, 1, Aux - 1)
            CadAux2 = Mid(Cuentaaux, Aux, Len(Cuentaaux))
            Orden = ""
            ' The "/" search covers the whole remainder, so a "/" after a later token wins over a
            ' nearer ".". The token name then swallows the next token and fails to match. With
            ' "/", the slash is discarded and Orden holds only what follows it; for example
            ' "1100-@ce/-@cs" gives Cad_Aux "1100-", CadAux2 "@ce" and Orden "-@cs".
            ContLetras = InStr(1, CadAux2, "/", CompareMethod.Text)

            If ContLetras > 0 Then
                Orden = Mid(CadAux2, ContLetras + 1, Len(CadAux2))
                CadAux2 = Mid(CadAux2, 1, ContLetras - 1)
            Else
                ' With ".", the dot stays at the start of Orden and so survives into the output.
                ' For example, "110.@cs.@mes" with CveSucursal "07" and Mes "3" becomes
                ' "110.07.@mes" after the first pass and "110.07.3" after the second. With neither
                ' delimiter the token must end the string, so "@ce-@cs" is read as one unknown
                ' token.
                Aux = InStr(1, CadAux2, ".", CompareMethod.Text)
                Orden = ""
                If Aux <> 0 Then
                    Orden = Mid(CadAux2, Aux, Len(Cuentaaux))
                    CadAux2 = Mid(CadAux2, 1, Aux - 1)
                End If
            End If

            ' Tokens are compared trimmed and lower-cased, so "@CS" and "@cs" behave alike.
            Select Case Trim(LCase(CadAux2))

                Case "@cta1prov"

                    CadSql = "Select CtaCtb1 From Proveedores"
                    CadSql = CadSql & " Where Proveedor = @Campo"

                    Dim Cmd As New SqlClient.SqlCommand(CadSql, Glb_cnnServer())
                    ' Val keeps only the leading number, so Campo "0042" is sent as "42" and a
                    ' non-numeric Campo is sent as "0".
                    Cmd.Parameters.AddWithValue("@Campo", CStr(Val(Campo)))
                    Dim sdr As SqlClient.SqlDataReader = Cmd.ExecuteReader()
                    ' With no provider row, the whole result becomes the marker and the prefix and
                    ' Orden are discarded. The loop then ends, because the marker contains no "@".
                    If sdr.HasRows = False Then
                        sdr.Close() : sdr = Nothing : Cmd = Nothing
                        Cad_Aux = "*** NO EXISTE ***"
                    Else
                        sdr.Read()
                        Cad_Aux = Cad_Aux & Trim(sdr("ctactb1") & "") & Orden
                        sdr.Close() : sdr = Nothing : Cmd = Nothing
                    End If

                ' Same lookup shape as @cta1prov but reading CtaCtb2, and Campo is sent trimmed
                ' instead of being passed through Val.
                Case "@cta2prov"

                    CadSql = "Select CtaCtb2 From Proveedores   "
                    CadSql = CadSql & " Where proveedor = @Campo"

                    Dim Cmd As New SqlClient.SqlCommand(CadSql, Glb_cnnServer())
                    Cmd.Parameters.AddWithValue("@Campo", Trim(Campo))
                    Dim sdr As SqlClient.SqlDataReader = Cmd.ExecuteReader()
                    If sdr.HasRows = False Then
                        sdr.Close() : sdr = Nothing : Cmd = Nothing
                        Cad_Aux = "*** NO EXISTE ***"
                    Else
                        sdr.Read()
                        Cad_Aux = Cad_Aux & Trim(sdr("ctactb2") & "") & Orden
                        sdr.Close() : sdr = Nothing : Cmd = Nothing
                    End If

                ' Inserts the caller's value directly with no lookup; @super, @division, @depto,
                ' @familia and @articulo below do the same with Campo.
                Case "@prov"

                    Cad_Aux = Cad_Aux & Trim(Campo) & Orden

                ' All five bank tokens share one query that reads the five AuxContable columns;
                ' the token's digit picks the column afterwards.
                Case "@ctabanco1", "@ctabanco2", "@ctabanco3", "@ctabanco4", "@ctabanco5"

                    CadSql = "Select AuxContable, AuxContable2, AuxContable3, AuxContable4, AuxContable5 From CtaBancos "
                    CadSql = CadSql & " WHERE id_cuenta = @Campo"

                    Dim Cmd As New SqlClient.SqlCommand(CadSql, Glb_cnnServer())
                    Cmd.Parameters.AddWithValue("@Campo", CStr(Val(Campo)))
                    Dim sdr As SqlClient.SqlDataReader = Cmd.ExecuteReader()
                    If sdr.HasRows = False Then
                        sdr.Close() : sdr = Nothing : Cmd = Nothing
                        Cad_Aux = "*** NO EXISTE ***"
                    Else
                        sdr.Read()
                        ' Character 10 of "@ctabanco3" is "3", which chooses AuxContable3; the
                        ' unsuffixed AuxContable column serves digit 1.
                        Select Case Mid(Trim(LCase(CadAux2)), 10, 1)
                            Case "1"
                                Cad_Aux = Cad_Aux & Trim(sdr("auxcontable") & "") & Orden
                            Case "2"
                                Cad_Aux = Cad_Aux & Trim(sdr("auxcontable2") & "") & Orden
                            Case "3"
                                Cad_Aux = Cad_Aux & Trim(sdr("auxcontable3") & "") & Orden
                            Case "4"
                                Cad_Aux = Cad_Aux & Trim(sdr("auxcontable4") & "") & Orden
                            Case "5"
                                Cad_Aux = Cad_Aux & Trim(sdr("auxcontable5") & "") & Orden
                        End Select
                        sdr.Close() : sdr = Nothing : Cmd = Nothing
                    End If

                ' Reads the same CtaBancos columns as the @ctabanco tokens; only the digit
                ' position differs, because this token name is shorter.
                Case "@ctarec1", "@ctarec2", "@ctarec3", "@ctarec4", "@ctarec5"

                    CadSql = "Select AuxContable, AuxContable2, AuxContable3, AuxContable4, AuxContable5 From CtaBancos "
                    CadSql = CadSql & " Where Id_Cuenta = @Campo"

                    Dim Cmd As New SqlClient.SqlCommand(CadSql, Glb_cnnServer())
                    Cmd.Parameters.AddWithValue("@Campo", CStr(Val(Campo)))
                    Dim sdr As SqlClient.SqlDataReader = Cmd.ExecuteReader()
                    If sdr.HasRows = False Then
                        sdr.Close() : sdr = Nothing : Cmd = Nothing
                        Cad_Aux = "*** NO EXISTE ***"
                    Else
                        sdr.Read()
                        ' Character 8 of "@ctarec2" is "2".
                        Select Case Mid(Trim(LCase(CadAux2)), 8, 1)
                            Case "1"
                                Cad_Aux = Cad_Aux & Trim(sdr("auxcontable") & "") & Orden
                            Case "2"
                                Cad_Aux = Cad_Aux & Trim(sdr("auxcontable2") & "") & Orden
                            Case "3"
                                Cad_Aux = Cad_Aux & Trim(sdr("auxcontable3") & "") & Orden
                            Case "4"
                                Cad_Aux = Cad_Aux & Trim(sdr("auxcontable4") & "") & Orden
                            Case "5"
                                Cad_Aux = Cad_Aux & Trim(sdr("auxcontable5") & "") & Orden
                        End Select
                        sdr.Close() : sdr = Nothing : Cmd = Nothing
                    End If

                ' Creditor lookup keyed on Id_Acreedor, with Campo trimmed.
                Case "@ctaacr1"

                    CadSql = "Select CtaCtb1 From Acreedores "
                    CadSql = CadSql & " Where Id_Acreedor = @Campo"

                    Dim Cmd As New SqlClient.SqlCommand(CadSql, Glb_cnnServer())
                    Cmd.Parameters.AddWithValue("@Campo", Trim(Campo))
                    Dim sdr As SqlClient.SqlDataReader = Cmd.ExecuteReader()
                    If sdr.HasRows = False Then
                        Cad_Aux = "*** NO EXISTE ***"
                        sdr.Close() : sdr = Nothing : Cmd = Nothing
                    Else
                        sdr.Read()
                        Cad_Aux = Cad_Aux & Trim(sdr("ctactb1") & "") & Orden
                        sdr.Close() : sdr = Nothing : Cmd = Nothing
                    End If

                ' This one filters on the acreedor column rather than Id_Acreedor and passes Campo
                ' without trimming.
                Case "@ctaacr2"

                    CadSql = "SELECT ctactb2 FROM acreedores "
                    CadSql = CadSql & " WHERE acreedor = @Campo "

                    Dim Cmd As New SqlClient.SqlCommand(CadSql, Glb_cnnServer())
                    Cmd.Parameters.AddWithValue("@Campo", Campo & "")
                    Dim sdr As SqlClient.SqlDataReader = Cmd.ExecuteReader()
                    If sdr.HasRows = False Then
                        sdr.Close() : sdr = Nothing : Cmd = Nothing
                        Cad_Aux = "*** NO EXISTE ***"
                    Else
                        sdr.Read()
                        Cad_Aux = Cad_Aux & Trim(sdr("ctactb2") & "") & Orden
                        sdr.Close() : sdr = Nothing : Cmd = Nothing
                    End If

                ' External accounts are matched on both Campo and Clave, so the caller must pass
                ' the type in Clave for these tokens.
                Case "@ctaext1", "@ctaext2", "@ctaext3"

                    CadSql = "Select CtaCtb1, CtaCtb2, CtaCtb3 From CtaBancos_Externos  "
                    CadSql = CadSql & " Where id_externo    = @Campo     "
                    CadSql = CadSql & " And   tipo          = @Clave     "

                    Dim Cmd As New SqlClient.SqlCommand(CadSql, Glb_cnnServer())
                    Cmd.Parameters.AddWithValue("@Campo", Trim(Campo))
                    Cmd.Parameters.AddWithValue("@Clave", Trim(Clave))
                    Dim sdr As SqlClient.SqlDataReader = Cmd.ExecuteReader()
                    If sdr.HasRows = False Then
                        sdr.Close() : sdr = Nothing : Cmd = Nothing
                        Cad_Aux = "*** NO EXISTE ***"
                    Else
                        sdr.Read()
                        ' Character 8 of "@ctaext1" to "@ctaext3" selects CtaCtb1 to CtaCtb3.
                        Select Case Mid(Trim(LCase(CadAux2)), 8, 1)
                            Case "1"
                                Cad_Aux = Cad_Aux & Trim(sdr("ctactb1") & "") & Orden
                            Case "2"
                                Cad_Aux = Cad_Aux & Trim(sdr("ctactb2") & "") & Orden
                            Case "3"
                                Cad_Aux = Cad_Aux & Trim(sdr("ctactb3") & "") & Orden
                        End Select
                        sdr.Close() : sdr = Nothing : Cmd = Nothing
                    End If

                ' Both customer lookups pass Campo untrimmed.
                Case "@ctacli1"

                    CadSql = "Select CtaCtb1 From Clientes                  "
                    CadSql = CadSql & " Where Id_Cliente  = @Campo "

                    Dim Cmd As New SqlClient.SqlCommand(CadSql, Glb_cnnServer())
                    Cmd.Parameters.AddWithValue("@Campo", Campo & "")
                    Dim sdr As SqlClient.SqlDataReader = Cmd.ExecuteReader()
                    If sdr.HasRows = False Then
                        sdr.Close() : sdr = Nothing : Cmd = Nothing
                        Cad_Aux = "*** NO EXISTE ***"
                    Else
                        sdr.Read()
                        Cad_Aux = Cad_Aux & Trim(sdr("ctactb1") & "") & Orden
                        sdr.Close() : sdr = Nothing : Cmd = Nothing
                    End If

                Case "@ctacli2"

                    CadSql = "Select ctactb2 FROM clientes  "
                    CadSql = CadSql & " WHERE id_cliente  = @Campo "

                    Dim Cmd As New SqlClient.SqlCommand(CadSql, Glb_cnnServer())
                    Cmd.Parameters.AddWithValue("@Campo", Campo & "")
                    Dim sdr As SqlClient.SqlDataReader = Cmd.ExecuteReader()
                    If sdr.HasRows = False Then
                        sdr.Close() : sdr = Nothing : Cmd = Nothing
                        Cad_Aux = "*** NO EXISTE ***"
                    Else
                        sdr.Read()
                        ' Unlike the other lookups, this value is appended without Trim, so any
                        ' padding stored in ctactb2 stays in the account.
                        Cad_Aux = Cad_Aux & sdr("ctactb2") & "" & Orden
                        sdr.Close() : sdr = Nothing : Cmd = Nothing
                    End If

                Case "@ce" 'Clave de la Empresa 
                    Cad_Aux = Cad_Aux & Trim(PubTraerClaveEmpresa(Id_Empresa)) & Orden

                Case "@cs"  'Clave de la Sucursal
                    Cad_Aux = Cad_Aux & Trim(CveSucursal) & Orden

                ' @zona takes its value from Clave, not Campo.
                Case "@zona"
                    Cad_Aux = Cad_Aux & Trim(Clave) & Orden

                Case "@eje"
                    Cad_Aux = Cad_Aux & Trim(Ejercicio) & Orden

                Case "@mes"
                    Cad_Aux = Cad_Aux & Trim(Mes) & Orden

                ' @kiosko and @pventa both insert PVenta.
                Case "@kiosko"
                    Cad_Aux = Cad_Aux & Trim(PVenta) & Orden

                Case "@pventa"
                    Cad_Aux = Cad_Aux & Trim(PVenta) & Orden

                Case "@cp"

                    CadSql = " Select Plaza From Sucursales"
                    CadSql = CadSql & " Where Id_empresa    = @Id_Empresa"
                    CadSql = CadSql & " And Clave           = @CveSucursal"

                    Dim Cmd As New SqlClient.SqlCommand(CadSql, Glb_cnnServer())
                    Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(Id_Empresa))
                    Cmd.Parameters.AddWithValue("@CveSucursal", Trim(CveSucursal))
                    Dim sdr As SqlClient.SqlDataReader = Cmd.ExecuteReader()
                    ' A missing branch is not treated as an error here. The token is simply
                    ' removed and Orden is kept, so the rest of the template still expands.
                    If sdr.HasRows = False Then
                        sdr.Close() : sdr = Nothing : Cmd = Nothing
                        Cad_Aux = Cad_Aux & Orden
                    Else
                        sdr.Read()
                        ' Only the first two characters of Plaza are used; a stored value "MTY01"
                        ' contributes "MT".
                        Cad_Aux = Cad_Aux & Mid(sdr("plaza") & "", 1, 2) & Orden
                        sdr.Close() : sdr = Nothing : Cmd = Nothing
                    End If

                Case "@super"
                    Cad_Aux = Cad_Aux & Trim(Campo) & Orden

                Case "@vta"
                    Cad_Aux = Cad_Aux & Trim(Vta) & Orden

                ' Article lookup by trimmed Campo, appending CuentaCtb1.
                Case "@cta1art"
                    CadSql = "Select CuentaCtb1 From Articulos  "
                    CadSql = CadSql & " Where Articulo = @Campo"

                    Dim Cmd As New SqlClient.SqlCommand(CadSql, Glb_cnnServer())
                    Cmd.Parameters.AddWithValue("@Campo", Trim(Campo))
                    Dim sdr As SqlClient.SqlDataReader = Cmd.ExecuteReader()
                    If sdr.HasRows = False Then
                        sdr.Close() : sdr = Nothing : Cmd = Nothing
                        Cad_Aux = "*** NO EXISTE ***"
                    Else
                        sdr.Read()
                        Cad_Aux = Cad_Aux & Trim(sdr("cuentactb1") & "") & Orden
                        sdr.Close() : sdr = Nothing : Cmd = Nothing
                    End If

                Case "@division"
                    Cad_Aux = Cad_Aux & Trim(Campo) & Orden

                Case "@depto"
                    Cad_Aux = Cad_Aux & Trim(Campo) & Orden

                Case "@familia"
                    Cad_Aux = Cad_Aux & Trim(Campo) & Orden

                Case "@articulo"
                    Cad_Aux = Cad_Aux & Trim(Campo) & Orden

                ' These cost-center tokens share one query. Characters 5 to 7 of the token ("cco",
                ' "uni", "flu") choose the tipo_costo filter, and character 8 chooses the column.
                Case "@ctacco1", "@ctacco2", "@ctacco3", "@ctauni1", "@ctauni2", "@ctauni3",
                     "@ctaflu1", "@ctaflu2", "@ctaflu3"

                    CadSql = "Select Cuenta1, Cuenta2, Cuenta3  "
                    CadSql = CadSql & " From CentrosCosto       "
                    ' A non-empty Tipo_Costo overrides the filter from the token name and accepts
                    ' either REPOSICION or UNIDADES rows.
                    If Tipo_Costo <> "" Then
                        CadSql = CadSql & " Where (Tipo_costo = 'REPOSICION' OR tipo_costo = 'UNIDADES') "
                    Else
                        If Mid(Trim(LCase(CadAux2)), 5, 3) = "flu" Then
                            CadSql = CadSql & " Where tipo_costo = 'FLUJO' "
                        Else
                            If Mid(Trim(LCase(CadAux2)), 5, 3) = "uni" Then
                                CadSql = CadSql & " Where tipo_costo = 'UNIDADES' "
                            Else
                                CadSql = CadSql & " Where tipo_costo = 'GASTOS' "
                            End If
                        End If
                    End If
                    CadSql = CadSql & " And id_empresa = @Id_Empresa "
                    CadSql = CadSql & " And id_ccosto  = @Campo "
                    ' Only the first row is read, so when both types exist for the cost center
                    ' this ordering makes the REPOSICION row win over UNIDADES.
                    CadSql = CadSql & " Order By Tipo_Costo "
                    Dim Cmd As New SqlClient.SqlCommand(CadSql, Glb_cnnServer())
                    Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(Id_Empresa))
                    Cmd.Parameters.AddWithValue("@Campo", Trim(Campo))
                    Dim sdr As SqlClient.SqlDataReader = Cmd.ExecuteReader()
                    If sdr.HasRows = False Then
                        sdr.Close() : sdr = Nothing : Cmd = Nothing
                        Cad_Aux = "*** NO EXISTE ***"
                    Else
                        sdr.Read()
                        ' Digit "3" reads Cuenta3 and "2" reads Cuenta2; any other character,
                        ' including "1", falls through to Cuenta1.
                        If Mid(Trim(LCase(CadAux2)), 8, 1) = "3" Then
                            Cad_Aux = Cad_Aux & Trim(sdr("cuenta3") & "") & Orden
                        Else
                            If Mid(Trim(LCase(CadAux2)), 8, 1) = "2" Then
                                Cad_Aux = Cad_Aux & Trim(sdr("cuenta2") & "") & Orden
                            Else
                                Cad_Aux = Cad_Aux & Trim(sdr("cuenta1") & "") & Orden
                            End If
                        End If
                        sdr.Close() : sdr = Nothing : Cmd = Nothing
                    End If

                ' The @ccostocta tokens filter on ALMACEN and, when a row is found, replace the
                ' whole string with the stored account instead of appending to the prefix.
                Case "@ccostocta1"

                    CadSql = "Select Cuenta1 From CentrosCosto           "
                    CadSql = CadSql & " Where Tipo_costo = 'ALMACEN'    "
                    CadSql = CadSql & " And Id_empresa = @Id_Empresa "
                    CadSql = CadSql & " And Id_ccosto  = @Campo      "

                    Dim Cmd As New SqlClient.SqlCommand(CadSql, Glb_cnnServer())
                    Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(Id_Empresa))
                    Cmd.Parameters.AddWithValue("@Campo", Trim(Campo))
                    Dim sdr As SqlClient.SqlDataReader = Cmd.ExecuteReader()
                    If sdr.HasRows = False Then
                        sdr.Close() : sdr = Nothing : Cmd = Nothing
                        Cad_Aux = "*** NO EXISTE ***"
                    Else
                        sdr.Read()
                        ' Prefix and Orden are discarded here. If the stored account contains "@"
                        ' it is expanded on the next pass; otherwise the loop ends with it.
                        Cad_Aux = sdr("cuenta1") & ""
                        sdr.Close() : sdr = Nothing : Cmd = Nothing
                    End If

                ' Same as @ccostocta1 but for Cuenta2; Id_Empresa is sent untrimmed here.
                Case "@ccostocta2"
                    CadSql = "Select Cuenta2 From CentrosCosto                  "
                    CadSql = CadSql & " Where Tipo_costo = 'ALMACEN'            "
                    CadSql = CadSql & " And Id_empresa = @Id_Empresa   "
                    CadSql = CadSql & " And Id_ccosto  = @Campo  "

                    Dim Cmd As New SqlClient.SqlCommand(CadSql, Glb_cnnServer())
                    Cmd.Parameters.AddWithValue("@Id_Empresa", Id_Empresa & "")
                    Cmd.Parameters.AddWithValue("@Campo", Trim(Campo))
                    Dim sdr As SqlClient.SqlDataReader = Cmd.ExecuteReader()
                    If sdr.HasRows = False Then
                        sdr.Close() : sdr = Nothing : Cmd = Nothing
                        Cad_Aux = "*** NO EXISTE ***"
                    Else
                        sdr.Read()
                        Cad_Aux = sdr("cuenta2") & ""
                        sdr.Close() : sdr = Nothing : Cmd = Nothing
                    End If

                ' Same as @ccostocta1 but for Cuenta3.
                Case "@ccostocta3"
                    CadSql = "Select Cuenta3 From CentrosCosto          "
                    CadSql = CadSql & " Where tipo_costo = 'ALMACEN'    "
                    CadSql = CadSql & " And id_empresa = @Id_Empresa "
                    CadSql = CadSql & " And id_ccosto  = @Campo      "

                    Dim Cmd As New SqlClient.SqlCommand(CadSql, Glb_cnnServer())
                    Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(Id_Empresa))
                    Cmd.Parameters.AddWithValue("@Campo", Trim(Campo))
                    Dim sdr As SqlClient.SqlDataReader = Cmd.ExecuteReader()
                    If sdr.HasRows = False Then
                        sdr.Close() : sdr = Nothing : Cmd = Nothing
                        Cad_Aux = "*** NO EXISTE ***"
                    Else
                        sdr.Read()
                        Cad_Aux = sdr("cuenta3") & ""
                        sdr.Close() : sdr = Nothing : Cmd = Nothing
                    End If

                ' Family, department and division tokens share a two-step lookup in AfContable.
                ' The first step matches AfContable = Tipo and Tipo = Clave; the fallback matches
                ' tipo = Campo with an empty clave.
                Case "@ctafamilia", "@ctadepto", "@ctadivision"
                    CadSql = "Select Cuenta From AfContable "
                    CadSql = CadSql & " Where Id_empresa = @Id_Empresa"
                    CadSql = CadSql & " And AfContable   = @Tipo"
                    CadSql = CadSql & " And Tipo         = @Clave"

                    Dim Bandera As Boolean

                    Dim Cmd As New SqlClient.SqlCommand(CadSql, Glb_cnnServer())
                    Cmd.Parameters.AddWithValue("@Id_Empresa", Id_Empresa & "")
                    Cmd.Parameters.AddWithValue("@Tipo", Tipo & "")
                    Cmd.Parameters.AddWithValue("@Clave", Trim(Clave))
                    Dim sdr As SqlClient.SqlDataReader = Cmd.ExecuteReader()
                    Bandera = True
                    ' Bandera records whether the first lookup found a row, and that decides
                    ' whether the fallback runs.
                    If sdr.HasRows = False Then
                        sdr.Close() : sdr = Nothing : Cmd = Nothing
                        Bandera = False
                    Else
                        Bandera = True
                        sdr.Read()
                        ' A first-step hit appends to the prefix and keeps Orden, as most tokens
                        ' do.
                        Cad_Aux = Cad_Aux & Trim(sdr("cuenta") & "") & Orden
                        sdr.Close() : sdr = Nothing : Cmd = Nothing
                    End If

                    ' The fallback replaces the whole string with the found account. If it also
                    ' finds nothing, Cad_Aux is still the bare prefix, so the token and everything
                    ' after it vanish without the NO EXISTE marker.
                    If Bandera = False Then
                        CadSql = " Select Cuenta From AfContable    "
                        CadSql = CadSql & " Where id_empresa = @Id_Empresa   "
                        CadSql = CadSql & " And afcontable   = @Tipo         "
                        CadSql = CadSql & " And tipo         = @Campo        "
                        CadSql = CadSql & " And clave        = ''"

                        Dim Cmd2 As New SqlClient.SqlCommand(CadSql, Glb_cnnServer())
                        Cmd2.Parameters.AddWithValue("@Id_Empresa", Trim(Id_Empresa))
                        Cmd2.Parameters.AddWithValue("@Tipo", Trim(Tipo))
                        Cmd2.Parameters.AddWithValue("@Campo", Trim(Campo))
                        Dim sdr2 As SqlClient.SqlDataReader = Cmd2.ExecuteReader()
                        Bandera = True
                        If sdr2.HasRows = False Then
                            sdr2.Close() : sdr2 = Nothing : Cmd2 = Nothing
                            Bandera = False
                        Else
                            sdr2.Read()
                            Cad_Aux = sdr2("cuenta") & ""
                            sdr2.Close() : sdr2 = Nothing : Cmd2 = Nothing
                        End If
                    End If

                ' Clave names the article, and Campo names which of the ten CuentaCtb columns to
                ' return, written as a token such as "@cta4".
                Case "@ctaarticulo"

                    CadSql = " Select   CuentaCtb1, CuentaCtb2, CuentaCtb3,   "
                    CadSql = CadSql & " CuentaCtb4, CuentaCtb5, CuentaCtb6,   "
                    CadSql = CadSql & " CuentaCtb7, CuentaCtb8, "
                    CadSql = CadSql & " CuentaCtb9, CuentaCtb10 "
                    CadSql = CadSql & " From  Articulos         "
                    CadSql = CadSql & " Where Articulo = @Clave"
                    Dim Bandera As Boolean

                    Dim Cmd2 As New SqlClient.SqlCommand(CadSql, Glb_cnnServer())
                    Cmd2.Parameters.AddWithValue("@Clave", Clave & "")
                    Dim sdr2 As SqlClient.SqlDataReader = Cmd2.ExecuteReader()
                    Bandera = True
                    ' No article row leaves Cad_Aux as the prefix, so the token and the rest of
                    ' the template are dropped.
                    If sdr2.HasRows = False Then
                        sdr2.Close() : sdr2 = Nothing
                        Bandera = False
                    Else
                        sdr2.Read()
                        ' Any hit replaces the whole string. Campo "@CTA10" reads CuentaCtb10,
                        ' while a Campo naming none of the ten columns is itself returned,
                        ' trimmed, as the account.
                        Select Case LCase(Trim(Campo))
                            Case "@cta1" : Cad_Aux = sdr2("cuentactb1") & ""
                            Case "@cta2" : Cad_Aux = sdr2("cuentactb2") & ""
                            Case "@cta3" : Cad_Aux = sdr2("cuentactb3") & ""
                            Case "@cta4" : Cad_Aux = sdr2("cuentactb4") & ""
                            Case "@cta5" : Cad_Aux = sdr2("cuentactb5") & ""
                            Case "@cta6" : Cad_Aux = sdr2("cuentactb6") & ""
                            Case "@cta7" : Cad_Aux = sdr2("cuentactb7") & ""
                            Case "@cta8" : Cad_Aux = sdr2("cuentactb8") & ""
                            Case "@cta9" : Cad_Aux = sdr2("cuentactb9") & ""
                            Case "@cta10" : Cad_Aux = sdr2("cuentactb10") & ""
                            Case Else : Cad_Aux = Trim(Campo)
                        End Select
                        sdr2.Close() : sdr2 = Nothing : Cmd2 = Nothing
                    End If

                ' Same ALMACEN Cuenta1 lookup as @ccostocta1, but the stored value is trimmed
                ' before it replaces the string.
                Case "@ccostocta1gth"

                    CadSql = "Select Cuenta1 From CentrosCosto              "
                    CadSql = CadSql & " Where Tipo_costo    = 'ALMACEN'     "
                    CadSql = CadSql & " And Id_empresa      = @Id_Empresa"
                    CadSql = CadSql & " And Id_ccosto =     @Campo"
                    Dim Cmd As New SqlClient.SqlCommand(CadSql, Glb_cnnServer())
                    Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(Id_Empresa))
                    Cmd.Parameters.AddWithValue("@Campo", Trim(Campo))
                    Dim sdr As SqlClient.SqlDataReader = Cmd.ExecuteReader()
                    If sdr.HasRows = False Then
                        sdr.Close() : sdr = Nothing : Cmd = Nothing
                        Cad_Aux = "*** NO EXISTE ***"
                    Else
                        sdr.Read()
                        Cad_Aux = Trim(sdr("Cuenta1") & "")
                        sdr.Close() : sdr = Nothing : Cmd = Nothing
                    End If

            End Select

            ' Writing the rebuilt string back into Cuentaaux is what lets the next pass find the
            ' following token.
            Cuentaaux = Cad_Aux

        End While

        ' The result is whatever remains once no "@" is left: the fully expanded account, the NO
        ' EXISTE marker, or a prefix cut off at an unresolved token.
        pub_TraerCuenta = Cuentaaux

    End Function

End Module
