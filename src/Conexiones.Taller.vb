Imports System.Data.SqlClient

''' <summary>
''' Routines of the workshop-service screens: machine reception (FrmServicioTaller), its parts
''' orders and lines (FrmPedidoArticulosTaller), labour, pre-invoicing and the folio series of
''' the operations.
''' </summary>
Partial Public Module Conexiones

#Region "Valores de Pedidos y Servicios de Taller"
    ''' <summary>
    ''' A value of the order: "ESTATUS" gives Estatus, "CONFIRMO" and "VALOR" give Confirmo (it
    ''' holds CANCPOS once a cancellation was authorised). "" when the order is not found.
    ''' </summary>
    Public Function DameValorPedidoTaller(ByVal Pedido As String, ByVal Campo As String) As String
        Dim Sql As String
        On Error GoTo L0
        DameValorPedidoTaller = ""
        Select Case UCase(Trim(Campo))
            Case "ESTATUS"
                Sql = "Select Estatus From PedidosTaller Where Pedido = @Pedido"
            Case Else
                Sql = "Select Confirmo From PedidosTaller Where Pedido = @Pedido"
        End Select
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Pedido", Trim(Pedido))
        Dim Valor As Object = Cmd.ExecuteScalar
        If Not IsNothing(Valor) AndAlso Not IsDBNull(Valor) Then DameValorPedidoTaller = Trim(CStr(Valor))
        Exit Function
L0:
        DameValorPedidoTaller = ""
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( DameValorPedidoTaller )")
    End Function

    ''' <summary>
    ''' A value of the reception of the movement; "AutorizaFactura" gives "1" once pre-invoiced.
    ''' </summary>
    Public Function DameValorServicioTaller(ByVal Movimiento As String, ByVal Campo As String) As String
        On Error GoTo L0
        DameValorServicioTaller = ""
        Dim Sql As String = "Select AutorizaFactura From RecepcionMaquinaria Where Movimiento = @Movimiento"
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Movimiento", Trim(Movimiento))
        Dim Valor As Object = Cmd.ExecuteScalar
        If Not IsNothing(Valor) AndAlso Not IsDBNull(Valor) Then DameValorServicioTaller = Trim(CStr(Valor))
        Exit Function
L0:
        DameValorServicioTaller = ""
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( DameValorServicioTaller )")
    End Function

    ''' <summary>
    ''' Estatus of the reception of the movement (SERVICIO, TERMINADO, ...); "" when not found.
    ''' </summary>
    Public Function DameEstatusServicioTaller(ByVal Movimiento As String) As String
        On Error GoTo L0
        DameEstatusServicioTaller = ""
        Dim Cmd As New SqlCommand("Select Estatus From RecepcionMaquinaria Where Movimiento = @Movimiento", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Movimiento", Trim(If(Movimiento, "")))
        Dim Valor As Object = Cmd.ExecuteScalar
        If Not IsNothing(Valor) AndAlso Not IsDBNull(Valor) Then DameEstatusServicioTaller = Trim(CStr(Valor))
        Exit Function
L0:
        DameEstatusServicioTaller = ""
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( DameEstatusServicioTaller )")
    End Function

    ''' <summary>
    ''' EstatusCaso of the case folio (ACTIVO, ...); "" when not found.
    ''' </summary>
    Public Function DameEstatusCaso(ByVal Caso As String) As String
        On Error GoTo L0
        DameEstatusCaso = ""
        Dim Cmd As New SqlCommand("Select EstatusCaso From Casos Where Caso = @Caso", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Caso", CInt(Val(Caso)))
        Dim Valor As Object = Cmd.ExecuteScalar
        If Not IsNothing(Valor) AndAlso Not IsDBNull(Valor) Then DameEstatusCaso = Trim(CStr(Valor))
        Exit Function
L0:
        DameEstatusCaso = ""
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( DameEstatusCaso )")
    End Function

    ''' <summary>
    ''' Leaves the credit status of the client in Glb_EstatusCliente ("" when not found).
    ''' </summary>
    Public Sub TraerEstatusCliente(ByVal Id_Cliente As String)
        Glb_EstatusCliente = ""
        TraeCliente(Id_Cliente)
    End Sub
#End Region

#Region "Empresas, Sucursales, Departamentos y Series de Operaciones"
    ''' <summary>
    ''' Runs a Count(*) with the given parameters; -1 on error.
    ''' </summary>
    Private Function CuentaRegistros(ByVal Sql As String, ByVal ParamArray Valores() As Object) As Integer
        On Error GoTo L0
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        For i As Integer = 0 To Valores.Length - 1
            Cmd.Parameters.AddWithValue("@p" & i, Valores(i))
        Next
        CuentaRegistros = CInt(Cmd.ExecuteScalar)
        Exit Function
L0:
        CuentaRegistros = -1
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( CuentaRegistros )")
    End Function

    Public Function ExisteEmpresaCtrl(ByVal Empresa As String) As Integer
        Return CuentaRegistros("Select Count(*) From Gob_Empresas Where Id_Empresa = @p0", Trim(Empresa))
    End Function

    Public Function ExisteSucursal(ByVal Empresa As String, ByVal Sucursal As String) As Integer
        Return CuentaRegistros("Select Count(*) From Gob_Rel_DirEmpSuc Where Id_Empresa = @p0 And Id_Sucursal = @p1", Trim(Empresa), Trim(Sucursal))
    End Function

    Public Function ExisteDeptoCompra(ByVal Depto As String) As Integer
        Return CuentaRegistros("Select Count(*) From DeptosCompra Where Depto = @p0", Trim(Depto))
    End Function

    Public Function ExisteOperacion(ByVal Empresa As String, ByVal Sucursal As String, ByVal Operacion As String) As Integer
        Return CuentaRegistros("Select Count(*) From Operaciones Where Id_Empresa = @p0 And Id_Sucursal = @p1 And Tipo = @p2", Trim(Empresa), Trim(Sucursal), Trim(Operacion))
    End Function

    ''' <summary>
    ''' Creates the folio series of the operation for the company and branch, starting at 0.
    ''' </summary>
    Public Function InsertaOperacionOfi(ByVal Empresa As String, ByVal Sucursal As String, ByVal Operacion As String) As Boolean
        On Error GoTo L0
        Dim Cmd As New SqlCommand("Insert Into Operaciones (Id_Empresa, Id_Sucursal, Tipo, Folio, Fum, Id_Usuario) Values (@Id_Empresa, @Id_Sucursal, @Tipo, 0, @Fum, @Id_Usuario)", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(Empresa))
        Cmd.Parameters.AddWithValue("@Id_Sucursal", Trim(Sucursal))
        Cmd.Parameters.AddWithValue("@Tipo", UCase(Trim(Operacion)))
        Cmd.Parameters.AddWithValue("@Fum", Date.Now)
        Cmd.Parameters.AddWithValue("@Id_Usuario", Trim(Glb_Usuario))
        InsertaOperacionOfi = Cmd.ExecuteNonQuery > 0
        Exit Function
L0:
        InsertaOperacionOfi = False
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( InsertaOperacionOfi )")
    End Function

    ''' <summary>
    ''' The next folio of the series (its last folio + 1); the caller stores it back with
    ''' ActualizaFolioOperacion. 0 when the series does not exist or on error.
    ''' </summary>
    Public Function DameFolioOperacion(ByVal Empresa As String, ByVal Sucursal As String, ByVal Operacion As String) As Double
        On Error GoTo L0
        DameFolioOperacion = 0
        Dim Cmd As New SqlCommand("Select Folio From Operaciones Where Id_Empresa = @Id_Empresa And Id_Sucursal = @Id_Sucursal And Tipo = @Tipo", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(Empresa))
        Cmd.Parameters.AddWithValue("@Id_Sucursal", Trim(Sucursal))
        Cmd.Parameters.AddWithValue("@Tipo", UCase(Trim(Operacion)))
        Dim Valor As Object = Cmd.ExecuteScalar
        If Not IsNothing(Valor) AndAlso Not IsDBNull(Valor) Then DameFolioOperacion = CDbl(Valor) + 1
        Exit Function
L0:
        DameFolioOperacion = 0
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( DameFolioOperacion )")
    End Function

    ''' <summary>
    ''' Stores Folio as the last folio of the series, inside Transa when one is given. False when
    ''' the series does not exist or on error.
    ''' </summary>
    Public Function ActualizaFolioOperacion(ByVal Empresa As String, ByVal Sucursal As String, ByVal Operacion As String, ByVal Folio As Double, Optional ByVal Transa As SqlTransaction = Nothing) As Boolean
        On Error GoTo L0
        Dim Cmd As SqlCommand
        If Transa Is Nothing Then
            Cmd = New SqlCommand("Update Operaciones Set Folio = @Folio, Fum = @Fum Where Id_Empresa = @Id_Empresa And Id_Sucursal = @Id_Sucursal And Tipo = @Tipo", Glb_cnnServer)
        Else
            Cmd = New SqlCommand("Update Operaciones Set Folio = @Folio, Fum = @Fum Where Id_Empresa = @Id_Empresa And Id_Sucursal = @Id_Sucursal And Tipo = @Tipo", Transa.Connection, Transa)
        End If
        Cmd.Parameters.AddWithValue("@Folio", Folio)
        Cmd.Parameters.AddWithValue("@Fum", Date.Now)
        Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(Empresa))
        Cmd.Parameters.AddWithValue("@Id_Sucursal", Trim(Sucursal))
        Cmd.Parameters.AddWithValue("@Tipo", UCase(Trim(Operacion)))
        ActualizaFolioOperacion = Cmd.ExecuteNonQuery > 0
        Exit Function
L0:
        ActualizaFolioOperacion = False
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( ActualizaFolioOperacion )")
    End Function
#End Region

#Region "Combos de Taller"
    ''' <summary>
    ''' Fills a combo from a query of (value, text); bTodos adds "TODOS" with value 0 first, else
    ''' sNinguno (when given) with value 0.
    ''' </summary>
    Private Sub RellenaComboTaller(ByVal Combo As ComboBox, ByVal bTodos As Boolean, ByVal Cmd As SqlCommand, Optional ByVal sNinguno As String = "")
        Dim Tabla As New DataTable
        Tabla.Columns.Add("Valor", GetType(Integer))
        Tabla.Columns.Add("Texto", GetType(String))
        If bTodos Then
            Tabla.Rows.Add(0, "TODOS")
        ElseIf sNinguno.Length > 0 Then
            Tabla.Rows.Add(0, sNinguno)
        End If
        Dim Rs As SqlDataReader = Cmd.ExecuteReader
        While Rs.Read
            Tabla.Rows.Add(CInt(Rs(0)), Trim(Rs(1).ToString))
        End While
        Rs.Close()
        Combo.DataSource = Nothing
        Combo.DisplayMember = "Texto"
        Combo.ValueMember = "Valor"
        Combo.DataSource = Tabla
    End Sub

    ''' <summary>
    ''' Service types (Tipo_OrdenesServicio): value Id_OS, text Clasificacion.
    ''' </summary>
    Public Sub Tipo_OrdenesServicio(ByVal Combo As ComboBox, ByVal bTodos As Boolean)
        On Error GoTo L0
        RellenaComboTaller(Combo, bTodos, New SqlCommand("Select Id_OS, Clasificacion From Tipo_OrdenesServicio Order By Id_OS", Glb_cnnServer))
        Exit Sub
L0:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( Tipo_OrdenesServicio )")
    End Sub

    ''' <summary>
    ''' Workshop employees: value Id_Empleado, text Nombre; Puesto "" lists all, else only those
    ''' of that post (Nom_Puestos.Descripcion). Without bTodos the first entry is "NO ESPECIFICADO" with value 0.
    ''' </summary>
    Public Sub CargaEmpleadosTaller(ByVal Combo As ComboBox, ByVal bTodos As Boolean, ByVal Puesto As String)
        On Error GoTo L0
        Dim Sql As String = "Select Id_Empleado, Nombre From Nom_Empleados"
        If Trim(Puesto).Length > 0 Then Sql = Sql & " Where Id_Puesto In (Select P.Id_Puesto From Nom_Puestos P Where P.Descripcion = @Puesto)"
        Sql = Sql & " Order By Nombre"
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Puesto", Trim(Puesto))
        RellenaComboTaller(Combo, bTodos, Cmd, "NO ESPECIFICADO")
        Exit Sub
L0:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( CargaEmpleadosTaller )")
    End Sub

    ''' <summary>
    ''' Labour types (TiposMO): value Id_TipoMO, text Descripcion.
    ''' </summary>
    Public Sub CargaTipoMO(ByVal Combo As ComboBox, ByVal bTodos As Boolean)
        On Error GoTo L0
        RellenaComboTaller(Combo, bTodos, New SqlCommand("Select Id_TipoMO, Descripcion From TiposMO Order By Id_TipoMO", Glb_cnnServer))
        Exit Sub
L0:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( CargaTipoMO )")
    End Sub
#End Region

#Region "Recepcion de Maquinaria"
    ''' <summary>
    ''' Registers a reception: 0 company (Gob_Empresas.Id), 1 shop id, 2 supplier-branch id,
    ''' 3 Id_Maquinaria, 4 Concepto, 5 Id_Cliente, 6 FechaRecepcion, 7 FechaCompromiso, 8 receiver,
    ''' 9 mechanic, 10 TipoServicio, 11 HorasServicio, 12/13 checklist serie/folio,
    ''' 14 Clasificacion. Opens the service's case and ties the checklist to the movement.
    ''' Returns (0) the movement, (1) the folio, (2) the case, (3) "0" on success or "1".
    ''' </summary>
    Public Function SP_InsertaRecepcionMaquinaria(Campos As Array) As String()
        Dim sResultado(4) As String
        Dim Trans As SqlTransaction = Nothing
        Dim Cmd As SqlCommand
        Dim iFolio As Integer, iCaso As Integer, sMov As String

        On Error GoTo Error_
        sResultado(3) = "1"
        Trans = Glb_cnnServer.BeginTransaction

        Cmd = New SqlCommand("Select Coalesce(Max(Folio),0) + 1 From RecepcionMaquinaria", Glb_cnnServer, Trans)
        iFolio = CInt(Cmd.ExecuteScalar)
        sMov = "ST" & Format(iFolio, "00000000")
        Cmd = New SqlCommand("Select Coalesce(Max(Caso),0) + 1 From Casos", Glb_cnnServer, Trans)
        iCaso = CInt(Cmd.ExecuteScalar)

        Cmd = New SqlCommand("Insert Into RecepcionMaquinaria (Folio, Movimiento, Caso, Estatus, Accion, TipoServicio, Clasificacion, FechaRecepcion, FechaCompromiso, Id_Maquinaria, Concepto, Id_Empleado, Id_Empresa, Id_Sucursal_Taller, Id_Sucursal_Proveedor, Id_Usuario_Recibio, Id_Usuario, HorasServicio, AutorizaFactura, Fum) " &
                             "Values (@Folio, @Movimiento, @Caso, 'SERVICIO', 'PRE-FACTURAR', @TipoServicio, @Clasificacion, @FechaRecepcion, @FechaCompromiso, @Id_Maquinaria, @Concepto, @Id_Empleado, @Id_Empresa, @Id_Sucursal_Taller, @Id_Sucursal_Proveedor, @Id_Usuario_Recibio, @Id_Usuario, @HorasServicio, 0, @Fum)", Glb_cnnServer, Trans)
        Cmd.Parameters.AddWithValue("@Folio", iFolio)
        Cmd.Parameters.AddWithValue("@Movimiento", sMov)
        Cmd.Parameters.AddWithValue("@Caso", iCaso)
        Cmd.Parameters.AddWithValue("@TipoServicio", Trim(Campos(10)))
        Cmd.Parameters.AddWithValue("@Clasificacion", Trim(Campos(14)))
        Cmd.Parameters.AddWithValue("@FechaRecepcion", Trim(Campos(6)))
        Cmd.Parameters.AddWithValue("@FechaCompromiso", Trim(Campos(7)))
        Cmd.Parameters.AddWithValue("@Id_Maquinaria", CInt(Val(Campos(3))))
        Cmd.Parameters.AddWithValue("@Concepto", Trim(Campos(4)))
        Cmd.Parameters.AddWithValue("@Id_Empleado", CInt(Val(Campos(9))))
        Cmd.Parameters.AddWithValue("@Id_Empresa", CInt(Val(Campos(0))))
        Cmd.Parameters.AddWithValue("@Id_Sucursal_Taller", CInt(Val(Campos(1))))
        Cmd.Parameters.AddWithValue("@Id_Sucursal_Proveedor", CInt(Val(Campos(2))))
        Cmd.Parameters.AddWithValue("@Id_Usuario_Recibio", CInt(Val(Campos(8))))
        Cmd.Parameters.AddWithValue("@Id_Usuario", CInt(Val(Glb_Id_Usuario)))
        Cmd.Parameters.AddWithValue("@HorasServicio", CDec(Val(Campos(11))))
        Cmd.Parameters.AddWithValue("@Fum", Date.Now)
        Cmd.ExecuteNonQuery()

        Cmd = New SqlCommand("Insert Into Casos (Caso, FechaCreacion, Id_Cliente, ServicioTaller, id_FolioServicio, TipoCaso, EstatusCaso, Prioridad, Descripcion, AsignadoA, Id_MecanicoResponsable, Genera, Fum, Id_Usuario) " &
                             "Values (@Caso, @Fecha, @Id_Cliente, @Movimiento, @Folio, 'SERVICIO TALLER', 'ACTIVO', 'NORMAL', @Descripcion, @AsignadoA, @Id_MecanicoResponsable, @Genera, @Fum, @Id_Usuario)", Glb_cnnServer, Trans)
        Cmd.Parameters.AddWithValue("@Caso", iCaso)
        Cmd.Parameters.AddWithValue("@Fecha", Date.Now)
        Cmd.Parameters.AddWithValue("@Id_Cliente", Trim(Campos(5)))
        Cmd.Parameters.AddWithValue("@Movimiento", sMov)
        Cmd.Parameters.AddWithValue("@Folio", iFolio)
        Cmd.Parameters.AddWithValue("@Descripcion", Trim(Campos(4)))
        Cmd.Parameters.AddWithValue("@AsignadoA", CInt(Val(Glb_Id_Usuario)))
        Cmd.Parameters.AddWithValue("@Id_MecanicoResponsable", CInt(Val(Campos(9))))
        Cmd.Parameters.AddWithValue("@Genera", CInt(Val(Glb_Id_Usuario)))
        Cmd.Parameters.AddWithValue("@Fum", Date.Now)
        Cmd.Parameters.AddWithValue("@Id_Usuario", Trim(Glb_Usuario))
        Cmd.ExecuteNonQuery()

        Cmd = New SqlCommand("Update InspeccionMaq Set Tipo = 'SERVICIO', Movimiento = @Movimiento Where Serie = @Serie And Folio = @FolioCheck", Glb_cnnServer, Trans)
        Cmd.Parameters.AddWithValue("@Movimiento", sMov)
        Cmd.Parameters.AddWithValue("@Serie", Trim(Campos(12)))
        Cmd.Parameters.AddWithValue("@FolioCheck", CInt(Val(Campos(13))))
        Cmd.ExecuteNonQuery()

        Trans.Commit()
        sResultado(0) = sMov
        sResultado(1) = CStr(iFolio)
        sResultado(2) = CStr(iCaso)
        sResultado(3) = "0"
        SP_InsertaRecepcionMaquinaria = sResultado
        Exit Function
Error_:
        sResultado(3) = "1"
        sResultado(4) = Err.Description
        MsgBox("Error: " + Err.Description, MsgBoxStyle.Exclamation, "SP_InsertaRecepcionMaquinaria")
        On Error Resume Next
        If Not Trans Is Nothing Then Trans.Rollback()
        SP_InsertaRecepcionMaquinaria = sResultado
    End Function

    ''' <summary>
    ''' Modifies a reception: 0 company code, 1 Movimiento, 2 Id_Maquinaria, 3 FechaRecepcion,
    ''' 4 FechaCompromiso, 5 Concepto, 6 receiver, 7 mechanic, 8 TipoServicio, 9 HorasServicio,
    ''' 10/11 checklist serie/folio (tied to the movement). Returns (0) "0" on success or "1".
    ''' </summary>
    Public Function SP_ModificarRecepcionMaquinaria(Campos As Array) As String()
        Dim sResultado(2) As String
        Dim Trans As SqlTransaction = Nothing
        Dim Cmd As SqlCommand
        Dim iRenglones As Integer

        On Error GoTo Error_
        sResultado(0) = "1"
        Trans = Glb_cnnServer.BeginTransaction

        Cmd = New SqlCommand("Update RecepcionMaquinaria Set Id_Maquinaria = @Id_Maquinaria, FechaRecepcion = @FechaRecepcion, FechaCompromiso = @FechaCompromiso, Concepto = @Concepto, " &
                             "Id_Usuario_Recibio = @Id_Usuario_Recibio, Id_Empleado = @Id_Empleado, TipoServicio = @TipoServicio, HorasServicio = @HorasServicio, Id_Usuario = @Id_Usuario, Fum = @Fum " &
                             "Where Movimiento = @Movimiento And Id_Empresa = (Select E.Id From Gob_Empresas E Where E.Id_Empresa = @Empresa)", Glb_cnnServer, Trans)
        Cmd.Parameters.AddWithValue("@Id_Maquinaria", CInt(Val(Campos(2))))
        Cmd.Parameters.AddWithValue("@FechaRecepcion", Trim(Campos(3)))
        Cmd.Parameters.AddWithValue("@FechaCompromiso", Trim(Campos(4)))
        Cmd.Parameters.AddWithValue("@Concepto", Trim(Campos(5)))
        Cmd.Parameters.AddWithValue("@Id_Usuario_Recibio", CInt(Val(Campos(6))))
        Cmd.Parameters.AddWithValue("@Id_Empleado", CInt(Val(Campos(7))))
        Cmd.Parameters.AddWithValue("@TipoServicio", Trim(Campos(8)))
        Cmd.Parameters.AddWithValue("@HorasServicio", CDec(Val(Campos(9))))
        Cmd.Parameters.AddWithValue("@Id_Usuario", CInt(Val(Glb_Id_Usuario)))
        Cmd.Parameters.AddWithValue("@Fum", Date.Now)
        Cmd.Parameters.AddWithValue("@Movimiento", Trim(Campos(1)))
        Cmd.Parameters.AddWithValue("@Empresa", Trim(Campos(0)))
        iRenglones = Cmd.ExecuteNonQuery()
        If iRenglones <= 0 Then
            Trans.Rollback()
            sResultado(1) = "Recepcion no localizada"
            SP_ModificarRecepcionMaquinaria = sResultado
            Exit Function
        End If

        Cmd = New SqlCommand("Update InspeccionMaq Set Tipo = 'SERVICIO', Movimiento = @Movimiento Where Serie = @Serie And Folio = @FolioCheck", Glb_cnnServer, Trans)
        Cmd.Parameters.AddWithValue("@Movimiento", Trim(Campos(1)))
        Cmd.Parameters.AddWithValue("@Serie", Trim(Campos(10)))
        Cmd.Parameters.AddWithValue("@FolioCheck", CInt(Val(Campos(11))))
        Cmd.ExecuteNonQuery()

        Trans.Commit()
        sResultado(0) = "0"
        SP_ModificarRecepcionMaquinaria = sResultado
        Exit Function
Error_:
        sResultado(0) = "1"
        sResultado(1) = Err.Description
        MsgBox("Error: " + Err.Description, MsgBoxStyle.Exclamation, "SP_ModificarRecepcionMaquinaria")
        On Error Resume Next
        If Not Trans Is Nothing Then Trans.Rollback()
        SP_ModificarRecepcionMaquinaria = sResultado
    End Function

    ''' <summary>
    ''' Pre-invoices the service of the folio: writes its quotation (Facturas, TipoDocto
    ''' COTIZACION, in CAPTURA as a quotation still to be invoiced, MovimientoTaller = the
    ''' service's movement, for the machine's client) with a line for each article line and each
    ''' labour line of the service (FacturasDet; labour as article MO with its billable hours,
    ''' commissioned to its mechanic), marks the article lines with the quotation and sets
    ''' AutorizaFactura 1 and Accion FINALIZAR. The quotation's folio is the next of the series
    ''' COTIZACION of the company and shop (sp_IncOperacion); its movement is C + company key +
    ''' shop key + folio, as the sales documents are numbered. False when the folio is not found,
    ''' is already pre-invoiced (no second quotation), or on error.
    ''' </summary>
    Public Function TAL_SP_InsertPrefacturaTallerClientes(ByVal FolioServicio As Integer) As Boolean
        Dim Trans As SqlTransaction = Nothing
        Dim Cmd As SqlCommand
        Dim Rs As SqlDataReader
        Dim sMov As String, sEmpresa As String, sSucursal As String, sCotizacion As String
        Dim dFolio As Double, dCveEmpresa As Double, dCveSucursal As Double
        On Error GoTo L0
        TAL_SP_InsertPrefacturaTallerClientes = False
        Cmd = New SqlCommand("Select R.Movimiento, E.Id_Empresa, E.Clave, S.Id_Sucursal, Coalesce((Select Max(G.Clave) From Gob_Rel_DirEmpSuc G Where G.Id_Empresa = E.Id_Empresa And G.Id_Sucursal = S.Id_Sucursal),'') as CveSucursal " &
                             "From RecepcionMaquinaria R inner join Gob_Empresas E on E.Id = R.Id_Empresa inner join Gob_Sucursales S on S.Id = R.Id_Sucursal_Taller Where R.Folio = @Folio And R.AutorizaFactura = 0", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Folio", FolioServicio)
        Rs = Cmd.ExecuteReader
        If Not Rs.Read Then
            Rs.Close()
            Exit Function
        End If
        sMov = Trim(Rs("Movimiento"))
        sEmpresa = Trim(Rs("Id_Empresa"))
        dCveEmpresa = Val(Rs("Clave") & "")
        sSucursal = Trim(Rs("Id_Sucursal"))
        dCveSucursal = Val(Rs("CveSucursal") & "")
        Rs.Close()

        dFolio = sp_IncOperacion("COTIZACION", sEmpresa, sSucursal)
        If dFolio <= 0 Then Exit Function
        sCotizacion = "C" & Format(dCveEmpresa, "00") & Format(dCveSucursal, "00") & Format(dFolio, "000000")

        Trans = Glb_cnnServer.BeginTransaction
        Cmd = New SqlCommand("Update RecepcionMaquinaria Set AutorizaFactura = 1, Accion = 'FINALIZAR', Fum = @Fum Where Folio = @Folio And AutorizaFactura = 0", Glb_cnnServer, Trans)
        Cmd.Parameters.AddWithValue("@Fum", Date.Now)
        Cmd.Parameters.AddWithValue("@Folio", FolioServicio)
        If Cmd.ExecuteNonQuery <= 0 Then
            Trans.Rollback()
            Exit Function
        End If

        Cmd = New SqlCommand("Insert Into Facturas (Id_Empresa, Movimiento, MovimientoTaller, TipoDocto, Estatus, Fecha, Moneda, Cve_Documento, Serie, Folio, Id_Sucursal, Id_Cliente, Cliente, NomFac, DireccionFac, EntreCallesFac, ColoniaFac, CiudadFac, EdoFac, PaisFac, CPostalFac, Rfc, Concepto, Plazo, TCambio, Id_Vendedor, Fum, Id_Usuario) " &
                             "Select @Id_Empresa, @Cotizacion, R.Movimiento, 'COTIZACION', 'CAPTURA', @Fecha, 'Pesos', @Cotizacion, 'C', @FolioCot, @Id_Sucursal, C.Id_Cliente, C.Id_Cliente, C.Nombre, Coalesce(C.Direccion,''), Coalesce(C.EntreCalles,''), Coalesce(C.Colonia,''), " &
                             "Coalesce(C.Ciudad,''), Coalesce(C.Edo,''), Coalesce(C.Pais,''), Coalesce(C.CPostal,''), Coalesce(C.Rfc,''), R.Concepto, Coalesce(C.Plazo,0), 1, Coalesce(C.Id_Vendedor,''), @Fecha, @Id_Usuario " &
                             "From RecepcionMaquinaria R inner join Maquinaria M on M.Id_Maquinaria = R.Id_Maquinaria inner join Clientes C on C.Id_Cliente = M.Id_Cliente Where R.Folio = @Folio", Glb_cnnServer, Trans)
        Cmd.Parameters.AddWithValue("@Id_Empresa", sEmpresa)
        Cmd.Parameters.AddWithValue("@Cotizacion", sCotizacion)
        Cmd.Parameters.AddWithValue("@Fecha", Date.Now)
        Cmd.Parameters.AddWithValue("@FolioCot", CInt(dFolio))
        Cmd.Parameters.AddWithValue("@Id_Sucursal", sSucursal)
        Cmd.Parameters.AddWithValue("@Id_Usuario", Trim(Glb_Usuario))
        Cmd.Parameters.AddWithValue("@Folio", FolioServicio)
        If Cmd.ExecuteNonQuery <= 0 Then
            Trans.Rollback()
            Exit Function
        End If

        Dim Columnas As String = "Insert Into FacturasDet (Movimiento, Articulo, Descripcion, Cantidad, Precio, Importe, Total, Id_Empleado_Comision, Id_Empresa, Id_Sucursal, Concepto, UnidadVta, PrecioVenta, Iva, Impuesto, PorcDscto, Descuento, Subtotal, PrecioNormal, PedidoTaller, SobrePedido, Porc_Sobre_Pedido) "
        Dim Lineas() As String = {
            Columnas & "Select @Cotizacion, D.Articulo, Left(Coalesce(D.Descripcion,''),150), D.Pedida, D.PrecioVenta, D.ImportePrecioVenta, D.SubtotalPrecioVenta, 0, @Id_Empresa, @Id_Sucursal, Left(Coalesce(D.Descripcion,''),150), Coalesce(D.UnidadMedida,''), " &
                       "D.PrecioVenta, D.Iva, D.ImpIvaPrecioVenta, 0, 0, D.SubtotalPrecioVenta, D.PrecioVenta, D.Pedido, 0, 0" & LineasServicioTaller & " Order By D.Pedido, D.Renglon",
            Columnas & "Select @Cotizacion, 'MO', Left(D.Descripcion,150), D.HorasFacturables, D.PrecioVenta, D.ImportePrecioVenta, D.SubtotalPrecioVenta, D.Id_Empleado, @Id_Empresa, @Id_Sucursal, Left(D.Descripcion,150), 'HR', " &
                       "D.PrecioVenta, D.Iva, D.ImpIvaPrecioVenta, 0, 0, D.SubtotalPrecioVenta, D.PrecioVenta, D.Pedido, 0, 0" & LineasMOServicioTaller & " Order By D.Pedido, D.Renglon",
            "Update PedidosTallerDet Set Cotizacion = @Cotizacion Where Estatus <> 'CANCELADO' And Estatus <> 'ELIMINADO' And Pedido In (Select P.Pedido From PedidosTaller P Where P.Movimiento = @Movimiento And P.Estatus <> 'CANCELADO')",
            "Update Facturas Set Renglones = (Select Count(*) From FacturasDet D Where D.Movimiento = @Cotizacion), Articulos = (Select Coalesce(Sum(D.Cantidad),0) From FacturasDet D Where D.Movimiento = @Cotizacion), " &
            "Subtotal = (Select Coalesce(Sum(D.Importe),0) From FacturasDet D Where D.Movimiento = @Cotizacion), ImpuestoArt = (Select Coalesce(Sum(D.Impuesto),0) From FacturasDet D Where D.Movimiento = @Cotizacion), " &
            "DescuentoArt = 0, Neto = (Select Coalesce(Sum(D.Total),0) From FacturasDet D Where D.Movimiento = @Cotizacion) Where Movimiento = @Cotizacion"}
        For Each Sql As String In Lineas
            Cmd = New SqlCommand(Sql, Glb_cnnServer, Trans)
            Cmd.Parameters.AddWithValue("@Cotizacion", sCotizacion)
            Cmd.Parameters.AddWithValue("@Id_Empresa", sEmpresa)
            Cmd.Parameters.AddWithValue("@Id_Sucursal", sSucursal)
            Cmd.Parameters.AddWithValue("@Movimiento", sMov)
            Cmd.ExecuteNonQuery()
        Next

        Trans.Commit()
        TAL_SP_InsertPrefacturaTallerClientes = True
        Exit Function
L0:
        TAL_SP_InsertPrefacturaTallerClientes = False
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( TAL_SP_InsertPrefacturaTallerClientes )")
        On Error Resume Next
        If Not Trans Is Nothing Then Trans.Rollback()
    End Function

    ''' <summary>
    ''' The service of the movement for RptMovtosTaller (dsTaller.dtMovtosTaller).
    ''' </summary>
    Public Function SP_RptMovtosTaller(ByVal Movimiento As String) As SqlDataReader
        On Error GoTo L0
        SP_RptMovtosTaller = Nothing
        Dim Sql As String = ""
        Sql = Sql & " Select R.Movimiento, R.Folio, R.Estatus as EstatusServicio, R.Caso, R.TipoServicio, E.Id_Empresa as Empresa,"
        Sql = Sql & " Coalesce((Select S.Id_Sucursal From Gob_Sucursales S Where S.Id = R.Id_Sucursal_Taller),'') as Sucursal_Taller,"
        Sql = Sql & " Coalesce((Select S.Id_Sucursal From Gob_Sucursales S Where S.Id = R.Id_Sucursal_Proveedor),'') as Sucursal_Proveedor,"
        Sql = Sql & " C.Id_Cliente, C.Nombre as Cliente, R.Id_Maquinaria"
        Sql = Sql & " From RecepcionMaquinaria R"
        Sql = Sql & " inner join Gob_Empresas E on E.Id = R.Id_Empresa"
        Sql = Sql & " inner join Maquinaria M on M.Id_Maquinaria = R.Id_Maquinaria"
        Sql = Sql & " inner join Clientes C on C.Id_Cliente = M.Id_Cliente"
        Sql = Sql & " Where R.Movimiento = @Movimiento"
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Movimiento", Trim(Movimiento))
        SP_RptMovtosTaller = Cmd.ExecuteReader
        Exit Function
L0:
        SP_RptMovtosTaller = Nothing
        MsgBox("Error: " & Err.Description, MsgBoxStyle.Exclamation, "SP_RptMovtosTaller")
    End Function
#End Region

#Region "Mano de Obra"
    ''' <summary>
    ''' Adds a labour line to the MO order: 0 Movimiento, 1 order, 2 Fecha, 3 Clasificacion,
    ''' 4 MO type, 5 MO type id, 6 Descripcion, 7 price per hour, 8 amount, 9 HrInicio, 10 HrFin,
    ''' 11 Horas, 12 HorasFacturables, 13 Id_Empleado. The IVA is the session's (Glb_Iva, 16 when
    ''' unset). The order's and its service's totals follow (ModificaPedidoTaller). Returns
    ''' (0) "0" on success or "1", (1) the Renglon.
    ''' </summary>
    Public Function SP_InsertaPedidosTallerMO(Campos As Array) As String()
        Dim sResultado(4) As String
        Dim Cmd As SqlCommand
        Dim iRenglon As Integer
        Dim dImporte As Decimal, dIva As Decimal, dImpIva As Decimal

        On Error GoTo Error_
        sResultado(0) = "1"
        Cmd = New SqlCommand("Select Coalesce(Max(Renglon),0) + 1 From PedidosTallerMO Where Pedido = @Pedido", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Pedido", Trim(Campos(1)))
        iRenglon = CInt(Cmd.ExecuteScalar)

        dImporte = CDec(Val(Campos(8)))
        dIva = IIf(Glb_Iva > 0, CDec(Glb_Iva), 16D)
        dImpIva = Math.Round(dImporte * dIva / 100, 2)

        Cmd = New SqlCommand("Insert Into PedidosTallerMO (Pedido, Renglon, Clasificacion, Tipo, Id_TipoMO, Descripcion, Fecha, HrInicio, HrFin, Horas, HorasFacturables, PrecioVenta, ImportePrecioVenta, Iva, ImpIvaPrecioVenta, SubtotalPrecioVenta, Estatus, Id_Empleado, Id_Usuario, Fum) " &
                             "Values (@Pedido, @Renglon, @Clasificacion, @Tipo, @Id_TipoMO, @Descripcion, @Fecha, @HrInicio, @HrFin, @Horas, @HorasFacturables, @PrecioVenta, @Importe, @Iva, @ImpIva, @Subtotal, 'Activo', @Id_Empleado, @Id_Usuario, @Fum)", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Pedido", Trim(Campos(1)))
        Cmd.Parameters.AddWithValue("@Renglon", iRenglon)
        Cmd.Parameters.AddWithValue("@Clasificacion", Trim(Campos(3)))
        Cmd.Parameters.AddWithValue("@Tipo", Trim(Campos(4)))
        Cmd.Parameters.AddWithValue("@Id_TipoMO", CInt(Val(Campos(5))))
        Cmd.Parameters.AddWithValue("@Descripcion", Trim(Campos(6)))
        Cmd.Parameters.AddWithValue("@Fecha", CDate(Campos(2)).Date)
        Cmd.Parameters.AddWithValue("@HrInicio", Trim(Campos(9)))
        Cmd.Parameters.AddWithValue("@HrFin", Trim(Campos(10)))
        Cmd.Parameters.AddWithValue("@Horas", CDec(Val(Campos(11))))
        Cmd.Parameters.AddWithValue("@HorasFacturables", CDec(Val(Campos(12))))
        Cmd.Parameters.AddWithValue("@PrecioVenta", CDec(Val(Campos(7))))
        Cmd.Parameters.AddWithValue("@Importe", dImporte)
        Cmd.Parameters.AddWithValue("@Iva", dIva)
        Cmd.Parameters.AddWithValue("@ImpIva", dImpIva)
        Cmd.Parameters.AddWithValue("@Subtotal", dImporte + dImpIva)
        Cmd.Parameters.AddWithValue("@Id_Empleado", CInt(Val(Campos(13))))
        Cmd.Parameters.AddWithValue("@Id_Usuario", Trim(Glb_Usuario))
        Cmd.Parameters.AddWithValue("@Fum", Date.Now)
        If Cmd.ExecuteNonQuery > 0 Then
            sResultado(0) = "0"
            sResultado(1) = CStr(iRenglon)
            ModificaPedidoTaller("", Campos(1))
        End If
        SP_InsertaPedidosTallerMO = sResultado
        Exit Function
Error_:
        sResultado(0) = "1"
        sResultado(2) = Err.Description
        MsgBox("Error: " + Err.Description, MsgBoxStyle.Exclamation, "SP_InsertaPedidosTallerMO")
        SP_InsertaPedidosTallerMO = sResultado
    End Function

    ''' <summary>
    ''' Removes the labour line 2 Renglon of the order 1 (0 Movimiento); the order's and its
    ''' service's totals follow. Returns (0) "0" on success or "1" when nothing was removed.
    ''' </summary>
    Public Function SP_EliminaPedidosTallerMO(Campos As Array) As String()
        Dim sResultado(4) As String
        On Error GoTo Error_
        sResultado(0) = "1"
        Dim Cmd As New SqlCommand("Delete From PedidosTallerMO Where Pedido = @Pedido And Renglon = @Renglon", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Pedido", Trim(Campos(1)))
        Cmd.Parameters.AddWithValue("@Renglon", CInt(Val(Campos(2))))
        If Cmd.ExecuteNonQuery > 0 Then
            sResultado(0) = "0"
            ModificaPedidoTaller("", Campos(1))
        End If
        SP_EliminaPedidosTallerMO = sResultado
        Exit Function
Error_:
        sResultado(0) = "1"
        sResultado(1) = Err.Description
        MsgBox("Error: " + Err.Description, MsgBoxStyle.Exclamation, "SP_EliminaPedidosTallerMO")
        SP_EliminaPedidosTallerMO = sResultado
    End Function
#End Region

#Region "Articulos de Pedidos de Taller"
    ''' <summary>
    ''' Data of an article for an order line: 0 name, 1 reference code, 2 IVA %, 3 unit, 4 brand,
    ''' 5 department, 6 division, 7 stock, 8 available, 9 cost, 10 sale price, 11 on order
    ''' (pending in orders in capture), 12 min cost, 13 max cost. Stock and cost are the
    ''' branch's (existencias.Tienda = branch key). Numbers are "0" when not found.
    ''' </summary>
    Public Function TraeDatosArticuloParaCotizacion(ByVal Id_Cliente As String, ByVal Articulo As String, ByVal CveSucursal As String, ByVal Sucursal As String, ByVal Empresa As String, ByVal Pedido As String) As String()
        Dim cDatos() As String = {"", "", "0", "", "", "", "", "0", "0", "0", "0", "0", "0", "0"}
        On Error GoTo L0
        Dim Sql As String = ""
        Sql = Sql & " Select A.Nombre, Coalesce(A.CodigoProveedor,'') as CodigoProveedor, Coalesce(A.Iva,0) as Iva, Coalesce(A.UnidadVta,'') as UnidadVta,"
        Sql = Sql & " Coalesce(A.Marca,'') as Marca, Coalesce(A.Depto,'') as Depto, Coalesce(A.Division,'') as Division,"
        Sql = Sql & " Coalesce(E.Existencia,0) as Existencia, Coalesce(E.Disponible,0) as Disponible, Coalesce(E.CostoProm,0) as Costo,"
        Sql = Sql & " Coalesce(A.PrecioVenta,0) as PrecioVenta, Coalesce(A.CostoMinimo,0) as CostoMinimo, Coalesce(A.CostoMaximo,0) as CostoMaximo,"
        Sql = Sql & " Coalesce((Select Sum(D.Pendiente) From PedidosTallerDet D Where D.Articulo = A.Articulo And D.Estatus = 'CAPTURA'),0) as Pedida"
        Sql = Sql & " From alm.Articulos A"
        Sql = Sql & " left join Existencias E on E.Articulo = A.Articulo And E.Tienda = @Tienda And E.Id_Empresa = @Empresa"
        Sql = Sql & " Where A.Articulo = @Articulo"
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Tienda", Trim(CveSucursal))
        Cmd.Parameters.AddWithValue("@Empresa", Trim(Empresa))
        Cmd.Parameters.AddWithValue("@Articulo", Trim(Articulo))
        Dim Rs As SqlDataReader = Cmd.ExecuteReader
        If Rs.Read Then
            cDatos(0) = Trim(Rs("Nombre").ToString)
            cDatos(1) = Trim(Rs("CodigoProveedor").ToString)
            cDatos(2) = CStr(CDec(Rs("Iva")))
            cDatos(3) = Trim(Rs("UnidadVta").ToString)
            cDatos(4) = Trim(Rs("Marca").ToString)
            cDatos(5) = Trim(Rs("Depto").ToString)
            cDatos(6) = Trim(Rs("Division").ToString)
            cDatos(7) = CStr(CDec(Rs("Existencia")))
            cDatos(8) = CStr(CDec(Rs("Disponible")))
            cDatos(9) = CStr(CDec(Rs("Costo")))
            cDatos(10) = CStr(CDec(Rs("PrecioVenta")))
            cDatos(11) = CStr(CDec(Rs("Pedida")))
            cDatos(12) = CStr(CDec(Rs("CostoMinimo")))
            cDatos(13) = CStr(CDec(Rs("CostoMaximo")))
        End If
        Rs.Close()
        Return cDatos
L0:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( TraeDatosArticuloParaCotizacion )")
        Return cDatos
    End Function

    ''' <summary>
    ''' The next Renglon of the order's lines.
    ''' </summary>
    Public Function DameRenglonPedidoTallerDet(ByVal Empresa As String, ByVal Sucursal As String, ByVal Pedido As String) As Integer
        On Error GoTo L0
        Dim Cmd As New SqlCommand("Select Coalesce(Max(Renglon),0) + 1 From PedidosTallerDet Where Pedido = @Pedido", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Pedido", Trim(Pedido))
        DameRenglonPedidoTallerDet = CInt(Cmd.ExecuteScalar)
        Exit Function
L0:
        DameRenglonPedidoTallerDet = 0
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( DameRenglonPedidoTallerDet )")
    End Function

    ''' <summary>
    ''' Count of the article in the article catalogue (alm.Articulos).
    ''' </summary>
    Public Function ExisteArticulo(ByVal Articulo As String, ByVal Sucursal As String, ByVal Transa As SqlTransaction) As Integer
        Return CuentaRegistros("Select Count(*) From alm.Articulos Where Articulo = @p0", Trim(Articulo))
    End Function

    ''' <summary>
    ''' Count of the article among the active articles of the inventory catalogue.
    ''' </summary>
    Public Function ExisteArticuloInventariable(ByVal Articulo As String) As Integer
        Return CuentaRegistros("Select Count(*) From alm.Articulos Where Articulo = @p0 And Estatus = 'ACTIVO'", Trim(Articulo))
    End Function

    ''' <summary>
    ''' Count of lines of the article in the order.
    ''' </summary>
    Public Function ExisteArticuloPedidoTallerDet(ByVal Empresa As String, ByVal Pedido As String, ByVal Articulo As String) As Integer
        Return CuentaRegistros("Select Count(*) From PedidosTallerDet Where Pedido = @p0 And Articulo = @p1", Trim(Pedido), Trim(Articulo))
    End Function

    ''' <summary>
    ''' Count of lines of the article in the order that are not cancelled.
    ''' </summary>
    Public Function ExisteArticuloPedidoDet(ByVal Empresa As String, ByVal Pedido As String, ByVal Articulo As String, ByVal Sucursal As String, ByVal Almacen As String, ByVal Tipo As String) As Integer
        Return CuentaRegistros("Select Count(*) From PedidosTallerDet Where Pedido = @p0 And Articulo = @p1 And Estatus <> 'CANCELADO'", Trim(Pedido), Trim(Articulo))
    End Function

    ''' <summary>
    ''' Count of other orders, not cancelled, holding the article when it is a machine (an article
    ''' "M" + serie of Maquinaria).
    ''' </summary>
    Public Function ExistePedidoMaquinariaAnterior(ByVal Empresa As String, ByVal Pedido As String, ByVal Articulo As String) As Integer
        Return CuentaRegistros("Select Count(*) From PedidosTallerDet D inner join PedidosTaller P on P.Pedido = D.Pedido " &
                               "Where D.Articulo = @p0 And D.Pedido <> @p1 And P.Estatus <> 'CANCELADO' And D.Estatus <> 'CANCELADO' " &
                               "And Exists (Select M.Id_Maquinaria From Maquinaria M Where Concat('M', M.Serie) = D.Articulo)", Trim(Articulo), Trim(Pedido))
    End Function

    ''' <summary>
    ''' The article lines (D) of the service @Movimiento that count: not cancelled or removed, of
    ''' its orders that are not cancelled.
    ''' </summary>
    Private Const LineasServicioTaller As String = " From PedidosTallerDet D inner join PedidosTaller P on P.Pedido = D.Pedido Where P.Movimiento = @Movimiento And P.Estatus <> 'CANCELADO' And D.Estatus <> 'CANCELADO' And D.Estatus <> 'ELIMINADO'"

    ''' <summary>
    ''' The labour lines (D) of the service @Movimiento that count: active, of its orders that are
    ''' not cancelled.
    ''' </summary>
    Private Const LineasMOServicioTaller As String = " From PedidosTallerMO D inner join PedidosTaller P on P.Pedido = D.Pedido Where P.Movimiento = @Movimiento And P.Estatus <> 'CANCELADO' And D.Estatus = 'Activo'"

    ''' <summary>
    ''' Recomputes the order's totals from its article lines that are not cancelled or removed and
    ''' its active labour lines (a labour line counts as an article, its billable hours as its
    ''' quantity), then the totals of its service (TotalizaServicioTaller). Returns the rows
    ''' updated (1), 0 when the order is not found, -1 on error.
    ''' </summary>
    Public Function ModificaPedidoTaller(ByVal Empresa As String, ByVal Pedido As String) As Integer
        On Error GoTo L0
        Dim Lineas As String = " From PedidosTallerDet D Where D.Pedido = @Pedido And D.Estatus <> 'CANCELADO' And D.Estatus <> 'ELIMINADO'"
        Dim LineasMO As String = " From PedidosTallerMO M Where M.Pedido = @Pedido And M.Estatus = 'Activo'"
        Dim Sql As String = ""
        Sql = Sql & " Update PedidosTaller Set"
        Sql = Sql & " Renglones = (Select Count(*)" & Lineas & ") + (Select Count(*)" & LineasMO & "),"
        Sql = Sql & " Articulos = (Select Count(Distinct D.Articulo)" & Lineas & ") + (Select Count(*)" & LineasMO & "),"
        Sql = Sql & " Cantidad = Coalesce((Select Sum(D.Pedida)" & Lineas & "),0) + Coalesce((Select Sum(M.HorasFacturables)" & LineasMO & "),0),"
        Sql = Sql & " SubtotalCosto = Coalesce((Select Sum(D.ImporteCosto)" & Lineas & "),0),"
        Sql = Sql & " SubtotalPrecioVenta = Coalesce((Select Sum(D.ImportePrecioVenta)" & Lineas & "),0) + Coalesce((Select Sum(M.ImportePrecioVenta)" & LineasMO & "),0),"
        Sql = Sql & " ImpuestosCosto = Coalesce((Select Sum(D.ImpIvaCosto)" & Lineas & "),0),"
        Sql = Sql & " ImpuestosVenta = Coalesce((Select Sum(D.ImpIvaPrecioVenta)" & Lineas & "),0) + Coalesce((Select Sum(M.ImpIvaPrecioVenta)" & LineasMO & "),0),"
        Sql = Sql & " TotalCosto = Coalesce((Select Sum(D.SubtotalCosto)" & Lineas & "),0),"
        Sql = Sql & " TotalPrecioVenta = Coalesce((Select Sum(D.SubtotalPrecioVenta)" & Lineas & "),0) + Coalesce((Select Sum(M.SubtotalPrecioVenta)" & LineasMO & "),0),"
        Sql = Sql & " Fum = @Fum"
        Sql = Sql & " Where Pedido = @Pedido"
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Pedido", Trim(Pedido))
        Cmd.Parameters.AddWithValue("@Fum", Date.Now)
        ModificaPedidoTaller = Cmd.ExecuteNonQuery
        Cmd = New SqlCommand("Select Movimiento From PedidosTaller Where Pedido = @Pedido", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Pedido", Trim(Pedido))
        If TotalizaServicioTaller(Cmd.ExecuteScalar & "") < 0 Then ModificaPedidoTaller = -1
        Exit Function
L0:
        ModificaPedidoTaller = -1
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( ModificaPedidoTaller )")
    End Function

    ''' <summary>
    ''' Recomputes the totals of the service of the movement from its orders that are not
    ''' cancelled and their lines that count: NumPedidos (its orders), CantidadArticulos (the
    ''' quantity of its articles), TotalHorasReales and TotalHorasFacturables (its labour),
    ''' CostoNeto (the cost of its articles with IVA) and PrecioVentaNeto (the sale of its articles
    ''' and labour with IVA, what its quotation adds up to). Returns the rows updated, -1 on error.
    ''' </summary>
    Public Function TotalizaServicioTaller(ByVal Movimiento As String) As Integer
        On Error GoTo L0
        Dim Sql As String = ""
        Sql = Sql & " Update RecepcionMaquinaria Set"
        Sql = Sql & " NumPedidos = (Select Count(*) From PedidosTaller P Where P.Movimiento = @Movimiento And P.Estatus <> 'CANCELADO'),"
        Sql = Sql & " CantidadArticulos = Coalesce((Select Sum(D.Pedida)" & LineasServicioTaller & "),0),"
        Sql = Sql & " TotalHorasReales = Coalesce((Select Sum(D.Horas)" & LineasMOServicioTaller & "),0),"
        Sql = Sql & " TotalHorasFacturables = Coalesce((Select Sum(D.HorasFacturables)" & LineasMOServicioTaller & "),0),"
        Sql = Sql & " CostoNeto = Coalesce((Select Sum(D.SubtotalCosto)" & LineasServicioTaller & "),0),"
        Sql = Sql & " PrecioVentaNeto = Coalesce((Select Sum(D.SubtotalPrecioVenta)" & LineasServicioTaller & "),0) + Coalesce((Select Sum(D.SubtotalPrecioVenta)" & LineasMOServicioTaller & "),0)"
        Sql = Sql & " Where Movimiento = @Movimiento"
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Movimiento", Trim(Movimiento))
        TotalizaServicioTaller = Cmd.ExecuteNonQuery
        Exit Function
L0:
        TotalizaServicioTaller = -1
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( TotalizaServicioTaller )")
    End Function
#End Region

End Module
