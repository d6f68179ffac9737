Imports System.Data.SqlClient

''' <summary>
''' Routines that VOficina calls and nothing else holds: numbers and months, parameters and
''' closed periods, stock, supplier statements and balances, operation folios and the tables of
''' the ranch report mail.
''' </summary>
Partial Public Module Conexiones

#Region "Numeros y meses"

    ''' <summary>
    ''' The value as a number: 0 for Nothing, DBNull or text that is no number.
    ''' </summary>
    Public Function Valor(ByVal Dato As Object) As Double
        If Dato Is Nothing OrElse IsDBNull(Dato) Then Return 0
        If IsNumeric(Dato) Then Return CDbl(Dato)
        Return 0
    End Function

    ''' <summary>
    ''' Short month name (Ene ... Dic) of month 1 to 12; "" for any other.
    ''' </summary>
    Public Function pubMesCorto(ByVal Mes As Object) As String
        Dim Meses() As String = {"Ene", "Feb", "Mar", "Abr", "May", "Jun", "Jul", "Ago", "Sep", "Oct", "Nov", "Dic"}
        Dim iMes As Integer = CInt(Val(Mes & ""))
        If iMes < 1 Or iMes > 12 Then Return ""
        Return Meses(iMes - 1)
    End Function

    ''' <summary>
    ''' Number (1 to 12) of the period, given as a number or by the name of its month (its first
    ''' three letters are enough); 0 when it is neither.
    ''' </summary>
    Public Function NumMes(ByVal Periodo As Object) As Integer
        Dim sPeriodo As String = Trim(Periodo & "")
        If IsNumeric(sPeriodo) Then Return CInt(Val(sPeriodo))
        For II As Integer = 1 To 12
            If sPeriodo.Length >= 3 AndAlso LCase(Left(sPeriodo, 3)) = LCase(pubMesCorto(II)) Then Return II
        Next
        Return 0
    End Function

#End Region

#Region "Parametros y periodos"

    ''' <summary>
    ''' Stored value of the control parameter for the key that the company, branch and user make
    ''' (as PubParametroAuto keys it); "" when there is none. Sistema is not part of the key.
    ''' </summary>
    Public Function PubParametro(ByVal Parametro As String, ByVal Transa As SqlTransaction, ByVal Id_Empresa As String,
                                 ByVal Id_Sucursal As String, ByVal Sistema As String, ByVal Id_Usuario As String) As String
        On Error GoTo prError
        PubParametro = ""
        Dim Llave As String = Trim(Id_Empresa) & Trim(Id_Sucursal) & Trim(Id_Usuario)
        Dim xSQL As String = " Select valor From Parametros_Control Where id_parametro = @Param "
        If Len(Llave) > 0 Then
            xSQL = xSQL & " And Llave = @Llave "
        End If
        Dim Cmd As New SqlCommand(xSQL, Glb_cnnServer, Transa)
        Cmd.Parameters.AddWithValue("@Param", UCase(Trim(Parametro)))
        Cmd.Parameters.AddWithValue("@Llave", Llave)
        Dim oRs As SqlDataReader = Cmd.ExecuteReader
        If oRs.Read Then
            PubParametro = Trim(oRs("valor") & "")
        End If
        oRs.Close()
        Exit Function
prError:
        PubParametro = ""
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( PubParametro )")
    End Function

    ''' <summary>
    ''' False when the period (Periodo, as MMMYY) of the module is closed: the control parameter
    ''' Tipo_Modulo (CIERREMES_CLIENTES) holds "CERRADO" for the key company + period. Id_Sucursal
    ''' and Fecha name the same period and are not part of the key.
    ''' </summary>
    Public Function pub_PeriodoAbierto(ByVal Modulo As String, ByVal Tipo As String, ByVal Id_Empresa As String,
                                       ByVal Id_Sucursal As String, ByVal Periodo As String, ByVal Id_Usuario As String,
                                       ByVal Fecha As Date, ByVal Transa As SqlTransaction) As Boolean
        On Error GoTo prError
        pub_PeriodoAbierto = True
        Dim xSQL As String = " Select valor From Parametros_Control Where id_parametro = @Param And Llave = @Llave "
        Dim Cmd As New SqlCommand(xSQL, Glb_cnnServer, Transa)
        Cmd.Parameters.AddWithValue("@Param", UCase(Trim(Tipo) & "_" & Trim(Modulo)))
        Cmd.Parameters.AddWithValue("@Llave", Trim(Id_Empresa) & UCase(Trim(Periodo)))
        Dim oRs As SqlDataReader = Cmd.ExecuteReader
        If oRs.Read Then
            pub_PeriodoAbierto = (UCase(Trim(oRs("valor") & "")) <> "CERRADO")
        End If
        oRs.Close()
        Exit Function
prError:
        pub_PeriodoAbierto = False
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( pub_PeriodoAbierto )")
    End Function

#End Region

#Region "Inventario"

    ''' <summary>
    ''' Stock of the article in the branch of the company (Existencias, by the branch's key);
    ''' 0 when there is none.
    ''' </summary>
    Public Function ExistenciaArticulo(ByVal Articulo As String, ByVal Id_Empresa As String, ByVal Id_Sucursal As String,
                                       ByVal Pedimento As String, ByVal Lote As String, ByVal Serie As String,
                                       ByVal Transa As SqlTransaction) As Decimal
        On Error GoTo Err_Existencia
        ExistenciaArticulo = 0
        Dim Sql As String = ""
        Sql = Sql & " Select Coalesce(Sum(E.Existencia),0) As Existencia From Existencias E "
        Sql = Sql & " Where E.Id_Empresa = @Id_Empresa "
        Sql = Sql & " And E.Tienda = (Select Clave From Gob_Rel_DirEmpSuc Where Id_Empresa = @Id_Empresa And Id_Sucursal = @Id_Sucursal) "
        Sql = Sql & " And E.Articulo = @Articulo "
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer, Transa)
        Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(Id_Empresa))
        Cmd.Parameters.AddWithValue("@Id_Sucursal", Trim(Id_Sucursal))
        Cmd.Parameters.AddWithValue("@Articulo", Trim(Articulo))
        ExistenciaArticulo = CDec(Valor(Cmd.ExecuteScalar()))
        Exit Function
Err_Existencia:
        ExistenciaArticulo = 0
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( ExistenciaArticulo )")
    End Function

    ''' <summary>
    ''' Updates a table: SqlSet is the caller's SET list and SqlWhere its WHERE clause. Returns the
    ''' rows changed, -1 on error.
    ''' </summary>
    Public Function Modifica_TablaOFI(ByVal Tabla As String, ByVal SqlSet As String, ByVal SqlWhere As String,
                                      ByVal Transa As SqlTransaction, ByVal Mensajes As Boolean) As Integer
        On Error GoTo Err_Modifica
        Dim MiSql As String = "Update " & Tabla & " Set " & SqlSet & " Where " & SqlWhere
        Dim MyCmd As New SqlCommand(MiSql, Glb_cnnServer, Transa)
        RecAfe = MyCmd.ExecuteNonQuery
        Return RecAfe
Err_Modifica:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( Modifica_TablaOFI " & Tabla & " )")
        Modifica_TablaOFI = -1
    End Function

#End Region

#Region "Proveedores"

    ''' <summary>
    ''' Inserts a supplier statement row into Pro_Edocta; SqlValores is the caller's value list in
    ''' the table's column order. Returns the rows inserted, -1 on error.
    ''' </summary>
    Public Function Inserta_Pro_EdoctaOFI(ByVal SqlValores As String, ByVal CveDocto As String, ByVal Mensajes As Boolean) As Integer
        On Error GoTo Err_Renamed
        Dim MiSql As String = "Insert Into Pro_Edocta Values (" & SqlValores & ")"
        Dim MyCmd As New SqlCommand(MiSql, Glb_cnnServer)
        RecAfe = MyCmd.ExecuteNonQuery
        Return RecAfe
Err_Renamed:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error al Insertar Estado Cuenta Proveedores")
        Inserta_Pro_EdoctaOFI = -1
    End Function

    ''' <summary>
    ''' Posts a charge and a payment to the supplier's balances of the year (ProSaldos, one row per
    ''' company, supplier and year, as CliSaldos is for clients): the month of Fecha takes both,
    ''' its balance and the later months' move by Cargo - Abono. The row is made when missing.
    ''' Returns the rows updated, -1 on error.
    ''' </summary>
    Public Function pubActSaldoPROOFI(ByVal Id_Empresa As String, ByVal Id_Sucursal As String, ByVal Proveedor As String,
                                      ByVal Fecha As Date, ByVal Cargo As Decimal, ByVal Abono As Decimal) As Integer
        On Error GoTo Err_Saldo
        pubActSaldoPROOFI = -1
        Dim Ejercicio As String = Format(Fecha, "yyyy")
        Dim Mes As Integer = Month(Fecha)
        Dim Sql As String
        Dim NomMes As String

        Dim CmdExiste As New SqlCommand("Select Count(*) From ProSaldos Where Id_Empresa = @Id_Empresa And Proveedor = @Proveedor And Ejercicio = @Ejercicio", Glb_cnnServer)
        CmdExiste.Parameters.AddWithValue("@Id_Empresa", Trim(Id_Empresa))
        CmdExiste.Parameters.AddWithValue("@Proveedor", Trim(Proveedor))
        CmdExiste.Parameters.AddWithValue("@Ejercicio", Ejercicio)
        If CInt(CmdExiste.ExecuteScalar()) = 0 Then
            Dim CmdInserta As New SqlCommand("Insert Into ProSaldos (Id_Empresa, Proveedor, Ejercicio) Values (@Id_Empresa, @Proveedor, @Ejercicio)", Glb_cnnServer)
            CmdInserta.Parameters.AddWithValue("@Id_Empresa", Trim(Id_Empresa))
            CmdInserta.Parameters.AddWithValue("@Proveedor", Trim(Proveedor))
            CmdInserta.Parameters.AddWithValue("@Ejercicio", Ejercicio)
            CmdInserta.ExecuteNonQuery()
        End If

        Sql = "Update ProSaldos Set "
        For II As Integer = Mes To 12
            NomMes = LCase(pubMesCorto(II))
            If II = Mes Then
                Sql = Sql & "cargo_" & NomMes & " = cargo_" & NomMes & " + @Cargo, "
                Sql = Sql & "abono_" & NomMes & " = abono_" & NomMes & " + @Abono, "
            End If
            Sql = Sql & "saldo_" & NomMes & " = saldo_" & NomMes & " + @Cargo - @Abono, "
        Next
        Sql = Sql & " Fum = @Fum, Id_Usuario = @Usuario "
        Sql = Sql & " Where Id_Empresa = @Id_Empresa And Proveedor = @Proveedor And Ejercicio = @Ejercicio"
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Cargo", Cargo)
        Cmd.Parameters.AddWithValue("@Abono", Abono)
        Cmd.Parameters.AddWithValue("@Fum", Format(Date.Now, "yyyy/MM/dd HH:mm:ss"))
        Cmd.Parameters.AddWithValue("@Usuario", Trim(Glb_Usuario))
        Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(Id_Empresa))
        Cmd.Parameters.AddWithValue("@Proveedor", Trim(Proveedor))
        Cmd.Parameters.AddWithValue("@Ejercicio", Ejercicio)
        RecAfe = Cmd.ExecuteNonQuery()
        Return RecAfe
Err_Saldo:
        pubActSaldoPROOFI = -1
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( pubActSaldoPROOFI )")
    End Function

#End Region

#Region "Folios"

    ''' <summary>
    ''' Next folio of the operation type in the company and branch (Operaciones.Folio + 1; 1 when
    ''' the type has no row yet). It is not stored: the caller stores it with
    ''' ActualizaFolioOperacion. 0 on error.
    ''' </summary>
    Public Function Sp_NetIncOperacionOfi(ByVal Id_Empresa As String, ByVal Id_Sucursal As String, ByVal Tipo As String,
                                          ByVal Transa As SqlTransaction) As Double
        On Error GoTo Err_Folio
        Sp_NetIncOperacionOfi = 0
        Dim Sql As String = "Select Coalesce(Max(Folio),0) From Operaciones Where Id_Empresa = @Id_Empresa And Id_Sucursal = @Id_Sucursal And Tipo = @Tipo"
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer, Transa)
        Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(Id_Empresa))
        Cmd.Parameters.AddWithValue("@Id_Sucursal", Trim(Id_Sucursal))
        Cmd.Parameters.AddWithValue("@Tipo", Trim(Tipo))
        Sp_NetIncOperacionOfi = Valor(Cmd.ExecuteScalar()) + 1
        Exit Function
Err_Folio:
        Sp_NetIncOperacionOfi = 0
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( Sp_NetIncOperacionOfi )")
    End Function

#End Region

#Region "Correo de ranchos"

    ''' <summary>
    ''' Rows of four cells with the irrigations of the ranch on the day (RanchosRiegos): date,
    ''' ranch, field table and user.
    ''' </summary>
    Public Function TablaDeRiegosHtml(ByVal Rancho As String, ByVal Fecha As String) As String
        Return TablaHtml("Select Fecha, Rancho, Tabla, Id_Usuario From RanchosRiegos Where Rancho = @Rancho And Fecha = @Fecha", Rancho, Fecha, "TablaDeRiegosHtml")
    End Function

    ''' <summary>
    ''' Rows of four cells with the tractor work of the ranch on the day (RanchosActividades):
    ''' field table, activity, tractor and model.
    ''' </summary>
    Public Function TablaDeActividadesHtml(ByVal Rancho As String, ByVal Fecha As String) As String
        Return TablaHtml("Select Tabla, Actividad, Tractor, Modelo From RanchosActividades Where Rancho = @Rancho And Fecha = @Fecha", Rancho, Fecha, "TablaDeActividadesHtml")
    End Function

    ''' <summary>
    ''' Rows with the diesel that the ranch's tractors took on the day (RanchosCombustible):
    ''' branch, unit / operator / activity over two cells, and litres.
    ''' </summary>
    Public Function TablaDeConsumosDieselRanchosHtml(ByVal Rancho As String, ByVal Fecha As String) As String
        On Error GoTo Err_Tabla
        TablaDeConsumosDieselRanchosHtml = ""
        Dim Cmd As New SqlCommand("Select Sucursal, Unidad, Operador, Actividad, Cantidad From RanchosCombustible Where Rancho = @Rancho And Fecha = @Fecha", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Rancho", Trim(Rancho))
        Cmd.Parameters.AddWithValue("@Fecha", Trim(Fecha))
        Dim Dr As SqlDataReader = Cmd.ExecuteReader
        Dim Renglones As String = ""
        Do While Dr.Read
            Renglones += "<tr>"
            Renglones += "<td>" & Trim(Dr("Sucursal") & "") & "</td>"
            Renglones += "<td colspan='2'>" & Trim(Dr("Unidad") & "") & " / " & Trim(Dr("Operador") & "") & " / " & Trim(Dr("Actividad") & "") & "</td>"
            Renglones += "<td align='right'>" & Trim(Dr("Cantidad") & "") & "</td>"
            Renglones += "</tr>"
        Loop
        Dr.Close()
        Return Renglones
Err_Tabla:
        TablaDeConsumosDieselRanchosHtml = ""
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( TablaDeConsumosDieselRanchosHtml )")
    End Function

    Private Function TablaHtml(ByVal Sql As String, ByVal Rancho As String, ByVal Fecha As String, ByVal Rutina As String) As String
        On Error GoTo Err_Tabla
        TablaHtml = ""
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Rancho", Trim(Rancho))
        Cmd.Parameters.AddWithValue("@Fecha", Trim(Fecha))
        Dim Dr As SqlDataReader = Cmd.ExecuteReader
        Dim Renglones As String = ""
        Do While Dr.Read
            Renglones += "<tr>"
            For II As Integer = 0 To 3
                Renglones += "<td>" & Trim(Dr(II) & "") & "</td>"
            Next
            Renglones += "</tr>"
        Loop
        Dr.Close()
        Return Renglones
Err_Tabla:
        TablaHtml = ""
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( " & Rutina & " )")
    End Function

#End Region

End Module
