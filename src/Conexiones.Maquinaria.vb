Imports System.Data.SqlClient

''' <summary>
''' Routines of the machinery screens: catalogs (FrmMaquinaria, FrmModelos), movements
''' (FrmMovimientosMaquinaria) and rentals (FrmRentaMaquinaria).
''' The SP_ functions return (0) = "0" on success and "1" on failure, (1) = the movement and
''' (2) = the message.
''' </summary>
Partial Public Module Conexiones

#Region "Catalogos Maquinaria"
    ''' <summary>
    ''' IVA of the machinery type, as text for txtIVA ("0" when the type is not found).
    ''' </summary>
    Public Function TraerIVA_TipoMaquinaria(ByVal IdTipo As Object) As String
        ' A failure also returns "0" after the message box, so a caller cannot tell a failed read
        ' from a type whose IVA is 0.
        On Error GoTo Err_
        Dim Cmd As New SqlCommand("Select Coalesce(iva,0) From TipoMaquinaria Where Id_TipoMaquinaria = @Id", Glb_cnnServer)
        ' Val turns Nothing, a blank or a non-numeric selection into 0, which matches a type only
        ' if one has id 0.
        Cmd.Parameters.AddWithValue("@Id", CInt(Val(IdTipo)))
        Dim oIva As Object = Cmd.ExecuteScalar()
        Cmd = Nothing
        ' ExecuteScalar returns Nothing when no type matches, and Coalesce covers a NULL iva on a
        ' found row. Both cases come back as "0".
        If IsNothing(oIva) OrElse IsDBNull(oIva) Then
            TraerIVA_TipoMaquinaria = "0"
        Else
            ' CStr formats with the current culture, so a fractional IVA may come out with a comma
            ' as the decimal separator.
            TraerIVA_TipoMaquinaria = CStr(oIva)
        End If
        Exit Function
Err_:
        TraerIVA_TipoMaquinaria = "0"
        MsgBox(Err.Description, MsgBoxStyle.Exclamation, "Error ( TraerIVA_TipoMaquinaria )")
    End Function

    ''' <summary>
    ''' Fills the tree with the warehouse structure of Familias: the root, then the divisions
    ''' (2 characters), the departments (4) and the families (6). Each node's Name is its code.
    ''' A row with a blank Depto names its division and one with a blank Familia names its
    ''' department.
    ''' </summary>
    Public Sub TraerEstructuraAlmacen(ByVal TView As TreeView)
        ' A failure only shows the message. Any nodes added before it stay in the tree.
        On Error GoTo Err_
        Dim Raiz, NodoDivision, NodoDepto As TreeNode
        Dim sDivision, sDepto, sFamilia, sNombre As String

        ' Clearing first makes a repeated call rebuild the tree instead of adding a second root.
        TView.Nodes.Clear()
        Raiz = TView.Nodes.Add("ALMACEN", "ESTRUCTURA DE ALMACEN")

        ' Coalesce turns NULL Depto or Familia into ''. With this ordering '' sorts first, so a
        ' division's naming row normally comes before its departments, and a department's naming
        ' row before its families.
        Dim Cmd As New SqlCommand("Select Division, Coalesce(Depto,'') as Depto, Coalesce(Familia,'') as Familia, Coalesce(Nombre,'') as Nombre From Familias Order By Division, Depto, Familia", Glb_cnnServer)
        Dim Dr As SqlDataReader = Cmd.ExecuteReader()
        Do While Dr.Read()
            sDivision = Trim(Dr("Division"))
            sDepto = Trim(Dr("Depto"))
            sFamilia = Trim(Dr("Familia"))
            sNombre = Trim(Dr("Nombre"))

            ' Nodes are keyed by code, so a division is created once even when a department row
            ' reaches it first. Until its naming row arrives, its text is the bare code.
            If Raiz.Nodes.ContainsKey(sDivision) Then
                NodoDivision = Raiz.Nodes(sDivision)
            Else
                NodoDivision = Raiz.Nodes.Add(sDivision, sDivision)
            End If
            ' For example, Division "10" with Depto "" and Nombre "MOTORES" sets the division's
            ' text to "10 MOTORES". No child is added for that row.
            If sDepto = "" Then
                NodoDivision.Text = sDivision & " " & sNombre
                Continue Do
            End If

            ' Departments are keyed only under their own division, so the same department code
            ' under two divisions gives two separate nodes.
            If NodoDivision.Nodes.ContainsKey(sDepto) Then
                NodoDepto = NodoDivision.Nodes(sDepto)
            Else
                NodoDepto = NodoDivision.Nodes.Add(sDepto, sDepto)
            End If
            ' A row with a department but a blank Familia only renames the department node, in the
            ' form "code name".
            If sFamilia = "" Then
                NodoDepto.Text = sDepto & " " & sNombre
                Continue Do
            End If

            ' Families are leaves and are added without a key check, so duplicate family rows
            ' produce duplicate nodes.
            NodoDepto.Nodes.Add(sFamilia, sFamilia & " " & sNombre)
        Loop
        ' Closing the reader frees Glb_cnnServer for the next command.
        Dr.Close()
        Dr = Nothing
        Cmd = Nothing
        ' Only the root is expanded; divisions and departments start collapsed.
        Raiz.Expand()
        Exit Sub
Err_:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation, "Error ( TraerEstructuraAlmacen )")
    End Sub
#End Region

#Region "Movimientos Maquinaria"
    ''' <summary>
    ''' Binds the combo to the movement types (ValueMember Id_TipoMovimiento, DisplayMember
    ''' TipoMovimiento). With Todos, a first row 0 "TODOS" is added.
    ''' </summary>
    Public Sub CargaTiposMovimientoMaquinaria(ByVal Cbo As ComboBox, ByVal Todos As Boolean)
        ' A failure shows the message and leaves the combo as it was.
        On Error GoTo Err_
        Dim dtTipos As New DataTable("TiposMovimiento")
        Dim Da As New SqlDataAdapter("Select Id_TipoMovimiento, TipoMovimiento From TiposMovimientoMaquinaria Order By Id_TipoMovimiento", Glb_cnnServer)
        Da.Fill(dtTipos)
        If Todos Then
            Dim Renglon As DataRow = dtTipos.NewRow()
            Renglon("Id_TipoMovimiento") = 0
            Renglon("TipoMovimiento") = "TODOS"
            dtTipos.Rows.InsertAt(Renglon, 0)
        End If
        ' DataSource is assigned before DisplayMember and ValueMember. The binding ends the same
        ' as when the members are set first.
        Cbo.DataSource = dtTipos
        Cbo.DisplayMember = "TipoMovimiento"
        Cbo.ValueMember = "Id_TipoMovimiento"
        Exit Sub
Err_:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation, "Error ( CargaTiposMovimientoMaquinaria )")
    End Sub

    ''' <summary>
    ''' Next movement number of the table, zero-padded to 6 digits ("000145").
    ''' </summary>
    Private Function DameFolioMaquinaria(ByVal sTabla As String) As String
        ' The table name is concatenated into the SQL text, not parameterised, so it has to be a
        ' fixed table name such as the two passed in this file.
        Dim Cmd As New SqlCommand("Select Coalesce(Max(Movimiento),'0') From " & sTabla, Glb_cnnServer)
        ' Val reads the highest Movimiento as a number: "000145" gives 145, and adding 1 gives
        ' "000146". An empty table returns '0', giving "000001". If the column is text, the
        ' six-digit padding keeps text order equal to numeric order.
        DameFolioMaquinaria = Format(Val(Cmd.ExecuteScalar()) + 1, "000000")
        Cmd = Nothing
    End Function

    ''' <summary>
    ''' Registers a movement from sdatos: 0 Empresa, 1 Cliente, 2 Id_Maquinaria, 3 E/S,
    ''' 4 TipoMovimiento, 5 Solicita, 6 Autoriza, 7 Concepto, 8 Entrego, 9 Fecha,
    ''' 10 SerieCheckList, 11 FolioCheckList, 12 Referencia, 13 Comentarios.
    ''' The movement starts in CAPTURA.
    ''' </summary>
    Public Function SP_InsertaMovtosMaquinaria(sdatos As Array) As String()
        Dim sResultado(2) As String
        Dim Cmd As SqlCommand = Nothing
        Dim sMovimiento As String

        On Error GoTo Error_
        ' The folio is taken first, so the same number goes into the movement row and into the
        ' checklist link below.
        sMovimiento = DameFolioMaquinaria("MovimientosMaquinaria")

        Cmd = New SqlCommand("Insert Into MovimientosMaquinaria (Movimiento, ID_EMPRESA, ID_CLIENTE, Id_Maquinaria, Entrada_Salida, TipoMovimiento, Referencia, Solicita, Autoriza, Concepto, Entrego, Fecha, SerieCheckList, FolioCheckList, Comentarios, Estatus, Id_Usuario, Fum)" &
                             " Values (@Movimiento, @Empresa, @Cliente, @Id_Maquinaria, @E_S, @TipoMovimiento, @Referencia, @Solicita, @Autoriza, @Concepto, @Entrego, @Fecha, @SerieCheckList, @FolioCheckList, @Comentarios, 'CAPTURA', @Id_Usuario, @Fum)", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Movimiento", sMovimiento)
        Cmd.Parameters.AddWithValue("@Empresa", Trim(sdatos(0)))
        Cmd.Parameters.AddWithValue("@Cliente", Trim(sdatos(1)))
        ' A blank or non-numeric machine becomes 0.
        Cmd.Parameters.AddWithValue("@Id_Maquinaria", CInt(Val(sdatos(2))))
        Cmd.Parameters.AddWithValue("@E_S", Trim(sdatos(3)))
        Cmd.Parameters.AddWithValue("@TipoMovimiento", Trim(sdatos(4)))
        ' Referencia comes from slot 12, while slots 10 and 11 carry the checklist. The array
        ' order therefore differs from the column order of the statement.
        Cmd.Parameters.AddWithValue("@Referencia", Trim(sdatos(12)))
        Cmd.Parameters.AddWithValue("@Solicita", Trim(sdatos(5)))
        Cmd.Parameters.AddWithValue("@Autoriza", Trim(sdatos(6)))
        Cmd.Parameters.AddWithValue("@Concepto", Trim(sdatos(7)))
        Cmd.Parameters.AddWithValue("@Entrego", Trim(sdatos(8)))
        ' CDate parses with the current culture. Text that is not a valid date throws and goes to
        ' Error_.
        Cmd.Parameters.AddWithValue("@Fecha", CDate(sdatos(9)))
        Cmd.Parameters.AddWithValue("@SerieCheckList", Trim(sdatos(10)))
        ' The checklist folio is stored here as trimmed text. The InspeccionMaq update below binds
        ' the same slot as an integer.
        Cmd.Parameters.AddWithValue("@FolioCheckList", Trim(sdatos(11)))
        Cmd.Parameters.AddWithValue("@Comentarios", Trim(sdatos(13)))
        ' Glb_Id_Usuario goes through Val, so a non-numeric user id is stored as 0.
        Cmd.Parameters.AddWithValue("@Id_Usuario", CInt(Val(Glb_Id_Usuario)))
        ' Fum takes the clock of the machine running the program.
        Cmd.Parameters.AddWithValue("@Fum", Now)
        Cmd.ExecuteNonQuery()

        ' The checklist is now tied to the movement, so the folio picker no longer offers it.
        Cmd = New SqlCommand("Update InspeccionMaq Set Movimiento = @Movimiento Where Serie = @Serie And Folio = @Folio", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Movimiento", sMovimiento)
        Cmd.Parameters.AddWithValue("@Serie", Trim(sdatos(10)))
        ' A blank folio becomes 0, so the update touches no row unless that Serie has a checklist
        ' with folio 0.
        Cmd.Parameters.AddWithValue("@Folio", CInt(Val(sdatos(11))))
        ' The affected row count is not checked, so a movement with no matching checklist is still
        ' reported as saved.
        Cmd.ExecuteNonQuery()

        sResultado(0) = "0"
        sResultado(1) = sMovimiento
        SP_InsertaMovtosMaquinaria = sResultado
        Cmd = Nothing
        Exit Function
Error_:
        Cmd = Nothing
        ' On failure (1) stays Nothing, even when a folio number had already been taken.
        sResultado(0) = "1"
        sResultado(2) = Err.Description
        MsgBox("Error al Intentar Guardar informacion  [" + Err.Description + "]", MsgBoxStyle.Exclamation, "SP_InsertaMovtosMaquinaria")
        SP_InsertaMovtosMaquinaria = sResultado
    End Function

    ''' <summary>
    ''' Rewrites the movement sdatos(11) from sdatos: 0 Empresa, 1 Cliente, 2 Id_Maquinaria, 3 E/S,
    ''' 4 TipoMovimiento, 5 Solicita, 6 Autoriza, 7 Concepto, 8 Entrego, 9 Fecha, 10 Comentarios.
    ''' </summary>
    Public Function SP_ModificaraMovtosMaquinaria(sdatos As Array) As String()
        Dim sResultado(2) As String
        Dim Cmd As SqlCommand = Nothing

        On Error GoTo Error_
        ' SerieCheckList, FolioCheckList and Referencia are not in this update, so a movement
        ' keeps the checklist and reference it was created with.
        Cmd = New SqlCommand("Update MovimientosMaquinaria Set ID_EMPRESA = @Empresa, ID_CLIENTE = @Cliente, Id_Maquinaria = @Id_Maquinaria, Entrada_Salida = @E_S, TipoMovimiento = @TipoMovimiento," &
                             " Solicita = @Solicita, Autoriza = @Autoriza, Concepto = @Concepto, Entrego = @Entrego, Fecha = @Fecha, Comentarios = @Comentarios, Id_Usuario = @Id_Usuario, Fum = @Fum" &
                             " Where Movimiento = @Movimiento", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Empresa", Trim(sdatos(0)))
        Cmd.Parameters.AddWithValue("@Cliente", Trim(sdatos(1)))
        Cmd.Parameters.AddWithValue("@Id_Maquinaria", CInt(Val(sdatos(2))))
        Cmd.Parameters.AddWithValue("@E_S", Trim(sdatos(3)))
        Cmd.Parameters.AddWithValue("@TipoMovimiento", Trim(sdatos(4)))
        Cmd.Parameters.AddWithValue("@Solicita", Trim(sdatos(5)))
        Cmd.Parameters.AddWithValue("@Autoriza", Trim(sdatos(6)))
        Cmd.Parameters.AddWithValue("@Concepto", Trim(sdatos(7)))
        Cmd.Parameters.AddWithValue("@Entrego", Trim(sdatos(8)))
        Cmd.Parameters.AddWithValue("@Fecha", CDate(sdatos(9)))
        Cmd.Parameters.AddWithValue("@Comentarios", Trim(sdatos(10)))
        Cmd.Parameters.AddWithValue("@Id_Usuario", CInt(Val(Glb_Id_Usuario)))
        Cmd.Parameters.AddWithValue("@Fum", Now)
        ' Here slot 11 is the movement. In SP_InsertaMovtosMaquinaria the same slot is the
        ' checklist folio.
        Cmd.Parameters.AddWithValue("@Movimiento", Trim(sdatos(11)))

        ' Zero rows means the movement does not exist. The message box is shown here as well as
        ' returned in (2).
        If Cmd.ExecuteNonQuery() > 0 Then
            sResultado(0) = "0"
        Else
            sResultado(0) = "1"
            sResultado(2) = "Movimiento " & Trim(sdatos(11)) & " no localizado"
            MsgBox("Error al Intentar Guardar informacion  [" + sResultado(2) + "]", MsgBoxStyle.Exclamation, "SP_ModificaraMovtosMaquinaria")
        End If
        ' (1) echoes the movement after either outcome of the update, but stays Nothing when an
        ' error jumps to Error_.
        sResultado(1) = Trim(sdatos(11))
        SP_ModificaraMovtosMaquinaria = sResultado
        Cmd = Nothing
        Exit Function
Error_:
        Cmd = Nothing
        sResultado(0) = "1"
        sResultado(2) = Err.Description
        MsgBox("Error al Intentar Guardar informacion  [" + Err.Description + "]", MsgBoxStyle.Exclamation, "SP_ModificaraMovtosMaquinaria")
        SP_ModificaraMovtosMaquinaria = sResultado
    End Function

    ''' <summary>
    ''' Confirms the movement sdatos(0): CAPTURA becomes ACTUALIZAD.
    ''' </summary>
    Public Function SP_ModificarMovtosMaquinariaEstatus(sdatos As Array) As String()
        Dim sResultado(2) As String
        Dim Cmd As SqlCommand = Nothing

        On Error GoTo Error_
        ' The Estatus = 'CAPTURA' condition makes the confirmation one-way. A movement already in
        ' ACTUALIZAD, or in any other status, matches no row and returns "1".
        Cmd = New SqlCommand("Update MovimientosMaquinaria Set Estatus = 'ACTUALIZAD', Id_Usuario = @Id_Usuario, Fum = @Fum Where Movimiento = @Movimiento And Estatus = 'CAPTURA'", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id_Usuario", CInt(Val(Glb_Id_Usuario)))
        Cmd.Parameters.AddWithValue("@Fum", Now)
        Cmd.Parameters.AddWithValue("@Movimiento", Trim(sdatos(0)))
        If Cmd.ExecuteNonQuery() > 0 Then
            sResultado(0) = "0"
        Else
            sResultado(0) = "1"
            ' Unlike the rewrite, this path shows no message box; the text is only returned in
            ' (2).
            sResultado(2) = "Movimiento " & Trim(sdatos(0)) & " no localizado en CAPTURA"
        End If
        sResultado(1) = Trim(sdatos(0))
        SP_ModificarMovtosMaquinariaEstatus = sResultado
        Cmd = Nothing
        Exit Function
Error_:
        Cmd = Nothing
        sResultado(0) = "1"
        sResultado(2) = Err.Description
        MsgBox("Error: " + Err.Description, MsgBoxStyle.Exclamation, "SP_ModificarMovtosMaquinariaEstatus")
        SP_ModificarMovtosMaquinariaEstatus = sResultado
    End Function

    ''' <summary>
    ''' Returns the trimmed status. Both "not found" (Nothing) and a NULL status come back as "",
    ''' because Convert.ToString gives "" for each. There is no handler, so errors reach the caller.
    ''' </summary>
    Public Function DameEstatusMovtosMaquinaria(ByVal sMovimiento As String) As String
        Dim Cmd As New SqlCommand("Select Estatus From MovimientosMaquinaria Where Movimiento = @Movimiento", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Movimiento", Trim(sMovimiento))
        DameEstatusMovtosMaquinaria = Trim(Convert.ToString(Cmd.ExecuteScalar()))
        Cmd = Nothing
    End Function

    ''' <summary>
    ''' Rows of the movement report (rptMovtosMaquinaria): the movement with its client, machine
    ''' and checklist route.
    ''' </summary>
    Public Function SP_RptMovtosMaquinaria(ByVal sMovimiento As String) As SqlDataReader
        Dim Cmd As SqlCommand = Nothing
        On Error GoTo Err_
        ' The function starts as Nothing, so every failure path returns Nothing and the caller has
        ' to check for it before reading.
        SP_RptMovtosMaquinaria = Nothing
        ' The movement report and the rental report use the same query text; only the source table
        ' differs.
        Cmd = New SqlCommand(SqlRptMaquinaria("MovimientosMaquinaria"), Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Movimiento", Trim(sMovimiento))
        ' The open reader holds Glb_cnnServer until the caller closes it.
        SP_RptMovtosMaquinaria = Cmd.ExecuteReader()
        ' Releasing the command does not close the reader it returned.
        Cmd = Nothing
        Exit Function
Err_:
        SP_RptMovtosMaquinaria = Nothing
        Cmd = Nothing
        MsgBox("Error: " & Err.Description, MsgBoxStyle.Exclamation, "SP_RptMovtosMaquinaria")
    End Function

    Private Function SqlRptMaquinaria(ByVal sTabla As String) As String
        Dim Sql As String = ""
        ' Any Entrada_Salida other than 'E', including NULL, prints as SALIDA.
        Sql = Sql & " Select Mov.Movimiento, Case When Mov.Entrada_Salida = 'E' then 'ENTRADA' ELSE 'SALIDA' END AS E_S, Mov.TipoMovimiento, Coalesce(Mov.Referencia,'') as Referencia,"
        Sql = Sql & " Mov.Estatus, Mov.Fecha, Mov.Concepto, Coalesce(Mov.Comentarios,'') as Comentarios, Coalesce(Mov.Solicita,'') as Solicita, Coalesce(Mov.Autoriza,'') as Autoriza, Coalesce(Mov.Entrego,'') as Entrego,"
        Sql = Sql & " Mov.ID_EMPRESA, Mov.ID_CLIENTE, Coalesce(C.Nombre,'') as Cliente, Mov.Id_Maquinaria, Mar.Marca, Mo.Modelo, T.TipoMaquinaria, Maq.Serie,"
        Sql = Sql & " Coalesce(Maq.SerieMotor,'') as SerieMotor, Coalesce(Maq.SerieTransmision,'') as SerieTransmision,"
        Sql = Sql & " Coalesce(Mov.SerieCheckList,'') as SerieCheckList, Coalesce(Mov.FolioCheckList,'') as FolioCheckList,"
        Sql = Sql & " Coalesce(I.DeDir,'') as DeDir, Coalesce(I.DeCiudad,'') as DeCiudad, Coalesce(I.DeEdo,'') as DeEdo, Coalesce(I.DePais,'') as DePais,"
        Sql = Sql & " Coalesce(I.ADir,'') as ADir, Coalesce(I.ACiudad,'') as ACiudad, Coalesce(I.AEdo,'') as AEdo, Coalesce(I.APais,'') as APais,"
        Sql = Sql & " Coalesce(I.Chofer,'') as Chofer, Coalesce(I.Transporte,'') as Transporte, Coalesce(I.Placas,'') as Placas, Mov.Id_Usuario, Mov.Fum"
        ' sTabla is concatenated as the table name. Both MovimientosMaquinaria and RentaMaquinaria
        ' need every Mov column named above.
        Sql = Sql & " From " & sTabla & " Mov"
        ' These four joins are inner, so a movement whose machine, brand, model or type row is
        ' missing returns no row at all.
        Sql = Sql & " inner join Maquinaria Maq on Mov.Id_Maquinaria = Maq.Id_Maquinaria"
        Sql = Sql & " inner join Marcas Mar on Mar.Id_Marca = Maq.Id_Marca"
        Sql = Sql & " inner join ModeloMaquinaria Mo on Mo.Id_Modelo = Maq.Id_Modelo"
        ' The machinery type is reached through the model, not through the machine row.
        Sql = Sql & " inner join TipoMaquinaria T on T.Id_TipoMaquinaria = Mo.Id_TipoMaquinaria"
        ' The client and the checklist are left joins, so a missing one still returns the row,
        ' with blanks from the Coalesce calls above.
        Sql = Sql & " left join Clientes C on C.Id_Cliente = Mov.ID_CLIENTE"
        Sql = Sql & " left join InspeccionMaq I on I.Serie = Mov.SerieCheckList and I.Folio = Mov.FolioCheckList"
        Sql = Sql & " Where Mov.Movimiento = @Movimiento"
        Return Sql
    End Function
#End Region

#Region "Renta Maquinaria"
    ''' <summary>
    ''' Registers a rental from sdatos: 0 Empresa, 1 Cliente, 2 Id_Maquinaria, 3 E/S,
    ''' 4 TipoMovimiento, 5 Solicita, 6 Autoriza, 7 Concepto, 8 Entrego, 9 Fecha,
    ''' 10 SerieCheckList, 11 FolioCheckList, 12 Referencia, 13 Comentarios, 14 CheckList image
    ''' (bytes or Nothing). The rental starts in CAPTURA.
    ''' </summary>
    Public Function SP_InsertaRentaMaquinaria(sdatos As Array) As String()
        Dim sResultado(2) As String
        Dim Cmd As SqlCommand = Nothing
        Dim sMovimiento As String

        On Error GoTo Error_
        ' Rentals take their numbers from RentaMaquinaria alone, so a rental and a movement can
        ' carry the same number.
        sMovimiento = DameFolioMaquinaria("RentaMaquinaria")

        Cmd = New SqlCommand("Insert Into RentaMaquinaria (Movimiento, ID_EMPRESA, ID_CLIENTE, Id_Maquinaria, Entrada_Salida, TipoMovimiento, Solicita, Autoriza, Concepto, Entrego, Fecha, SerieCheckList, FolioCheckList, Referencia, Comentarios, CheckList, Estatus, Id_Usuario, Fum)" &
                             " Values (@Movimiento, @Empresa, @Cliente, @Id_Maquinaria, @E_S, @TipoMovimiento, @Solicita, @Autoriza, @Concepto, @Entrego, @Fecha, @SerieCheckList, @FolioCheckList, @Referencia, @Comentarios, @CheckList, 'CAPTURA', @Id_Usuario, @Fum)", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Movimiento", sMovimiento)
        Cmd.Parameters.AddWithValue("@Empresa", Trim(sdatos(0)))
        Cmd.Parameters.AddWithValue("@Cliente", Trim(sdatos(1)))
        Cmd.Parameters.AddWithValue("@Id_Maquinaria", CInt(Val(sdatos(2))))
        Cmd.Parameters.AddWithValue("@E_S", Trim(sdatos(3)))
        Cmd.Parameters.AddWithValue("@TipoMovimiento", Trim(sdatos(4)))
        Cmd.Parameters.AddWithValue("@Solicita", Trim(sdatos(5)))
        Cmd.Parameters.AddWithValue("@Autoriza", Trim(sdatos(6)))
        Cmd.Parameters.AddWithValue("@Concepto", Trim(sdatos(7)))
        Cmd.Parameters.AddWithValue("@Entrego", Trim(sdatos(8)))
        Cmd.Parameters.AddWithValue("@Fecha", CDate(sdatos(9)))
        ' Unlike a movement, a rental does not write its number into InspeccionMaq, so the
        ' checklist's Movimiento is left unchanged.
        Cmd.Parameters.AddWithValue("@SerieCheckList", Trim(sdatos(10)))
        Cmd.Parameters.AddWithValue("@FolioCheckList", Trim(sdatos(11)))
        Cmd.Parameters.AddWithValue("@Referencia", Trim(sdatos(12)))
        Cmd.Parameters.AddWithValue("@Comentarios", Trim(sdatos(13)))
        ' A parameter whose value is Nothing is not sent at all, so a missing image is passed as
        ' DBNull.Value. The explicit Image type also lets a byte array map to the image column.
        If IsNothing(sdatos(14)) Then
            Cmd.Parameters.Add("@CheckList", SqlDbType.Image).Value = DBNull.Value
        Else
            Cmd.Parameters.Add("@CheckList", SqlDbType.Image).Value = sdatos(14)
        End If
        Cmd.Parameters.AddWithValue("@Id_Usuario", CInt(Val(Glb_Id_Usuario)))
        Cmd.Parameters.AddWithValue("@Fum", Now)
        ' The rental starts in CAPTURA; SP_ModificarEstatusRentaMaquinaria moves it on from there.
        Cmd.ExecuteNonQuery()

        sResultado(0) = "0"
        sResultado(1) = sMovimiento
        SP_InsertaRentaMaquinaria = sResultado
        Cmd = Nothing
        Exit Function
Error_:
        Cmd = Nothing
        sResultado(0) = "1"
        sResultado(2) = Err.Description
        MsgBox("Error al Intentar Guardar informacion  [" + Err.Description + "]", MsgBoxStyle.Exclamation, "SP_InsertaRentaMaquinaria")
        SP_InsertaRentaMaquinaria = sResultado
    End Function

    ''' <summary>
    ''' Rewrites the rental sdatos(11) from sdatos: 0 Empresa, 1 Cliente, 2 Id_Maquinaria, 3 E/S,
    ''' 4 TipoMovimiento, 5 Solicita, 6 Autoriza, 7 Concepto, 8 Entrego, 9 Fecha, 10 Comentarios,
    ''' 12 CheckList image (bytes or Nothing), 13 Referencia.
    ''' </summary>
    Public Function SP_ModificaraRentaMaquinaria(sdatos As Array) As String()
        Dim sResultado(2) As String
        Dim Cmd As SqlCommand = Nothing

        On Error GoTo Error_
        ' Unlike the movement rewrite, this update also sets CheckList and Referencia. The
        ' checklist Serie and Folio stay as they were created.
        Cmd = New SqlCommand("Update RentaMaquinaria Set ID_EMPRESA = @Empresa, ID_CLIENTE = @Cliente, Id_Maquinaria = @Id_Maquinaria, Entrada_Salida = @E_S, TipoMovimiento = @TipoMovimiento," &
                             " Solicita = @Solicita, Autoriza = @Autoriza, Concepto = @Concepto, Entrego = @Entrego, Fecha = @Fecha, Comentarios = @Comentarios, CheckList = @CheckList, Referencia = @Referencia," &
                             " Id_Usuario = @Id_Usuario, Fum = @Fum Where Movimiento = @Movimiento", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Empresa", Trim(sdatos(0)))
        Cmd.Parameters.AddWithValue("@Cliente", Trim(sdatos(1)))
        Cmd.Parameters.AddWithValue("@Id_Maquinaria", CInt(Val(sdatos(2))))
        Cmd.Parameters.AddWithValue("@E_S", Trim(sdatos(3)))
        Cmd.Parameters.AddWithValue("@TipoMovimiento", Trim(sdatos(4)))
        Cmd.Parameters.AddWithValue("@Solicita", Trim(sdatos(5)))
        Cmd.Parameters.AddWithValue("@Autoriza", Trim(sdatos(6)))
        Cmd.Parameters.AddWithValue("@Concepto", Trim(sdatos(7)))
        Cmd.Parameters.AddWithValue("@Entrego", Trim(sdatos(8)))
        Cmd.Parameters.AddWithValue("@Fecha", CDate(sdatos(9)))
        Cmd.Parameters.AddWithValue("@Comentarios", Trim(sdatos(10)))
        ' Nothing writes NULL and clears the stored image, so a caller that wants to keep the
        ' image has to pass its bytes again.
        If IsNothing(sdatos(12)) Then
            Cmd.Parameters.Add("@CheckList", SqlDbType.Image).Value = DBNull.Value
        Else
            Cmd.Parameters.Add("@CheckList", SqlDbType.Image).Value = sdatos(12)
        End If
        ' In this array Referencia is slot 13 and the image is slot 12, while the insert uses 12
        ' for Referencia and 14 for the image.
        Cmd.Parameters.AddWithValue("@Referencia", Trim(sdatos(13)))
        Cmd.Parameters.AddWithValue("@Id_Usuario", CInt(Val(Glb_Id_Usuario)))
        Cmd.Parameters.AddWithValue("@Fum", Now)
        ' Slot 11 identifies the rental to rewrite, as it does for movements.
        Cmd.Parameters.AddWithValue("@Movimiento", Trim(sdatos(11)))

        If Cmd.ExecuteNonQuery() > 0 Then
            sResultado(0) = "0"
        Else
            sResultado(0) = "1"
            sResultado(2) = "Renta " & Trim(sdatos(11)) & " no localizada"
            MsgBox("Error al Intentar Guardar informacion  [" + sResultado(2) + "]", MsgBoxStyle.Exclamation, "SP_ModificaraRentaMaquinaria")
        End If
        sResultado(1) = Trim(sdatos(11))
        SP_ModificaraRentaMaquinaria = sResultado
        Cmd = Nothing
        Exit Function
Error_:
        Cmd = Nothing
        sResultado(0) = "1"
        sResultado(2) = Err.Description
        MsgBox("Error al Intentar Guardar informacion  [" + Err.Description + "]", MsgBoxStyle.Exclamation, "SP_ModificaraRentaMaquinaria")
        SP_ModificaraRentaMaquinaria = sResultado
    End Function

    ''' <summary>
    ''' Cancels the rental: its status becomes CANCELADO. True when the rental was found.
    ''' </summary>
    Public Function SP_CancelarRentaMaquinaria(ByVal sMovimiento As String) As Boolean
        Dim Cmd As SqlCommand = Nothing
        On Error GoTo Error_
        ' There is no status condition. A rental in any status, including FINALIZADO or already
        ' CANCELADO, is set to CANCELADO and counts as found.
        Cmd = New SqlCommand("Update RentaMaquinaria Set Estatus = 'CANCELADO', Id_Usuario = @Id_Usuario, Fum = @Fum Where Movimiento = @Movimiento", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id_Usuario", CInt(Val(Glb_Id_Usuario)))
        Cmd.Parameters.AddWithValue("@Fum", Now)
        Cmd.Parameters.AddWithValue("@Movimiento", Trim(sMovimiento))
        ' The result is True only when a row matched. It is False both when the rental is missing
        ' and when an error occurs.
        SP_CancelarRentaMaquinaria = (Cmd.ExecuteNonQuery() > 0)
        Cmd = Nothing
        Exit Function
Error_:
        Cmd = Nothing
        SP_CancelarRentaMaquinaria = False
        MsgBox("Error: " + Err.Description, MsgBoxStyle.Exclamation, "SP_CancelarRentaMaquinaria")
    End Function

    ''' <summary>
    ''' Advances the rental sdatos(0): CAPTURA becomes EN RENTA and EN RENTA becomes FINALIZADO.
    ''' </summary>
    Public Function SP_ModificarEstatusRentaMaquinaria(sdatos As Array) As String()
        Dim sResultado(2) As String
        Dim Cmd As SqlCommand = Nothing
        Dim sEstatus, sNuevoEstatus As String

        On Error GoTo Error_
        ' The code starts as failure, so both the blocked-status branch and an update that matches
        ' no row return "1".
        sResultado(0) = "1"
        sResultado(1) = Trim(sdatos(0))
        ' The current status decides the next one. DameEstatusRentaMaquinaria has no handler, so
        ' its errors land in Error_ here.
        sEstatus = DameEstatusRentaMaquinaria(sdatos(0))
        ' CAPTURA gives EN RENTA, and EN RENTA gives FINALIZADO. FINALIZADO, CANCELADO, or "" for
        ' a rental that is not found falls to the Else branch.
        If sEstatus = "CAPTURA" Then
            sNuevoEstatus = "EN RENTA"
        ElseIf sEstatus = "EN RENTA" Then
            sNuevoEstatus = "FINALIZADO"
        Else
            ' This path shows no message box; the reason is only returned in (2).
            sResultado(2) = "La renta " & Trim(sdatos(0)) & " no puede avanzar desde el estatus " & sEstatus
            SP_ModificarEstatusRentaMaquinaria = sResultado
            Exit Function
        End If

        ' Matching on @EstatusAnterior ties the step to the status read above. If the status
        ' changed in between, no row matches and (0) stays "1" with (2) empty.
        Cmd = New SqlCommand("Update RentaMaquinaria Set Estatus = @Estatus, Id_Usuario = @Id_Usuario, Fum = @Fum Where Movimiento = @Movimiento And Estatus = @EstatusAnterior", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Estatus", sNuevoEstatus)
        Cmd.Parameters.AddWithValue("@Id_Usuario", CInt(Val(Glb_Id_Usuario)))
        Cmd.Parameters.AddWithValue("@Fum", Now)
        Cmd.Parameters.AddWithValue("@Movimiento", Trim(sdatos(0)))
        Cmd.Parameters.AddWithValue("@EstatusAnterior", sEstatus)
        If Cmd.ExecuteNonQuery() > 0 Then
            sResultado(0) = "0"
        End If
        SP_ModificarEstatusRentaMaquinaria = sResultado
        Cmd = Nothing
        Exit Function
Error_:
        Cmd = Nothing
        sResultado(0) = "1"
        sResultado(2) = Err.Description
        MsgBox("Error: " + Err.Description, MsgBoxStyle.Exclamation, "SP_ModificarEstatusRentaMaquinaria")
        SP_ModificarEstatusRentaMaquinaria = sResultado
    End Function

    ''' <summary>
    ''' Returns the trimmed status, or "" when the rental is missing or its status is NULL. Errors
    ''' reach the caller, which in SP_ModificarEstatusRentaMaquinaria is its Error_ handler.
    ''' </summary>
    Public Function DameEstatusRentaMaquinaria(ByVal sMovimiento As String) As String
        Dim Cmd As New SqlCommand("Select Estatus From RentaMaquinaria Where Movimiento = @Movimiento", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Movimiento", Trim(sMovimiento))
        DameEstatusRentaMaquinaria = Trim(Convert.ToString(Cmd.ExecuteScalar()))
        Cmd = Nothing
    End Function

    ''' <summary>
    ''' Rows of the rental report (the same rptMovtosMaquinaria layout as a movement).
    ''' </summary>
    Public Function SP_RptMovtosRentaMaquinaria(ByVal sMovimiento As String) As SqlDataReader
        Dim Cmd As SqlCommand = Nothing
        On Error GoTo Err_
        ' The function starts as Nothing, so a failure returns Nothing and the caller has to check
        ' before reading.
        SP_RptMovtosRentaMaquinaria = Nothing
        ' The rental report reuses the movement report's query, so both readers return the same
        ' columns for rptMovtosMaquinaria.
        Cmd = New SqlCommand(SqlRptMaquinaria("RentaMaquinaria"), Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Movimiento", Trim(sMovimiento))
        ' The open reader holds Glb_cnnServer until the caller closes it.
        SP_RptMovtosRentaMaquinaria = Cmd.ExecuteReader()
        Cmd = Nothing
        Exit Function
Err_:
        SP_RptMovtosRentaMaquinaria = Nothing
        Cmd = Nothing
        MsgBox("Error: " & Err.Description, MsgBoxStyle.Exclamation, "SP_RptMovtosRentaMaquinaria")
    End Function
#End Region

End Module
