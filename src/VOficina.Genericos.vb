Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.Sql

Partial Module VOficina

#Region "Funciones y Procedimientos Genericos"


#End Region

    ''' <summary>
    ''' Counts the rows in Precios for the given company and article, so a result above zero means
    ''' the article has at least one price. On any error it shows the message and returns 0, which
    ''' callers cannot tell apart from "no price".
    ''' </summary>
    Public Function ExistePrecioArticulo(ByVal VarEmpresa As String, ByVal VarArticulo As String) As Integer

        On Error GoTo ErrIna00


        Dim Consulta As String
        Dim Tiene As Integer
        Dim Cmd As SqlCommand

        Consulta = ""
        Consulta += " Select CoalEsce(Count(*),0) As TienePrecio        "
        Consulta += " From  Precios "
        Consulta += " Where	Id_Empresa	= @Id_Empresa    "
        Consulta += " And   Articulo	= @Articulo   "

        'aquiError
        Cmd = New SqlCommand(Consulta, Glb_cnnServer())
        Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(VarEmpresa))
        Cmd.Parameters.AddWithValue("@Articulo", Trim(VarArticulo))
        ' ExecuteScalar returns the single COUNT value, which is implicitly converted to Integer
        ' here.
        Tiene = Cmd.ExecuteScalar

        Cmd = Nothing
        Return Tiene

ErrIna00:
        Cmd = Nothing
        Tiene = 0
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( ExistePrecioArticulo )")
        Return Tiene
    End Function

    ''' <summary>
    ''' Computes the next two-digit key by taking the largest non-empty clave stored for the given
    ''' id_usuario and adding one. Note that the argument named Id_Empresa is bound to the
    ''' id_usuario column.
    ''' </summary>
    Public Function DameClaveEmpresa(ByVal Id_Empresa As String) As String

        On Error GoTo ErrDCnta

        Dim Consulta As String
        Consulta = ""
        Consulta += " Select "
        ' MAX over no rows yields NULL, and Coalesce turns that into '01'. So a user with no keys
        ' yet gets "02" back, not "01".
        Consulta += " Coalesce(Max(clave),'01') As Clave        "
        Consulta += " From Gob_empresas     "
        Consulta += " Where clave <> '' "
        Consulta += " And id_usuario = @id_usuario"

        'aquiError
        Dim Cmd As New SqlCommand(Consulta, Glb_cnnServer())
        Cmd.Parameters.AddWithValue("@id_usuario", Trim(Id_Empresa))
        Dim Rs As SqlDataReader = Cmd.ExecuteReader

        DameClaveEmpresa = "01"
        ' An aggregate query always returns exactly one row, so this branch runs on every
        ' successful call and the "01" default is only a fallback.
        If Rs.HasRows Then
            Rs.Read()
            ' The stored clave text plus 1 is added numerically, then padded to two digits. For
            ' example, a maximum of '07' becomes 8 and is returned as "08"; '99' becomes 100 and
            ' is returned as "100".
            DameClaveEmpresa = String.Format("{0:00}", CInt(Rs("Clave") + 1))
        End If

        Rs.Close()
        Cmd = Nothing
        Rs = Nothing

        Exit Function

ErrDCnta:

        ' On failure it also clears the module-level ExisteCuenta flag and returns "00", a value
        ' that the success path cannot produce because it always adds one to a key of at least 1.
        ExisteCuenta = False
        DameClaveEmpresa = "00"

        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( DameClaveEmpresa )")

    End Function

    ''' <summary>
    ''' Inserts one GruposCtas row linking a user to an account under the current global company
    ''' Glb_Id_Empresa. It returns the rows affected (1 on success) or -1 after showing the error.
    ''' </summary>
    Public Function Inserta_GruposCtasOFI(ByVal VarId_Usuario As String, ByVal VarId_Cuenta As String, ByVal Transa As SqlTransaction) As Integer

        On Error GoTo ErrIn

        Dim Consulta As String
        Consulta = ""
        Consulta += " Insert Into   "
        Consulta += " GruposCtas (  "
        Consulta += " id_empresa ,  "
        Consulta += " id_usuario ,  "
        Consulta += " id_cuenta  )  "
        Consulta += " Values     (  "
        Consulta += "@id_empresa, "
        Consulta += "@id_usuario, "
        Consulta += "@id_cuenta)  "

        Inserta_GruposCtasOFI = 0

        ''aquiError
        Dim Kmd1 As New SqlCommand(Consulta, Glb_cnnServer(), Transa)
        Kmd1.Parameters.AddWithValue("@id_empresa", Trim(Glb_Id_Empresa))
        Kmd1.Parameters.AddWithValue("@id_usuario", Trim(VarId_Usuario))
        Kmd1.Parameters.AddWithValue("@id_cuenta", Trim(VarId_Cuenta))
        ' RecAfe is shared module state that every insert helper here overwrites. Read it
        ' immediately after the call, not later.
        RecAfe = Kmd1.ExecuteNonQuery()

        Kmd1 = Nothing
        Inserta_GruposCtasOFI = RecAfe

        Exit Function

ErrIn:

        Inserta_GruposCtasOFI = -1

        MsgBox(Err.Description, MsgBoxStyle.Critical, "Proceso de Insertar Grupos de Cuentas")

    End Function

    ''' <summary>
    ''' Returns True when the amount has no more than two decimal places. It scales by 100 and
    ''' compares the result with its truncated integer part. For example, 12.34 becomes 1234 and
    ''' equals Int(1234), so the result is True; 12.345 becomes 1234.5, which differs from 1234, so
    ''' the result is False.
    ''' </summary>
    Public Function Revisa2Decimales(ByVal Importe As Decimal) As Boolean

        On Error Resume Next

        Revisa2Decimales = False

        Dim Aux As Decimal

        Importe = Importe * 100
        ' Int truncates toward negative infinity, so for negative amounts the comparison still
        ' only holds when the scaled value is already whole.
        Aux = Int(Importe)

        If Importe = Aux Then
            Revisa2Decimales = True
        End If

    End Function

    ''' <summary>
    ''' Inserts one movement row into the table named by VarTabla, using the caller's transaction.
    ''' Every value arrives as a string and is trimmed, so any conversion to dates or numbers
    ''' happens on the server according to each column's type. It returns the rows affected, or -1
    ''' after showing the error.
    ''' </summary>
    Public Function Inserta_TesMovOFI(ByVal VarTabla As String, ByVal VarId_Cuenta As String, ByVal VarMovimiento As String, ByVal VarAutoNumSuc As String, ByVal VarFecha As String, ByVal VarPeriodo As String, _
       ByVal VarClave As String, _
        ByVal VarSistema As String, _
        ByVal VarReferencia As String, _
        ByVal VarCargo As String, _
        ByVal VarAbono As String, _
        ByVal VarSaldo As String, _
        ByVal VarConcepto As String, _
        ByVal VarPeriodo_Conc As String, _
        ByVal VarFolio_Conc As String, _
        ByVal VarFecha_Conc As String, _
        ByVal VarPoliza As String, _
        ByVal VarFecha_Poliza As String, _
        ByVal VarFolio_Aclaracion As String, _
        ByVal VarFum As String, _
        ByVal VarId_Usuario As String, _
        ByVal VarNombre As String, _
        ByVal VarFum_Conciliacion As String, _
        ByVal VarUsuario_Conciliacion As String, _
        ByVal VarTipo_Conciliacion As String, _
        ByVal Transa As SqlTransaction) As Integer


        On Error GoTo ErrIn

        Dim Cmd As SqlCommand
        Dim Consulta As String
        Consulta = ""
        Consulta += " Insert InTo   "
        ' The table name is spliced directly into the statement text, so VarTabla must be an exact
        ' table name that has all 24 listed columns.
        Consulta += " " & Trim(VarTabla) & " ("
        Consulta += " id_cuenta,    "
        Consulta += " movimiento,   "
        Consulta += " autonumsuc,   "
        Consulta += " fecha,        "
        Consulta += " periodo,      "
        Consulta += " clave,        "
        Consulta += " sistema,      "
        Consulta += " referencia,   "
        Consulta += " cargo,        "
        Consulta += " abono,        "
        Consulta += " saldo,        "
        Consulta += " concepto,     "
        Consulta += " periodo_conc, "
        Consulta += " folio_conc,   "
        Consulta += " fecha_conc,   "
        Consulta += " poliza,       "
        Consulta += " fecha_poliza, "
        Consulta += " folio_aclaracion,     "
        Consulta += " fum,          "
        Consulta += " id_usuario,   "
        Consulta += " nombre,       "
        Consulta += " fum_conciliacion,     "
        Consulta += " usuario_conciliacion, "
        Consulta += " tipo_conciliacion )   "
        Consulta += " Values  (     "
        Consulta += "@id_cuenta,   "
        Consulta += "@movimiento,   "
        Consulta += "@autonumsuc,   "
        Consulta += "@fecha,        "
        Consulta += "@periodo,      "
        Consulta += "@clave,        "
        Consulta += "@sistema,      "
        Consulta += "@referencia,   "
        Consulta += "@cargo,        "
        Consulta += "@abono,        "
        Consulta += "@saldo,        "
        Consulta += "@concepto,     "
        Consulta += "@periodo_conc , "
        Consulta += "@folio_conc,   "
        Consulta += "@fecha_conc,   "
        Consulta += "@poliza,       "
        Consulta += "@fecha_poliza, "
        Consulta += "@folio_aclaracion,     "
        Consulta += "@fum,          "
        Consulta += "@id_usuario,   "
        Consulta += "@nombre,       "
        Consulta += "@fum_conciliacion,     "
        Consulta += "@usuario_conciliacion, "
        Consulta += "@tipo_conciliacion)    "

        'aquiError
        Cmd = New SqlCommand(Consulta, Glb_cnnServer(), Transa)
        ' AddWithValue with a String value sends each parameter as nvarchar. Date and amount
        ' strings must therefore be in a format SQL Server can convert for the target column.
        Cmd.Parameters.AddWithValue("@id_cuenta", Trim(VarId_Cuenta))
        Cmd.Parameters.AddWithValue("@movimiento", Trim(VarMovimiento))
        Cmd.Parameters.AddWithValue("@autonumsuc", Trim(VarAutoNumSuc))
        Cmd.Parameters.AddWithValue("@fecha", Trim(VarFecha))
        Cmd.Parameters.AddWithValue("@periodo", Trim(VarPeriodo))
        Cmd.Parameters.AddWithValue("@clave", Trim(VarClave))
        Cmd.Parameters.AddWithValue("@sistema", Trim(VarSistema))
        Cmd.Parameters.AddWithValue("@referencia", Trim(VarReferencia))
        Cmd.Parameters.AddWithValue("@cargo", Trim(VarCargo))
        Cmd.Parameters.AddWithValue("@abono", Trim(VarAbono))
        Cmd.Parameters.AddWithValue("@saldo", Trim(VarSaldo))
        Cmd.Parameters.AddWithValue("@concepto", Trim(VarConcepto))
        Cmd.Parameters.AddWithValue("@periodo_conc", Trim(VarPeriodo_Conc))
        Cmd.Parameters.AddWithValue("@folio_conc", Trim(VarFolio_Conc))
        Cmd.Parameters.AddWithValue("@fecha_conc", Trim(VarFecha_Conc))
        Cmd.Parameters.AddWithValue("@poliza", Trim(VarPoliza))
        Cmd.Parameters.AddWithValue("@fecha_poliza", Trim(VarFecha_Poliza))
        Cmd.Parameters.AddWithValue("@folio_aclaracion", Trim(VarFolio_Aclaracion))
        Cmd.Parameters.AddWithValue("@fum", Trim(VarFum))
        Cmd.Parameters.AddWithValue("@id_usuario", Trim(VarId_Usuario))
        Cmd.Parameters.AddWithValue("@nombre", Trim(VarNombre))
        Cmd.Parameters.AddWithValue("@fum_conciliacion", Trim(VarFum_Conciliacion))
        Cmd.Parameters.AddWithValue("@usuario_conciliacion", Trim(VarUsuario_Conciliacion))
        Cmd.Parameters.AddWithValue("@tipo_conciliacion", Trim(VarTipo_Conciliacion))
        RecAfe = Cmd.ExecuteNonQuery()

        Cmd = Nothing

        Inserta_TesMovOFI = CInt(RecAfe)

        Exit Function
ErrIn:
        Inserta_TesMovOFI = -1
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( Inserta_TesMovOFI )")

    End Function

    ''' <summary>
    ''' Builds an INSERT into SolPago from a fixed list of 50 columns plus a caller-supplied VALUES
    ''' list. SqlValores must already be formatted SQL literals, in exactly this column order and
    ''' count, with no leading or trailing comma.
    ''' </summary>
    Public Function Inserta_SolPagoOFI(ByVal SqlValores As String, ByVal Transa As SqlTransaction) As Integer

        On Error GoTo ErrIn

        Dim SqlCampos As String = ""

        SqlCampos += " movimiento,   "
        SqlCampos += " autonumsuc,   "
        SqlCampos += " folio,    "
        SqlCampos += " fecha,    "
        SqlCampos += " estatus,  "
        SqlCampos += " area,     "
        SqlCampos += " solicita, "
        SqlCampos += " prioridad,"
        SqlCampos += " id_cuenta,"
        SqlCampos += " formapago,"
        SqlCampos += " tipopago, "
        SqlCampos += " importe,  "
        SqlCampos += " importe_EX,  "
        SqlCampos += " moneda,  "
        SqlCampos += " tcambio,  "
        SqlCampos += " total,    "
        SqlCampos += " id_proveedor, "
        SqlCampos += " id_acreedor,  "
        SqlCampos += " id_empresa_destino,   "
        SqlCampos += " id_sucursal_destino,  "
        SqlCampos += " beneficiario, "
        SqlCampos += " concepto,     "
        SqlCampos += " fecha_pago,   "
        SqlCampos += " crf,          "
        SqlCampos += " referencia,   "
        SqlCampos += " id_cuenta_destino,    "
        SqlCampos += " cuenta_destino,       "
        SqlCampos += " id_banco_destino,     "
        SqlCampos += " moneda_destino,       "
        SqlCampos += " instrucciones,    "
        SqlCampos += " crypt,        "
        SqlCampos += " autorizo,     "
        SqlCampos += " fecha_autorizo,   "
        SqlCampos += " opero,        "
        SqlCampos += " fecha_opero,  "
        SqlCampos += " apl_contable, "
        SqlCampos += " poliza,       "
        SqlCampos += " fecha_poliza, "
        SqlCampos += " id_ccosto,    "
        SqlCampos += " id_ucosto,    "
        SqlCampos += " flujo,        "
        SqlCampos += " ley1,         "
        SqlCampos += " ley2,         "
        SqlCampos += " clave_repeticion, "
        SqlCampos += " id_externo,       "
        SqlCampos += " copiarpoliza,     "
        SqlCampos += " folio_aclaracion, "
        SqlCampos += " nocontrato,       "
        SqlCampos += " fum,              "
        SqlCampos += " id_usuario        "


        Dim Consulta As String = ""

        ' The caller's value text is concatenated verbatim between the parentheses, so quoting and
        ' escaping of every literal is the caller's responsibility.
        Consulta = "Insert Into SolPago (" & SqlCampos & _
                    ") Values (" & SqlValores & ")"

        'aquiError 
        Dim cmdSolPago As New SqlCommand(Consulta, Glb_cnnServer(), Transa)

        RecAfe = cmdSolPago.ExecuteNonQuery()

        ' Returning here leaves before the ErrIn label, so -1 is only returned when an error jumps
        ' there.
        Return RecAfe

ErrIn:

        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error al insertar solicitud de pago")
        Return -1

    End Function

    ''' <summary>
    ''' Same pattern as Inserta_SolPagoOFI, but for solotrosmovtos. SqlValores must supply
    ''' pre-formatted literals in the column order below.
    ''' </summary>
    Public Function Inserta_SolOtrosMovtos(ByVal SqlValores As String, ByVal Transa As SqlTransaction) As Integer

        On Error GoTo ErrIn

        Dim SqlCampos As String = ""

        ' The trailing numbers count source lines, not columns: the list actually has 19 columns,
        ' because total and tcambio share a line and total_mn and total_ext are both marked 11.
        SqlCampos += " movimiento, "             '1 
        SqlCampos += " id_cuenta, "              '2 
        SqlCampos += " id_empresa, "             '3 
        SqlCampos += " id_sucursal, "            '4 
        SqlCampos += " autonumsuc, "             '5 
        SqlCampos += " fecha, "                  '6 
        SqlCampos += " fecha_deposito, "         '7 
        SqlCampos += " estatus,"                 '8 
        SqlCampos += " concepto, "               '9 
        SqlCampos += " total, tcambio, "         '10
        SqlCampos += " total_mn, "               '11
        SqlCampos += " total_ext, "              '11
        SqlCampos += " tipo, "                   '12
        SqlCampos += " apl_contable, "           '13
        SqlCampos += " poliza, "                 '14
        SqlCampos += " fecha_poliza,"            '15
        SqlCampos += " id_usuario, "             '16
        SqlCampos += " fum "                     '17

        Dim Consulta As String = ""

        Consulta = "Insert Into solotrosmovtos (" & SqlCampos & _
                    ") Values (" & SqlValores & ")"

        'aquiError 
        Dim cmdSolPago As New SqlCommand(Consulta, Glb_cnnServer(), Transa)

        RecAfe = cmdSolPago.ExecuteNonQuery()

        Return RecAfe

ErrIn:

        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error al insertar solicitud de pago")
        Return -1

    End Function


#Region "Funciones para Abrir Pantallas"
    ''' <summary>
    ''' Opens a form by class name, or focuses it if already open. The name is matched
    ''' case-insensitively against every type in the executing assembly. The function returns the
    ''' form, or Nothing when the name is empty or no form could be created.
    ''' </summary>
    Public Function lF_oFormulario(ByVal vsNombre As String)

        If String.IsNullOrEmpty(vsNombre) Then
            Return Nothing
        End If

        Dim lsAssembly As Reflection.Assembly = Reflection.Assembly.GetExecutingAssembly
        Dim loForm As Form
        Dim lsNombreForm As String
        For Each t As Type In lsAssembly.GetTypes
            If t.Name.ToUpperInvariant = vsNombre.ToUpperInvariant Then
                ' Rewrites vsNombre to the namespace-qualified name, because
                ' Assembly.CreateInstance needs the full type name. If no type matches,
                ' lsNombreForm stays Nothing and the unqualified name is passed on.
                vsNombre = t.Namespace & "." & t.Name
                lsNombreForm = t.Name
                Exit For
            End If
        Next
        ' An open form is found by its Name property, which is compared to the class name.
        ' SingleOrDefault throws if two open forms share that name, and this line sits outside the
        ' Try.
        loForm = Application.OpenForms.OfType(Of Form)().Where(Function(x) x.Name = lsNombreForm).SingleOrDefault
        If loForm Is Nothing Then
            ' Regresa la nueva instancia de la clase indicada. 
            Try
                ' CreateInstance returns Nothing for an unknown name, and the following .MdiParent
                ' access then fails. A type that is not a Form fails the CType. Both cases land in
                ' the Catch, which shows a message, and the function then returns Nothing.
                loForm = CType(lsAssembly.CreateInstance(vsNombre), Form)
                With loForm
                    ' New screens become borderless MDI children docked to fill the client area of
                    ' MDIPrincipal.
                    .MdiParent = MDIPrincipal
                    .FormBorderStyle = Windows.Forms.FormBorderStyle.None
                    .Dock = DockStyle.Fill
                    .Show()
                End With

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Error en pantalla de destino.")
            End Try
        Else
            ' El formulario ya existe, de modo que le damos foco. 
            loForm.Select()
            ' Before raising the existing form, the MDI parent's maximum size is capped to the
            ' working area of the screen it currently occupies.
            MDIPrincipal.MaximumSize = Screen.FromRectangle(MDIPrincipal.Bounds).WorkingArea.Size
            loForm.BringToFront()
        End If
        Return loForm
    End Function
#End Region

    ''' <summary>
    ''' Relabels the button only for companies whose global type is "T02". The &amp; makes Alt+M its
    ''' keyboard shortcut; other company types keep the button's existing text.
    ''' </summary>
    Public Sub btnMostrar(ByRef btn As Button)

        If Glb_CveTipoEmpresa = "T02" Then
            btn.Text = "&Mostrar"
        End If

    End Sub

    ''' <summary>
    ''' Binds the combo to level-3 ledger accounts whose id starts with 1105. The account name is
    ''' displayed, and the account id is used as the value.
    ''' </summary>
    Public Sub pubRellenarCboDeudores(ByVal Combo As ComboBox)

        On Error GoTo ErrRCombExpa

        Dim Consulta As String
        Consulta = "select id_cuentactb,nombre from cuentasctb  WHERE id_cuentactb like '1105%' and nivel =3"
        'aquiError
        Dim cmd As New SqlCommand(Consulta, Glb_cnnServer())
        Dim adapter As New SqlDataAdapter(cmd)
        Dim DS As New DataSet
        adapter.Fill(DS)
        Combo.DataSource = DS.Tables(0)
        ' Column captions default to the column names, so the combo displays nombre (column 1) and
        ' uses id_cuentactb (column 0) as its SelectedValue.
        Combo.DisplayMember = DS.Tables(0).Columns(1).Caption.ToString
        Combo.ValueMember = DS.Tables(0).Columns(0).Caption.ToString.Trim

        cmd = Nothing
        Exit Sub
ErrRCombExpa:
        cmd = Nothing
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( pubRellenarCboDeudores )")
    End Sub

    ''' <summary>
    ''' Looks up the expense account for a department in the generic Tablas catalog under
    ''' REL_DEPTO_GASTO. It returns "" when there is no match or when an error occurs.
    ''' </summary>
    Public Function TraeCtaGastoxDepto(ByVal Depto As String) As String

        On Error GoTo ErrCGxD

        TraeCtaGastoxDepto = ""

        Dim Qry As String

        Qry = ""
        Qry += " Select campo1"
        Qry += " From Tablas "
        Qry += " Where Tabla= 'REL_DEPTO_GASTO' and clave = @clave"

        'aquiError
        Dim M As New SqlCommand(Qry, Glb_cnnServer())
        M.Parameters.AddWithValue("@clave", Trim(Depto))
        Dim Rs As SqlDataReader = M.ExecuteReader()

        If Rs.HasRows Then
            ' If several rows share the key, the loop keeps overwriting the result, so the last
            ' row read wins. A NULL campo1 cannot be assigned to a String, so it jumps to the
            ' handler, which returns "".
            While (Rs.Read() = True)
                TraeCtaGastoxDepto = Rs("campo1")
            End While
        End If
        Rs.Close()
        M = Nothing
        Rs = Nothing

        Exit Function
ErrCGxD:
        ' Rs is still Nothing if the error happened before ExecuteReader, so the reader is only
        ' closed when it was actually opened.
        If Rs IsNot Nothing Then Rs.Close()
        TraeCtaGastoxDepto = ""

        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( TraeCtaGastoxDepto )")

    End Function

    ''' <summary>
    ''' Same lookup as TraeCtaGastoxDepto, but against the CTACTB_EMPLEADO entries of Tablas. The
    ''' Depto argument is used as the clave, and the same rules apply: the last row wins, and "" is
    ''' returned on no match or on error.
    ''' </summary>
    Public Function TraeCtaEmpleado(ByVal Depto As String) As String

        On Error GoTo ErrCGxD

        TraeCtaEmpleado = ""

        Dim Qry As String

        Qry = ""
        Qry += " Select campo1"
        Qry += " From Tablas "
        Qry += " Where Tabla= 'CTACTB_EMPLEADO' And clave = @clave"

        'aquiError
        Dim M As New SqlCommand(Qry, Glb_cnnServer())
        M.Parameters.AddWithValue("@clave", Trim(Depto))
        Dim Rs As SqlDataReader = M.ExecuteReader()

        If Rs.HasRows Then
            While (Rs.Read() = True)
                TraeCtaEmpleado = Rs("campo1")
            End While
        End If
        Rs.Close()
        M = Nothing
        Rs = Nothing

        Exit Function
ErrCGxD:
        If Rs IsNot Nothing Then Rs.Close()
        TraeCtaEmpleado = ""

        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( TraeCtaEmpleado )")

    End Function

    ''' <summary>
    ''' Counts the Grupo_Articulos rows for the given group within the current global company. It
    ''' returns 0 both when none exist and after an error.
    ''' </summary>
    Public Function ExisteGrupoArticulos(ByVal Grupo As String) As Integer

        On Error GoTo ErrIna00

        Dim Consulta As String
        Dim Tiene As Integer
        Dim Cmd As SqlCommand

        Consulta = ""
        Consulta += " Select COUNT(*) As Cuenta         "
        Consulta += " From Grupo_Articulos              "
        Consulta += " Where Id_Empresa = @Id_Empresa "
        Consulta += " And Grupo = @Grupo"

        'aquiError
        Cmd = New SqlCommand(Consulta, Glb_cnnServer())
        Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(Glb_Id_Empresa))
        Cmd.Parameters.AddWithValue("@Grupo", Trim(Grupo))
        Tiene = Cmd.ExecuteScalar

        Cmd = Nothing
        Return Tiene

ErrIna00:
        Cmd = Nothing
        Tiene = 0
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( ExisteGrupoArticulos )")
        Return Tiene
    End Function

    ''' <summary>
    ''' KeyPress filter that allows digits, control keys and a single decimal point, and then limits
    ''' the entry to two digits after the point.
    ''' </summary>
    Public Sub Key_NumerosyDecimal(ByVal CajaTexto As TextBox, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
            ' Control keys such as Backspace leave here, so they are never subject to the
            ' two-decimal limit below.
            Exit Sub
        ElseIf e.KeyChar = "." And Not CajaTexto.Text.IndexOf(".") Then
            e.Handled = True
        ElseIf e.KeyChar = "." Then
            e.Handled = False
        Else
            e.Handled = True
        End If

        Dim Pos As Integer = CajaTexto.Text.IndexOf(".")

        If e.Handled = False Then
            If Pos >= 0 Then
                Dim Aux As String = CajaTexto.Text.Substring(Pos + 1)
                ' Once two characters follow the existing dot, every further accepted key is
                ' refused. For example, with "12.34" in the box, typing "5" is blocked, and so is
                ' typing "5" in front of the digits.
                If Aux.Length = 2 Then
                    e.Handled = True
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Allows only digits and control keys. Each rejected keystroke also shows a warning box, so
    ''' this is meant for direct use in a KeyPress handler.
    ''' </summary>
    Public Sub Key_SoloNumeros(ByRef e As System.Windows.Forms.KeyPressEventArgs)

        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
            MsgBox("Solo se puede ingresar valores de tipo número", MsgBoxStyle.Exclamation, "Ingreso de Número")
        End If

    End Sub

    ''' <summary>
    ''' Rejects only digits, with a warning; letters, spaces, punctuation and control keys all pass.
    ''' </summary>
    Public Sub Key_SoloLetras(ByRef e As System.Windows.Forms.KeyPressEventArgs)

        If Char.IsDigit(e.KeyChar) Then
            e.Handled = True
            MsgBox("Solo se puede ingresar valores de tipo texto", MsgBoxStyle.Exclamation, "Ingreso de Texto")
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = False
        End If

    End Sub

    Public Sub SeleccionarValorconTexto(ByRef Combo As ComboBox, ByVal Texto As String)
        ' FindString matches the first item that starts with Texto, ignoring case, and returns -1
        ' when none does. Setting SelectedIndex to -1 clears the selection.
        Combo.SelectedIndex = Combo.FindString(Texto)
    End Sub

#Region "Funciones - Carga de Imagen"

    ''' <summary>
    ''' Returns the picture box image as bytes through ImageToByteArray. It returns Nothing when no
    ''' picture box is passed or when the picture box has no image.
    ''' </summary>
    Public Function DameFoto(Optional ByRef picturebox As PictureBox = Nothing) As Byte()
        If IsNothing(picturebox) = True Then
            Return Nothing
        End If
        If IsNothing(picturebox.Image) = False Then
            Return ImageToByteArray(picturebox.Image)
        Else
            Return Nothing
        End If

    End Function
#End Region

    Public Function sp_IncOperacion(ByVal VarTipo As String, ByVal VarId_Empresa As String, ByVal VarId_Sucursal As String) As Double
        sp_IncOperacion = 0
        Dim Cmd As SqlCommand = Nothing
        ' The error handler is armed only after Cmd is declared and the result is set to 0, so
        ' failures fall through to that 0 result.
        On Error GoTo ErrFolio
        Cmd = New SqlCommand("sp_incoperacion", Glb_cnnServer())
        Cmd.CommandType = CommandType.StoredProcedure
        Cmd.Parameters.Add("@Tipo", SqlDbType.Char)
        Cmd.Parameters("@Tipo").Value = VarTipo
        Cmd.Parameters("@Tipo").Direction = Data.ParameterDirection.Input
        Cmd.Parameters.Add("@Id_Empresa", SqlDbType.Char)
        Cmd.Parameters("@Id_Empresa").Value = VarId_Empresa
        Cmd.Parameters("@Id_Empresa").Direction = Data.ParameterDirection.Input
        Cmd.Parameters.Add("@Id_Sucursal", SqlDbType.Char)
        Cmd.Parameters("@Id_Sucursal").Value = VarId_Sucursal
        Cmd.Parameters("@Id_Sucursal").Direction = Data.ParameterDirection.Input
        Cmd.Parameters.Add("@Folio", SqlDbType.[Float])
        Cmd.Parameters("@Folio").Direction = Data.ParameterDirection.Output
        Cmd.ExecuteNonQuery()
        ' The output parameter is read only after ExecuteNonQuery, because that is when SQL Server
        ' fills it in.
        sp_IncOperacion = CDbl(Cmd.Parameters("@Folio").Value)
        Cmd = Nothing

        Exit Function
ErrFolio:

        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( sp_IncOperacion )")
    End Function

    ''' <summary>
    ''' Runs the SP_ReporteCFDI_33_X procedure for one movement and hands back the open reader. The
    ''' caller owns that reader and must close it; the function returns Nothing after an error.
    ''' </summary>
    Public Function SP_ReporteCFDI_33_X(ByVal sMovimiento As String) As SqlDataReader
        Dim Cmd As SqlCommand = Nothing
        On Error GoTo ErrSP_XML
        Cmd = New SqlCommand("SP_ReporteCFDI_33_X", Glb_cnnServer())
        Cmd.CommandType = CommandType.StoredProcedure
        SP_ReporteCFDI_33_X = Nothing

        Cmd.Parameters.Add("@movimiento", SqlDbType.NVarChar, 30)
        Cmd.Parameters("@movimiento").Value = sMovimiento
        Cmd.Parameters("@movimiento").Direction = Data.ParameterDirection.Input
        SP_ReporteCFDI_33_X = Cmd.ExecuteReader()
        Cmd = Nothing
        Exit Function
ErrSP_XML:
        SP_ReporteCFDI_33_X = Nothing
        Cmd = Nothing
        MsgBox("Error: " & Err.Description, MsgBoxStyle.Exclamation, "SP_ReporteCFDI_33_X")
    End Function

    ''' <summary>
    ''' Strips a trailing Mexican company-type suffix from a name after right-trimming it. The
    ''' checks run in sequence on the already shortened text, all ignoring case. For example, "ACME,
    ''' S.A. DE C.V." matches only ", S.A. DE C.V." and becomes "ACME".
    ''' </summary>
    Public Function RazonSocialV4(ByVal sNombre As String) As String
        RazonSocialV4 = RTrim(sNombre)
        If RazonSocialV4.EndsWith("S A DE C.V.", StringComparison.OrdinalIgnoreCase) Then
            RazonSocialV4 = RazonSocialV4.Substring(0, RazonSocialV4.Length - "S A DE C.V.".Length)
        End If
        If RazonSocialV4.EndsWith("S.A. DE CV", StringComparison.OrdinalIgnoreCase) Then
            RazonSocialV4 = RazonSocialV4.Substring(0, RazonSocialV4.Length - "S.A. DE CV".Length)
        End If
        ' Whatever precedes a removed suffix is kept as is and not trimmed again. For example,
        ' "ACME SA DE CV" returns "ACME " with its trailing space.
        If RazonSocialV4.EndsWith("SA DE CV", StringComparison.OrdinalIgnoreCase) Then
            RazonSocialV4 = RazonSocialV4.Substring(0, RazonSocialV4.Length - "SA DE CV".Length)
        End If
        If RazonSocialV4.EndsWith("SPR DE RL DE CV", StringComparison.OrdinalIgnoreCase) Then
            RazonSocialV4 = RazonSocialV4.Substring(0, RazonSocialV4.Length - "SPR DE RL DE CV".Length)
        End If
        If RazonSocialV4.EndsWith("S.A DE C.V.", StringComparison.OrdinalIgnoreCase) Then
            RazonSocialV4 = RazonSocialV4.Substring(0, RazonSocialV4.Length - "S.A DE C.V.".Length)
        End If
        If RazonSocialV4.EndsWith(", S.A. DE C.V.", StringComparison.OrdinalIgnoreCase) Then
            RazonSocialV4 = RazonSocialV4.Substring(0, RazonSocialV4.Length - ", S.A. DE C.V.".Length)
        End If
        If RazonSocialV4.EndsWith(", SPR DE RL DE CV", StringComparison.OrdinalIgnoreCase) Then
            RazonSocialV4 = RazonSocialV4.Substring(0, RazonSocialV4.Length - ", SPR DE RL DE CV".Length)
        End If
    End Function

    ''' <summary>
    ''' The column is named "valor"; the integer variant uses "Valor". Column lookup in a DataTable
    ''' ignores case here, so the list-copy helpers below work with either table.
    ''' </summary>
    Public Sub CrearDtTempString(ByVal dt As DataTable)
        dt.Columns.Add("valor", GetType(String))
    End Sub
    Public Sub CrearDtTempEnteros(ByVal dt As DataTable)
        dt.Columns.Add("Valor", GetType(Integer))
    End Sub

    ''' <summary>
    ''' Adds one row per selected list item, truncated to the first nLen characters when nLen is not
    ''' 0. It returns True when at least one row was added. Items must be strings, because the loop
    ''' casts each one to String.
    ''' </summary>
    Public Function DeList_a_dt_Sel(ByVal dt As DataTable, ByVal lista As ListBox, Optional nLen As Integer = 0) As Boolean
        DeList_a_dt_Sel = False
        Dim dr As DataRow
        For Each item As String In lista.SelectedItems
            dr = dt.NewRow
            If nLen <> 0 Then
                dr("valor") = Mid(item, 1, nLen)
            Else
                dr("valor") = item
            End If
            dt.Rows.Add(dr)
            DeList_a_dt_Sel = True
        Next

    End Function

    ''' <summary>
    ''' Selects every item in turn, which leaves all of them selected only in a multi-select list
    ''' box.
    ''' </summary>
    Public Sub seleccionarTodo(ByVal lista As ListBox)
        For n As Integer = 0 To lista.Items.Count - 1
            lista.SetSelected(n, True)
        Next
    End Sub

    ''' <summary>
    ''' Same copy as DeList_a_dt_Sel, except that truncation applies only when nLen is positive;
    ''' zero or a negative value copies the whole item.
    ''' </summary>
    Public Function AsignaValoresSeleccioados_a_DT(ByVal dt As DataTable, ByVal lista As ListBox, Optional ByVal nLen As Integer = 0) As Boolean
        AsignaValoresSeleccioados_a_DT = False
        Dim dr As DataRow
        For Each item As String In lista.SelectedItems
            dr = dt.NewRow
            If nLen > 0 Then
                dr("valor") = Mid(item, 1, nLen)
            Else
                dr("valor") = item
            End If
            dt.Rows.Add(dr)
            AsignaValoresSeleccioados_a_DT = True
        Next

    End Function


    ''' <summary>
    ''' Counts Monday-to-Saturday days from the 1st of the month through Dia, inclusive. For
    ''' example, in a month that starts on a Monday, Dia = 7 gives 6. DateSerial rolls overflowing
    ''' days into the next month, and Dia = 0 gives a date before the 1st, so the result is 0.
    ''' </summary>
    Public Function DiasHab(Año As Integer, Mes As Integer, Dia As Integer) As Integer
        DiasHab = 0
        Dim FI As Date = DateSerial(Año, Mes, 1)
        Dim FF As Date = DateSerial(Año, Mes, Dia)

        While FI <= FF
            If FI.DayOfWeek <> DayOfWeek.Sunday Then
                'es lunes - sabado
                DiasHab = DiasHab + 1
            End If
            FI = FI.AddDays(1)
        End While
    End Function

    ''' <summary>
    ''' Returns the number of Monday-to-Saturday days in the whole month. It also stores in
    ''' glb_iDiaHabil_Mes how many of those days have already begun, counting up to now. For
    ''' example, a 30-day month with four Sundays returns 26.
    ''' </summary>
    Public Function DiasHab(Año As Integer, Mes As Integer) As Integer
        DiasHab = 0
        Dim FI As Date = DateSerial(Año, Mes, 1)
        ' Day 0 of the next month is the last day of Mes. For Mes = 12, month 13 rolls into
        ' January of the next year, so this still gives December 31.
        Dim FF As Date = DateSerial(Año, Mes + 1, 0)
        If FF < Now Then
            ' DiasHab is still 0 at this point, so both branches start the global at zero, and the
            ' loop below sets its real value.
            glb_iDiaHabil_Mes = DiasHab
        Else
            glb_iDiaHabil_Mes = 0
        End If

        While FI <= FF
            If FI.DayOfWeek <> DayOfWeek.Sunday Then
                'es lunes - sabado
                DiasHab = DiasHab + 1
            End If

            ' Each day is counted at midnight, so today counts as elapsed. A past month ends with
            ' the global equal to the full count, and a future month leaves it at 0.
            If FI <= Now Then glb_iDiaHabil_Mes = DiasHab
            FI = FI.AddDays(1)
        End While
    End Function


End Module
