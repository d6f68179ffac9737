Imports System.Data.SqlClient

''' <summary>
''' Helpers of the physical inventory counts (frmInvFisicos): a count (InvFisicos) holds, per
''' article of a branch, the stock the system had when it was opened and the stock counted
''' (InvFisicosDet).
''' </summary>
Partial Public Module Conexiones

    ''' <summary>
    ''' Opens a count. Parametros: (0) company, (1) branch, (2) year, (3) period, (4) responsible
    ''' user id. The detail takes every article the branch's store holds in Existencias, with its
    ''' system stock and average cost, and nothing counted yet. Returns (0) the new movement and
    ''' (1) a code: "0" opened, "1" failed.
    ''' </summary>
    Public Function SP_InsertaInvFisico(ByVal Parametros() As String) As String()
        Dim Resultado() As String = New String(1) {"", "1"}
        Dim Transaccion As SqlTransaction = Nothing
        Try
            Dim Cmd As New SqlCommand(" Select Coalesce(Max(Movimiento),'') From InvFisicos Where Movimiento Like 'IF%'", Glb_cnnServer)
            Dim Ultimo As String = Cmd.ExecuteScalar
            Dim Movimiento As String = "IF" & Format(Val(Mid(Ultimo, 3)) + 1, "000000")

            Transaccion = Glb_cnnServer.BeginTransaction
            Dim Sql As String = ""
            Sql = Sql & " Insert Into InvFisicos (Movimiento, Id_Empresa, Id_Sucursal, Ejercicio, Periodo, Estatus, FechaApertura, Responsable, Fum, Id_Usuario) "
            Sql = Sql & " Values (@Movimiento, @Id_Empresa, @Id_Sucursal, @Ejercicio, @Periodo, 0, @FechaApertura, @Responsable, @Fum, @Id_Usuario) "
            Cmd = New SqlCommand(Sql, Glb_cnnServer, Transaccion)
            Cmd.Parameters.AddWithValue("@Movimiento", Movimiento)
            Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(Parametros(0)))
            Cmd.Parameters.AddWithValue("@Id_Sucursal", Trim(Parametros(1)))
            Cmd.Parameters.AddWithValue("@Ejercicio", Trim(Parametros(2)))
            Cmd.Parameters.AddWithValue("@Periodo", Trim(Parametros(3)))
            Cmd.Parameters.AddWithValue("@FechaApertura", Date.Now)
            Cmd.Parameters.AddWithValue("@Responsable", Trim(Parametros(4)))
            Cmd.Parameters.AddWithValue("@Fum", Date.Now)
            Cmd.Parameters.AddWithValue("@Id_Usuario", Glb_Id_Usuario)
            Cmd.ExecuteNonQuery()

            Sql = ""
            Sql = Sql & " Insert Into InvFisicosDet (Movimiento, Id_Empresa, Id_Sucursal, Articulo, Descripcion, ExistenciaSistema, ExistenciaFisica, "
            Sql = Sql & " AjusteEntradas, AjusteSalidas, CostoPromedio, CostoTotalSistema, CostoTotalExistenciaFisica, Arancel) "
            Sql = Sql & " Select @Movimiento, S.Id_Empresa, S.Id_Sucursal, E.Articulo, A.Descripcion, E.Existencia, 0, "
            Sql = Sql & " Case When E.Existencia < 0 Then -E.Existencia Else 0 End, Case When E.Existencia > 0 Then E.Existencia Else 0 End, "
            Sql = Sql & " Coalesce(E.CostoProm,0), Coalesce(E.CostoProm,0) * E.Existencia, 0, '' "
            Sql = Sql & " From Existencias E "
            Sql = Sql & " inner join Sucursales S on S.Id_Empresa = E.Id_Empresa and S.Clave = E.Tienda "
            Sql = Sql & " inner join Articulos A on A.Articulo = E.Articulo "
            Sql = Sql & " Where S.Id_Empresa = @Id_Empresa And S.Id_Sucursal = @Id_Sucursal "
            Cmd = New SqlCommand(Sql, Glb_cnnServer, Transaccion)
            Cmd.Parameters.AddWithValue("@Movimiento", Movimiento)
            Cmd.Parameters.AddWithValue("@Id_Empresa", Trim(Parametros(0)))
            Cmd.Parameters.AddWithValue("@Id_Sucursal", Trim(Parametros(1)))
            Cmd.ExecuteNonQuery()
            Cmd = Nothing

            Transaccion.Commit()
            Resultado(0) = Movimiento
            Resultado(1) = "0"
        Catch ex As Exception
            If Not IsNothing(Transaccion) Then Transaccion.Rollback()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error ( SP_InsertaInvFisico )")
        End Try
        Return Resultado
    End Function

    ''' <summary>
    ''' Saves the counted quantities, adjustments, physical cost and tariff of every row of the
    ''' detail table; a row the count does not have yet (an article read from the scanner's file)
    ''' is added to it. True when every row was saved.
    ''' </summary>
    Public Function SP_UpdateInventFisicosDet(ByVal dtDetalle As DataTable) As Boolean
        Dim Transaccion As SqlTransaction = Nothing
        Try
            Transaccion = Glb_cnnServer.BeginTransaction
            For Each Renglon As DataRow In dtDetalle.Rows
                Dim Sql As String = ""
                Sql = Sql & " Update InvFisicosDet Set ExistenciaFisica = @ExistenciaFisica, AjusteEntradas = @AjusteEntradas, "
                Sql = Sql & " AjusteSalidas = @AjusteSalidas, CostoTotalExistenciaFisica = @CostoTotalExistenciaFisica, Arancel = @Arancel "
                Sql = Sql & " Where Movimiento = @Movimiento And Articulo = @Articulo "
                Dim Cmd As New SqlCommand(Sql, Glb_cnnServer, Transaccion)
                Cmd.Parameters.AddWithValue("@ExistenciaFisica", Renglon("ExistenciaFisica"))
                Cmd.Parameters.AddWithValue("@AjusteEntradas", Renglon("AjusteEntradas"))
                Cmd.Parameters.AddWithValue("@AjusteSalidas", Renglon("AjusteSalidas"))
                Cmd.Parameters.AddWithValue("@CostoTotalExistenciaFisica", Renglon("CostoTotalExistenciaFisica"))
                Cmd.Parameters.AddWithValue("@Arancel", Trim(Renglon("Arancel").ToString))
                Cmd.Parameters.AddWithValue("@Movimiento", Trim(Renglon("Movimiento").ToString))
                Cmd.Parameters.AddWithValue("@Articulo", Trim(Renglon("Articulo").ToString))
                If Cmd.ExecuteNonQuery = 0 Then
                    Sql = ""
                    Sql = Sql & " Insert Into InvFisicosDet (Movimiento, Id_Empresa, Id_Sucursal, Articulo, Descripcion, ExistenciaSistema, ExistenciaFisica, "
                    Sql = Sql & " AjusteEntradas, AjusteSalidas, CostoPromedio, CostoTotalSistema, CostoTotalExistenciaFisica, Arancel) "
                    Sql = Sql & " Select Movimiento, Id_Empresa, Id_Sucursal, @Articulo, @Descripcion, @ExistenciaSistema, @ExistenciaFisica, "
                    Sql = Sql & " @AjusteEntradas, @AjusteSalidas, @CostoPromedio, @CostoTotalSistema, @CostoTotalExistenciaFisica, @Arancel "
                    Sql = Sql & " From InvFisicos Where Movimiento = @Movimiento "
                    Cmd.CommandText = Sql
                    Cmd.Parameters.AddWithValue("@Descripcion", Trim(Renglon("Descripcion").ToString))
                    Cmd.Parameters.AddWithValue("@ExistenciaSistema", Renglon("ExistenciaSistema"))
                    Cmd.Parameters.AddWithValue("@CostoPromedio", Renglon("CostoPromedio"))
                    Cmd.Parameters.AddWithValue("@CostoTotalSistema", Renglon("CostoTotalSistema"))
                    Cmd.ExecuteNonQuery()
                End If
                Cmd = Nothing
            Next
            Transaccion.Commit()
            Return True
        Catch ex As Exception
            If Not IsNothing(Transaccion) Then Transaccion.Rollback()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error ( SP_UpdateInventFisicosDet )")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Saves one article of a count. Parametros: (0) movement, (1) article, (2) counted quantity,
    ''' (3) tariff, (4) mode: 1 the counted quantity (with its adjustments and physical cost), 2 the
    ''' tariff. Returns (0) a code: "0" saved, "1" failed.
    ''' </summary>
    Public Function SP_UpdateInventFisicosDetXArticulo(ByVal Parametros() As String) As String()
        Dim Resultado() As String = New String(3) {"1", "", "", ""}
        Try
            Dim Sql As String = ""
            If Val(Parametros(4)) = 1 Then
                Sql = Sql & " Update InvFisicosDet Set ExistenciaFisica = @Cantidad, "
                Sql = Sql & " AjusteEntradas = Case When ExistenciaSistema < @Cantidad Then @Cantidad - ExistenciaSistema Else 0 End, "
                Sql = Sql & " AjusteSalidas = Case When ExistenciaSistema > @Cantidad Then ExistenciaSistema - @Cantidad Else 0 End, "
                Sql = Sql & " CostoTotalExistenciaFisica = Coalesce(CostoPromedio,0) * @Cantidad "
            Else
                Sql = Sql & " Update InvFisicosDet Set Arancel = @Arancel "
            End If
            Sql = Sql & " Where Movimiento = @Movimiento And Articulo = @Articulo "
            Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
            Cmd.Parameters.AddWithValue("@Cantidad", CDec(Val(Parametros(2))))
            Cmd.Parameters.AddWithValue("@Arancel", Trim(Parametros(3)))
            Cmd.Parameters.AddWithValue("@Movimiento", Trim(Parametros(0)))
            Cmd.Parameters.AddWithValue("@Articulo", Trim(Parametros(1)))
            If Cmd.ExecuteNonQuery > 0 Then Resultado(0) = "0"
            Cmd = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error ( SP_UpdateInventFisicosDetXArticulo )")
        End Try
        Return Resultado
    End Function

    ''' <summary>
    ''' Status of a count: 0 open, 1 closed; -1 when the count is not found.
    ''' </summary>
    Public Function DameEstatusInvFisico(ByVal Movimiento As String) As Integer
        DameEstatusInvFisico = -1
        Try
            Dim Cmd As New SqlCommand(" Select Coalesce(Estatus,0) From InvFisicos Where Movimiento = @Movimiento", Glb_cnnServer)
            Cmd.Parameters.AddWithValue("@Movimiento", Trim(Movimiento))
            Dim Estatus As Object = Cmd.ExecuteScalar
            Cmd = Nothing
            If Not IsNothing(Estatus) AndAlso Not IsDBNull(Estatus) Then DameEstatusInvFisico = CInt(Estatus)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error ( DameEstatusInvFisico )")
        End Try
    End Function

    ''' <summary>
    ''' Description of an article; "VACIO" when the code is not an article (the count shows those
    ''' rows in red).
    ''' </summary>
    Public Function TraeArticuloDescripcion(ByVal Articulo As String) As String
        TraeArticuloDescripcion = "VACIO"
        Try
            Dim Cmd As New SqlCommand(" Select Descripcion From Articulos Where Articulo = @Articulo", Glb_cnnServer)
            Cmd.Parameters.AddWithValue("@Articulo", Trim(Articulo))
            Dim Descripcion As Object = Cmd.ExecuteScalar
            Cmd = Nothing
            If Not IsNothing(Descripcion) AndAlso Not IsDBNull(Descripcion) Then TraeArticuloDescripcion = Trim(Descripcion)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error ( TraeArticuloDescripcion )")
        End Try
    End Function

    ''' <summary>
    ''' Fills a combo with the divisions of the warehouse tree (Familias rows with no department).
    ''' With ConTodos a first row "0" = "TODAS" stands for every division.
    ''' </summary>
    Public Sub CargaDivisiones(ByVal Cbo As ComboBox, ByVal ConTodos As Boolean)
        Dim Cmd As New SqlCommand(" Select Division as Clave, Nombre From Familias Where Depto = '' Order By Division", Glb_cnnServer)
        CargaFamiliasArticulos(Cbo, Cmd, ConTodos)
    End Sub

    ''' <summary>
    ''' Fills a combo with the departments of a division ("" or "0": of every division). With
    ''' ConTodos a first row "0" = "TODAS".
    ''' </summary>
    Public Sub CargaDepartamentos(ByVal Cbo As ComboBox, ByVal Division As String, ByVal ConTodos As Boolean)
        Dim Cmd As New SqlCommand(" Select Depto as Clave, Nombre From Familias Where Depto <> '' And Familia = '' And (@Division In ('','0') Or Division = @Division) Order By Depto", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Division", Trim(Convert.ToString(Division)))
        CargaFamiliasArticulos(Cbo, Cmd, ConTodos)
    End Sub

    ''' <summary>
    ''' Fills a combo with the families of a division and department ("" or "0": any). With
    ''' ConTodos a first row "0" = "TODAS".
    ''' </summary>
    Public Sub CargaFamilias(ByVal Cbo As ComboBox, ByVal Division As String, ByVal Depto As String, ByVal ConTodos As Boolean)
        Dim Sql As String = " Select Familia as Clave, Nombre From Familias Where Familia <> '' "
        Sql = Sql & " And (@Division In ('','0') Or Division = @Division) And (@Depto In ('','0') Or Depto = @Depto) Order By Familia"
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Division", Trim(Convert.ToString(Division)))
        Cmd.Parameters.AddWithValue("@Depto", Trim(Convert.ToString(Depto)))
        CargaFamiliasArticulos(Cbo, Cmd, ConTodos)
    End Sub

    Private Sub CargaFamiliasArticulos(ByVal Cbo As ComboBox, ByVal Cmd As SqlCommand, ByVal ConTodos As Boolean)
        Try
            Dim dt As New DataTable("Familias")
            Dim Da As New SqlDataAdapter(Cmd)
            Da.Fill(dt)
            If ConTodos Then
                Dim Renglon As DataRow = dt.NewRow
                Renglon("Clave") = "0"
                Renglon("Nombre") = "TODAS"
                dt.Rows.InsertAt(Renglon, 0)
            End If
            Cbo.DisplayMember = "Nombre"
            Cbo.ValueMember = "Clave"
            Cbo.DataSource = dt
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error ( CargaFamiliasArticulos )")
        End Try
    End Sub
End Module
