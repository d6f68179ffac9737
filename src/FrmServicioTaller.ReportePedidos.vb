' Manages the workshop-order grid of the service form and prints its orders. ChecaPedido acts on a
' click in GridPedidos: the order column opens the order for editing, and the authorization column
' confirms it through ActualizaAutorizacion. The fields sPedido and TipoPedido are set from the
' selected grid row, by ChecaPedido or GeneraReportePedidos, and the article buttons later read
' them. GeneraReportePedidos checks the order's status and fills dtTempPedidosAlmacen through
' CargarDatosReporte. It then loads a Crystal Reports file and binds it to that table before
' showing the viewer.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports System.Data.SqlClient
Partial Public Class FrmServicioTaller
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Columna is the index of the clicked column, but the row always comes from
    ''' GridPedidos.CurrentCell. The shared fields are refreshed before the column is tested, so a
    ''' click on any other column still updates them and does nothing else.
    ''' </summary>
    Private Sub ChecaPedido(ByVal Columna As Integer)
        Dim Total_Precio As Double = 0, Total_Costo As Double = 0, Total_Articulos As Integer = 0

        ' Each cell must hold a value, because calling ToString on a cell whose Value is Nothing
        ' raises an exception.
        NetVariables.NumPedido = UCase(Trim(GridPedidos.Rows(GridPedidos.CurrentCell.RowIndex).Cells("ColPedido").Value.ToString))

        ' The database value for the order is kept in the form-level fields
        ' ConfirmoPedidoSolicitud and EstatusPedidoSolicitud, separately from the grid.
        ConfirmoPedidoSolicitud = Conexiones.DameValorPedidoTaller(NetVariables.NumPedido, "CONFIRMO")
        EstatusPedidoSolicitud = Conexiones.DameValorPedidoTaller(NetVariables.NumPedido, "ESTATUS")

        TipoPedido = Trim(GridPedidos.Rows(GridPedidos.CurrentCell.RowIndex).Cells("ColTipo").Value.ToString)
        DeptoPedido = Trim(GridPedidos.Rows(GridPedidos.CurrentCell.RowIndex).Cells("ColTipo").Value.ToString)
        sPedido = Trim(GridPedidos.Rows(GridPedidos.CurrentCell.RowIndex).Cells("ColPedido").Value.ToString)
        Total_Articulos = GridPedidos.Rows(GridPedidos.CurrentCell.RowIndex).Cells("Articulos").Value
        Total_Costo = GridPedidos.Rows(GridPedidos.CurrentCell.RowIndex).Cells("CostoTotal").Value
        Total_Precio = GridPedidos.Rows(GridPedidos.CurrentCell.RowIndex).Cells("PrecioVentaTotal").Value

        Me.chk_EsPropia2.Checked = Me.chk_EsPropia1.Checked
        Select Case GridPedidos.Columns(Columna).Name.Trim.ToUpper
            Case "COLPEDIDO"
                ' Set before the type test, so both the MO path and the article path carry this
                ' action code.
                NetVariables.AccionPedidos = 2
                ' MO orders bypass the article grid: they fill txtPedidoMO, switch to TabMO and
                ' reload the bitacora grid, leaving the article buttons as they were.
                If TipoPedido.Trim.ToUpper = "MO" Then
                    iSelectTab = 1
                    txtPedidoMO.Text = sPedido
                    SSTab.SelectedTab = TabMO
                    Call ActivaControlesMO()
                    Call RellenaGridBitacora()
                    Exit Sub
                Else
                    NetVariables.Fila = Me.GridPedidos.CurrentCell.RowIndex
                    Columna = Me.GridPedidos.CurrentCell.ColumnIndex
                    ' Article edits are allowed only while status is CAPTURA and Confirmo is not
                    ' SI. For example, CAPTURA with NO enables all four buttons, while ACTUALIZAD
                    ' or a confirmed order leaves only Consulta enabled.
                    If (Trim(UCase(Conexiones.DameValorPedidoTaller(sPedido, "ESTATUS"))) <> "CAPTURA" Or Trim(UCase(Conexiones.DameValorPedidoTaller(sPedido, "CONFIRMO"))) = "SI") Then
                        CmdAgregaArticulos.Enabled = False
                        CmdModificaArticulos.Enabled = False
                        CmdConsultaArticulos.Enabled = True
                        CmdQuitaArticulos.Enabled = False
                    Else
                        CmdAgregaArticulos.Enabled = True
                        CmdModificaArticulos.Enabled = True
                        CmdConsultaArticulos.Enabled = True
                        CmdQuitaArticulos.Enabled = True
                    End If
                    Call RellenaGridPedidosArti()
                    ResetTABS(1)
                    Me.Text = My.Application.Info.ProductName & "( Modificar Pedido De " & " " & TipoPedido & " de Servicio : " & sPedido & " )"
                    Exit Sub
                End If
            ' Authorizing needs status CAPTURA and an unconfirmed order. The grid is reloaded only
            ' when the update reports success.
            Case "AUTORIZACION"
                If Trim(UCase(Conexiones.DameValorPedidoTaller(sPedido, "ESTATUS"))) <> "CAPTURA" Then
                    MsgBox("La Solicitud No Tiene Estatus de Captura, No Es Posible Autorizarla", MsgBoxStyle.Critical, "Estatus Incorrecto")
                    Exit Sub
                End If
                If Trim(UCase(Conexiones.DameValorPedidoTaller(sPedido, "CONFIRMO"))) = "SI" Then
                    MsgBox("La Solicitud de Compra Ya Esta Autorizada", MsgBoxStyle.Critical, "Estatus Incorrecto")
                    Exit Sub
                End If
                If ActualizaAutorizacion(1, sPedido.Trim, "AGREGAR") Then
                    MsgBox("El pedido se Autorizo satisfactoriamente ", MsgBoxStyle.Information, "Estatus de Solicitud Actualizado")
                    Call RellenaGridPedidos()
                End If
                Exit Sub
        End Select

    End Sub
    Private Function ActualizaAutorizacion(ByVal iOpc As Integer, ByVal sPedido As String, ByVal TipoAutorizacion As String) As Boolean
        ' Any runtime error jumps to mError, which rolls back, shows the message and leaves the
        ' result False.
        On Error GoTo mError

        Dim CmdAut As SqlCommand, STrAut As String = "", Trans As SqlTransaction
        Dim sSql As String

        ActualizaAutorizacion = False 'Inicializamos la funcion 
        Conexiones.Glb_cnnServer.Dispose() : Trans = Conexiones.Glb_cnnServer.BeginTransaction   'Iniciamos la transaccion

        sSql = " Update PedidosTaller Set Confirmo ='" & IIf(iOpc = 1, "SI", "CANCPOS") & "',codigoAutorizacion=0"
        sSql += " , Autoriza = @Autoriza ,"
        If iOpc = 1 Then
            If TipoAutorizacion.Trim.ToUpper = "AGREGAR" Then
                ' Only TRASLADO rows move to ACTUALIZAD; every other type keeps its current
                ' status.
                sSql += " estatus = (case when Tipo='TRASLADO' THEN 'ACTUALIZAD' ELSE estatus END) "
            ElseIf TipoAutorizacion.Trim.ToUpper = "CANCELAR" Then
                sSql += " estatus = 'CANCELADO'"
            End If
        End If
        sSql += " Where Pedido = @Pedido"

        ' The command must be enlisted in Trans, because the connection has a pending transaction.
        CmdAut = New SqlCommand(sSql, Conexiones.Glb_cnnServer) : CmdAut.Transaction = Trans
        CmdAut.Parameters.AddWithValue("@Autoriza", NetVariables.Glb_Id_Usuario)
        CmdAut.Parameters.AddWithValue("@Pedido", sPedido.Trim)

        ' TotalizaServicioTaller runs after the commit, so its work is not part of this
        ' transaction.
        CmdAut.ExecuteNonQuery() : Trans.Commit()   'Si no hubo error, Hacemos permanentes los datos
        TotalizaServicioTaller(TxtMovimiento.Text)
        Return True

mError:
        ActualizaAutorizacion = False
        If Trans IsNot Nothing Then Trans.Rollback() 'Deshacemos los datos
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error al intentar actualizar el estatus de la Solicitud de Autorizacion del pedido Taller)")
    End Function

    ''' <summary>
    ''' Action code 4 travels through NetVariables to the default FrmPedidoArticulosTaller instance.
    ''' That form is shown modally and disposed, so the next use gets a fresh instance. The article
    ''' grid is then reloaded.
    ''' </summary>
    Private Sub CmdQuitaArticulos_Click(sender As System.Object, e As System.EventArgs) Handles CmdQuitaArticulos.Click
        ' Only checks that the grid has rows; the article comes from the current cell's row.
        If GridArti.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If

        NetVariables.AccionArticulosPedidoSDet = 4
        Dim sArticulo2 As String = Trim(GridArti.Rows(GridArti.CurrentCell.RowIndex).Cells("Articulo").Value.ToString)
        With FrmPedidoArticulosTaller
            .TxtArticulo.Text = Trim(sArticulo2)
            .TxtSucursal.Text = Trim(TxtProveedor.Text)
            .TxtPedido.Text = Trim(sPedido)
            .TxtFormato.Text = TipoPedido.Trim.ToUpper
            .txtId_Cliente.Text = TxtIdCliente.Text.Trim
            .ShowDialog()
            .Dispose()
        End With
        Call RellenaGridPedidosArti()
    End Sub

    ''' <summary>
    ''' Same hand-off as the remove button, but with action code 3 and no grid reload afterwards.
    ''' </summary>
    Private Sub CmdConsultaArticulos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdConsultaArticulos.Click

        If GridArti.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If

        NetVariables.AccionArticulosPedidoSDet = 3
        Dim sArticulo2 As String = Trim(GridArti.Rows(GridArti.CurrentCell.RowIndex).Cells("Articulo").Value.ToString)
        With FrmPedidoArticulosTaller
            .TxtArticulo.Text = Trim(sArticulo2)
            .TxtSucursal.Text = Trim(TxtProveedor.Text)
            .TxtPedido.Text = Trim(sPedido)
            .TxtFormato.Text = TipoPedido.Trim.ToUpper
            .txtId_Cliente.Text = TxtIdCliente.Text.Trim
            .ShowDialog()
            .Dispose()
        End With

    End Sub

    ''' <summary>
    ''' iOpcion 1 asks EstableceSqlReporte for query 3 and any other value asks for query 1. It
    ''' fills dtTempPedidosAlmacen and returns True only when the reader yields at least one row, so
    ''' an empty result returns False.
    ''' </summary>
    Private Function CargarDatosReporte(ByVal iOpcion As Integer, ByVal Pedido1 As String, ByVal Tipo As String) As Boolean
        On Error GoTo mError
        Dim Buscar_Rep As SqlCommand, Reader_Rep As SqlDataReader, Str_Qry As String

        If iOpcion = 1 Then
            Str_Qry = EstableceSqlReporte(3)
        Else
            Str_Qry = EstableceSqlReporte(1)
        End If

        CargarDatosReporte = False
        Buscar_Rep = New SqlCommand(Str_Qry, Conexiones.Glb_cnnServer)
        Reader_Rep = Buscar_Rep.ExecuteReader : Me.Cursor = Cursors.WaitCursor

        ' Falls back to the global company id when none is set. DatosEmpresa then loads the
        ' company globals that are copied into every row below.
        If sEmpresa.Trim.Length = 0 Then
            sEmpresa = NetVariables.Glb_Id_Empresa
        End If

        Conexiones.DatosEmpresa(Trim(sEmpresa))
        ' Earlier rows are cleared so the report shows only this query's results.
        dtTempPedidosAlmacen.Rows.Clear()

        If Reader_Rep.HasRows Then
            Do While Reader_Rep.Read
                rowTemp = dtTempPedidosAlmacen.NewRow

                rowTemp("Id_Empresa") = Trim$(Reader_Rep!id_Empresa)
                rowTemp("Taller") = Trim$(Reader_Rep!Taller)
                rowTemp("Almacen") = Trim$(Reader_Rep!Almacen)
                rowTemp("Movimiento") = Trim$(Reader_Rep!Movimiento)
                rowTemp("Folio") = Trim$(Reader_Rep!Folio)
                ' Dates are stored as text in yyyy/MM/dd form, not as date values.
                rowTemp("FechaRecepcion") = Format(Reader_Rep!FechaRecepcion, "yyyy/MM/dd")
                rowTemp("Id_Maquinaria") = Reader_Rep!Id_Maquinaria
                rowTemp("TipoMaquinaria") = Trim$(Reader_Rep!TipoMaquinaria)
                rowTemp("Marca") = Trim$(Reader_Rep!Marca)
                rowTemp("Modelo") = Trim$(Reader_Rep!Modelo)
                rowTemp("Serie") = Trim$(Reader_Rep!Serie)
                rowTemp("Id_Cliente") = Trim$(Reader_Rep!Id_Cliente)
                rowTemp("Cliente") = Trim$(Reader_Rep("Cliente").ToString.ToUpper)
                rowTemp("DirCliente") = Trim$(Reader_Rep("DirCliente").ToString.ToUpper)
                rowTemp("RFC_Cli") = Trim$(Reader_Rep!RFC_Cli)
                rowTemp("Concepto") = Trim$(Reader_Rep!Concepto)

                rowTemp("NombreEmpresa") = Trim$(NetVariables.GLb_NombreEmpresa.ToUpper)
                rowTemp("CiudadEmpresa") = Trim$(NetVariables.Glb_CiudadEdoPaisEmpresa.ToUpper)
                rowTemp("DireccionEmpresa") = Trim$(NetVariables.Glb_DomicilioEmpresa.ToUpper)
                rowTemp("RFCEmpresa") = Trim$(NetVariables.Glb_Rfc_Empresa.ToUpper)
                rowTemp("TelefonoEmpresa") = Trim$(NetVariables.Glb_TelefonoEmpresa)
                rowTemp("Mecanico") = Trim$(Reader_Rep("Mecanico").ToString.ToUpper)
                rowTemp("Caso") = Trim$(Reader_Rep("Caso").ToString.ToUpper)
                ' Option 1 has no order date of its own, so the reception date fills FechaPedido.
                If iOpcion = 1 Then
                    rowTemp("FechaPedido") = Format(Reader_Rep!FechaRecepcion, "yyyy/MM/dd")

                End If
                If iOpcion = 2 Then

                    rowTemp("Pedido") = Trim$(Reader_Rep!Pedido)

                    rowTemp("FechaPedido") = Format(Reader_Rep!FechaPedido, "yyyy/MM/dd")
                    rowTemp("Articulo") = Trim$(Reader_Rep!Articulo)
                    rowTemp("Descripcion") = Trim$(Reader_Rep!Descripcion)
                    ' Amounts become text with two decimals, so 1234.5 gives "1,234.50" under a
                    ' culture that groups with commas.
                    rowTemp("Cantidad") = FormatNumber(Reader_Rep.Item("Cantidad"), 2)
                    rowTemp("Entregada") = FormatNumber(Reader_Rep.Item("Entregada"), 2)
                    rowTemp("Pendiente") = FormatNumber(Reader_Rep.Item("Pendiente"), 2)
                    rowTemp("Devuelta") = FormatNumber(Reader_Rep.Item("Devuelta"), 2)
                    rowTemp("Precio") = FormatNumber(Reader_Rep.Item("Precio"), 2)
                    rowTemp("Impuesto") = FormatNumber(Reader_Rep.Item("Impuesto"), 2)
                    rowTemp("Importe") = FormatNumber(Reader_Rep.Item("Importe"), 2)
                    rowTemp("Solicita") = Trim$(Reader_Rep("Solicitante").ToString.ToUpper)
                    rowTemp("Autorizo") = Trim$(Reader_Rep("Autorizo").ToString.ToUpper)
                    ' CodDwhPedido is the CodDWH cell read in GeneraReportePedidos. A numeric
                    ' value prints the code and the authorizer, e.g. code 57 gives "'Autorizacion
                    ' = 57 Por ' followed by the Autorizo value", quotes included.
                    If IsNumeric(CodDwhPedido) Then
                        rowTemp("Autorizacion") = "'" & "Autorizacion = " & Reader_Rep("CodigoAutorizacion").ToString & " Por " & Reader_Rep("Autorizo").ToString & "'"
                    Else
                        rowTemp("Autorizacion") = "'" & "Autorizacion ORDEN" & "'"
                    End If

                End If
                dtTempPedidosAlmacen.Rows.Add(rowTemp) 'Agregamos la fila a la tabla
            Loop
            CargarDatosReporte = True
        End If
        Me.Cursor = Cursors.Default
        Call Reader_Rep.Close() : Buscar_Rep = Nothing : Reader_Rep = Nothing

        Exit Function
' The error path restores the cursor and closes the reader if it was opened, so a failed load
' never leaves it open.
mError:
        Me.Cursor = Cursors.Default
        If Reader_Rep IsNot Nothing Then Reader_Rep.Close()
        Buscar_Rep = Nothing : Reader_Rep = Nothing
        CargarDatosReporte = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( GeneraReportePedidos)")
    End Function


    ''' <summary>
    ''' Reads the selected GridPedidos row into the shared fields first, because CargarDatosReporte
    ''' uses CodDwhPedido and sEmpresa from them.
    ''' </summary>
    Private Sub GeneraReportePedidos()
        NetVariables.NumPedido = UCase(Trim(GridPedidos.Rows(GridPedidos.CurrentCell.RowIndex).Cells("ColPedido").Value.ToString))

        TipoPedido = Trim(GridPedidos.Rows(GridPedidos.CurrentCell.RowIndex).Cells("ColTipo").Value.ToString)


        ConfirmoPedidoSolicitud = Conexiones.DameValorPedidoTaller(NetVariables.NumPedido, "CONFIRMO")
        EstatusPedidoSolicitud = Conexiones.DameValorPedidoTaller(NetVariables.NumPedido, "ESTATUS")


        DeptoPedido = Trim(GridPedidos.Rows(GridPedidos.CurrentCell.RowIndex).Cells("ColTipo").Value.ToString)
        sPedido = Trim(GridPedidos.Rows(GridPedidos.CurrentCell.RowIndex).Cells("ColPedido").Value.ToString)
        CodDwhPedido = Trim(GridPedidos.Rows(GridPedidos.CurrentCell.RowIndex).Cells("CodDWH").Value.ToString)
        sEmpresa = TxtEmpresa.Text.Trim


        ' The status is compared exactly as DameValorPedidoTaller returned it. ACTUALIZAD stops
        ' printing unless the type is MO or TRASLADO.
        If EstatusPedidoSolicitud = "ACTUALIZAD" And TipoPedido <> "MO" And TipoPedido <> "TRASLADO" Then
            MsgBox("El Pedido No Tiene Estatus de Captura, No Es Posible Imprimirlo", MsgBoxStyle.Critical, "Estatus Incorrecto")
            Exit Sub
        End If

        If MsgBox("Deseas Imprimir el Pedido " & UCase(Trim(TipoPedido)) & " del  Servicio : " & Me.TxtFolioServicio.Text & " con Folio " & sPedido, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Generar Reporte") = MsgBoxResult.Yes Then
            ' Always loads the order-line data (option 2). Nothing is shown if the query failed or
            ' returned no rows.
            If Not CargarDatosReporte(2, Trim(sPedido), Trim(TipoPedido)) Then Exit Sub

            Dim FrmVisorReporte As New FrmReporte

            ' TRASLADO orders use the bitacora report and need status ACTUALIZAD, read again from
            ' the database. All other types use the order report.
            If UCase(Trim(TipoPedido)) = "TRASLADO" Then

                NetVariables.NombreReporteCrystal = "rptHojaTallerBitacoraServ.rpt"

                If Trim(UCase(Conexiones.DameValorPedidoTaller(sPedido, "ESTATUS"))) <> "ACTUALIZAD" Then
                    MsgBox("La Solicitud No Tiene Estatus de Captura, No Es Posible Imprimirlo", MsgBoxStyle.Critical, "Estatus Incorrecto")
                    Exit Sub
                End If
            Else

                NetVariables.NombreReporteCrystal = "rptPedidosTallerServicio.rpt"

            End If

            ' The report path is the reports root, then the module folder, then the file name,
            ' joined by backslashes.
            Reporte.Load(NetVariables.GlbRutaAccesoReportes & "\" & NetVariables.Glb_Modulo & "\" & NetVariables.NombreReporteCrystal)

            ' The viewer gets the filled table through Reporte and opens non-modally and
            ' maximized, so the user can keep working in this form.
            Reporte.SetDataSource(dtTempPedidosAlmacen)
            FrmVisorReporte.Visor.ReportSource = Reporte
            FrmVisorReporte.WindowState = FormWindowState.Maximized
            FrmVisorReporte.Show()

        End If

    End Sub
    Private Sub GenerarReporte()

    End Sub
End Class
