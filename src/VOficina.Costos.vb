Imports System.Data.SqlClient

Partial Module VOficina
#Region "Costos"
    ''' <summary>
    ''' Takes the caller's SaldoCostoReal as the article's total cost balance and reads current
    ''' stock through ExistenciaArticulo inside Transa. From those two values it derives the
    ''' average, last and real costs and totals, and returns them through the ByRef arguments. It
    ''' then writes the balance, the average and the stock back to the article's Existencias row. It
    ''' returns True only after the update runs, and False after any runtime error.
    ''' </summary>
    Public Function ActualizaSaldoCostoArticulo(
    ByVal Id_Empresa As String,
    ByVal Tienda As String,
    ByVal Id_Sucursal As String,
    ByVal Articulo As String,
    ByRef Existencia As Decimal,
    ByRef Disponible As Decimal,
    ByRef CostoUltimo As Decimal,
    ByRef TotalUltimo As Decimal,
    ByRef CostoPromedio As Decimal,
    ByRef TotalPromedio As Decimal,
    ByRef CostoReal As Decimal,
    ByRef TotalReal As Decimal,
    ByRef SaldoCostoReal As Decimal,
    ByVal Transa As SqlTransaction) As Boolean

        'DESCRIPCION	:	Si es posible, Actualiza el Saldo del Costo para cada Articulo
        ActualizaSaldoCostoArticulo = False
        ' Any runtime error from here on jumps to Salir, which returns False and shows the error
        ' text. The function does not commit or roll back Transa, so the caller decides what
        ' happens to the transaction.
        On Error GoTo Salir

        'VERIFICAR QUE EXISTA EL COSTO
        If Not IsNumeric(SaldoCostoReal) Then Exit Function

        'TRAER EXISTENCIA ARTICULO
        Existencia = ExistenciaArticulo(Trim(Articulo), Trim(Id_Empresa), Trim(Id_Sucursal), "", "", "", Transa)

        'COSTO PROMEDIO
        If Existencia <> 0 Then
            ' The average cost is the total balance divided by units on hand. For example,
            ' SaldoCostoReal 1500 with Existencia 12 gives CostoPromedio 125. A negative stock
            ' also reaches this branch and yields a negative average.
            CostoPromedio = SaldoCostoReal / Existencia
            ' Multiplying back gives a TotalPromedio equal to SaldoCostoReal up to decimal
            ' rounding. In the example, 125 * 12 = 1500.
            TotalPromedio = CostoPromedio * Existencia
            ' CostoUltimo keeps the value the caller passed in, and TotalUltimo values the stock
            ' at that cost. For example, a last cost of 130 with 12 units gives 1560.
            CostoUltimo = CostoUltimo
            TotalUltimo = CostoUltimo * Existencia
            ' The real cost mirrors the average, while TotalReal carries the full balance
            ' unchanged.
            CostoReal = CostoPromedio
            TotalReal = SaldoCostoReal
        Else
            ' With zero stock the averages are forced to 0 so no division by zero happens.
            ' TotalReal still returns the whole SaldoCostoReal, so a cost balance with no units
            ' stays visible to the caller.
            CostoPromedio = 0
            TotalPromedio = 0
            CostoUltimo = CostoUltimo
            ' Existencia is 0 in this branch, so TotalUltimo always ends at 0 here.
            TotalUltimo = CostoPromedio * Existencia
            CostoReal = 0
            TotalReal = SaldoCostoReal
        End If

        'ACTUALIZAR DATOS
        Dim Sql As String = ""

        ' The cost and stock values are rounded to four decimals and embedded as quoted text,
        ' while the key columns go through parameters. For example, 1500 / 7 = 214.285714… is
        ' stored as 214.2857. Disponible is written with the same value as Existencia.
        Sql = "" &
          " Update Existencias   " &
          " Set SaldoCosto    = '" & Math.Round(SaldoCostoReal, 4) & "',    " &
          " CostoProm         = '" & Math.Round(CostoPromedio, 4) & "',     " &
          " Disponible        = '" & Math.Round(Existencia, 4) & "',        " &
          " Existencia        = '" & Math.Round(Existencia, 4) & "'         " &
          " Where Articulo    = @Articulo      " &
          " And Id_empresa    = @Id_Empresa    " &
          " And Tienda	    = @Tienda        "
        ' The command joins Transa, so this update commits or rolls back together with the
        ' caller's other work. The row is matched by Tienda, whereas the stock read above used
        ' Id_Sucursal.
        Dim CmdInserta As New SqlCommand(Sql, Glb_cnnServer, Transa)
        CmdInserta.Parameters.AddWithValue("@Articulo", Trim(Articulo))
        CmdInserta.Parameters.AddWithValue("@Id_Empresa", Trim(Id_Empresa))
        CmdInserta.Parameters.AddWithValue("@Tienda", Trim(Tienda))
        ' If no Existencias row matches, zero rows are affected and the function still reaches the
        ' True result below.
        CmdInserta.ExecuteNonQuery()
        CmdInserta = Nothing

        ActualizaSaldoCostoArticulo = True
        Exit Function
Salir:
        ActualizaSaldoCostoArticulo = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( ActualizaSaldoCostoArticulo )")
    End Function

    ''' <summary>
    ''' Returns the net Debe minus Haber over the detail lines of the company and branch movements
    ''' for one article. Each SUM is wrapped in COALESCE separately, so lines with only Debe still
    ''' give a number. For example, Debe 500 + 200 and Haber 150 gives 550. The command has no
    ''' transaction, so it must run while no local transaction is pending on Glb_cnnServer. There is
    ''' no error handler, so exceptions reach the caller.
    ''' </summary>
    Public Function ChecaSaldoCostoArticuloSucursal(ByVal ID_Empresa As String, ByVal ID_Sucursal As String, ByVal Articulo As String) As Decimal
        'Descripcion: Regresa el saldo del articulo para el almacen que se esta editando

        Dim Sql As String = ""
        Sql = ""
        Sql = Sql & " Select CoalEsce(Sum(Debe), 0) - CoalEsce(Sum(Haber), 0)"
        Sql = Sql & " From MovtosInventdet D inner join                     "
        Sql = Sql & " MovtosInvent M on M.Movimiento = D.movimiento         "
        Sql = Sql & " Where M.Id_Empresa    = @Id_Empresa    "
        Sql = Sql & " And M.Id_Sucursal     = @Id_Sucursal   "
        Sql = Sql & " And D.Articulo        = @Articulo      "
        ' Only movements whose Estatus equals the literal 'Actualizad' are counted.
        Sql = Sql & " And M.Estatus         = 'Actualizad'                  "

        Dim CmdNeto As New SqlCommand(Sql, Glb_cnnServer)
        CmdNeto.Parameters.AddWithValue("@Id_Empresa", Trim(ID_Empresa))
        CmdNeto.Parameters.AddWithValue("@Id_Sucursal", Trim(ID_Sucursal))
        CmdNeto.Parameters.AddWithValue("@Articulo", Trim(Articulo))
        ' An aggregate without GROUP BY always returns exactly one row, so ExecuteScalar yields a
        ' value here. With no matching lines that value is 0.
        ChecaSaldoCostoArticuloSucursal = CDec(CmdNeto.ExecuteScalar)
        CmdNeto = Nothing
    End Function

    ''' <summary>
    ''' Looks up CostoActual in Costos for one supplier and article pair. The result is 0 when no
    ''' row exists or when any error occurs. Without ORDER BY, if several rows match, the first one
    ''' the server returns is used.
    ''' </summary>
    Public Function TraerCostoArticuloProveedor(ByVal Articulo As String, ByVal Proveedor As String) As Double
        'DESCRIPCION	:	Traer el Costo de un Articulo

        TraerCostoArticuloProveedor = 0
        ' Errors jump to Error_, which closes the reader if it was opened, returns 0 and shows the
        ' message.
        On Error GoTo Error_

        Dim Sql As String = ""
        Sql = ""
        Sql = Sql & " Select CostoActual From Costos    "
        Sql = Sql & " Where Proveedor   =  @Proveedor"
        Sql = Sql & " And Articulo      =  @Articulo  "

        Dim CmdRegMovto As New SqlCommand(Sql, Glb_cnnServer)
        CmdRegMovto.Parameters.AddWithValue("@Proveedor", Trim(Proveedor))
        CmdRegMovto.Parameters.AddWithValue("@Articulo", Trim(Articulo))
        Dim RegMovto As SqlDataReader
        RegMovto = CmdRegMovto.ExecuteReader
        TraerCostoArticuloProveedor = 0
        If RegMovto.HasRows Then
            RegMovto.Read()
            ' A DBNull CostoActual cannot convert to Double. That raises an error and ends in
            ' Error_, which returns 0.
            TraerCostoArticuloProveedor = RegMovto.Item("CostoActual")
        End If
        RegMovto.Close()
        RegMovto = Nothing
        CmdRegMovto = Nothing
        Exit Function

Error_:
        ' RegMovto is still Nothing if ExecuteReader itself failed, so the guard avoids a second
        ' error inside the handler.
        If Not IsNothing(RegMovto) Then RegMovto.Close()
        TraerCostoArticuloProveedor = 0
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( TraerCostoArticuloProveedor )")
    End Function
#End Region

    ''' <summary>
    ''' Fills the combo with supplier codes, optionally only those of one Tipo, sorted by code and
    ''' then by name. It has no error handler, so a failing query propagates to the caller.
    ''' </summary>
    Public Sub CargaProveedores(ByVal Combo As ComboBox, ByVal Tipo As String, ByVal Todos As Boolean)
        Dim Sql As String = ""
        Sql = ""
        Sql = Sql & " Select Proveedor      "
        Sql = Sql & " From  Proveedores P   "
        If Trim(Tipo) <> "" Then
            Sql = Sql & " Where Tipo = @Tipo"
        End If
        Sql = Sql & " Order By Proveedor, Nombre Asc       "

        Dim CmdE As New SqlCommand(Sql, Glb_cnnServer)
        ' @Tipo is added even when the WHERE clause was not appended. SQL Server accepts a
        ' parameter that the statement never references.
        CmdE.Parameters.AddWithValue("@Tipo", Trim(Tipo))
        Dim RegE As SqlDataReader = CmdE.ExecuteReader

        ' The list is cleared only after the query has executed. A query that throws therefore
        ' leaves the previous items in place.
        Combo.Items.Clear()
        If Todos Then
            Combo.Items.Add("TODOS")
        End If

        If RegE.HasRows Then
            While RegE.Read
                Combo.Items.Add(Trim(RegE.Item("Proveedor")))
            End While
        End If
        RegE.Close()
        CmdE = Nothing
        RegE = Nothing
    End Sub

    ''' <summary>
    ''' A single batch first totals the pending quantities and then reads the Existencias row. The
    ''' workshop orders counted are of type COTIZACION, ACOND or TALLER in status Captura, and the
    ''' invoices counted are quotations in status CAPTURA. The Existencias row belongs to the store
    ''' whose Clave maps to the company and branch. Campo then picks which value is returned, and
    ''' the result is 0 when no row exists or on error.
    ''' </summary>
    Public Function TraerValorArticuloAlmacen(VarId_Empresa As String, Varid_Sucursal As String, VarArticulo As String, Campo As String, Optional ByVal Transa As SqlTransaction = Nothing) As Double
        'Descripcion:    Regresa el Valor de un Campo para un Articulo
        TraerValorArticuloAlmacen = 0
        On Error GoTo Error_
        Dim Registro As SqlDataReader
        Dim CmdLocal As String = ""

        ' The pending totals are held in integer variables.
        CmdLocal = " Declare @CantPedidaTaller as integer "
        CmdLocal = CmdLocal + " Declare @CantPedida as integer  "
        CmdLocal = CmdLocal + " Declare @Existencia as integer  "
        ' SUM over no rows yields NULL, which the COALESCE in the final select turns into 0.
        CmdLocal = CmdLocal + " select  @CantPedidaTaller=SUM(PEDIDA) from pedidosTallerdet d"
        CmdLocal = CmdLocal + " inner join pedidosTaller p on d.pedido=p.pedido "
        CmdLocal = CmdLocal & " where tipo in('COTIZACION','ACOND','TALLER') AND P.estatus ='Captura' AND d.Articulo=@Articulo"
        CmdLocal = CmdLocal + " and p.id_empresa=@Id_Empresa and p.id_sucursal =@Id_Sucursal"

        CmdLocal = CmdLocal + " select  @CantPedida=SUM(d.cantidad) from facturasdet d"
        CmdLocal = CmdLocal + " inner join facturas p on d.movimiento=p.movimiento "
        CmdLocal = CmdLocal & " where tipodocto ='COTIZACION' AND P.estatus ='CAPTURA' AND d.Articulo=@Articulo"
        CmdLocal = CmdLocal + " and p.id_empresa=@Id_Empresa and p.id_sucursal =@Id_Sucursal"

        CmdLocal = CmdLocal + " Select E.CostoProm , E.Existencia,        "
        ' Fincada is the sum of both pending amounts. For example, 3 units in workshop orders and
        ' 2 in quotations give 5.
        CmdLocal = CmdLocal + " (COALESCE(@CantPedidaTaller, 0) + COALESCE(@CantPedida, 0)) as Fincada "
        CmdLocal = CmdLocal + " From Existencias E                        "
        CmdLocal = CmdLocal & " Where E.Id_Empresa    = @Id_Empresa     "
        ' The subquery must return at most one Clave. More than one raises a server error, which
        ' lands in Error_ and returns 0.
        CmdLocal = CmdLocal & " And E.Tienda          = (Select Clave         "
        CmdLocal = CmdLocal & " From Gob_Rel_DirEmpSuc Where Id_Empresa = @Id_Empresa "
        CmdLocal = CmdLocal & " And Id_Sucursal       = @Id_Sucursal)   "
        CmdLocal = CmdLocal & " And E.Articulo        = @Articulo       "

        Dim Cmd5 As SqlClient.SqlCommand
        ' When a transaction is supplied, the command joins it so the read sees that transaction's
        ' uncommitted changes.
        If Not IsNothing(Transa) Then
            Cmd5 = New SqlClient.SqlCommand(CmdLocal, Glb_cnnServer, Transa)
        Else
            Cmd5 = New SqlClient.SqlCommand(CmdLocal, Glb_cnnServer)
        End If
        Cmd5.Parameters.AddWithValue("@Articulo", Trim(VarArticulo))
        Cmd5.Parameters.AddWithValue("@Id_Empresa", VarId_Empresa.Trim)
        Cmd5.Parameters.AddWithValue("@Id_Sucursal", Varid_Sucursal.Trim)
        Registro = Cmd5.ExecuteReader
        TraerValorArticuloAlmacen = 0
        If Registro.HasRows Then
            Registro.Read()
            ' Campo is trimmed and upper-cased, so "disponible " and "DISPONIBLE" select the same
            ' case.
            Select Case Trim(UCase(Campo))
                Case "COSTOPROM"
                    TraerValorArticuloAlmacen = Valor(Registro.Item("CostoProm"))
                Case "EXISTENCIA"
                    TraerValorArticuloAlmacen = Valor(Registro.Item("Existencia"))
                Case "FINCADA"
                    TraerValorArticuloAlmacen = Valor(Registro.Item("Fincada"))
                Case "DISPONIBLE"
                    ' The available quantity is stock minus pending. For example, Existencia 10
                    ' and Fincada 5 gives 5, and the result can go negative.
                    TraerValorArticuloAlmacen = Valor(Registro.Item("Existencia") - Registro.Item("Fincada"))
                Case Else
                    ' Any unrecognised Campo falls back to the raw Existencia value.
                    TraerValorArticuloAlmacen = Registro.Item("Existencia")
            End Select
        End If
        Registro.Close()
        Registro = Nothing
        Cmd5 = Nothing
        Exit Function
Error_:
        If Not IsNothing(Registro) Then Registro.Close()
        TraerValorArticuloAlmacen = 0
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( TraerValorArticuloAlmacen )")
    End Function

    ''' <summary>
    ''' Returns the trimmed Autoriza text for the user with that Nombre. It returns "NO" when no
    ''' user matches or when an error occurs. Callers compare the returned text rather than a
    ''' Boolean.
    ''' </summary>
    Public Function EsSupervisor(NombreUsuario As String) As String
        On Error GoTo Error_
        EsSupervisor = ""
        Dim Sql As String = ""
        Sql = Sql & " Select Autoriza From Gob_Usuarios        "
        Sql = Sql & " Where Nombre = @Nombre  "

        Dim CmdUsuario As New SqlCommand(Sql, Glb_cnnServer)
        CmdUsuario.Parameters.AddWithValue("@Nombre", Trim(NombreUsuario))
        Dim RegUsuario As SqlDataReader
        RegUsuario = CmdUsuario.ExecuteReader
        EsSupervisor = "NO"
        If RegUsuario.HasRows Then
            RegUsuario.Read()
            ' If several users share the name, the first row returned is used.
            EsSupervisor = Trim(RegUsuario.Item("Autoriza"))
        End If
        RegUsuario.Close()
        RegUsuario = Nothing
        CmdUsuario = Nothing
        Exit Function
Error_:
        If Not IsNothing(RegUsuario) Then RegUsuario.Close()
        CmdUsuario = Nothing
        EsSupervisor = "NO"
        MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error ( EsSupervisor )")
    End Function

    ''' <summary>
    ''' Counts how many of the five codes belong to suppliers whose Tipo is not CONTROL and whose
    ''' code is not '0'. Duplicate codes count once because IN matches each supplier row only once.
    ''' For example, 'A', 'A', '0', '', '' yields at most 1. An empty string only matches a supplier
    ''' whose code is empty.
    ''' </summary>
    Public Function ChecaProveedoresPedidos(Prov1 As String, Prov2 As String, Prov3 As String, Prov4 As String, Prov5 As String) As Integer
        On Error GoTo Error_
        ChecaProveedoresPedidos = 0
        Dim Sql As String = ""
        Sql = ""
        Sql = Sql & " Select CoalEsce(Count(*),0) As Cuenta"
        Sql = Sql & " From proveedores          "
        Sql = Sql & " Where Tipo <> 'CONTROL'   "
        Sql = Sql & " And Proveedor <> '0'      "
        Sql = Sql & " And Proveedor In(@Prov1,@Prov2,@Prov3,@Prov4,@Prov5)"
        Dim CmdPedidos As New SqlCommand(Sql, Glb_cnnServer)
        CmdPedidos.Parameters.AddWithValue("@Prov1", Trim(Prov1))
        CmdPedidos.Parameters.AddWithValue("@Prov2", Trim(Prov2))
        CmdPedidos.Parameters.AddWithValue("@Prov3", Trim(Prov3))
        CmdPedidos.Parameters.AddWithValue("@Prov4", Trim(Prov4))
        CmdPedidos.Parameters.AddWithValue("@Prov5", Trim(Prov5))
        ' The Object returned by ExecuteScalar is converted implicitly to Integer. COUNT(*) is
        ' never NULL, so a value is always present.
        ChecaProveedoresPedidos = CmdPedidos.ExecuteScalar
        CmdPedidos = Nothing
        Exit Function
Error_:
        CmdPedidos = Nothing
        ChecaProveedoresPedidos = 0
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( ChecaProveedoresPedidos )")
    End Function

    ''' <summary>
    ''' Fills the combo with each distinct year that has movements for the company, newest first. It
    ''' has no error handler, and the items are added as text.
    ''' </summary>
    Public Sub CargaEjerciciosAlmacen(ByVal Combo As ComboBox, ByVal Empresa As String)

        Dim Sql As String = ""
        Sql = ""
        Sql = Sql & " Select Distinct YEAR(Fecha) As Ejercicio "
        Sql = Sql & " From MovtosInvent         "
        Sql = Sql & " Where Id_Empresa      = @Id_Empresa "
        Sql = Sql & " Order By YEAR(Fecha) Desc "

        Dim CmdE As New SqlCommand(Sql, Glb_cnnServer)
        CmdE.Parameters.AddWithValue("@Id_Empresa", Trim(Empresa))
        Dim RegE As SqlDataReader = CmdE.ExecuteReader

        Combo.Items.Clear()
        If RegE.HasRows Then
            While RegE.Read
                Combo.Items.Add(Trim(RegE.Item("Ejercicio")))
            End While
        End If
        RegE.Close()
        CmdE = Nothing
        RegE = Nothing

    End Sub


    ''Función para revisar que exista el costo de un articulo y almacen para un ejercicio en la tabla de costos Historicos y asi poder realizar el kardex del articulo correctamente
    Public Function pubRevisaCostosArtOFI(
        ByVal VarArticulo As String,
        ByVal VarSucursal As String,
        ByVal VarEmpresa As String,
        ByVal VarEjercicio As Integer,
        ByVal Transa As SqlClient.SqlTransaction,
        Optional ByVal DarAlta As Boolean = True) As Boolean
        ' Makes sure a CostosArt row exists for the given company, branch, year and article. If
        ' the row is missing and DarAlta is set, a zero-filled row is inserted through
        ' Inserta_CostosArtOFI. The function returns True if the row existed or was inserted. It
        ' returns False if the row is missing and DarAlta is off, if the insert fails, or on any
        ' error.
        On Error GoTo Salir

        pubRevisaCostosArtOFI = False

        Dim Sql As String = " Select Articulo From CostosArt  "
        Sql = Sql & " Where Id_empresa = @Id_Empresa     "
        Sql = Sql & " And Id_sucursal  = @Id_Sucursal    "
        ' VarEjercicio is an Integer, so only digits end up inside this literal.
        Sql = Sql & " And Ejercicio    = '" & Trim(VarEjercicio) & "'   "
        Sql = Sql & " And Articulo     = @Articulo    "

        Dim Cmd As SqlClient.SqlCommand
        ' A Nothing Transa runs the check outside any transaction, and a supplied one makes the
        ' check and the insert part of it.
        If Not IsNothing(Transa) Then
            Cmd = New SqlClient.SqlCommand(Sql, Glb_cnnServer, Transa)
        Else
            Cmd = New SqlClient.SqlCommand(Sql, Glb_cnnServer)
        End If
        Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(VarEmpresa))
        Cmd.Parameters.AddWithValue("@Id_Sucursal", Trim(VarSucursal))
        Cmd.Parameters.AddWithValue("@Articulo", Trim(VarArticulo))

        Dim RegTmp As SqlClient.SqlDataReader = Cmd.ExecuteReader
        If Not RegTmp.HasRows Then 'No hay Costo Capturado

            If DarAlta Then 'Hay que Darlo de Alta

                ' This builds the VALUES text, whose order must match the column list in
                ' Inserta_CostosArtOFI exactly. It has 4 key values, then 13 groups of eight zeros
                ' (the opening group plus twelve months), then the timestamp and the user, for 110
                ' values in total.
                Sql = ""
                ' Single quotes inside the text values are doubled, so an embedded ' stays inside
                ' its literal.
                Sql = Sql & "'" & Replace(Trim(VarEmpresa), "'", "''") & "',    "
                Sql = Sql & "'" & Replace(Trim(VarSucursal), "'", "''") & "',   "
                Sql = Sql & "'" & Trim(VarEjercicio) & "',  "
                Sql = Sql & "'" & Replace(Trim(VarArticulo), "'", "''") & "',   "

                'Saldos Iniciales
                Sql = Sql & "0,0,0,0,0,0,0,0,   "
                'Enero
                Sql = Sql & "0,0,0,0,0,0,0,0,   "
                'Febrero
                Sql = Sql & "0,0,0,0,0,0,0,0,   "
                'Marzo
                Sql = Sql & "0,0,0,0,0,0,0,0,   "
                'Abril
                Sql = Sql & "0,0,0,0,0,0,0,0,   "
                'Mayo
                Sql = Sql & "0,0,0,0,0,0,0,0,   "
                'Junio
                Sql = Sql & "0,0,0,0,0,0,0,0,   "
                'Julio
                Sql = Sql & "0,0,0,0,0,0,0,0,   "
                'Agosto
                Sql = Sql & "0,0,0,0,0,0,0,0,   "
                'Septiempre
                Sql = Sql & "0,0,0,0,0,0,0,0,   "
                'Octubre
                Sql = Sql & "0,0,0,0,0,0,0,0,   "
                'Noviembre
                Sql = Sql & "0,0,0,0,0,0,0,0,   "
                'Diciembre
                Sql = Sql & "0,0,0,0,0,0,0,0,   "

                'Fum Id_Usuario
                Sql = Sql & "'" & Format(Date.Now, "yyyy/MM/dd HH:mm:ss") & "',"
                ' Glb_Usuario is recorded as the user who created the row.
                Sql = Sql & "'" & Replace(Trim(Glb_Usuario), "'", "''") & "'"

                ' Inserta_CostosArtOFI returns the affected row count, or -1 on error. Any value
                ' of 0 or less closes the reader and leaves the result False.
                If Inserta_CostosArtOFI(Sql, Transa) <= 0 Then
                    RegTmp.Close()
                    RegTmp = Nothing
                    Exit Function
                Else
                    pubRevisaCostosArtOFI = True
                End If
            Else
                ' With DarAlta off, the function only reports that the row is missing and writes
                ' nothing.
                pubRevisaCostosArtOFI = False
            End If
        Else
            'Si existe el registro
            pubRevisaCostosArtOFI = True
        End If

        RegTmp.Close()
        RegTmp = Nothing
        Exit Function

Salir:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error al Revisar Costos Art")
        pubRevisaCostosArtOFI = False
    End Function

    ''' <summary>
    ''' Builds the 110-column list of CostosArt and wraps it with the caller's VALUES text into one
    ''' INSERT. SqlValores is pasted in as literal SQL, so the caller must quote and escape it and
    ''' supply exactly 110 values in this order. The function returns the rows affected, normally 1,
    ''' or -1 after an error.
    ''' </summary>
    Public Function Inserta_CostosArtOFI(SqlValores As String, Optional ByVal Transa As SqlClient.SqlTransaction = Nothing) As Integer
        On Error GoTo Salir
        Inserta_CostosArtOFI = 0
        Dim Sql As String = ""
        Sql = Sql & " id_empresa,   "
        Sql = Sql & " id_sucursal,  "
        Sql = Sql & " ejercicio,    "
        Sql = Sql & " articulo,     "

        'Saldos Iniciales
        Sql = Sql & " unient_ant,   "
        ' Every period repeats the same eight-column suffix pattern: _ant first, then one suffix
        ' per month. Adding a column means adding it in every group here and adding one matching
        ' value per group in pubRevisaCostosArtOFI.
        Sql = Sql & " impent_ant,   "
        Sql = Sql & " unisal_ant,   "
        Sql = Sql & " impsal_ant,   "
        Sql = Sql & " uniexi_ant,   "
        Sql = Sql & " imptot_ant,   "
        Sql = Sql & " impctoprom_ant,   "
        Sql = Sql & " impultcosto_ant,  "

        'Movtos Enero
        Sql = Sql & " unient_ene,   "
        Sql = Sql & " impent_ene,   "
        Sql = Sql & " unisal_ene,   "
        Sql = Sql & " impsal_ene,   "
        Sql = Sql & " uniexi_ene,   "
        Sql = Sql & " imptot_ene,   "
        Sql = Sql & " impctoprom_ene,   "
        Sql = Sql & " impultcosto_ene,  "

        'Movtos Febrero
        Sql = Sql & " unient_feb,   "
        Sql = Sql & " impent_feb,   "
        Sql = Sql & " unisal_feb,   "
        Sql = Sql & " impsal_feb,   "
        Sql = Sql & " uniexi_feb,   "
        Sql = Sql & " imptot_feb,   "
        Sql = Sql & " impctoprom_feb,   "
        Sql = Sql & " impultcosto_feb,  "

        'Movtos Marzo
        Sql = Sql & " unient_mar,   "
        Sql = Sql & " impent_mar,   "
        Sql = Sql & " unisal_mar,   "
        Sql = Sql & " impsal_mar,   "
        Sql = Sql & " uniexi_mar,   "
        Sql = Sql & " imptot_mar,"
        Sql = Sql & " impctoprom_mar,   "
        Sql = Sql & " impultcosto_mar,  "

        'Movtos Abril
        Sql = Sql & " unient_abr,   "
        Sql = Sql & " impent_abr,   "
        Sql = Sql & " unisal_abr,   "
        Sql = Sql & " impsal_abr,   "
        Sql = Sql & " uniexi_abr,   "
        Sql = Sql & " imptot_abr,   "
        Sql = Sql & " impctoprom_abr,   "
        Sql = Sql & " impultcosto_abr,  "

        'Movtos Mayo
        Sql = Sql & " unient_may,   "
        Sql = Sql & " impent_may,   "
        Sql = Sql & " unisal_may,   "
        Sql = Sql & " impsal_may,   "
        Sql = Sql & " uniexi_may,   "
        Sql = Sql & " imptot_may,   "
        Sql = Sql & " impctoprom_may,   "
        Sql = Sql & " impultcosto_may,  "

        'Movtos Junio
        Sql = Sql & " unient_jun,   "
        Sql = Sql & " impent_jun,   "
        Sql = Sql & " unisal_jun,   "
        Sql = Sql & " impsal_jun,   "
        Sql = Sql & " uniexi_jun,   "
        Sql = Sql & " imptot_jun,   "
        Sql = Sql & " impctoprom_jun,   "
        Sql = Sql & " impultcosto_jun,  "

        'Movtos Julio
        Sql = Sql & " unient_jul,   "
        Sql = Sql & " impent_jul,   "
        Sql = Sql & " unisal_jul,   "
        Sql = Sql & " impsal_jul,   "
        Sql = Sql & " uniexi_jul,   "
        Sql = Sql & " imptot_jul,   "
        Sql = Sql & " impctoprom_jul,   "
        Sql = Sql & " impultcosto_jul,  "

        'Movtos Agosto
        Sql = Sql & " unient_ago,   "
        Sql = Sql & " impent_ago,   "
        Sql = Sql & " unisal_ago,   "
        Sql = Sql & " impsal_ago,   "
        Sql = Sql & " uniexi_ago,   "
        Sql = Sql & " imptot_ago,   "
        Sql = Sql & " impctoprom_ago,   "
        Sql = Sql & " impultcosto_ago,  "

        'Movtos Septiempre
        Sql = Sql & " unient_sep,   "
        Sql = Sql & " impent_sep,   "
        Sql = Sql & " unisal_sep,   "
        Sql = Sql & " impsal_sep,   "
        Sql = Sql & " uniexi_sep,   "
        Sql = Sql & " imptot_sep,   "
        Sql = Sql & " impctoprom_sep,   "
        Sql = Sql & " impultcosto_sep,  "

        'Movtos Octubre
        Sql = Sql & " unient_oct,   "
        Sql = Sql & " impent_oct,   "
        Sql = Sql & " unisal_oct,   "
        Sql = Sql & " impsal_oct,   "
        Sql = Sql & " uniexi_oct,   "
        Sql = Sql & " imptot_oct,   "
        Sql = Sql & " impctoprom_oct,   "
        Sql = Sql & " impultcosto_oct,  "

        'Movtos Noviembre
        Sql = Sql & " unient_nov,   "
        Sql = Sql & " impent_nov,   "
        Sql = Sql & " unisal_nov,   "
        Sql = Sql & " impsal_nov,   "
        Sql = Sql & " uniexi_nov,   "
        Sql = Sql & " imptot_nov,   "
        Sql = Sql & " impctoprom_nov,   "
        Sql = Sql & " impultcosto_nov,  "

        'Movtos Diciembre
        Sql = Sql & " unient_dic,   "
        Sql = Sql & " impent_dic,   "
        Sql = Sql & " unisal_dic,   "
        Sql = Sql & " impsal_dic,   "
        Sql = Sql & " uniexi_dic,   "
        Sql = Sql & " imptot_dic,   "
        Sql = Sql & " impctoprom_dic,   "
        Sql = Sql & " impultcosto_dic,  "

        Sql = Sql & " Fum,          "
        Sql = Sql & " Id_usuario    "

        ' If the number of values differs from the number of columns, SQL Server rejects the
        ' statement. The handler then returns -1.
        Sql = "Insert Into CostosArt (" & Sql & ") Values (" & SqlValores & ")"

        Dim CmdInserta As SqlClient.SqlCommand
        If Not IsNothing(Transa) Then
            CmdInserta = New SqlClient.SqlCommand(Sql, Glb_cnnServer, Transa)
        Else
            CmdInserta = New SqlClient.SqlCommand(Sql, Glb_cnnServer)
        End If
        Inserta_CostosArtOFI = CmdInserta.ExecuteNonQuery
        CmdInserta = Nothing
        Exit Function

Salir:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error al Insertar CostosArt")
        ' -1 separates a failed insert from a 0 row count, and callers test for a result of 0 or
        ' less.
        Inserta_CostosArtOFI = -1
    End Function

    Public Sub CargaTiposDoctosClientes(ByVal Combo As ComboBox, Todos As Boolean)

        On Error GoTo Salir
        Dim Tmp As Integer = 0
        Dim Sql As String = ""

        Sql = Sql & ""
        Sql = Sql & " Select Distinct Tipodoc   "
        Sql = Sql & " From  CLI_EdoCta   "
        Sql = Sql & " Group By TipoDoc  "
        Sql = Sql & " Order by tipodoc  "
        Dim CmdE As New SqlCommand(Sql, Glb_cnnServer)
        Dim RegE As SqlDataReader = CmdE.ExecuteReader

        Combo.Items.Clear()
        If Todos Then
            Combo.Items.Add("TODOS")
        End If

        If RegE.HasRows Then
            While RegE.Read
                Combo.Items.Add(Trim(RegE.Item("TipoDoc")))
            End While
        End If

        RegE.Close()
        CmdE = Nothing
        RegE = Nothing
        Exit Sub
Salir:
        ' On error the combo may already be cleared or partly filled, depending on where the
        ' failure happened.
        CmdE = Nothing
        RegE = Nothing
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( CargaRFCEmpresas )")
    End Sub

    ''' <summary>
    ''' Sums SaldoDocto over the client's 'D' entries dated on or before VarFecha. For example, open
    ''' balances of 100 and 250 dated before the cutoff give 350. The join with Clientes keeps only
    ''' entries whose client exists there. VarFecha is sent as a string, so SQL Server converts it
    ''' when comparing, and the format must be one the server parses. The result is 0 when nothing
    ''' matches or on error.
    ''' </summary>
    Public Function SaldoCliente(VarCliente As String, VarFecha As String) As Decimal
        'DESCRIPCION : Trae el saldo de un Cliente a una determinada Fecha
        On Error GoTo Salir
        Dim Sql As String = ""
        Sql = ""
        Sql = Sql & " Select CoalEsce (Sum(SaldoDocto),0) As Neto   "
        Sql = Sql & " From CLI_EdoCta CEC, Clientes C                "
        Sql = Sql & " Where CEC.Id_Cliente = C.Id_Cliente           "
        Sql = Sql & " And CEC.id_Cliente = @Id_Cliente"
        Sql = Sql & " And CEC.Fecha     <= @Fecha  "
        Sql = Sql & " And CEC.CveDocto     = 'D' "

        SaldoCliente = 0
        Dim CmdNeto As New SqlCommand(Sql, Glb_cnnServer)
        CmdNeto.Parameters.AddWithValue("@Id_Cliente", Trim(VarCliente))
        CmdNeto.Parameters.AddWithValue("@Fecha", Trim(VarFecha))
        Dim RegNeto As SqlDataReader = CmdNeto.ExecuteReader
        If RegNeto.HasRows Then
            RegNeto.Read()
            SaldoCliente = RegNeto.Item("Neto")
        End If
        RegNeto.Close()
        CmdNeto = Nothing
        RegNeto = Nothing
        Exit Function
Salir:
        CmdNeto = Nothing
        RegNeto = Nothing
        SaldoCliente = 0
        MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error ( SaldoCliente )")
    End Function

    ''' <summary>
    ''' Sums SaldoDocto over the client's 'D' entries whose FechaVence is strictly before VarFecha,
    ''' so a document due on that very date is not counted. Unlike SaldoCliente, there is no join
    ''' with Clientes.
    ''' </summary>
    Public Function SaldoClienteVencido(VarCliente As String, VarFecha As String) As Decimal
        'DESCRIPCION : Trae el saldo de un Cliente a una determinada Fecha
        On Error GoTo Salir
        Dim Sql As String = ""
        Sql = ""
        Sql = Sql & " Select CoalEsce (Sum(SaldoDocto),0) As Neto       "
        Sql = Sql & " From CLI_EdoCta CEC                                "
        Sql = Sql & " Where CEC.id_Cliente = @Id_Cliente "
        Sql = Sql & " And CEC.FechaVence  < @Fecha    "
        Sql = Sql & " And CEC.CveDocto     = 'D' "

        SaldoClienteVencido = 0
        Dim CmdNeto As New SqlCommand(Sql, Glb_cnnServer)
        CmdNeto.Parameters.AddWithValue("@Id_Cliente", Trim(VarCliente))
        CmdNeto.Parameters.AddWithValue("@Fecha", Trim(VarFecha))
        Dim RegNeto As SqlDataReader = CmdNeto.ExecuteReader
        If RegNeto.HasRows Then
            RegNeto.Read()
            SaldoClienteVencido = RegNeto.Item("Neto")
        End If
        RegNeto.Close()
        CmdNeto = Nothing
        RegNeto = Nothing
        Exit Function
Salir:
        CmdNeto = Nothing
        RegNeto = Nothing
        SaldoClienteVencido = 0
        MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error ( SaldoClienteVencido )")
    End Function

    ''' <summary>
    ''' Uses the same calculation as SaldoCliente, including the join and the on-or-before date
    ''' rule. It differs only by summing entries with CveDocto 'M'.
    ''' </summary>
    Public Function SaldoClientePorAplicar(VarCliente As String, VarFecha As String) As Decimal
        On Error GoTo Salir
        Dim Sql As String = ""
        Sql = ""
        Sql = Sql & " Select CoalEsce               "
        Sql = Sql & " (Sum(SaldoDocto),0) As Neto   "
        Sql = Sql & " From   CLI_EdoCta CEC, Clientes C       "
        Sql = Sql & " Where CEC.Id_Cliente  = C.Id_Cliente   "
        Sql = Sql & " And   CEC.id_Cliente  = @Id_Cliente"
        Sql = Sql & " And   CEC.Fecha <= @Fecha       "
        Sql = Sql & " And   CEC.CveDocto   = 'M'                        "

        SaldoClientePorAplicar = 0
        Dim CmdNeto As New SqlCommand(Sql, Glb_cnnServer)
        CmdNeto.Parameters.AddWithValue("@Id_Cliente", Trim(VarCliente))
        CmdNeto.Parameters.AddWithValue("@Fecha", Trim(VarFecha))
        Dim RegNeto As SqlDataReader = CmdNeto.ExecuteReader
        If RegNeto.HasRows Then
            RegNeto.Read()
            SaldoClientePorAplicar = RegNeto.Item("Neto")
        End If
        RegNeto.Close()
        CmdNeto = Nothing
        RegNeto = Nothing
        Exit Function
Salir:
        CmdNeto = Nothing
        RegNeto = Nothing
        SaldoClientePorAplicar = 0
        MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error ( SaldoClientePorAplicar )")
    End Function

    ''' <summary>
    ''' Uses the same query shape as SaldoCliente, but reads NetCLI_EdoCta instead of CLI_EdoCta.
    ''' The join, the 'D' filter and the 0 fallback are unchanged.
    ''' </summary>
    Public Function NetSaldoCliente(VarCliente As String, VarFecha As String) As Decimal
        'DESCRIPCION : Trae el saldo de un Cliente a una determinada Fecha
        On Error GoTo Salir
        Dim Sql As String = ""
        Sql = ""
        Sql = Sql & " Select CoalEsce (Sum(SaldoDocto),0) As Neto   "
        Sql = Sql & " From NetCLI_EdoCta CEC, Clientes C             "
        Sql = Sql & " Where CEC.Id_Cliente = C.Id_Cliente           "
        Sql = Sql & " And CEC.id_Cliente = @Id_Cliente"
        Sql = Sql & " And CEC.Fecha     <= @Fecha  "
        Sql = Sql & " And CEC.CveDocto     = 'D' "

        NetSaldoCliente = 0
        Dim CmdNeto As New SqlCommand(Sql, Glb_cnnServer)
        CmdNeto.Parameters.AddWithValue("@Id_Cliente", Trim(VarCliente))
        CmdNeto.Parameters.AddWithValue("@Fecha", Trim(VarFecha))
        Dim RegNeto As SqlDataReader = CmdNeto.ExecuteReader
        If RegNeto.HasRows Then
            RegNeto.Read()
            NetSaldoCliente = RegNeto.Item("Neto")
        End If
        RegNeto.Close()
        CmdNeto = Nothing
        RegNeto = Nothing
        Exit Function
Salir:
        CmdNeto = Nothing
        RegNeto = Nothing
        NetSaldoCliente = 0
        MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error ( NetSaldoCliente )")
    End Function
End Module
