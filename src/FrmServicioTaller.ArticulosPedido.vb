' Loads a service order's article lines and labour log into grids, and handles the back, exit,
' cancel and update buttons for the order selected in GridPedidos. The cancel and update paths
' copy the selected row into shared form fields (sPedido, TipoPedido, Fila, Columna,
' AccionPedidos), then check the order against the database before changing its status.
' BtnActualiza depends on ActualizaPedido setting EstatusPedidoNew and RefrescaEstatusPedidoNew,
' so it can patch the grid row without reloading it. Queries run on Glb_cnnServer with parameters,
' and errors are shown in message boxes instead of being raised to the caller.
Imports System.Data.SqlClient
Partial Public Class FrmServicioTaller
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rebuilds GridArti from the detail lines of the order held in sPedido, so sPedido must be set
    ''' before this is called. Lines come back ordered by Renglon. Quantities are shown with 4
    ''' decimals and money amounts with 2.
    ''' </summary>
    Private Sub RellenaGridPedidosArti()
        ' Any runtime error jumps to the handler at the end, which closes the reader if it was
        ' opened, restores the cursor and shows the message.
        On Error GoTo Err_RellenaGrid

        Dim sSql As String = ""
        sSql = sSql & "  Select Renglon,Pd.Factura,Pd.Cotizacion, Pd.Articulo,Pd.Descripcion,pd.Estatus,"
        sSql = sSql & " Pd.Costo, Pd.PrecioVenta, Pd.ImporteCosto, Pd.ImportePrecioVenta,"
        sSql = sSql & " Pd.Iva, Pd.ImpIvacosto, Pd.ImpIvaPrecioVenta, Pd.Pedida, Pd.Recibida, Pd.Pendiente, Pd.Devuelta,"
        sSql = sSql & " Pd.SubtotalCosto, Pd.SubtotalPrecioVenta"
        sSql = sSql & " From  PedidosTallerDet PD "
        sSql = sSql & " Where "
        sSql = sSql & "  Pd.Pedido= @Pedido   "
        sSql = sSql & " Order By Pd.Renglon Asc   "

        ' The wait cursor is set before the query runs, so it stays visible while the reader is
        ' being opened and read.
        Me.Cursor = Cursors.WaitCursor
        Dim Cmd = New SqlClient.SqlCommand(sSql, Glb_cnnServer())
        Cmd.Parameters.AddWithValue("@Pedido", Trim(sPedido))
        Dim Rs As SqlClient.SqlDataReader = Cmd.ExecuteReader
        ' The grid is cleared even when the order has no lines, so an empty order leaves an empty
        ' grid rather than the previous order's rows.
        GridArti.Rows.Clear()
        If Rs.HasRows Then
            While Rs.Read

                ' The argument order must match the grid's column order, not the SELECT order:
                ' Pedida follows Descripcion, and Recibida, Pendiente and Devuelta come last.
                GridArti.Rows.Add(Trim(Rs("Renglon")),
                                 Trim(Rs("Factura")),
                                 Trim(Rs("Cotizacion")),
                                 Trim(Rs("Articulo")),
                                 Trim(Rs("Descripcion")),
                                  FormatNumber(Rs("Pedida"), 4),
                                  FormatNumber(Rs("Costo"), 2),
                                  FormatNumber(Rs("PrecioVenta"), 2),
                                  FormatNumber(Rs("ImporteCosto"), 2),
                                  FormatNumber(Rs("ImportePrecioVenta"), 2),
                                  FormatNumber(Rs("Iva"), 2),
                                  FormatNumber(Rs("ImpIvacosto"), 2),
                                  FormatNumber(Rs("ImpIvaPrecioVenta"), 2),
                                  FormatNumber(Rs("SubtotalCosto"), 2),
                                  FormatNumber(Rs("SubtotalPrecioVenta"), 2),
                                  FormatNumber(Rs("Recibida"), 4),
                                  FormatNumber(Rs("Pendiente"), 4),
                                  FormatNumber(Rs("devuelta"), 4)
                                 )

                ' Each row is styled right after it is added, so the last index (Rows.Count - 1)
                ' is always the row just read. Status is compared trimmed and upper-cased, so
                ' "cancelado " also matches.
                If Rs("Estatus").trim.ToString().ToUpper() = "CANCELADO" Or Rs("Estatus").trim.ToString().ToUpper() = "ELIMINADO" Then
                    GridArti.Rows(GridArti.Rows.Count - 1).DefaultCellStyle.BackColor = Color.DarkRed
                    GridArti.Rows(GridArti.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.White
                End If


                ' A line with zero ordered quantity is shaded silver. Otherwise the row gets a
                ' white background, unless it was marked dark red above.
                If CDec(Rs("Pedida")) = 0 Then
                    ' This replaces a dark red background set above, so a cancelled line with
                    ' Pedida 0 shows silver and keeps its white text.
                    GridArti.Rows(GridArti.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Silver
                ElseIf GridArti.Rows(GridArti.Rows.Count - 1).DefaultCellStyle.BackColor <> Color.DarkRed Then
                    GridArti.Rows(GridArti.Rows.Count - 1).DefaultCellStyle.BackColor = Color.White
                End If

            End While
        End If
        Me.Cursor = Cursors.Default
        Rs.Close()
        Exit Sub
Err_RellenaGrid:
        ' Rs is Nothing here when the failure happened before ExecuteReader returned, so only an
        ' opened reader is closed.
        If Rs IsNot Nothing Then Rs.Close()
        Me.Cursor = Cursors.Default
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error (RellenaGridPedidosArti)")
    End Sub

    ''' <summary>
    ''' Fills GridMO with the labour entries of the order typed in txtPedidoMO whose header
    ''' Movimiento matches txtServicioMO, ordered by date. Only entries with Estatus 'Activo' are
    ''' read, and the inner join to Nom_Empleados drops any entry whose employee has no matching
    ''' row.
    ''' </summary>
    Private Sub RellenaGridBitacora()
        On Error GoTo Err_RellenaGrid
        Dim Cmd As SqlClient.SqlCommand
        Dim Rs As SqlClient.SqlDataReader

        Dim sSql As String = ""
        sSql = sSql & " Select M.Pedido,M.Renglon,Coalesce(M.Clasificacion,'') as Clasificacion,Coalesce(M.Tipo,'') as Tipo, M.Descripcion,M.Fecha,M.HrInicio,M.HrFin,M.Horas,M.HorasFacturables,"
        sSql = sSql & " M.PrecioVenta,M.ImportePrecioVenta,M.Iva,M.ImpIvaPrecioVenta,M.SubtotalPrecioVenta ,M.Fum,M.Id_Usuario,"
        sSql = sSql & " E.Nombre as Empleado,M.Horas,M.HorasFacturables "
        sSql = sSql & " From PedidosTaller p       "
        sSql = sSql & " inner join PedidosTallerMO M on P.Pedido=M.Pedido and M.Estatus='Activo'"
        sSql = sSql & " inner join Nom_Empleados E on E.Id_Empleado = M.Id_Empleado           "
        sSql = sSql & " Where P.Movimiento=@Movimiento"
        sSql = sSql & " And M.Pedido=@Pedido"
        sSql = sSql & " Order By M.Fecha "


        Cmd = New SqlClient.SqlCommand(sSql, Glb_cnnServer())
        Cmd.Parameters.AddWithValue("@Movimiento", txtServicioMO.Text.Trim)
        Cmd.Parameters.AddWithValue("@Pedido", txtPedidoMO.Text.Trim)
        Rs = Cmd.ExecuteReader

        ' Unlike RellenaGridPedidosArti, the wait cursor is set only after the query has already
        ' run.
        Me.Cursor = Cursors.WaitCursor
        GridMO.Rows.Clear()
        If Rs.HasRows Then
            While Rs.Read
                ' Fecha is shown as day/month/year and fum with the time to the second. Hours and
                ' amounts are added as raw database values, without the fixed-decimal formatting
                ' used in GridArti.
                GridMO.Rows.Add(Convert.ToInt32(Rs("Renglon")),
                                         Format(Rs("Fecha"), "dd/MM/yyyy"),
                                         Trim(Rs("Clasificacion")),
                                         Trim(Rs("Tipo")),
                                         Trim(Rs("Empleado")),
                                         Rs("HrInicio"),
                                         Rs("HrFin"),
                                         Rs("Horas"),
                                         Rs("HorasFacturables"),
                                         Trim(Rs("Descripcion")),
                                         Rs("PrecioVenta"),
                                         Rs("ImportePrecioVenta"),
                                         Rs("Iva"),
                                         Rs("ImpIvaPrecioVenta"),
                                         Rs("SubtotalPrecioVenta"),
                                         Format(Rs("fum"), "dd/MM/yyyy HH:mm:ss"),
                                         Trim(Rs("Id_Usuario")),
                                         Rs("Pedido")
                                    )
            End While
        End If
        Me.Cursor = Cursors.Default

        Rs.Close()
        Rs = Nothing
        Cmd = Nothing

        Exit Sub
Err_RellenaGrid:
        If Rs IsNot Nothing Then Rs.Close()
        Rs = Nothing
        Cmd = Nothing
        Me.Cursor = Cursors.Default
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error (RellenaGrid)")
    End Sub

    Private Sub CmdRegresar_Click(sender As Object, e As EventArgs) Handles CmdRegresar.Click

        ' ResetTABS must run before the IsDisposed check, because it is the step that can close
        ' the form. The remaining calls restore the buttons, the title and the controls only when
        ' the form is still open.
        Reset()
        ResetTABS(2)
        ' Going back from the services tab (after Eliminar) closes the screen: nothing is left to show.
        If Me.IsDisposed Then Exit Sub
        ActivaAcciones()
        DesActivaOpciones()
        ' The title goes back to the product name from the application's assembly information.
        Me.Text = My.Application.Info.ProductName
        DesActivaControles()

    End Sub

    Private Sub CmdSalir_Click(sender As Object, e As EventArgs) Handles CmdSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancels the selected order after a chain of gates, each ending the routine on failure. The
    ''' client status must be NORMAL, a row must be selected, and the order must not already be
    ''' cancelled. The user must confirm, no article may be invoiced, and the order must pass the
    ''' capture check. After a second confirmation, ActualizaAutorizacion performs the cancellation.
    ''' </summary>
    Private Sub CmdCancelar_Click(sender As Object, e As EventArgs) Handles CmdCancelar.Click
        ' The check below reads Glb_EstatusCliente after this call. Any value other than NORMAL,
        ' ignoring case and spaces, stops the cancellation.
        TraerEstatusCliente(TxtIdCliente.Text)
        If UCase(Trim(Glb_EstatusCliente)) <> "NORMAL" Then
            MsgBox("EL Cliente tiene estatus " & Glb_EstatusCliente & " no es posible continuar , verifiquelo con el depto Cobranza", MsgBoxStyle.Exclamation, "Estatus Cliente Incorrecto")
            Exit Sub
        End If

        If GridPedidos.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If

        Dim Totales_Costo As Double
        Dim Totales_Precio As Double
        Dim Articulos As Integer = 0
        ' AccionPedidos is set to 5 before any check runs, so it keeps that value even when a
        ' later check exits early.
        AccionPedidos = 5

        ' Order number, type and status come from the row that holds the current cell, not from a
        ' click argument.
        sPedido = Trim(GridPedidos.Rows(GridPedidos.CurrentCell.RowIndex).Cells("ColPedido").Value.ToString)
        TipoPedido = Trim(GridPedidos.Rows(GridPedidos.CurrentCell.RowIndex).Cells("ColTipo").Value.ToString)
        EstatusPedido = Trim(GridPedidos.Rows(GridPedidos.CurrentCell.RowIndex).Cells("Estatus").Value.ToString)

        Articulos = GridPedidos.Rows(GridPedidos.CurrentCell.RowIndex).Cells("Articulos").Value
        Totales_Costo = GridPedidos.Rows(GridPedidos.CurrentCell.RowIndex).Cells("CostoTotal").Value
        Totales_Precio = GridPedidos.Rows(GridPedidos.CurrentCell.RowIndex).Cells("PrecioVentaTotal").Value

        sEmpresa = Trim(TxtEmpresa.Text)
        sSucursal = Trim(TxtProveedor.Text)
        ' Fila and Columna keep the selected position in shared fields for other routines of the
        ' form.
        Fila = GridPedidos.CurrentCell.RowIndex
        Columna = GridPedidos.CurrentCell.ColumnIndex

        If EstatusPedido.Trim().ToUpper() = "CANCELADO" Then
            MsgBox("El Pedido  : " & sPedido & " ya ha sido cancelado anteriormente", MsgBoxStyle.Information, "Cancelacion de Pedido De " + TipoPedido.Trim().ToUpper() + " de Servicio")
            Exit Sub

        End If

        If MsgBox("El Pedido De " + TipoPedido.Trim().ToUpper() + " de Servicio  : " & sPedido & " Presenta un Estatus de :" & EstatusPedido & " , Estas seguro de querer cancelarlo?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Cancelacion de Pedido De " + TipoPedido.Trim().ToUpper() + " de Servicio") = MsgBoxResult.No Then Exit Sub

        If RevizarSiHayArtFacturados(sPedido) = True Then
            MsgBox("El Pedido De " + TipoPedido.Trim().ToUpper() + " de Servicio  : " & sPedido & " tiene Articulos Facturados ya ha sido Facturado no se puede ser cancelado", MsgBoxStyle.Information, "Cancelacion de Pedido De " + TipoPedido.Trim().ToUpper() + " de Servicio")
            Exit Sub
        End If

        ' TRASLADO and MO orders skip this check. For any other type, the order is blocked only
        ' when ESTATUS is not CAPTURA and VALOR is not CANCPOS. For example, ESTATUS ACTUALIZAD
        ' with VALOR CANCPOS passes, but ESTATUS ACTUALIZAD with any other VALOR is refused.
        If TipoPedido.Trim().ToUpper() <> "TRASLADO" And TipoPedido.Trim().ToUpper() <> "MO" Then
            If (Trim(UCase(DameValorPedidoTaller(sPedido, "ESTATUS"))) <> "CAPTURA" And Trim(UCase(DameValorPedidoTaller(sPedido, "VALOR"))) <> "CANCPOS") Then
                MsgBox("El Pedido De " + TipoPedido.Trim().ToUpper() + " de Servicio '" & Trim(sPedido) & "' No Presenta un Estatus de 'Captura' O Ya ha sido Actualizado por Almacen, No Puede Ser Eliminado, Sin Embargo Puede Cancelarlo Con La Autorización Correspondiente.", MsgBoxStyle.Information, "Movimiento Debe Estar en Captura")
                Exit Sub
            End If
        End If

        If MsgBox("Deseas Cancelar el Pedido " & TipoPedido & " " & Trim(sPedido), MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Autorizar Cancelacion de Pedido Taller") = MsgBoxResult.Yes Then
            ' The success message and the grid reload happen only when ActualizaAutorizacion
            ' returns True. When it returns False, nothing more is shown here.
            If ActualizaAutorizacion(1, sPedido.Trim, "CANCELAR") Then
                MsgBox("El Pedido se Cancelo satisfactoriamente ", MsgBoxStyle.Information, "Pedido Cancelado")
                RellenaGridPedidos()
            End If
        End If

    End Sub

    Private Sub CmdActualizar_Click(sender As Object, e As EventArgs) Handles CmdActualizar.Click
        Actualiza()
    End Sub

    Private Sub Actualiza()
        BtnActualiza()
    End Sub
    ''' <summary>
    ''' Returns True when at least one line of the order joins to an article flagged inventariable =
    ''' 1. The loop sets the same True for every row, so the result equals HasRows. After an error
    ''' the message is shown and the function returns the Boolean default, False.
    ''' </summary>
    Public Function ArticulosInventariados(sPedido As String) As Boolean
        On Error GoTo Err
        Dim Rs As SqlClient.SqlDataReader
        Dim ssql As String = ""
        ssql = ""
        ssql = ssql & " Select Pd.Articulo From PedidosTallerdet PD inner join alm.Articulos A on PD.Articulo =A.articulo  "
        ssql = ssql & " Where PD.Pedido = @Pedido"
        ssql = ssql & " and a.inventariable=1 "

        Dim SQLcomm As New SqlClient.SqlCommand(ssql, Glb_cnnServer)
        SQLcomm.Parameters.AddWithValue("@Pedido", Trim(sPedido))
        Rs = SQLcomm.ExecuteReader

        If Rs.HasRows Then
            While Rs.Read
                ArticulosInventariados = True
            End While
        Else
            ArticulosInventariados = False
        End If
        Rs.Close()
        SQLcomm = Nothing
        Rs = Nothing
        Exit Function
Err:
        SQLcomm = Nothing
        Rs = Nothing
        MsgBox(Err.Description, MsgBoxStyle.Exclamation, "Error al Verificar articulos Entregados")
    End Function

    ''' <summary>
    ''' Marks the selected order as updated. It first checks that a row is selected, that no line
    ''' holds an inventoriable article, that ESTATUS is CAPTURA and CONFIRMO is SI, and that the
    ''' user confirms. After ActualizaPedido succeeds, it patches the status of the same grid row.
    ''' </summary>
    Private Sub BtnActualiza()
        If GridPedidos.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If
        AccionPedidos = 6

        sPedido = Trim(GridPedidos.Rows(GridPedidos.CurrentCell.RowIndex).Cells("ColPedido").Value.ToString)
        TipoPedido = Trim(GridPedidos.Rows(GridPedidos.CurrentCell.RowIndex).Cells("ColTipo").Value.ToString)
        Fila = GridPedidos.CurrentCell.RowIndex
        Columna = GridPedidos.CurrentCell.ColumnIndex

        If ArticulosInventariados(sPedido) Then
            MsgBox("Imposible Actualizar Pedido de " + TipoPedido.Trim().ToUpper() + " de Servicio de Taller, Existen Articulos Inventariables", MsgBoxStyle.Exclamation, "Articulos Inventariables")
            Exit Sub
        End If

        ' When a status check fails, Reset runs before the message is shown.
        If (Trim(UCase(DameValorPedidoTaller(sPedido, "ESTATUS"))) <> "CAPTURA") Then
            Reset()
            MsgBox("El Pedido De " + TipoPedido.Trim().ToUpper() + " de Servicio Seleccionado : " & sPedido & " No Presenta un Estatus de Captura, no es Posible Actualizarlo", MsgBoxStyle.Critical, "Estatus Incorrecto")
            Exit Sub
        End If
        If (Trim(UCase(DameValorPedidoTaller(sPedido, "CONFIRMO"))) <> "SI") Then
            Reset()
            MsgBox("El Pedido De " + TipoPedido.Trim().ToUpper() + " de Servicio Seleccionado : " & sPedido & " No Presenta un Estatus de Confirmacion 'SI', no es Posible Actualizarlo", MsgBoxStyle.Critical, "Estatus Incorrecto")
            Exit Sub
        End If

        If MsgBox("Deseas Actualizar El Pedido : " & Trim(sPedido), MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Actualizar Pedido") = MsgBoxResult.No Then Exit Sub
        If ActualizaPedido(Trim(TxtEmpresa.Text), Trim(TxtProveedor.Text), Trim(sPedido)) Then
            MsgBox("El Pedido '" & Trim(sPedido) & "' Se ha Actualizado Satisfactoriamente", MsgBoxStyle.Information, "Proceso de Actualización")
            DesActivaOpciones()

            ' The row at Fila gets the new status without a full reload. If(EstatusPedidoNew, "")
            ' writes an empty string when the status is Nothing.
            If RefrescaEstatusPedidoNew Then
                GridPedidos.Rows(Fila).Cells("Estatus").Value = If(EstatusPedidoNew, "")
                GridPedidos.Rows(Fila).DefaultCellStyle.BackColor = Color.White
            End If

        End If

    End Sub
    ''' <summary>
    ''' Sets an order to ACTUALIZAD. For types other than MO, every detail line is first marked as
    ''' fully received: a line with Pedida 3, Recibida 1 and Pendiente 2 becomes 3, 3 and 0. The
    ''' header is then updated, filtered by the company text box and the order number. Returns True
    ''' only when both steps change at least one row.
    ''' </summary>
    Private Function ActualizaPedido(ByVal Empresa As String, ByVal Sucursal As String, ByVal Pedido As String) As Boolean
        Try
            ActualizaPedido = False
            Dim ssql As String
            Dim Cmd As SqlClient.SqlCommand
            Dim TReg As Integer
            ' The text is compared as stored, without upper-casing, so only the exact value MO
            ' skips the detail update.
            If TipoPedido <> "MO" Then
                ssql = ""
                ssql = ssql & " Update PedidosTallerDet                                 "
                ssql = ssql & " Set Recibida = Pedida ,Pendiente=0 ,Estatus = 'ACTUALIZAD'"
                ssql = ssql & " Where "
                ssql = ssql & " Pedido = @Pedido       "
                Cmd = New SqlClient.SqlCommand(ssql, Glb_cnnServer)
                Cmd.Parameters.AddWithValue("@Pedido", Trim(Pedido))
                TReg = Cmd.ExecuteNonQuery()
                Cmd = Nothing

                ' Zero affected rows counts as failure, so an order with no detail lines stops
                ' here and its header keeps its status.
                If Not (TReg > 0) Then
                    MsgBox("Ocurrió Un Error Al Actualizar Estatus Del Pedido (PedidosDet)", MsgBoxStyle.Critical, "Error En Proceso de Actualización")
                    Exit Function
                End If

            End If

            ssql = ""
            ssql = ssql & " Update PedidosTaller                "
            ssql = ssql & " Set Estatus = 'ACTUALIZAD'   "
            ssql = ssql & " Where Id_Empresa  = @Empresa   "
            ssql = ssql & " And Pedido  = @Pedido          "

            Cmd = New SqlClient.SqlCommand(ssql, Glb_cnnServer)
            Cmd.Parameters.AddWithValue("@Empresa", Trim(TxtEmpresa.Text))
            Cmd.Parameters.AddWithValue("@Pedido", Trim(Pedido))
            TReg = Cmd.ExecuteNonQuery()
            Cmd = Nothing
            If Not (TReg > 0) Then
                MsgBox("Ocurrió Un Error Al Actualizar Estatus Del Pedido ", MsgBoxStyle.Critical, "Error En Proceso de Actualización")
                Exit Function
            End If

            ' These shared fields are what BtnActualiza reads to refresh the grid row after a
            ' successful update.
            EstatusPedidoNew = "ACTUALIZAD"
            RefrescaEstatusPedidoNew = True

            ActualizaPedido = True
        Catch ex As Exception
            ActualizaPedido = False
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( ActualizaPedido )")
        End Try

    End Function
    ''' <summary>
    ''' Only clicks on the Autorizacion, ColPedido or Impr columns reach ChecaPedido. The column
    ''' index passed is taken from the current cell, not from e.ColumnIndex.
    ''' </summary>
    Private Sub GridPedidos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridPedidos.CellContentClick
        If GridPedidos.Rows.Count < 1 Then
            Exit Sub
        End If

        If GridPedidos.Columns(e.ColumnIndex).Name.Trim().ToUpper() = "AUTORIZACION" Or
      GridPedidos.Columns(e.ColumnIndex).Name.Trim().ToUpper() = "COLPEDIDO" Or
      GridPedidos.Columns(e.ColumnIndex).Name.Trim().ToUpper() = "IMPR" Then
            ChecaPedido(GridPedidos.CurrentCell.ColumnIndex)
        End If
    End Sub
End Class
