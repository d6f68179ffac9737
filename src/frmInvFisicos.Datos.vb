' Keeps physical inventory counts in SQL Server through the shared connection, with a header row
' in InvFisicos and one detail line per article in InvFisicosDet, and lets the user list, view,
' create, edit, close and delete them. The form-level AccionInvFisico sets the mode: 1 inserts, 2
' edits, 3 views, 4 deletes, and 0 is set after accept or cancel. CmdAceptar reads this mode to
' decide what to save. TraerDatosInvFisico fills the header controls and then calls
' RellenaGridDetalle, which reloads dtDetalleInvFisico, the table bound to GridArti. Edits in
' GridArti are written both to that table and to the database, one article at a time. An Estatus
' of 0 marks a count still being captured and 1 marks it closed, and only counts with Estatus 0
' can be deleted or closed.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.OleDb.OleDbConnection
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Printing
Imports ThoughtWorks.QRCode.Codec
Imports ThoughtWorks.QRCode.Codec.Data


Partial Public Class frmInvFisicos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the selected count in view mode (3). The movement number comes from the current row of
    ''' the main grid, and the form disables its inputs after loading so nothing can be changed.
    ''' </summary>
    Private Sub cmdConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConsultar.Click

        ' An empty grid has no current row to read a movement from, so the handler stops before
        ' indexing into it.
        If Me.Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If

        AccionInvFisico = 3

        InvMovimiento = Me.Grid.Rows(Me.Grid.CurrentCell.RowIndex).Cells("ColMovimiento").Value.ToString

        ' TraerDatosInvFisico returns False both when no header matches and when the query raises,
        ' so either case ends at the "not located" message.
        If TraerDatosInvFisico(InvMovimiento) Then
            DesActivaControles()
            ActivaOpciones()
            DesActivaAcciones()
            ResetTABS()
            Me.Text = My.Application.Info.ProductName + " ( Consultando Registro de Invenatario )"
        Else
            MsgBox("El Registro de Invenatario  Seleccionado no se localizo, refresca los datos e intenta de nuevo", MsgBoxStyle.Critical, "Registro de Invenatario  no Localizado")
        End If
    End Sub

    ''' <summary>
    ''' Deletes a count together with its detail lines, but only while its status is still 0. If no
    ''' row is current, reading CurrentRow.Index raises, and control jumps to errores.
    ''' </summary>
    Private Sub cmdEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEliminar.Click
        Dim ven_a As Integer
        AccionInvFisico = 4
        On Error GoTo errores
        ven_a = Me.Grid.CurrentRow.Index

        If ven_a < 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If
        InvMovimiento = Me.Grid.Rows(ven_a).Cells("ColMovimiento").Value

        ' The status is read again from the database instead of from the grid, so a count closed
        ' since the grid was filled cannot be deleted.
        iEstatusInvFisico = DameEstatusInvFisico(InvMovimiento)

        If iEstatusInvFisico <> 0 Then
            MsgBox("El Registro de Inventario Seleccionado : " + Trim(InvMovimiento) + " No Presenta un Estatus de Captura, no es Posible Eliminarlo", MsgBoxStyle.Critical, "Estatus Incorrecto")
            Exit Sub
        End If

        If MsgBox("Deseas Eliminar El Registro de Inventario : " + Trim(InvMovimiento) + " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmar") = MsgBoxResult.Yes Then

            Dim ResultadoSp() As String = New String(2) {}
            ' Both statements run as one batch. Detail lines are removed before the header, so no
            ' detail rows are left pointing at a movement whose header is gone.
            Dim OComm As New SqlClient.SqlCommand(" Delete From InvFisicosDet Where Movimiento = @Movimiento; Delete From InvFisicos Where Movimiento = @Movimiento", Glb_cnnServer)
            OComm.Parameters.AddWithValue("@Movimiento", Trim(InvMovimiento))
            ' ExecuteNonQuery reports the rows affected by the batch. Any count above zero is
            ' taken as success ("0"), and only then is the main grid reloaded.
            ResultadoSp(0) = IIf(OComm.ExecuteNonQuery > 0, "0", "1")
            If ResultadoSp(0).ToString.Trim = "0" Then
                MsgBox("El Registro de Inventarios  " + InvMovimiento.Trim + " se ha eliminado satisfactoriamente ", MsgBoxStyle.Exclamation, "Atencion")
                RellenaGrid()
            End If
        End If


Salir:
        Exit Sub
errores:
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( Cancelar Cotizacion )")
        GoTo Salir
    End Sub

    ''' <summary>
    ''' Loads one count's header into the form controls and then fills its detail grid. Returns True
    ''' only when a header row was found. iOpcEx1 is 0 while loading and becomes 1 once data is
    ''' present.
    ''' </summary>
    Public Function TraerDatosInvFisico(ByVal MovInventFisico As String) As Boolean

        Dim SQL As String
        Dim OComm As SqlClient.SqlCommand
        Dim OReader As SqlClient.SqlDataReader
        Dim BanderaCargarDatos As Boolean

        On Error GoTo errores

        iOpcEx1 = 0

        SQL = ""

        SQL = SQL + " select F.Movimiento,F.Id_Sucursal,F.Ejercicio,F.Periodo,   "
        SQL = SQL + " Coalesce(F.Estatus,0) as Estatus ,F.FechaApertura,F.FechaCierre,"
        SQL = SQL + " F.responsable,"
        ' The system and physical cost totals are summed from the detail lines as average cost
        ' times quantity. For example, lines of 10 × 5.00 and 4 × 2.50 give 60.00. COALESCE turns
        ' a count with no lines into 0.
        SQL = SQL + " COALESCE((select Sum(CostoPromedio * ExistenciaSistema) from invfisicosdet where movimiento= F.movimiento),0) as CostoTotalSistema,"
        SQL = SQL + " COALESCE((select Sum(CostoPromedio * ExistenciaFisica) from invfisicosdet where movimiento= F.movimiento),0) as CostoTotalFisico,"
        ' Renglones and NumArticulos use the same count expression, so both boxes show the number
        ' of detail lines.
        SQL = SQL + " COALESCE((select Count(Articulo) from invfisicosdet where movimiento= F.movimiento),0) as Renglones,"
        SQL = SQL + " COALESCE((select count(Articulo) from invfisicosdet where movimiento= F.movimiento),0) as NumArticulos,"
        SQL = SQL + " F.Fum, F.Id_Usuario"
        SQL = SQL + " From invfisicos F"
        SQL = SQL + " Where "
        SQL = SQL + " F.Movimiento = @Movimiento"


        OComm = New SqlClient.SqlCommand(SQL, Glb_cnnServer)
        ' A Nothing movement is sent as an empty string, so the query simply finds no header
        ' instead of failing on a null parameter.
        OComm.Parameters.AddWithValue("@Movimiento", If(MovInventFisico, ""))
        OReader = OComm.ExecuteReader
        BanderaCargarDatos = False

        If OReader.HasRows Then

            ' The filter is on Movimiento. If more than one row matched, the last row read would
            ' be the one left in the controls.
            While OReader.Read

                DpFechaApertura.Value = OReader.Item("FechaApertura")
                cboSucursal.Text = Trim(OReader.Item("id_sucursal"))
                txtMovimiento.Text = Trim(OReader.Item("Movimiento"))
                CboEjercicio.Text = OReader.Item("Ejercicio")
                CboMes.Text = OReader.Item("Periodo")
                TxtEjercicio.Text = OReader.Item("Ejercicio")
                TxtMes.Text = OReader.Item("Periodo")
                ' Estatus 0 and 1 each have their own label text. Any other value leaves the label
                ' as it was.
                If OReader.Item("Estatus") = 0 Then
                    lblEtiqueta.Text = "Registro de Inventario Fisico en Proceso"
                ElseIf OReader.Item("Estatus") = 1 Then
                    lblEtiqueta.Text = "Registro de Inventario Fisico en Finalizado"
                End If
                TxtTotRenglones.Text = Trim(OReader.Item("Renglones"))
                TxtTotArticulos.Text = Trim(OReader.Item("NumArticulos"))
                TxtCostoTotalSistema.Text = FormatNumber(OReader.Item("CostoTotalSistema"), 2)
                txtCostoTotalFisico.Text = FormatNumber(OReader.Item("CostoTotalFisico"), 2)
                ' Both totals are formatted to two decimals and then subtracted, so the box shows
                ' system minus physical. For example, 150.00 and 120.50 give 29.5.
                txtCostoTotalDiferencia.Text = FormatNumber(OReader.Item("CostoTotalSistema"), 2) - FormatNumber(OReader.Item("CostoTotalFisico"), 2)
                CboResponsable.SelectedValue = OReader.Item("Responsable")

            End While


            BanderaCargarDatos = True
            iOpcEx1 = 1
            ' The detail grid is loaded only when a header exists, using the same movement number.
            RellenaGridDetalle(MovInventFisico)
        End If

        OReader.Close()
        OComm = Nothing
        OReader = Nothing

        ' On the normal path the result is returned here, before the errores label is reached.
        Return BanderaCargarDatos
' After an error, Exit Function returns the default False, so callers treat an error like a
' missing record.
errores:
        If OReader IsNot Nothing AndAlso Not OReader.IsClosed Then OReader.Close()
        OComm = Nothing
        OReader = Nothing
        BanderaCargarDatos = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( TraerDatosInvFisico )")
        Exit Function
    End Function
    ''' <summary>
    ''' Rebuilds dtDetalleInvFisico from the count's detail lines, optionally narrowed by the
    ''' family, department, division and article filters, then binds it to GridArti and refreshes
    ''' the totals.
    ''' </summary>
    Public Sub RellenaGridDetalle(ByVal MovInventFisico As String)

        Dim Psql As String

        Dim cmbGrid As SqlClient.SqlCommand
        Dim drGrid As SqlClient.SqlDataReader
        Dim Renglones As Integer

        On Error GoTo errores
        '/Rellena el grid con los datos

        Psql = ""
        Psql = Psql + " select D.Articulo,D.Descripcion,D.ExistenciaSistema,d.ExistenciaFisica ,"
        ' The left join keeps articles that have no Existencias row for the branch's store and
        ' shows their current stock as 0.
        Psql = Psql + " coalesce(E.Existencia,0) as ExistenciaActual  ,"
        Psql = Psql + " coalesce(D.costopromedio,0) as CostoPromedio,"
        Psql = Psql + " coalesce(D.CostoTotalSistema,0) as CostoTotalSistema,"
        Psql = Psql + " coalesce(D.CostoTotalExistenciaFisica,0) as CostoTotalExistenciaFisica,"
        ' Diferencia is system stock minus counted stock. For example, a system stock of 10 and a
        ' count of 7 give 3.
        Psql = Psql + " (D.ExistenciaSistema - d.ExistenciaFisica) as Diferencia,"
        Psql = Psql + " D.AjusteEntradas,"
        Psql = Psql + " D.AjusteSalidas,"
        Psql = Psql + " D.Arancel "
        Psql = Psql + " From invfisicosdet D"
        Psql = Psql + " inner join Articulos A on D.Articulo =A.Articulo "
        Psql = Psql + " inner join sucursales S on D.id_empresa =s.id_empresa and D.Id_Sucursal =s.id_sucursal "
        Psql = Psql + " left join Existencias E on  E.id_empresa =s.id_empresa and e.tienda=s.clave "
        Psql = Psql + " and e.articulo =d.Articulo and A.Articulo=E.Articulo "
        Psql = Psql + " Where D.Movimiento = @Movimiento"

        ' A filter combo value of "0" means no filter. Each clause added here has a matching
        ' AddWithValue below under the same condition, and the two must stay paired or the command
        ' will reference an undeclared or unused parameter.
        If (CboFamiliaConsulta.SelectedValue <> "0") Then Psql = Psql + " And A.Familia = @Familia"
        If (CboDeptoConsulta.SelectedValue <> "0") Then Psql = Psql + " And a.Depto = @Depto"
        If (CboDivisionConsulta.SelectedValue <> "0") Then Psql = Psql + " And A.Division = @Division"
        If Me.txtCodigoSDK.Text.Trim.Length > 0 Then Psql = Psql + " And D.Articulo = @Articulo"
        ' Rows are grouped by division, then department, then family, so articles from the same
        ' classification appear together.
        Psql = Psql + " Order by A.division,A.Depto,A.Familia "

        cmbGrid = New SqlClient.SqlCommand(Psql, Glb_cnnServer)
        cmbGrid.Parameters.AddWithValue("@Movimiento", Trim(MovInventFisico))
        If (CboFamiliaConsulta.SelectedValue <> "0") Then cmbGrid.Parameters.AddWithValue("@Familia", Trim(CboFamiliaConsulta.SelectedValue))
        If (CboDeptoConsulta.SelectedValue <> "0") Then cmbGrid.Parameters.AddWithValue("@Depto", Trim(CboDeptoConsulta.SelectedValue))
        If (CboDivisionConsulta.SelectedValue <> "0") Then cmbGrid.Parameters.AddWithValue("@Division", Trim(CboDivisionConsulta.SelectedValue))
        If Me.txtCodigoSDK.Text.Trim.Length > 0 Then cmbGrid.Parameters.AddWithValue("@Articulo", Trim(Me.txtCodigoSDK.Text.Trim))

        drGrid = cmbGrid.ExecuteReader
        Renglones = 0

        Me.Cursor = Cursors.WaitCursor
        ' The table is cleared before filling, so reloading the same count replaces its rows
        ' instead of appending duplicates.
        dtDetalleInvFisico.Rows.Clear()

        If drGrid.HasRows Then

            While drGrid.Read

                ' RowTemDetalle is a form-level row. It is reused for each new row and later also
                ' by the cell-edit handler.
                RowTemDetalle = dtDetalleInvFisico.NewRow
                RowTemDetalle("Movimiento") = MovInventFisico.Trim
                RowTemDetalle("Articulo") = drGrid("Articulo").ToString.Trim
                RowTemDetalle("Descripcion") = drGrid("Descripcion").ToString.Trim
                RowTemDetalle("ExistenciaSistema") = drGrid("ExistenciaSistema")
                RowTemDetalle("ExistenciaFisica") = drGrid("ExistenciaFisica")
                RowTemDetalle("Diferencia") = drGrid("Diferencia")
                RowTemDetalle("ExistenciaActual") = drGrid("ExistenciaActual")
                RowTemDetalle("CostoPromedio") = drGrid("CostoPromedio")
                RowTemDetalle("CostoTotalSistema") = drGrid("CostoTotalSistema")
                RowTemDetalle("CostoTotalExistenciaFisica") = drGrid("CostoTotalExistenciaFisica")
                RowTemDetalle("AjusteEntradas") = drGrid("AjusteEntradas")
                RowTemDetalle("AjusteSalidas") = drGrid("AjusteSalidas")
                ' Arancel is stored as trimmed text, which matches how the cell-edit handler later
                ' sends it back.
                RowTemDetalle("Arancel") = drGrid("Arancel").ToString.Trim
                dtDetalleInvFisico.Rows.Add(RowTemDetalle)

            End While
        End If

        Me.Cursor = Cursors.Default
        GridArti.DataSource = dtDetalleInvFisico
        ' Totals are recomputed from the freshly bound table, and the window title then shows how
        ' many lines it holds.
        TotalesInFisico()
        Renglones = dtDetalleInvFisico.Rows.Count
        Barra.Value = Barra.Maximum
        Me.Text = My.Application.Info.ProductName + " (" + CStr(Renglones) + ") Renglones "
        drGrid.Close()
        drGrid = Nothing
        cmbGrid = Nothing

Salir:
        Exit Sub

' The wait cursor is restored first, so an error message never leaves the form showing a busy
' cursor.
errores:
        Me.Cursor = Cursors.Default
        If drGrid IsNot Nothing AndAlso Not drGrid.IsClosed Then drGrid.Close()
        cmbGrid = Nothing
        drGrid = Nothing
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( RellenaGridDetalle )")
        GoTo Salir
    End Sub

    ''' <summary>
    ''' Saves according to the current mode. Mode 1 inserts a new header through
    ''' SP_InsertaInvFisico. Mode 2 updates the header and then writes all detail lines. Other modes
    ''' skip both and only reset the form.
    ''' </summary>
    Private Sub CmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click
        txtRutatxt.Visible = False
        BtnBuscatxt.Visible = False
        BtnCargaTxt.Visible = False

        ' The required-field checks apply only when saving. In view or delete mode, accepting just
        ' returns the form to its idle state.
        If (AccionInvFisico = 1 Or AccionInvFisico = 2) Then

            If Not (Glb_Id_Empresa.Trim.Length > 0) Then
                MsgBox("No es posible registrar una cotizacion sin haber especificado la Empresa, Favor de Verificar", MsgBoxStyle.Critical, "Empresa Incorrecta")
                Exit Sub
            End If
            If Not (cboSucursal.Text.Trim.Length > 0) Then
                MsgBox("No es posible registrar una cotizacion sin haber especificado la sucursal, Favor de Verificar", MsgBoxStyle.Critical, "Sucursal Incorrecta")
                cboSucursal.Focus()
                Exit Sub
            End If
            If Not (CboResponsable.Text.Trim.Length > 0) Then
                MsgBox("Debes especificar un Responsable ", MsgBoxStyle.Critical, "Responsable de Inventarios")
                CboResponsable.Focus()
                Exit Sub
            End If

            If CboEjercicio.Text.Trim.Length = 0 Then
                MsgBox("Debes especificar el Ejercicio del Inventario", MsgBoxStyle.Critical, "Ejercico de Registro de Inventarios")
                CboResponsable.Focus()
                Exit Sub
            End If
            If CboMes.Text.Trim.Length = 0 Then
                MsgBox("Debes especificar el Periodo del Inventario", MsgBoxStyle.Critical, "Periodo de Registro de Inventarios")
                CboResponsable.Focus()
                Exit Sub
            End If
        End If


        ' The parameter order is company, branch, year, period, responsible. Year and period come
        ' from the combos validated above.
        Dim [ParamArray](5) As String
        [ParamArray](0) = Glb_Id_Empresa.Trim
        [ParamArray](1) = cboSucursal.Text.Trim
        [ParamArray](2) = CboEjercicio.Text
        [ParamArray](3) = CboMes.Text
        [ParamArray](4) = CboResponsable.SelectedValue

        ' ResultadoSp holds the procedure's results. For an insert, element 0 is the new movement
        ' number and element 1 is the status code.
        Dim ResultadoSp() As String = New String(3) {}

        Select Case AccionInvFisico
            Case 1

                ResultadoSp = SP_InsertaInvFisico([ParamArray])

                ' A status of 0 means success. The new movement's detail lines are loaded and the
                ' mode switches to 2. The handler exits here without resetting, so the form stays
                ' open for capturing counts.
                If (Val(ResultadoSp(1)) = 0) Then
                    txtMovimiento.Text = ResultadoSp(0)
                    MsgBox("El Registro de Inventarios " + Trim(txtMovimiento.Text) + "   Ha Sido Dado De Alta Correctamente", MsgBoxStyle.Information, "Registro Inventarios")
                    Me.Cursor = Cursors.Default
                    Me.RellenaGridDetalle(ResultadoSp(0))
                    AccionInvFisico = 2
                    Exit Sub
                Else
                    MsgBox("El Inventario Fisico no pudo registrarse Correctamente, verifique informacion e intente nuevamente ", MsgBoxStyle.Information, "Registro Inventarios")
                    Exit Sub
                End If

            Case 2

                ' The opening date, year, period and responsible person are updated. Company and
                ' branch are not part of the update, so they stay as created.
                Dim OComm As New SqlClient.SqlCommand(" Update InvFisicos Set FechaApertura = @FechaApertura, Ejercicio = @Ejercicio, Periodo = @Periodo, Responsable = @Responsable Where Movimiento = @Movimiento", Glb_cnnServer)
                OComm.Parameters.AddWithValue("@FechaApertura", DpFechaApertura.Value)
                OComm.Parameters.AddWithValue("@Ejercicio", [ParamArray](2))
                OComm.Parameters.AddWithValue("@Periodo", [ParamArray](3))
                OComm.Parameters.AddWithValue("@Responsable", [ParamArray](4))
                OComm.Parameters.AddWithValue("@Movimiento", Trim(txtMovimiento.Text))
                ' "0" means at least one header row matched. Only then is the whole detail table
                ' written through SP_UpdateInventFisicosDet.
                ResultadoSp(2) = IIf(OComm.ExecuteNonQuery > 0, "0", "1")
                If Val(ResultadoSp(2)) = 0 Then
                    ' If the detail write returns False, no message appears, but the form is still
                    ' reset below.
                    If (SP_UpdateInventFisicosDet(dtDetalleInvFisico)) Then
                        MsgBox("El Inventario Fisico " + Trim(txtMovimiento.Text) + " se ha modificado satisfactoriamente", MsgBoxStyle.Information, "Registro de Inventarios")

                    End If
                Else
                    MsgBox("El Registro de Inventarios no se actualizo verifique informacion ", MsgBoxStyle.Information, "Error Registro de Inventarios")
                    Exit Sub
                End If


        End Select
        ' Returning to mode 0 and resetting the controls ends the edit. Any later change must
        ' start again from the list.
        AccionInvFisico = 0
        Reset()
        ActivaAcciones()
        DesActivaOpciones()
        DesActivaControles()
        ResetTABS()


    End Sub

    ''' <summary>
    ''' Abandons the current operation. The list is reloaded, the mode returns to 0, and both the
    ''' header and article inputs are cleared.
    ''' </summary>
    Private Sub CmdCancela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancela.Click
        txtRutatxt.Visible = False
        BtnBuscatxt.Visible = False
        BtnCargaTxt.Visible = False

        RellenaGrid()
        AccionInvFisico = 0
        ActivaAcciones()
        DesActivaOpciones()
        DesActivaControles()

        Reset()
        resetArticulo()
        ResetTABS()
        CmdSalir.Enabled = True
        Me.Text = My.Application.Info.ProductName + " Consulta de Documentos de Clientes "

    End Sub

    ''' <summary>
    ''' Rebinds the same detail table and recomputes the totals, so the grid and totals reflect the
    ''' table's current rows.
    ''' </summary>
    Private Sub cmdQuitarArt_Click(sender As Object, e As EventArgs)
        On Error GoTo errores
        If Me.GridArti.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevamente", MsgBoxStyle.Information, "No ahi Articulo seleccinado")
            Exit Sub
        End If

        Me.GridArti.DataSource = dtDetalleInvFisico
        Call TotalesInFisico()

fin:
        Exit Sub
errores:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Error al intentar agregar articulo")
        GoTo fin
    End Sub


    ''' <summary>
    ''' Closes a count when its action cell in the main grid is clicked. Header clicks (row index
    ''' -1) and clicks in any other column are ignored.
    ''' </summary>
    Private Sub Grid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellContentClick
        On Error GoTo errores
        Dim ven_i As Integer
        ven_i = e.RowIndex

        If ven_i < 0 Then
            Exit Sub
        End If

        If Me.Grid.Columns(e.ColumnIndex).Name.ToUpper.Trim <> "COLACCION" Then
            Exit Sub
        End If

        InvMovimiento = Me.Grid.Rows(ven_i).Cells("ColMovimiento").Value

        If Me.Grid.Columns(e.ColumnIndex).Name.ToUpper.Trim = "COLACCION" Then
            ' Only a count with status 0 can be closed. The status is read from the database at
            ' click time.
            iEstatusInvFisico = DameEstatusInvFisico(InvMovimiento)

            If iEstatusInvFisico <> 0 Then
                MsgBox("El Registro de Inventario Seleccionado : " + Trim(InvMovimiento) + " No Presenta un Estatus Abierto de Captura, no es Posible Cerrarlo", MsgBoxStyle.Critical, "Estatus Incorrecto")
                Exit Sub
            End If
        End If

        Dim sql As String
        Dim OComm As SqlClient.SqlCommand

        sql = ""

        ' Closing sets the status to 1 and stamps the closing date and last-modified time with the
        ' server clock, plus the current user.
        sql = sql + " Update INVFISICOS     "
        sql = sql + " Set ESTATUS = 1 ,"
        sql = sql + " FechaCierre =Getdate(),"
        sql = sql + " id_usuario=@IdUsuario,"
        sql = sql + " fum=Getdate()"
        sql = sql + " Where MOVIMIENTO = @Movimiento "

        OComm = New SqlClient.SqlCommand(sql, Glb_cnnServer)
        OComm.Parameters.AddWithValue("@IdUsuario", Glb_Id_Usuario)
        OComm.Parameters.AddWithValue("@Movimiento", Trim(InvMovimiento))

        OComm.ExecuteNonQuery()

        OComm = Nothing

        MsgBox("El Estatus del registro de Inventario Fisico ha sido Cerrado satisfactoriamemnte ", MsgBoxStyle.Information, "Cierre Inventario ")

        Exit Sub
errores:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error " + Err.Number.ToString)
    End Sub

    Private Sub GridArti_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles GridArti.CellBeginEdit

    End Sub
    ''' <summary>
    ''' Writes a single edited article back to the database while in edit mode (2). Only the
    ''' physical count column and the tariff column are handled. Edits in any other column do
    ''' nothing here.
    ''' </summary>
    Private Sub GridArti_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles GridArti.CellEndEdit
        If Me.GridArti.Rows.Count > 0 Then
            Dim [ParamArray](5) As String
            Dim ResultadoSp() As String = New String(3) {}
            Dim Movimiento, Articulo As String
            Dim CantidadNueva As Decimal
            Dim ExistenciaSistema As Decimal
            Dim Diferencia As Decimal
            Dim AjusteEntradas As Decimal
            Dim AjusteSalidas As Decimal

            If (Me.GridArti.Columns(e.ColumnIndex).Name.Trim.ToUpper = "EXISTENCIAFISICA") And (AccionInvFisico = 2) Then

                Movimiento = Me.GridArti.Rows(e.RowIndex).Cells("MovimientoDet").Value
                Articulo = Me.GridArti.Rows(e.RowIndex).Cells("Articulo").Value
                RowTemDetalle = CType(Me.GridArti.Rows(e.RowIndex).DataBoundItem, DataRowView).Row
                ' An emptied count cell is treated as 0, so clearing a cell records a count of
                ' zero.
                CantidadNueva = IIf(IsDBNull(Me.GridArti.Rows(e.RowIndex).Cells("ExistenciaFisica").Value), 0, Me.GridArti.Rows(e.RowIndex).Cells("ExistenciaFisica").Value)
                ExistenciaSistema = Me.GridArti.Rows(e.RowIndex).Cells("ExistenciaSistema").Value
                ' The row is the table row the grid row shows, however the grid is sorted. The
                ' physical cost follows the counted quantity.
                RowTemDetalle.Item("ExistenciaFisica") = CantidadNueva
                RowTemDetalle.Item("CostoTotalExistenciaFisica") = RowTemDetalle.Item("CostoPromedio") * CantidadNueva
                ' A negative difference means more was counted than the system holds, which
                ' becomes an entry adjustment. A positive difference becomes an exit adjustment.
                ' For example, a system stock of 10 and a count of 13 give -3, so AjusteEntradas
                ' is 3. Both adjustments start at 0, so the other one is written as 0.
                Diferencia = (Val(ExistenciaSistema - CantidadNueva))

                If Diferencia < 0 Then
                    AjusteEntradas = Diferencia * -1

                ElseIf Diferencia > 0 Then
                    AjusteSalidas = Diferencia
                End If


                ' Each value is written to both the DataRow and the grid cell, so the bound table
                ' and the visible row agree before totals are recomputed.
                RowTemDetalle.Item("DIFERENCIA") = Diferencia
                GridArti.Rows(e.RowIndex).Cells("DIFERENCIA").Value = Diferencia
                RowTemDetalle.Item("AJUSTESALIDAS") = AjusteSalidas
                GridArti.Rows(e.RowIndex).Cells("AJUSTESALIDAS").Value = AjusteSalidas
                RowTemDetalle.Item("AJUSTEENTRADAS") = AjusteEntradas
                GridArti.Rows(e.RowIndex).Cells("AJUSTEENTRADAS").Value = AjusteEntradas
                ' The edited cell is locked and recoloured to mark the article as captured.
                Me.GridArti.CurrentCell.ReadOnly = True
                Me.GridArti.Rows(e.RowIndex).Cells("ExistenciaFisica").Style.BackColor = Color.White
                Me.GridArti.Rows(e.RowIndex).Cells("ExistenciaFisica").Style.ForeColor = Color.Maroon

                ' The procedure takes the movement, the article, the quantity and the tariff.
                ' Element 4 selects what to update: 1 updates the quantity and 2 updates the
                ' tariff.
                [ParamArray](0) = Movimiento.Trim
                [ParamArray](1) = Articulo.Trim
                [ParamArray](2) = CantidadNueva
                [ParamArray](3) = ""
                [ParamArray](4) = 1

                ResultadoSp = SP_UpdateInventFisicosDetXArticulo([ParamArray])

                ' A nonzero first result means the update failed. The cell and both adjustments
                ' are reset to 0 on screen, and the handler leaves before totals are recomputed.
                If (Val(ResultadoSp(0)) <> 0) Then
                    Me.GridArti.CurrentCell.Value = 0
                    RowTemDetalle.Item("DIFERENCIA") = 0
                    GridArti.Rows(e.RowIndex).Cells("DIFERENCIA").Value = 0
                    RowTemDetalle.Item("AJUSTESALIDAS") = 0
                    GridArti.Rows(e.RowIndex).Cells("AJUSTESALIDAS").Value = 0
                    RowTemDetalle.Item("AJUSTEENTRADAS") = 0
                    GridArti.Rows(e.RowIndex).Cells("AJUSTEENTRADAS").Value = 0

                    MsgBox("El Registro de Inventarios No Pudo Actualizar Correctamente El Fisico, verifique informacion e intente nuevamente ", MsgBoxStyle.Information, "Registro Detalle Inventarios")

                    Exit Sub
                Else
                End If
                TotalesInFisico()
            End If
            ' A tariff edit sends 0 as the quantity and 2 as the selector, so the same procedure
            ' updates only the tariff text for that article.
            If (Me.GridArti.Rows.Count > 0) And (Me.GridArti.Columns(e.ColumnIndex).Name.Trim.ToUpper = "ARANCEL") And (AccionInvFisico = 2) Then

                Movimiento = Me.GridArti.Rows(e.RowIndex).Cells("MovimientoDet").Value
                Articulo = Me.GridArti.Rows(e.RowIndex).Cells("Articulo").Value
                RowTemDetalle = CType(Me.GridArti.Rows(e.RowIndex).DataBoundItem, DataRowView).Row
                RowTemDetalle.Item("ARANCEL") = Me.GridArti.Rows(e.RowIndex).Cells("ARANCEL").Value
                Me.GridArti.CurrentCell.ReadOnly = True
                Me.GridArti.Rows(e.RowIndex).Cells("ARANCEL").Style.BackColor = Color.White
                Me.GridArti.Rows(e.RowIndex).Cells("ARANCEL").Style.ForeColor = Color.Maroon

                [ParamArray](0) = Movimiento.Trim
                [ParamArray](1) = Articulo.Trim
                [ParamArray](2) = 0
                [ParamArray](3) = Me.GridArti.Rows(e.RowIndex).Cells("ARANCEL").Value.ToString.Trim()
                [ParamArray](4) = 2

                ResultadoSp = SP_UpdateInventFisicosDetXArticulo([ParamArray])

                ' On failure, the tariff is cleared in both the table row and the grid cell.
                If (Val(ResultadoSp(0)) <> 0) Then
                    Me.GridArti.CurrentCell.Value = 0
                    RowTemDetalle.Item("ARANCEL") = ""
                    GridArti.Rows(e.RowIndex).Cells("ARANCEL").Value = ""

                    MsgBox("El Registro de Inventarios No Pudo Actualizar Correctamente el Arancel, verifique informacion e intente nuevamente ", MsgBoxStyle.Information, "Registro Detalle Inventarios")

                    Exit Sub
                Else
                End If


            End If
        Else


        End If

    End Sub

End Class
