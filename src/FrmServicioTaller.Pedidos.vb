' Manages the parts requests (pedidos) attached to a workshop service on a Windows form. On load
' it fills the lookup combos and sizes the layout. GridPedidos lists the requests for the current
' movement with status colours and running totals. Requests are created or cancelled with
' parameterized SQL commands on the shared Glb_cnnServer connection. A new request takes a folio
' from sp_IncOperacion and builds its key from a type prefix, the company key and that folio. Two
' operation counters are then advanced, and a zeroed header row is inserted in a transaction
' before the service is re-totalled. The article buttons pass sPedido, TipoPedido, the client and
' the branch to FrmPedidoArticulosTaller with an action code, then reload the article grid.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports ThoughtWorks.QRCode.Codec
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Math


Partial Public Class FrmServicioTaller
    Inherits System.Windows.Forms.Form

#Region "Procedimientos Locales"

#Region "Desactivar o activar los controles para un Pedido/Servicio"
    ''' <summary>
    ''' Puts a request/service into read-only mode by disabling the article buttons and every header
    ''' input: client, machinery, workshop, branch, hours, service type, dates, concepts, staff and
    ''' the inspection checklist fields.
    ''' </summary>
    Private Sub DesActivaControles()
        CmdAgregaArticulos.Enabled = False
        CmdModificaArticulos.Enabled = False
        CmdConsultaArticulos.Enabled = False
        CmdQuitaArticulos.Enabled = False

        TxtId_Cliente.Enabled = False
        BtnBuscaCliente.Enabled = False
        TxtId_Maquinaria.Enabled = False
        BtnBuscaMaquinaria.Enabled = False
        btnBuscaFolioInsMaq.Enabled = False
        CboTaller.Enabled = False
        CboSucursalProveedor.Enabled = False
        txtHorasServicio.Enabled = False


        CboTipoServicio.Enabled = False

        DpFechaRec.Enabled = False
        dpEntrega.Enabled = False

        txtConcepto.Enabled = False
        TxtConcepto_R.Enabled = False
        CboRecibio.Enabled = False
        CboMecanico_R.Enabled = False

        txtSerieInspeccionMaq.Enabled = False
        txtFolioInspeccionMaq.Enabled = False
        txtResponsableCheckList.Enabled = False
        dpFechaChekList.Enabled = False


        btnBuscaFolioInsMaq.Enabled = False
        dpFechaChekList.Enabled = False
        txtHorasServicio.Enabled = False


    End Sub
#End Region


#End Region


#Region "Eventos Del Form, Botones , Menus ... etc"

    Private Sub FrmServicioTaller_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' Any failure jumps to a message box with the error text. The remaining steps are skipped,
        ' so later combos stay empty and iChange stays at 0.
        On Error GoTo Err_Form_Load
        dtpHrInicio.CustomFormat = "HH:mm"
        dtpHrFin.CustomFormat = "HH:mm"
        dtpHrInicio.Format = DateTimePickerFormat.Custom
        dtpHrFin.Format = DateTimePickerFormat.Custom

        Tipo_OrdenesServicio(CboTipoServicio, False)

        CboClasificacionServ.SelectedIndex = 0

        ' iChange stays 0 while every combo below is filled and given its SelectedIndex, and
        ' becomes 1 only after all loading and selection is done.
        iChange = 0

        MovimientoTaller = ""

        CargaMarcasMaquinaria(CboMarcaFiltro, True)
        CargaTiposMaquinaria(CboTipoFiltro, True)
        CargaEmpresas(CboEmpresa, False)
        pubRellenarCboSucursales(CboTallerFiltro, True, Glb_TipoSucursales_Taller)
        pubRellenarCboSucursales(CboTaller, False, Glb_TipoSucursales_Taller)
        pubRellenarCboSucursales(CboSucursalProveedor, False, Glb_TipoSucursales_Clientes)

        ' Model filters are loaded after the type and brand filters because they take those
        ' combos' SelectedValue as input.
        CargaModelosMaquinaria(CboModeloFiltro, CboTipoFiltro.SelectedValue, CboMarcaFiltro.SelectedValue, True)


        CargaEmpleadosTaller(CboRecibio, False, "")
        CargaEmpleadosTaller(CboMecanico_R, False, "Tecnico")
        CargaEmpleadosTaller(CboMecanico, True, "Tecnico")

        DpFecha.Value = Now.Date
        ResetTABS(0)

        DesActivaOpciones()
        CboEstatus.SelectedIndex = 1

        CargaTipoMO(CboTipoMO, False)
        CboClasificacion.SelectedIndex = 0
        iChange = 1

        FormateaGrid()


        Exit Sub
Err_Form_Load:
        MsgBox(Err.Description)
    End Sub

#Region "Eventos Movibles De Los Objetos SSTab Dentro del Form"
    Private Sub FrmServicioTaller_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' Errors from any height assignment are skipped, so the remaining assignments still run on
        ' every resize.
        On Error Resume Next

        ' Heights cascade. The tab control takes the form height minus the options panel and a
        ' 40-pixel margin, and each grid fills the tab minus its own top frame. Example: form 700
        ' and FrmOpcPedidos 100 give SSTab 560; with FrameConsultas at 120, GridServicios gets
        ' 400.
        SSTab.Height = Me.Height - FrmOpcPedidos.Height - 40

        GridServicios.Height = SSTab.Height - FrameConsultas.Height - 40

        GridPedidos.Height = SSTab.Height - FrmDatos.Height - 40

        GridArti.Height = SSTab.Height - FrameAccionesArticulos.Height - 60


    End Sub
#End Region

#End Region

#Region "Cancelar pedido y rechazar"
    ''' <summary>
    ''' Returns True only when the header update changes at least one row. Detail lines are
    ''' cancelled first, filtered by company and request; the header is then cancelled by request
    ''' number alone. The two updates run as separate commands with no transaction, and the company
    ''' filter comes from the sEmpresa field.
    ''' </summary>
    Private Function CancelaPedido(Empresa As String, Sucursal As String, Pedido As String) As Boolean
        Try
            CancelaPedido = False
            Dim StrSQL As String = ""

            StrSQL = ""
            StrSQL = StrSQL & " Update PedidosTallerDet                                 "
            StrSQL = StrSQL & " Set Estatus = 'CANCELADO',"
            StrSQL = StrSQL & " id_usuario = @id_usuario    "
            StrSQL = StrSQL & " Where id_empresa = @id_empresa"
            StrSQL = StrSQL & " And Pedido = @Pedido       "


            Dim cm As SqlCommand

            cm = New SqlCommand(StrSQL, Glb_cnnServer)
            ' If(Glb_Usuario, "") sends an empty string when the user is Nothing, because
            ' AddWithValue with Nothing leaves the parameter without a value and the command
            ' fails.
            cm.Parameters.AddWithValue("@id_usuario", If(Glb_Usuario, ""))
            cm.Parameters.AddWithValue("@id_empresa", Trim(sEmpresa))
            cm.Parameters.AddWithValue("@Pedido", Trim(Pedido))


            cm.ExecuteNonQuery()


            StrSQL = ""
            StrSQL = StrSQL & " Update PedidosTaller Set                            "
            StrSQL = StrSQL & " Estatus = 'CANCELADO',                        "
            StrSQL = StrSQL & " fum = @fum,          "
            StrSQL = StrSQL & " id_usuario = @id_usuario    "
            StrSQL = StrSQL & " Where               "
            StrSQL = StrSQL & " Pedido = @Pedido                       "

            Dim cmComando = New SqlCommand(StrSQL, Glb_cnnServer)
            ' The modification stamp is sent as text in yyyy/MM/dd HH:mm:ss form for the server to
            ' convert.
            cmComando.Parameters.AddWithValue("@fum", Format(Date.Now, "yyyy/MM/dd HH:mm:ss"))
            cmComando.Parameters.AddWithValue("@id_usuario", If(Glb_Usuario, ""))
            cmComando.Parameters.AddWithValue("@Pedido", Trim(Pedido))
            Dim iRegs As Integer
            iRegs = cmComando.ExecuteNonQuery
            cmComando = Nothing
            ' Zero affected rows means no header matched the request number. A message is shown
            ' and False is returned, even though the detail update has already run.
            If iRegs <= 0 Then
                MsgBox("No se Pudo Cancelar el Pedido De " & TipoPedido.Trim.ToUpper & " de Servicio : " & Trim(Pedido), vbCritical, "Error Al Cancelar Pedido De " & TipoPedido.Trim.ToUpper & " de Servicio")
            Else
                ' These shared fields tell the calling code that the request status changed to
                ' CANCELADO and must be refreshed.
                EstatusPedidoNew = "CANCELADO"
                RefrescaEstatusPedidoNew = True
                CancelaPedido = True

            End If

        Catch ex As Exception
            ' Exceptions from either update land here. Err.Description holds the caught
            ' exception's message, and the function returns False.
            CancelaPedido = False
            MsgBox(Err.Description, vbCritical, "Error ( CancelaPedido De " & TipoPedido.Trim.ToUpper & " de Servicio )")
        End Try
    End Function


#End Region

#Region "Rellena Grid pedidos y cabecera de pedido"
    ''' <summary>
    ''' Reloads GridPedidos with every request whose movimiento matches TxtMovimiento, ordered by
    ''' request number descending. Each row is appended and then styled through index Rows.Count -
    ''' 1, which is the row just added. The form title shows the count.
    ''' </summary>
    Private Sub RellenaGridPedidos()
        Dim strSql As String

        Dim TotCantOrd As Decimal
        Dim TotCostoOrd As Decimal
        Dim TotPVentaOrd As Decimal

        Dim iCont As Integer


        On Error GoTo Err_RellenaGridPedido
        strSql = ""
        strSql = strSql & "  Select pedido , tipo, Estatus ,confirmo,CodigoAutorizacion,fecha,"
        strSql = strSql & "Articulos,Cantidad,TotalCosto,TotalPrecioVenta,confirmo"
        strSql = strSql & ", id_usuario,fum"
        strSql = strSql & " from Pedidostaller "
        strSql = strSql & " where movimiento = @movimiento"
        strSql = strSql & " Order By Pedido Desc   "

        Dim cmPedidos = New SqlCommand(strSql, Glb_cnnServer)
        cmPedidos.Parameters.AddWithValue("@movimiento", TxtMovimiento.Text.Trim())
        Dim rsPedidos = cmPedidos.ExecuteReader
        iCont = 0
        Me.Cursor = Cursors.WaitCursor
        GridPedidos.Rows.Clear()
        If rsPedidos.HasRows Then
            While rsPedidos.Read
                Dim iEstatus As String
                ' The first column is a marker: "Act" for requests still in CAPTURA, blank for
                ' every other status.
                iEstatus = UCase(Trim(rsPedidos("Estatus")))
                Select Case iEstatus
                    Case "CAPTURA"
                        iEstatus = "Act"
                    Case Else
                        iEstatus = ""
                End Select

                GridPedidos.Rows.Add(Trim(iEstatus),
                                            Trim(rsPedidos("Pedido")),
                                            Format(rsPedidos("fecha"), "dd/MM/yyyy"),
                                            Trim(rsPedidos("Tipo")),
                                            Trim(rsPedidos("Confirmo")),
                                            rsPedidos("CodigoAutorizacion"),
                                                rsPedidos("Estatus").Trim.ToUpper,
                                                FormatNumber(rsPedidos("Articulos"), 2),
                                                FormatNumber(rsPedidos("Cantidad"), 2),
                                                FormatNumber(rsPedidos("totalcosto"), 2),
                                                FormatNumber(rsPedidos("totalPrecioVenta"), 2),
                                                 Format(rsPedidos("fum"), "dd/MM/yyyy HH:mm:ss"),
                                                    Trim(rsPedidos("Id_Usuario")))

                ' Only CANCELADO rows are left out of the quantity, cost and sale-price totals.
                ' CANCPOS rows are painted red below but still counted.
                If UCase(Trim(rsPedidos("Estatus"))) <> "CANCELADO" Then
                    TotCantOrd += rsPedidos("Cantidad")
                    TotCostoOrd += rsPedidos("totalcosto")
                    TotPVentaOrd += rsPedidos("totalPrecioVenta")
                End If


                ' Colour rules: CANCELADO and CANCPOS rows are red with a dark red status cell.
                ' CAPTURA rows are green when Confirmo is SI, gray when NO and salmon otherwise.
                ' ACTUALIZAD rows are dark gray when quantity is zero and white otherwise. Any
                ' other status keeps the default style.
                Select Case UCase(Trim(UCase(rsPedidos("Estatus"))))
                    Case "CANCELADO", "CANCPOS"
                        GridPedidos.Rows(GridPedidos.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Red
                        GridPedidos.Rows(GridPedidos.Rows.Count - 1).Cells("Estatus").Style.BackColor = Color.DarkRed
                        GridPedidos.Rows(GridPedidos.Rows.Count - 1).Cells("Estatus").Style.ForeColor = Color.White
                    Case "CAPTURA"
                        Select Case Trim(UCase(rsPedidos("Confirmo")))
                            Case "SI"
                                GridPedidos.Rows(GridPedidos.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGreen
                            Case "NO"
                                GridPedidos.Rows(GridPedidos.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
                            Case Else
                                GridPedidos.Rows(GridPedidos.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightSalmon
                        End Select


                        GridPedidos.Rows(GridPedidos.Rows.Count - 1).Cells("Estatus").Style.BackColor = Color.LightYellow
                        GridPedidos.Rows(GridPedidos.Rows.Count - 1).Cells("Estatus").Style.ForeColor = Color.Black
                    Case "ACTUALIZAD"
                        If rsPedidos("Cantidad") = 0 Then
                            GridPedidos.Rows(GridPedidos.Rows.Count - 1).DefaultCellStyle.BackColor = Color.DarkGray
                        Else
                            GridPedidos.Rows(GridPedidos.Rows.Count - 1).DefaultCellStyle.BackColor = Color.White
                        End If

                        GridPedidos.Rows(GridPedidos.Rows.Count - 1).Cells("Estatus").Style.BackColor = Color.Teal
                        GridPedidos.Rows(GridPedidos.Rows.Count - 1).Cells("Estatus").Style.ForeColor = Color.White
                End Select

                GridPedidos.Rows(GridPedidos.Rows.Count - 1).Cells("Autorizacion").Style.BackColor = Color.White

                iCont = iCont + 1
            End While


        End If

        Me.Text = My.Application.Info.ProductName & " (" & iCont & ") Pedido De Servicio Encontrados "
        Me.Cursor = Cursors.Default

        rsPedidos.Close()
        rsPedidos = Nothing
        cmPedidos = Nothing


        Exit Sub

' The reader is closed on failure too, because an open reader would keep the shared connection
' busy for later commands. The wait cursor is also restored.
Err_RellenaGridPedido:
        If rsPedidos IsNot Nothing Then rsPedidos.Close()
        rsPedidos = Nothing
        cmPedidos = Nothing

        Me.Cursor = Cursors.Default

        MsgBox(Err.Description, vbOKOnly, "Error ( RellenaGridPedidos )")


    End Sub

#End Region

#Region "Revizar si hay Articulos facturados en el Pedido"
    ''' <summary>
    ''' Returns True when at least one detail line of the request has a Factura that is non-null and
    ''' non-blank and differs from the X-filled marker. Returns False when no line qualifies. On
    ''' error it shows a message and returns the default False.
    ''' </summary>
    Private Function RevizarSiHayArtFacturados(ByVal Pedido1 As String) As Boolean

        ' Verifica si hay articulos facturados en un pedido

        On Error GoTo Err_RevizarSiHayArtFacturados

        Dim StrSql As String
        Dim cmComando As SqlCommand
        Dim rsDatos As SqlDataReader


        StrSql = ""
        StrSql = StrSql & " Select Articulo From PedidosTallerDet  "
        StrSql = StrSql & " Where Pedido = @Pedido"
        StrSql = StrSql & " and (Factura is not null and   Factura <>'XXXXXXXXXX' and len(rtrim(Factura)) > 0 )"


        cmComando = New SqlCommand(StrSql, Glb_cnnServer)
        cmComando.Parameters.AddWithValue("@Pedido", Trim(Pedido1))
        rsDatos = cmComando.ExecuteReader

        If rsDatos.HasRows() = True Then

            While rsDatos.Read
                RevizarSiHayArtFacturados = True
            End While
        Else
            RevizarSiHayArtFacturados = False
        End If

        rsDatos.Close()
        cmComando = Nothing
        rsDatos = Nothing

        Exit Function

Err_RevizarSiHayArtFacturados:

        cmComando = Nothing
        rsDatos = Nothing
        MsgBox(Err.Description, vbExclamation, "Error al Verificar articulos Facturados")
    End Function
#End Region

#Region "Funcion Que Verifica Si Existe Un Pedido Para La Entrada o Salida del Vale De Servicio"
    ''' <summary>
    ''' Checks the Pedidos table, not PedidosTaller, for any row whose ServicioTaller equals the
    ''' movement and whose tipo equals the upper-cased TipoPedido. Returns False when none exist or
    ''' when the query fails.
    ''' </summary>
    Private Function RevizarSiHayPedido(Movto As String) As Boolean

        On Error GoTo Err_RevizarSiHayPedido


        Dim rs As SqlDataReader
        Dim cm As SqlCommand

        Dim StrSql As String

        StrSql = ""
        StrSql = StrSql & " Select   pedido "
        StrSql = StrSql & " From Pedidos"
        StrSql = StrSql & " Where ServicioTaller = @ServicioTaller and tipo = @tipo"

        cm = New SqlCommand(StrSql, Glb_cnnServer)
        cm.Parameters.AddWithValue("@ServicioTaller", Trim(Movto))
        cm.Parameters.AddWithValue("@tipo", TipoPedido.Trim.ToUpper)
        rs = cm.ExecuteReader


        If rs.HasRows() = True Then
            RevizarSiHayPedido = True
        Else
            RevizarSiHayPedido = False

        End If

        rs.Close()
        cm = Nothing
        rs = Nothing

        Exit Function

Err_RevizarSiHayPedido:

        cm = Nothing
        rs = Nothing
        RevizarSiHayPedido = False
        MsgBox(Err.Description, vbOKOnly, "Error (RevizarSiHayPedido)")

    End Function

#End Region

#Region "Crear Pedido"
    ''' <summary>
    ''' Creates a request header. It draws the next folio, builds the request key, advances the
    ''' operation folio and AUTONUMERO counters, and then inserts the row. The insert starts with
    ''' zero totals, Pesos currency and exchange rate 1.00. Returns False if the folio is not
    ''' positive, if either counter update fails, or on any error.
    ''' </summary>
    Private Function InsertaPedido(sTipo As String, sDepto As String, sConcepto As String) As Boolean
        Dim cmGuarda As SqlCommand

        Dim StrSql As String


        On Error GoTo Err_InsertaPedido

        InsertaPedido = False

        Me.Cursor = Cursors.WaitCursor
        Folio = CInt(sp_IncOperacion("PEDIDO_TALLER",
                                                Trim(Glb_Id_Empresa),
                                                "TODAS"))

        ' A non-positive folio means none was issued. The function stops before any counter or row
        ' is written.
        If Folio <= 0 Then
            Me.Cursor = Cursors.Default
            Return False
        End If

        CveEmpresa = PubTraerClaveEmpresa(Trim(TxtEmpresa.Text))
        CveSucursal = "00"
        AutoNumero = DameFolioOperacion(Trim(TxtEmpresa.Text), Trim(TxtProveedor.Text), "AUTONUMERO")
        ' AutoNumSuc is the branch "00" followed by the autonumber padded to 8 digits. For
        ' example, AutoNumero 123 gives "0000000123".
        AutoNumSuc = Format(CInt(CveSucursal), "00") & Format(CInt(AutoNumero), "00000000")

        Dim sTipo2 As String

        ' Prefix by TipoPedido, ignoring case and spaces: TALLER gives PR, TRASLADO gives TR, MO
        ' gives MO, and any other value gives SN.
        If UCase(Trim(TipoPedido)) = "TALLER" Then
            sTipo2 = "PR"
        Else
            If UCase(Trim(TipoPedido)) = "TRASLADO" Then
                sTipo2 = "TR"
            Else
                If UCase(Trim(TipoPedido)) = "MO" Then
                    sTipo2 = "MO"
                Else
                    sTipo2 = "SN"
                End If
            End If
        End If

        ' Key is the prefix, a 2-digit company key and an 8-digit folio. For example, type Taller,
        ' company key 3 and folio 57 give "PR0300000057".
        sPedido = sTipo2 & Format(CveEmpresa, "00") & Format(Folio, "00000000")

        ' Both counter updates run before the transaction starts, so the rollback in the error
        ' path does not undo them.
        If ActualizaFolioOperacion(Trim(TxtEmpresa.Text), Trim(TxtProveedor.Text), Trim(sTipo.ToUpper), Folio, Nothing) = False Then
            MsgBox("Ocurrio un Error al Actualizar, El Folio de la Operacion, La Transaccion se ha Cancelado por Completo", vbCritical + vbOKOnly, "Error Al Actualizar Folio Operacion")
            Me.Cursor = Cursors.Default

            Exit Function
        End If

        If ActualizaFolioOperacion(Trim(TxtEmpresa.Text), Trim(TxtProveedor.Text), "AUTONUMERO", AutoNumero, Nothing) = False Then

            MsgBox("Ocurrio un Error al Actualizar, El Folio de la Operacion AUTONUMERO, La Transaccion se ha Cancelado por Completo", vbCritical + vbOKOnly, "Error Al Actualizar Folio Autonumero")
            Me.Cursor = Cursors.Default
            Exit Function
        End If

        Glb_cnnServer.Dispose()
        ' The transaction covers only the header insert. Service totals are recalculated after the
        ' commit.
        Dim TrnIngresos = Glb_cnnServer.BeginTransaction

        'Insertando pedido
        StrSql = "Insert Into PedidosTaller ( "
        StrSql = StrSql & " id_empresa,    "
        StrSql = StrSql & " id_sucursal,   "
        StrSql = StrSql & " Movimiento,"
        StrSql = StrSql & " pedido,        "
        StrSql = StrSql & " tipo,          "
        StrSql = StrSql & " GrupoGastos,          "
        StrSql = StrSql & " folio,          "
        StrSql = StrSql & " fecha,         "
        StrSql = StrSql & " estatus,       "
        StrSql = StrSql & " Confirmo,       "
        StrSql = StrSql & " renglones,     "
        StrSql = StrSql & " articulos,     "
        StrSql = StrSql & " cantidad,      "
        StrSql = StrSql & " SubtotalCosto,          "
        StrSql = StrSql & " SubtotalPrecioVenta,         "
        StrSql = StrSql & " ImpuestosCosto,         "
        StrSql = StrSql & " ImpuestosVenta,        "
        StrSql = StrSql & " TotalCosto,        "
        StrSql = StrSql & " TotalPrecioVenta,     "
        StrSql = StrSql & " moneda,     "
        StrSql = StrSql & " TC,     "
        StrSql = StrSql & " fum,           "
        StrSql = StrSql & " id_usuario,    "
        StrSql = StrSql & " id_cliente ,"
        StrSql = StrSql & " Version) "
        StrSql = StrSql & " Values (       "
        StrSql = StrSql & "@id_empresa,"
        StrSql = StrSql & "@id_sucursal,"
        StrSql = StrSql & "@Movimiento,"
        StrSql = StrSql & "@pedido,"
        StrSql = StrSql & "@tipo,"
        StrSql = StrSql & "@GrupoGastos,"
        ' Folio, date and stamp are written into the SQL text directly; the remaining values are
        ' passed as parameters.
        StrSql = StrSql & "" & Folio & ","
        StrSql = StrSql & "'" & Format(Date.Today, "yyyy/MM/dd") & "',"
        ' MO requests start already ACTUALIZAD and confirmed SI, while every other type starts in
        ' CAPTURA and unconfirmed. With zero quantity, a new MO request therefore shows dark gray
        ' in GridPedidos.
        If TipoPedido.Trim.ToUpper = "MO" Then
            StrSql = StrSql & "'ACTUALIZAD',"
            StrSql = StrSql & "'SI',"
        Else
            StrSql = StrSql & "'CAPTURA',"
            StrSql = StrSql & "'NO',"
        End If

        ' Nine zeros fill renglones through TotalPrecioVenta in the column order listed above.
        StrSql = StrSql & "0,"
        StrSql = StrSql & "0,"
        StrSql = StrSql & "0,"
        StrSql = StrSql & "0,"
        StrSql = StrSql & "0,"
        StrSql = StrSql & "0,"
        StrSql = StrSql & "0,"
        StrSql = StrSql & "0,"
        StrSql = StrSql & "0,"
        StrSql = StrSql & "'Pesos',"
        StrSql = StrSql & "1.00,"
        StrSql = StrSql & "'" & Format(Date.Now, "yyyy/MM/dd HH:mm:ss") & "',"
        StrSql = StrSql & "@id_usuario,"
        StrSql = StrSql & "@id_cliente ,"
        StrSql = StrSql & "'NetVoficina' )"

        cmGuarda = New SqlCommand(StrSql, Glb_cnnServer)
        cmGuarda.Parameters.AddWithValue("@id_empresa", Trim(TxtEmpresa.Text))
        cmGuarda.Parameters.AddWithValue("@id_sucursal", Trim(TxtProveedor.Text))
        cmGuarda.Parameters.AddWithValue("@Movimiento", Trim(TxtMovimiento.Text.Trim))
        cmGuarda.Parameters.AddWithValue("@pedido", Trim(sPedido))
        cmGuarda.Parameters.AddWithValue("@tipo", sTipo.ToUpper.Trim)
        cmGuarda.Parameters.AddWithValue("@GrupoGastos", sDepto.Trim)
        cmGuarda.Parameters.AddWithValue("@id_usuario", Trim(Glb_Usuario))
        cmGuarda.Parameters.AddWithValue("@id_cliente", TxtIdCliente.Text.Trim)
        cmGuarda.Transaction = TrnIngresos
        cmGuarda.ExecuteNonQuery()


        TrnIngresos.Commit()
        ' Recalculates the service's totals so they include the new request.
        TotalizaServicioTaller(TxtMovimiento.Text)

        cmGuarda = Nothing

        InsertaPedido = True

        Exit Function

' If the failure happened before BeginTransaction, TrnIngresos is Nothing and there is nothing to
' roll back.
Err_InsertaPedido:

        Me.Cursor = Cursors.Default
        If TrnIngresos IsNot Nothing Then TrnIngresos.Rollback()
        InsertaPedido = False
        MsgBox(Err.Description, vbOKOnly, "Error ( InsertaPedido )")

    End Function

#End Region

#Region "Eventos de sstabGeneral"
#End Region





#Region "Botones para modificar articulos existentes"
    ''' <summary>
    ''' Action code 1 tells the article dialog to add lines to sPedido. The default form instance is
    ''' disposed and cleared after the dialog closes, so the next use gets a fresh one. The article
    ''' grid is then reloaded.
    ''' </summary>
    Private Sub CmdAgregaArticulos_Click(sender As Object, e As EventArgs) Handles CmdAgregaArticulos.Click


        AccionArticulosPedidoSDet = 1


        FrmPedidoArticulosTaller.TxtPedido.Text = Trim(sPedido)
        FrmPedidoArticulosTaller.TxtFormato.Text = Trim(TipoPedido.Trim.ToUpper)
        FrmPedidoArticulosTaller.txtId_Cliente.Text = TxtIdCliente.Text.Trim

        FrmPedidoArticulosTaller.TxtSucursal.Text = Trim(TxtProveedor.Text)
        FrmPedidoArticulosTaller.Text = "Agregar Articulos al Pedido De " & Trim(TipoPedido.Trim.ToUpper) & " de Servicio (" & Trim(sPedido) & ")"
        FrmPedidoArticulosTaller.ShowDialog()
        FrmPedidoArticulosTaller.Dispose()
        FrmPedidoArticulosTaller = Nothing

        RellenaGridPedidosArti()

    End Sub

    Private Sub CmdModificaArticulos_Click(sender As Object, e As EventArgs) Handles CmdModificaArticulos.Click
        Dim NumRen As String


        ' Without rows there is no article to edit, so the dialog is not opened.
        If GridArti.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", vbInformation, "Celda Invalida")
            Exit Sub
        End If


        ' Action code 2 puts the dialog into edit mode for the article in the current grid row.
        ' The rest of the request context is passed the same way as for adding.
        AccionArticulosPedidoSDet = 2

        NumRen = Trim(GridArti.Rows(GridArti.CurrentCell.RowIndex).Cells("Articulo").Value.ToString)


        FrmPedidoArticulosTaller.TxtArticulo.Text = Trim(NumRen)
        FrmPedidoArticulosTaller.TxtSucursal.Text = Trim(TxtProveedor.Text)
        FrmPedidoArticulosTaller.TxtPedido.Text = Trim(sPedido)
        FrmPedidoArticulosTaller.TxtFormato.Text = Trim(TipoPedido.Trim.ToUpper)
        FrmPedidoArticulosTaller.txtId_Cliente.Text = TxtIdCliente.Text.Trim

        FrmPedidoArticulosTaller.Text = "Modificar Articulos de Pedido De " & Trim(TipoPedido.Trim.ToUpper) & " de Servicio (" & Trim(sPedido) & ")"
        FrmPedidoArticulosTaller.ShowDialog()
        FrmPedidoArticulosTaller.Dispose()

        ' Reloads the article grid so it shows any change saved in the dialog.
        RellenaGridPedidosArti()

    End Sub


#End Region

End Class
