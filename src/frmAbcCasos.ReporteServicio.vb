' Works the case-detail side of the case form. From the grid's current row it loads a case by
' folio, fills its calls and comments grids, sets which editing controls are enabled from the case
' status, and swaps the tab pages between the index view and the detail view. VerDetalle stores
' FolioCaso and Fila in form fields, and BtnConcluirCaso_Click reads them later, so a case's
' detail must be opened before that case is concluded. The service report runs
' EstableceSqlReporte's query for the movement in txtServicio, copies each row into
' dtTempRptServicio and hands that table to a report viewer form. The filter check boxes keep each
' 'all' option exclusive of its specific options.
Partial Public Class frmAbcCasos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the detail view for the grid's current row. Any runtime error jumps to the handler at
    ''' the end and is shown in a message box.
    ''' </summary>
    Public Sub VerDetalle()

        On Error GoTo Error_VerDetalle

        ' An empty grid has no current row to read, so the method stops before it touches
        ' CurrentCell.
        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If

        ' The folio and row are kept in form-level fields. BtnConcluirCaso_Click uses FolioCaso
        ' and Fila later to repaint this same grid row.
        FolioCaso = Trim(Grid.Rows.Item(Grid.CurrentCell.RowIndex).Cells("ColFolio").Value.ToString)
        Fila = Grid.CurrentCell.RowIndex
        Columna = Grid.CurrentCell.ColumnIndex

        ' When the folio is not found, the else branch only reports it, and the tabs and grids
        ' stay as they were.
        If TraerDatosFolioCaso(FolioCaso) Then

            AccionCasos = 3 ' Ver Caso
            ' Only ACTIVO and DETENIDO, compared trimmed and upper-cased, leave the case editable
            ' with AccionCasos 2. Any other status, e.g. 'finalizado ', keeps AccionCasos 3 and
            ' disables the call, comment, refresh, conclude and activity-type controls.
            If UCase(Trim(EstatusCaso)) <> "ACTIVO" And UCase(Trim(EstatusCaso)) <> "DETENIDO" Then

                BtnAgregarLlamada.Enabled = False
                BtnConcluirCaso.Enabled = False
                BtnRegistraComentario.Enabled = False
                BtnRefrescarTareas.Enabled = False
                BtnConcluirCaso.Enabled = False
                LstTiposActividades.Enabled = False
            Else
                AccionCasos = 2
                BtnAgregarLlamada.Enabled = True
                BtnRegistraComentario.Enabled = True
                BtnConcluirCaso.Enabled = True
                BtnRefrescarTareas.Enabled = True
                BtnConcluirCaso.Enabled = True
                LstTiposActividades.Enabled = True
            End If

            Me.Text = My.Application.Info.ProductName & "( Detalle del Caso : " & FolioCaso & " )"
            ' All four detail grids are cleared so that rows from a previously viewed case do not
            ' remain. Only the calls and comments grids are refilled here.
            GridActividades.Rows.Clear()
            GridArti.Rows.Clear()
            GridMO.Rows.Clear()
            GridComentarios.Rows.Clear()

            RellenaGridLlamadas(FolioCaso)
            RellenaGridComentarios(FolioCaso)

            ' When a service movement is linked, its data is loaded, the service tab is shown and
            ' Conclude is enabled even for a locked status. Without one, Conclude is disabled
            ' whatever the status branch above decided.
            If txtServicio.Text.Trim.Length > 0 Then
                TraerInformacionServicio()
                BtnConcluirCaso.Enabled = True
                TabDet.SelectedTab = tabServicioDetalle
            Else
                TabDet.SelectedTab = tabLlamadas
                BtnConcluirCaso.Enabled = False
            End If

            ' Switches SSTab from the index page to the filled detail page.
            ResetTABS(1)

            If iOpcExterna = 1 Then ' Abrir Caso',deberá marcar Que Fue Enterado Para No Entrar a la Función
                ' CInt needs a numeric folio. A non-numeric one raises an error that ends in the
                ' handler below.
                ActualizaFolioCasoEnterado(CInt(FolioCaso))
            End If

        Else
            MsgBox("El Caso Con Folio : " & Trim(FolioCaso) & " No Ha Sido Localizado, Refresca Los Datos", MsgBoxStyle.Critical, "Folio Caso no Localizado")
        End If
        ' Exit Sub keeps the normal path from falling into the error handler.
        Exit Sub
Error_VerDetalle:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation, "Error al intentar ver Detalle")
    End Sub
    ''' <summary>
    ''' Sets Enterado to '0' on the CRMCasos row for the folio, using the shared Glb_cnnServer
    ''' connection, which must be open for ExecuteNonQuery. Errors are shown in a message box and
    ''' are not passed to the caller.
    ''' </summary>
    Public Sub ActualizaFolioCasoEnterado(ByVal iFolioCaso As Integer)
        On Error GoTo Error_ActualizaFolioCasoEnterado

        Dim command As SqlClient.SqlCommand
        Dim sSql As String = ""
        sSql = sSql + " Update CRMCasos       "
        sSql = sSql + " Set Enterado = '0'    "
        ' The integer folio is placed in the text as a quoted literal, e.g. 125 gives Where
        ' FolioCaso = '125'.
        sSql = sSql + " Where FolioCaso = '" & iFolioCaso & "'"
        command = New SqlClient.SqlCommand(sSql, Glb_cnnServer)
        command.ExecuteNonQuery()
        command = Nothing
        Exit Sub
Error_ActualizaFolioCasoEnterado:
        command = Nothing
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( ActualizaFolioCasoEnterado )")
    End Sub
    ''' <summary>
    ''' Returns from the detail view to the index page. ResetTABS(0) also calls Reset.
    ''' </summary>
    Private Sub cmdRegresar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRegresar.Click
        ResetTABS(0)
    End Sub
    ''' <summary>
    ''' Only one of the two pages is attached to SSTab at a time. Setting Parent to Nothing hides a
    ''' page. The page being shown is attached and selected before the other is removed, so SSTab
    ''' is never empty and shows it (Mono selects no page by itself).
    ''' Values other than 0 and 1 change nothing.
    ''' </summary>
    Public Sub ResetTABS(ByVal iOpc As Integer)
        If iOpc = 0 Then
            TabIndice.Parent = SSTab
            SSTab.SelectedTab = TabIndice
            TabDetalles.Parent = Nothing
            Reset()

        ElseIf iOpc = 1 Then
            TabDetalles.Parent = SSTab
            SSTab.SelectedTab = TabDetalles
            TabIndice.Parent = Nothing

        End If
    End Sub
    ''' <summary>
    ''' Checking 'all types' clears every specific type box. Each specific box clears 'all' when it
    ''' becomes checked, so the two kinds never stay checked together.
    ''' </summary>
    Private Sub chkTipoTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTipoTodos.Click
        If chkTipoTodos.Checked Then
            chkTipoServicioTaller.Checked = False
            chkTipoProblema.Checked = False
            chkTipoInformacion.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Setting each box to False raises its CheckedChanged handler. Those handlers act only when a
    ''' box becomes checked, so the chain of changes stops there.
    ''' </summary>
    Private Sub chkEstatusTodos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEstatusTodos.CheckedChanged
        If chkEstatusTodos.Checked Then
            chkEstatusActivo.Checked = False
            chkEstatusDetenido.Checked = False
            chkEstatusCancelado.Checked = False
            chklEstatusFinalizado.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' A specific type being checked clears the 'all types' box.
    ''' </summary>
    Private Sub chkTipoServicioTaller_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTipoServicioTaller.CheckedChanged
        If chkTipoServicioTaller.Checked Then
            ResetChkTIpos()
        End If
    End Sub

    ''' <summary>
    ''' chkTipoTodos is handled on Click, which a change to Checked made in code does not raise, so
    ''' no further handler runs here.
    ''' </summary>
    Public Sub ResetChkTIpos()
        chkTipoTodos.Checked = False
    End Sub
    ''' <summary>
    ''' The 'all statuses' handler runs on this change but acts only when its box becomes checked,
    ''' so nothing cascades.
    ''' </summary>
    Public Sub ResetChkEstatus()
        chkEstatusTodos.Checked = False
    End Sub
    ''' <summary>
    ''' The 'all priorities' handler runs on this change but does nothing when the box is cleared.
    ''' </summary>
    Public Sub ResetChkPrioridad()
        chkPrioridadTodos.Checked = False
    End Sub
    Private Sub chkTipoProblema_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTipoProblema.CheckedChanged
        If chkTipoProblema.Checked Then
            ResetChkTIpos()
        End If
    End Sub

    Private Sub chkTipoInformacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTipoInformacion.CheckedChanged
        If chkTipoInformacion.Checked Then
            ResetChkTIpos()
        End If
    End Sub
    Private Sub chkEstatusActivo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEstatusActivo.CheckedChanged
        If chkEstatusActivo.Checked Then
            ResetChkEstatus()
        End If
    End Sub
    Private Sub chkEstatusDetenido_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEstatusDetenido.CheckedChanged
        If chkEstatusDetenido.Checked Then
            ResetChkEstatus()
        End If
    End Sub
    Private Sub chkEstatusCancelado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEstatusCancelado.CheckedChanged
        If chkEstatusCancelado.Checked Then
            ResetChkEstatus()
        End If
    End Sub

    Private Sub chklEstatusFinalizado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chklEstatusFinalizado.CheckedChanged
        If chklEstatusFinalizado.Checked Then
            ResetChkEstatus()
        End If
    End Sub

    ''' <summary>
    ''' Same exclusive pattern as status: checking 'all priorities' clears Alta, Normal and Baja.
    ''' </summary>
    Private Sub chkPrioridadTodos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPrioridadTodos.CheckedChanged
        If chkPrioridadTodos.Checked Then
            chkPrioridadAlta.Checked = False
            chkPrioridadNormal.Checked = False
            chkPrioridadBaja.Checked = False
        End If
    End Sub

    Private Sub chkPrioridadNormal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPrioridadNormal.CheckedChanged
        If chkPrioridadNormal.Checked Then
            ResetChkPrioridad()
        End If
    End Sub

    Private Sub chkPrioridadAlta_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPrioridadAlta.CheckedChanged
        If chkPrioridadAlta.Checked Then
            ResetChkPrioridad()
        End If
    End Sub

    Private Sub chkPrioridadBaja_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPrioridadBaja.CheckedChanged
        If chkPrioridadBaja.Checked Then
            ResetChkPrioridad()
        End If
    End Sub
    ''' <summary>
    ''' Copies the case header fields into the comment dialog and waits on ShowDialog. The comments
    ''' grid is refilled afterwards whether or not a comment was saved.
    ''' </summary>
    Private Sub BtnRegistraComentario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRegistraComentario.Click
        With frmRegistrarComentarioCaso
            .txtFolioCaso.Text = TxtFolioCaso.Text
            .txtIdCliente.Text = TxtIdCliente.Text
            .TxtNombreCliente.Text = TxtNombreCliente.Text
            .txtNMecanicoR.Text = txtNMecanicoR.Text
            .lblEstatusCaso.Text = lblEstatus.Text
            .lblEstatusServicio.Text = txtEstatusServicio.Text
            .lblMovimiento.Text = txtServicio.Text
            .txtMaquinaria.Text = TxtId_Maquinaria2.Text
            .txtConceptoServicio.Text = TxtDescripcion.Text
            .ShowDialog()
        End With

        RellenaGridComentarios(TxtFolioCaso.Text)
    End Sub


    ''' <summary>
    ''' The report opens only when GeneraReporteServicio found rows. With none, and no error,
    ''' nothing is shown.
    ''' </summary>
    Private Sub btnRptServicio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRptServicio.Click
        If GeneraReporteServicio() Then
            Dim frm As New FrmReporte
            NombreReporteCrystal = "rptMovtosTaller.rpt"
            ' The report file is loaded from the GlbRutaAccesoReportes folder, e.g. that folder
            ' plus '\rptMovtosTaller.rpt', and bound to the table just filled.
            Reporte.Load(GlbRutaAccesoReportes & "\" & NombreReporteCrystal)
            Reporte.SetDataSource(dtTempRptServicio)
            frm.Visor.ReportSource = Reporte
            frm.WindowState = FormWindowState.Maximized
            frm.Show()
        End If
    End Sub
    ''' <summary>
    ''' Builds the report query: one row per article line of each PedidosTaller order in status
    ''' 'ACTUALIZAD' for the movement, with the machine, client, branch and receiver data repeated
    ''' on each row. Because every join is an inner join, a line with no matching user, model,
    ''' branch or article drops out, and a movement without such orders yields no rows. The mechanic
    ''' and the case come from subqueries that fall back to 'No Especificado' and 0.
    ''' </summary>
    Private Function EstableceSqlReporte() As String
        Dim sSql As String = ""
        sSql = sSql + " Select"
        sSql = sSql + " CoalEsce((select nombre  From Nom_Empleados "
        sSql = sSql + " Where Id_Empleado = R.id_empleado),'No Especificado') As Mecanico,"
        sSql = sSql + " Coalesce ((Select Caso From Casos Where ServicioTaller = R.movimiento),0) As Caso,"
        sSql = sSql + " R.movimiento, R.tipoServicio, R.Id_Maquinaria,    "
        sSql = sSql + " R.Folio, R.FechaRecepcion, R.Concepto,            "
        sSql = sSql + " R.Comentarios, C.id_cliente,C.Nombre As Cliente,  "
        sSql = sSql + " r.id_empleado,  ST.Id_Sucursal as Sucursal_Taller,"
        sSql = sSql + " SP.Id_Sucursal as Sucursal_Proveedor ,            "
        sSql = sSql + " E.Id_Empresa as Empresa,  M2.marca,T.TipoMaquinaria,"
        sSql = sSql + " m3.modelo, M.serie,U.nombre as Recibio,           "
        sSql = sSql + " R.CANTIDADARTICULOS, R.NumPEDIDOS as pedidos,     "
        sSql = sSql + " R.CostoNeto as CostoTotal ,                       "
        sSql = sSql + " P.Estatus,R.Estatus as EstatusServicio,           "
        sSql = sSql + " P.tipo As TipoPedido, P.fecha as FechaPedido ,    "
        sSql = sSql + " P.pedido AS PEDIDO,PD.Articulo ,PD.Descripcion ,  "
        sSql = sSql + " PD.PEDIDA AS CANTIDAD , PD.Costo,PD.ImporteCosto, "
        sSql = sSql + " PD.ImpIvaCosto, PD.PrecioVenta,                   "
        sSql = sSql + " PD.ImpIvaPrecioVenta, PD.ImportePrecioVenta,      "
        sSql = sSql + " PD.SubtotalCosto,PD.SubtotalPrecioVenta ,  "
        sSql = sSql + " Pd.Factura  , PD.Cotizacion       "
        sSql = sSql + " From RecepcionMaquinaria R        "
        sSql = sSql + " inner join Gob_Usuarios U on r.id_usuario_Recibio=u.id       "
        sSql = sSql + " inner join Maquinaria M on M.Id_Maquinaria = R.Id_Maquinaria      "
        sSql = sSql + " inner join  Clientes C on M.id_cliente=C.Id_cliente               "
        sSql = sSql + " inner join Marcas M2 on M.id_marca=M2.Id_marca                    "
        sSql = sSql + " inner join ModeloMaquinaria  M3 on M.Id_Modelo =M3.Id_modelo      "
        sSql = sSql + " inner join TipoMaquinaria T on T.Id_TipoMaquinaria = M3.Id_TipoMaquinaria  "
        sSql = sSql + " inner join Empresas  E on E.Id = R.Id_Empresa         "
        sSql = sSql + " inner join Sucursales  ST on ST.Id  = R.Id_sucursal_Taller and ST.Id_Empresa=E.Id_empresa     "
        sSql = sSql + " inner join Sucursales  SP on SP.Id = R.Id_sucursal_Proveedor  And SP.Id_Empresa=E.Id_empresa  "
        sSql = sSql + " inner join PedidosTaller  P on r.Movimiento   = P.Movimiento   And P.estatus='ACTUALIZAD'     "
        sSql = sSql + " inner join PedidosTallerDet  PD on PD.pedido  = P.pedido  "
        sSql = sSql + " inner join Articulos A  on pd.Articulo=A.Articulo         "
        ' @Movimiento is bound by GeneraReporteServicio from txtServicio.
        sSql = sSql + " where R.Movimiento = @Movimiento            "
        sSql = sSql + " Order By Pedido, Articulo "
        Return sSql
    End Function
    ''' <summary>
    ''' Fills dtTempRptServicio from the report query and returns True only when at least one row
    ''' came back. The table is cleared before reading, so a run with no rows leaves it empty.
    ''' </summary>
    Private Function GeneraReporteServicio() As Boolean
        On Error GoTo Error_GeneraReportePedidos

        Dim sSql As String = ""
        sSql = EstableceSqlReporte()
        Dim bRes As Boolean
        Dim CmdDatos As SqlClient.SqlCommand
        Dim DtrDatos As SqlClient.SqlDataReader
        bRes = False

        CmdDatos = New SqlClient.SqlCommand(sSql, Glb_cnnServer)
        CmdDatos.Parameters.AddWithValue("@Movimiento", txtServicio.Text)
        ' The reader holds the shared connection until it is closed, either at the end or in the
        ' handler.
        DtrDatos = CmdDatos.ExecuteReader
        Me.Cursor = Cursors.WaitCursor
        dtTempRptServicio.Rows.Clear()
        If DtrDatos.HasRows Then
            While DtrDatos.Read()
                ' rowTemp is a field that is reused for each new row. Column names must match the
                ' columns of dtTempRptServicio.
                rowTemp = dtTempRptServicio.NewRow
                rowTemp("Empresa") = Trim(DtrDatos("Empresa"))
                rowTemp("Sucursal_Taller") = Trim(DtrDatos("Sucursal_Taller"))
                rowTemp("Sucursal_Proveedor") = Trim(DtrDatos("Sucursal_Proveedor"))
                rowTemp("Movimiento") = Trim(DtrDatos("Movimiento"))
                rowTemp("Folio") = Trim(DtrDatos("Folio"))
                rowTemp("TipoServicio") = Trim(DtrDatos("TipoServicio"))
                rowTemp("Caso") = Trim(DtrDatos("Caso"))

                rowTemp("EstatusServicio") = Trim(DtrDatos("EstatusServicio"))
                ' Dates are stored as text in yyyy/MM/dd form, so sorting them as text still puts
                ' them in time order.
                rowTemp("FechaRecepcion") = Format(DtrDatos("FechaRecepcion"), "yyyy/MM/dd")

                rowTemp("Id_Maquinaria") = DtrDatos("Id_Maquinaria")
                rowTemp("TipoMaquinaria") = Trim(DtrDatos("TipoMaquinaria"))
                rowTemp("Marca") = Trim(DtrDatos("Marca"))
                rowTemp("Modelo") = Trim(DtrDatos("Modelo"))
                rowTemp("Serie") = Trim(DtrDatos("Serie"))

                rowTemp("Id_Cliente") = Trim(DtrDatos("Id_Cliente"))
                rowTemp("Cliente") = Trim(DtrDatos("Cliente").ToString.ToUpper)
                rowTemp("Mecanico") = Trim(DtrDatos("Mecanico").ToString.ToUpper)
                rowTemp("Concepto") = Trim(DtrDatos("Concepto"))

                rowTemp("TipoPedido") = Trim(DtrDatos("TipoPedido"))
                rowTemp("FechaPedido") = Format(DtrDatos("FechaPedido"), "yyyy/MM/dd")
                rowTemp("Estatus") = Trim(DtrDatos("Estatus"))
                rowTemp("Pedido") = Trim(DtrDatos("Pedido"))
                rowTemp("Articulo") = Trim(DtrDatos("Articulo"))
                rowTemp("Descripcion") = Trim(DtrDatos("Descripcion"))
                rowTemp("Cantidad") = DtrDatos("Cantidad")

                ' Money columns are stored as text with two decimals and the current culture's
                ' grouping, e.g. 1234.567 becomes '1,234.57' under an en-US culture.
                rowTemp("costo") = FormatNumber(DtrDatos("Costo"), 2)
                rowTemp("ImporteCosto") = FormatNumber(DtrDatos("ImporteCosto"), 2)
                rowTemp("ImpIvaCosto") = FormatNumber(DtrDatos("ImpIvaCosto"), 2)
                rowTemp("PrecioVenta") = FormatNumber(DtrDatos("PrecioVenta"), 2)
                rowTemp("ImportePrecioVenta") = FormatNumber(DtrDatos("ImportePrecioVenta"), 2)
                rowTemp("ImpIvaPrecioVenta") = FormatNumber(DtrDatos("ImpIvaPrecioVenta"), 2)
                rowTemp("SubtotalCosto") = FormatNumber(DtrDatos("SubtotalCosto"), 2)
                rowTemp("SubtotalPrecioVenta") = FormatNumber(DtrDatos("SubtotalPrecioVenta"), 2)
                rowTemp("Recibio") = Trim(DtrDatos("Recibio"))
                rowTemp("Cotizacion") = DtrDatos("Cotizacion")
                rowTemp("Factura") = DtrDatos("Factura")
                dtTempRptServicio.Rows.Add(rowTemp)
            End While
            ' bRes becomes True only when the reader had rows. With HasRows false it stays False.
            bRes = True
        End If
        Me.Cursor = Cursors.Default
        ' Closing the reader frees the shared connection for the commands that follow.
        DtrDatos.Close()
        CmdDatos = Nothing
        DtrDatos = Nothing
        Return bRes
' On any error the handler restores the cursor, closes the reader if it is open, shows the message
' and returns False.
Error_GeneraReportePedidos:
        Me.Cursor = Cursors.Default
        If DtrDatos IsNot Nothing AndAlso Not DtrDatos.IsClosed Then DtrDatos.Close()
        CmdDatos = Nothing
        DtrDatos = Nothing
        bRes = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( GeneraReportePedidos)")
        Return bRes
    End Function

    ''' <summary>
    ''' Concludes the selected case through frmCerrarCasoCRM, then repaints the current grid row
    ''' when that dialog reports a status change.
    ''' </summary>
    Private Sub BtnConcluirCaso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnConcluirCaso.Click
        If TxtFolioCaso.Text.Length > 0 Then
            ' The status comes from DameEstatusCaso, not from the grid. A closed status
            ' (CANCELADO, RECHAZADO or FINALIZADO) needs supervisor approval through
            ' frmSupervisor, shown by the shared Supervisor value being 'SI'.
            Dim sEstatus As String = DameEstatusCaso(Trim(TxtFolioCaso.Text))
            If Trim(sEstatus) = "CANCELADO" Or Trim(sEstatus) = "RECHAZADO" Or Trim(sEstatus) = "FINALIZADO" Then
                MsgBox("El Folio Seleccionado : " & FolioCaso & " No Presenta un Estatus de ('ACTIVO','DETENIDO'), no es Posible Modificarlo" & vbCr & "Para Activar de Nuevo el Caso, Ingresa la Clave de SuperVisor", MsgBoxStyle.Critical, "Estatus Incorrecto")
                frmSupervisor.txtPermisoAutorizacion.Text = "MODIFICAR_CASO"
                frmSupervisor.ShowDialog()
                If Supervisor <> "SI" Then
                    MsgBox("No Tienes Permiso de Realizar Esta Operacion ( Modificar Registro ) ", MsgBoxStyle.Critical, "Permiso Denegado")
                    Exit Sub
                End If
                ' Supervisor is reset to 'NO' so that one approval covers only this operation.
                Supervisor = "NO"
            End If


            With frmCerrarCasoCRM
                ' The generating user comes from the grid's current row, while the folio comes
                ' from the FolioCaso field that VerDetalle set.
                .txtId_Genera.Text = CStr(Grid.Rows.Item(Grid.CurrentCell.RowIndex).Cells("colId_Genero").Value)
                .txtFolioCaso.Text = Trim(FolioCaso)
                .txtIdCliente.Text = Trim(TxtIdCliente.Text)
                .txtGeneraCaso.Text = txtGeneroCaso.Text
                .txtNuevoEstatus.Text = "FINALIZADO"
                .OptFinalizado.Checked = True
                .ShowDialog()

                ' RefrescaEstatusCasoNew and EstatusCasoNew are read after the dialog closes. Row
                ' Fila from VerDetalle is recoloured: ACTIVO green, DETENIDO yellow, CANCELADO
                ' pink, RECHAZADO red, and FINALIZADO or any other value white.
                If RefrescaEstatusCasoNew Then
                    ' Appending an empty string turns a Nothing status into an empty string before
                    ' it is stored in the cell.
                    Grid.Rows(Fila).Cells("ColEstatus").Value = EstatusCasoNew & ""

                    Select Case Trim(EstatusCasoNew)
                        Case "CANCELADO"
                            Grid.Rows(Fila).DefaultCellStyle.BackColor = Color.LightPink
                        Case "ACTIVO"
                            Grid.Rows(Fila).DefaultCellStyle.BackColor = Color.LightGreen
                        Case "DETENIDO"
                            Grid.Rows(Fila).DefaultCellStyle.BackColor = Color.Yellow
                        Case "RECHAZADO"
                            Grid.Rows(Fila).DefaultCellStyle.BackColor = Color.Red
                        Case "FINALIZADO"
                            Grid.Rows(Fila).DefaultCellStyle.BackColor = Color.White
                        Case Else
                            Grid.Rows(Fila).DefaultCellStyle.BackColor = Color.White
                    End Select
                End If

            End With
        Else
            ' With an empty folio box, nothing is concluded and the user is asked to pick a valid
            ' row.
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub

        End If

    End Sub

End Class
