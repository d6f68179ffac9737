' Shows one stored invoice document read-only: the header fields and the customer's credit figures
' come from the Facturas and Clientes tables, and its item lines appear in a grid. On load the
' form lays out its controls, builds the columns of the detail table and fills the payment-method
' and salesperson combo boxes. It then calls consultar, which takes the document key from
' TxtRecibeMov. TraerDatosPedidoVenta fills the header controls and, only when a row is found,
' passes the same key to RellenaGridDetalle, which rebuilds dtDetallePedidoVta and binds it to
' GridArti. Both queries run on the shared Glb_cnnServer connection, and Reset clears the
' controls, flags and tables before the form closes.
Imports System.Data.SqlClient

Public Class frmSelVistafacturaAnt
    Dim PedidoVenta As String

    Dim EstatusPedidoVenta As String

    Dim NumDocto As String

    Dim Movimiento As String
    ''' <summary>
    ''' Customer's default credit term, taken from Clientes.plazo on each load; CmbTipoVenta copies
    ''' it into txtPlazo when the sale type is CREDITO.
    ''' </summary>
    Dim iPlazo As Integer = 0
    ''' <summary>
    ''' Set to 3 by consultar before the document is loaded.
    ''' </summary>
    Dim AccionPedidoVenta As Integer
    Dim AccionPedidoVentaDet As Integer
    Dim Transa As SqlClient.SqlTransaction

    ''' <summary>
    ''' Gets no columns in this form; Reset only empties it.
    ''' </summary>
    Dim dtDatosCredido As New DataTable("DatosCredito")

    ''' <summary>
    ''' Item lines of the shown document. CrearDtDetalleArticulos gives it its columns,
    ''' RellenaGridDetalle gives it its rows, and it is the DataSource of GridArti.
    ''' </summary>
    Dim dtDetallePedidoVta As New DataTable("DetallePedidoVta")

    Dim dtDetallePedidoVtaTempo As New DataTable("DetallePedidoVtaTempo")

    Dim RowTemDetalle As DataRow

    Dim rowTempCredito As DataRow

    Dim iOpGpoCredito As Integer = 0
    ''' <summary>
    ''' 0 after Reset or while a document load is in progress, 1 once TraerDatosPedidoVenta has
    ''' found the document.
    ''' </summary>
    Dim iOpcEx1 As Integer = 0
    Dim iOpcCbos As Integer = 0
    ''' <summary>
    ''' Customer's price list id from Clientes.id_precio, or 0 when the customer has none.
    ''' </summary>
    Dim iPrecioxCliente As Integer = 0
    Dim sEstatusAutorizacion As Integer = 0
    Dim sConceptoAutorizacion As String = ""
    Dim iTienePrecioAutorizado As Integer = 0
    Dim iSelectTab As Integer
    ''' <summary>
    ''' Set to 1 when the client box held 000000 just before a document was loaded; Reset clears it.
    ''' </summary>
    Dim iCambiaCliente As Integer = 0

    ''' <summary>
    ''' Defines the columns that RellenaGridDetalle fills by name, so it must run once before any
    ''' load. Running it a second time would throw, because the column names already exist.
    ''' </summary>
    Sub CrearDtDetalleArticulos()
        dtDetallePedidoVta.Columns.Add("Movimiento", GetType(String))
        dtDetallePedidoVta.Columns.Add("Division", GetType(String))
        dtDetallePedidoVta.Columns.Add("Depto", GetType(String))
        dtDetallePedidoVta.Columns.Add("Familia", GetType(String))
        dtDetallePedidoVta.Columns.Add("Inventariable", GetType(Integer))
        dtDetallePedidoVta.Columns.Add("SobrePedido", GetType(Integer))
        dtDetallePedidoVta.Columns.Add("Porc_Sobre_Pedido", GetType(Double))
        dtDetallePedidoVta.Columns.Add("CodigoArticulo", GetType(String))
        dtDetallePedidoVta.Columns.Add("Descripcion", GetType(String))
        dtDetallePedidoVta.Columns.Add("cantidad", GetType(Decimal))
        dtDetallePedidoVta.Columns.Add("Disponible", GetType(Decimal))
        dtDetallePedidoVta.Columns.Add("unidadvta", GetType(String))
        dtDetallePedidoVta.Columns.Add("preciovta", GetType(Double))
        dtDetallePedidoVta.Columns.Add("iva", GetType(Double))
        dtDetallePedidoVta.Columns.Add("impiva", GetType(Double))
        dtDetallePedidoVta.Columns.Add("importe", GetType(Double))
        dtDetallePedidoVta.Columns.Add("porcdscto", GetType(Double))
        dtDetallePedidoVta.Columns.Add("dscto", GetType(Double))
        dtDetallePedidoVta.Columns.Add("subtotal", GetType(Double))
        dtDetallePedidoVta.Columns.Add("id_precio", GetType(Integer))
        dtDetallePedidoVta.Columns.Add("preciolista", GetType(Double))
        dtDetallePedidoVta.Columns.Add("id_empleado", GetType(Integer))
        dtDetallePedidoVta.Columns.Add("PedidoTaller", GetType(String))
    End Sub

    ''' <summary>
    ''' Returns the form to an empty state. Text boxes go blank, combos go to their first entry,
    ''' money fields go to 0.00 and the exchange rate to 1.00. The address group is hidden, the
    ''' state flags are zeroed, and all three tables lose their rows but keep their columns.
    ''' </summary>
    Private Sub Reset()
        DpFecha.Value = Format(Date.Today, "dd/MM/yyyy")
        iCambiaCliente = 0
        TxtNombreCliente.Text = ""
        TxtConcepto.Text = ""
        TxtCliente.Text = ""
        TxtRfcCliente.Text = ""
        txtEstatusCliente.Text = ""
        txtPlazo.Text = 0
        CmbTipoVenta.SelectedIndex = 0
        txtObservaciones.Text = ""
        txtOC.Text = ""

        'Domicilo Facturar
        txtDirCli.Text = ""
        txtEntreCallesCli.Text = ""
        txtColoniaCli.Text = ""
        txtNumDirCli.Text = ""
        txtCPCli.Text = ""
        txtCiudadCli.Text = ""
        CmbEstadocli.Text = ""
        CmbPaisCli.Text = ""

        CboFormaPago.SelectedIndex = 0
        txtCtaBancaria.Text = ""
        CboMoneda.SelectedIndex = 0
        txtTipoCambio.Text = FormatCurrency(1, 2)
        txtFolio.Text = ""

        txtSerie.Text = ""

        TxtLimiteCreditoCliente.Text = FormatCurrency(0, 2)
        TxtSaldoCliente.Text = FormatCurrency(0, 2)
        txtSaldoDisponible.Text = FormatCurrency(0, 2)


        TxtCliente.Focus()


        gBoxDomicilio.Visible = False
        iOpGpoCredito = 0
        iPrecioxCliente = 0
        iPlazo = 0
        iOpcEx1 = 0



        dtDatosCredido.Rows.Clear()
        dtDetallePedidoVta.Rows.Clear()
        dtDetallePedidoVtaTempo.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Keeps the tab control and grid filling the window. With a form height of 600, an actions
    ''' frame of 60 and a sale frame of 120, the tab gets 600 - 100 = 500 and the grid gets 500 -
    ''' 150 = 350.
    ''' </summary>
    Private Sub frmSelVistafacturaAnt_SizeChanged(sender As System.Object, e As System.EventArgs) Handles MyBase.SizeChanged
        ' Any error raised while setting a size is ignored, and the next line still runs.
        On Error Resume Next
        SSTab.Height = Me.Height - (FrameAcciones.Height + 40)
        GridArti.Height = SSTab.Height - (FrameVenta.Height + 30)
    End Sub

    ''' <summary>
    ''' Clears the form before closing it.
    ''' </summary>
    Private Sub CmdSalir_Click(sender As System.Object, e As System.EventArgs) Handles CmdSalir.Click
        Reset()
        Me.Close()
    End Sub


    ''' <summary>
    ''' Loads the document whose key is in TxtRecibeMov and reports in the caption or a message box
    ''' whether it was found.
    ''' </summary>
    Public Sub consultar()
        Dim s_Serie As String = TxtRecibeMov.Text
        Dim S_Numdocto As String = TxtRecibeID.Text


        AccionPedidoVenta = 3

        ' A False result covers both a missing document and an error inside TraerDatosPedidoVenta.
        ' After an error, the user sees that error and then this not-found message.
        If TraerDatosPedidoVenta(s_Serie) = True Then
            ' Runs after the detail load, so this caption replaces the row-count caption that
            ' RellenaGridDetalle set.
            Me.Text = My.Application.Info.ProductName + " ( Consultando DOCUMENTO )"
        Else
            MsgBox("El DOCUMENTO Seleccionado no se localizo, refresca los datos e intenta de nuevo", MsgBoxStyle.Critical, "DOCUMENTO no Localizado")
        End If
    End Sub

    ''' <summary>
    ''' Reads one Facturas row, joined to its customer in Clientes, into the header controls.
    ''' Returns True and loads the item lines when the key matches; returns False when nothing
    ''' matches or any runtime error occurs.
    ''' </summary>
    Public Function TraerDatosPedidoVenta(ByVal Movimiento As String) As Boolean
        ' Any runtime error jumps to L0, which closes the reader and reports the failure.
        On Error GoTo L0
        iOpcEx1 = 0
        Dim Str_Sql As String
        Str_Sql = ""
        Str_Sql = Str_Sql + " Select V.movimiento, "
        Str_Sql = Str_Sql + " Serie,    "
        Str_Sql = Str_Sql + " Folio,    "
        Str_Sql = Str_Sql + " Fecha,    "

        Str_Sql = Str_Sql + " V.id_sucursal,    "

        Str_Sql = Str_Sql + " V.ID_Cliente,V.GpoCredito, "
        Str_Sql = Str_Sql + " V.NomFac,         "
        Str_Sql = Str_Sql + " V.entrecallesfac, "
        Str_Sql = Str_Sql + " V.ColoniaFac,     "
        Str_Sql = Str_Sql + " V.direccionfac,   "
        Str_Sql = Str_Sql + " V.ciudadfac,      "
        Str_Sql = Str_Sql + " V.edofac,         "
        Str_Sql = Str_Sql + " V.PaisFac,        "
        Str_Sql = Str_Sql + " V.CPostalFac,     "
        Str_Sql = Str_Sql + " V.rfc,            "
        Str_Sql = Str_Sql + " V.NoCtaPago,      "

        Str_Sql = Str_Sql + " V.MetodoPago,     "
        Str_Sql = Str_Sql + " V.FormaPago,      "
        Str_Sql = Str_Sql + " V.tipocredito,    "
        Str_Sql = Str_Sql + " V.tipodocto,      "
        Str_Sql = Str_Sql + " V.concepto,       "

        Str_Sql = Str_Sql + " V.Plazo,          "
        Str_Sql = Str_Sql + " V.moneda,         "
        Str_Sql = Str_Sql + " V.tcambio,        "
        Str_Sql = Str_Sql + " V.fechavence,     "
        Str_Sql = Str_Sql + " V.Renglones,      "
        Str_Sql = Str_Sql + " V.Articulos,      "
        Str_Sql = Str_Sql + " V.Subtotal,       "
        Str_Sql = Str_Sql + " V.impuestoart,    "
        Str_Sql = Str_Sql + " V.Descuentoart,   "
        Str_Sql = Str_Sql + " V.neto,           "
        Str_Sql = Str_Sql + " V.TipoDocto,      "
        Str_Sql = Str_Sql + " V.Estatus,        "
        Str_Sql = Str_Sql + " V.Id_Vendedor,    "
        Str_Sql = Str_Sql + " V.OC,           "
        Str_Sql = Str_Sql + " V.Observaciones,"
        Str_Sql = Str_Sql + " V.Fum,            "
        Str_Sql = Str_Sql + " V.id_Usuario,     "
        ' Customer balance: the sum of SaldoDocto over the customer's account-statement entries in
        ' the document's currency with status ACTUALIZAD, or 0 when there are none.
        Str_Sql = Str_Sql + " (Select CoalEsce(Sum(d.SaldoDocto),0)  "
        Str_Sql = Str_Sql + " From cli_edocta d where d.id_cliente = C.id_cliente "
        Str_Sql = Str_Sql + " And d.moneda =V.moneda and d.sEstatus='ACTUALIZAD') as saldoactual,"
        ' Customer credit term, credit limit and price list id, each 0 when the customer record
        ' leaves them null.
        Str_Sql = Str_Sql + " CoalEsce(c.plazo,0) as plazocli,"
        Str_Sql = Str_Sql + " CoalEsce(c.limitecredito,0) as limite ,"
        Str_Sql = Str_Sql + " CoalEsce(c.id_precio,0) as id_precio "

        Str_Sql = Str_Sql + " From  Facturas V, Clientes C               "

        Str_Sql = Str_Sql + " Where V.id_Cliente = C.id_Cliente "

        Str_Sql = Str_Sql + " And movimiento = @movimiento   "

        Dim Dta_Pedido_Cte As New SqlCommand(Str_Sql, Glb_cnnServer)
        ' The key is sent as a parameter and trimmed first, so spaces around the text do not
        ' prevent a match.
        Dta_Pedido_Cte.Parameters.AddWithValue("@movimiento", Trim(Movimiento))
        Dim dta_R_Pedido_Cte As SqlDataReader = Dta_Pedido_Cte.ExecuteReader
        ' Starts as not found and only becomes True after the rows have been read.
        TraerDatosPedidoVenta = False
        If dta_R_Pedido_Cte.HasRows Then
            ' If several rows match, each one overwrites the controls, so the form shows the last
            ' row read.
            While dta_R_Pedido_Cte.Read
                DpFecha.Value = Format(dta_R_Pedido_Cte.Item("Fecha"), "dd/MM/yyyy")
                cboSucursal.Text = Trim(dta_R_Pedido_Cte.Item("id_sucursal"))

                txtMovimiento.Text = Trim(dta_R_Pedido_Cte.Item("Movimiento"))
                lblTipoDocto.Text = Trim(dta_R_Pedido_Cte.Item("TipoDocto"))
                txtFolio.Text = Trim(dta_R_Pedido_Cte.Item("Folio"))
                txtSerie.Text = dta_R_Pedido_Cte.Item("Serie").ToString.Trim
                ' Runs before TxtCliente is overwritten below, so it tests the client shown before
                ' this document, not the document's own client.
                If TxtCliente.Text.Trim = "000000" Then
                    iCambiaCliente = 1
                End If

                TxtConcepto.Text = dta_R_Pedido_Cte.Item("Concepto").ToString.Trim
                TxtCliente.Text = Trim(dta_R_Pedido_Cte.Item("Id_Cliente"))
                TxtRfcCliente.Text = Trim(dta_R_Pedido_Cte.Item("Rfc"))
                TxtNombreCliente.Text = Trim(dta_R_Pedido_Cte.Item("NomFac"))

                CboMoneda.Text = Trim(dta_R_Pedido_Cte.Item("moneda"))
                txtTipoCambio.Text = Trim(dta_R_Pedido_Cte.Item("tcambio"))

                txtDirCli.Text = Trim(dta_R_Pedido_Cte.Item("DireccionFac"))
                txtCiudadCli.Text = Trim(dta_R_Pedido_Cte.Item("CiudadFac"))
                txtEntreCallesCli.Text = Trim(dta_R_Pedido_Cte.Item("entrecallesfac"))
                txtColoniaCli.Text = Trim(dta_R_Pedido_Cte.Item("ColoniaFac"))
                CmbEstadocli.Text = Trim(dta_R_Pedido_Cte.Item("edofac"))
                CmbPaisCli.Text = Trim(dta_R_Pedido_Cte.Item("PaisFac"))
                txtCPCli.Text = Trim(dta_R_Pedido_Cte.Item("CPostalFac"))
                txtCtaBancaria.Text = Trim(dta_R_Pedido_Cte.Item("NoCtaPago"))


                CboMetodoPago.SelectedValue = Trim(dta_R_Pedido_Cte.Item("MetodoPago"))
                ' FormaPago 1 selects the first payment-form entry; any other value selects the
                ' second.
                If dta_R_Pedido_Cte.Item("FormaPago") = 1 Then
                    CboFormaPago.SelectedIndex = 0
                Else
                    CboFormaPago.SelectedIndex = 1
                End If


                ' If assigning this text changes the selection, CmbTipoVenta_SelectedIndexChanged
                ' runs now, while iPlazo still holds the previous value. txtPlazo is then set
                ' again from the document further down, so the stored term is what stays.
                CmbTipoVenta.Text = Trim(dta_R_Pedido_Cte.Item("tipocredito"))


                TxtTotRenglones.Text = Trim(dta_R_Pedido_Cte.Item("Renglones"))
                TxtTotArticulos.Text = Trim(dta_R_Pedido_Cte.Item("Articulos"))
                TxtTotSubTotal.Text = FormatNumber(dta_R_Pedido_Cte.Item("SubTotal"), 2)
                TxtTotImpIva.Text = FormatNumber(dta_R_Pedido_Cte.Item("impuestoart"), 2)
                txtTotDescuentos.Text = FormatNumber(dta_R_Pedido_Cte.Item("Descuentoart"), 2)
                txtTotImporte.Text = FormatNumber(dta_R_Pedido_Cte.Item("neto"), 2)

                CboVendedor.SelectedValue = dta_R_Pedido_Cte.Item("id_vendedor")
                ' The balance is shown as a plain number, while the limit below is shown as
                ' currency.
                TxtSaldoCliente.Text = FormatNumber(Val(dta_R_Pedido_Cte.Item("saldoactual")), 2)
                txtPlazo.Text = Trim(dta_R_Pedido_Cte.Item("Plazo"))
                ' The customer's own term is kept apart from the document's term, for later
                ' CREDITO selections.
                iPlazo = CInt(Val(dta_R_Pedido_Cte.Item("PlazoCli")))
                TxtLimiteCreditoCliente.Text = FormatCurrency(Val(dta_R_Pedido_Cte.Item("limite")), 2)
                iPrecioxCliente = CInt(Val(dta_R_Pedido_Cte.Item("id_precio")))
                txtFechaVence.Text = Format(dta_R_Pedido_Cte.Item("Fechavence"), "dd/MM/yyyy")
                ' Available credit is the limit minus the current balance. For example, a limit of
                ' 10,000 and a balance of 2,500 show 7,500.00; the figure goes negative when the
                ' balance exceeds the limit.
                txtSaldoDisponible.Text = FormatNumber(Val(dta_R_Pedido_Cte.Item("limite") - dta_R_Pedido_Cte.Item("saldoactual")), 2)

            End While
            TraerDatosPedidoVenta = True
            iOpcEx1 = 1
            ' Replaces the trimmed database value with the key exactly as it was passed in.
            txtMovimiento.Text = Movimiento

            ' Item lines are loaded only when the header was found, using the same key.
            RellenaGridDetalle(Movimiento)

        End If
        ' Reached whether or not rows were found; the reader is closed before leaving.
        dta_R_Pedido_Cte.Close()
        Dta_Pedido_Cte = Nothing
        dta_R_Pedido_Cte = Nothing
        Exit Function
' Error path: the reader may never have been opened, hence the Nothing check before closing it.
L0:
        If dta_R_Pedido_Cte IsNot Nothing Then dta_R_Pedido_Cte.Close()
        Dta_Pedido_Cte = Nothing
        dta_R_Pedido_Cte = Nothing
        TraerDatosPedidoVenta = False
        MsgBox(Err.Description, vbOKOnly, "Error ( TraerDatosPedidoVenta )")
    End Function

    ''' <summary>
    ''' Rebuilds dtDetallePedidoVta from FacturasDet for the given document and adds an
    ''' available-stock figure to each line. It then binds the table to GridArti and shows the row
    ''' count in the caption.
    ''' </summary>
    Public Sub RellenaGridDetalle(ByVal Movimiento As String)

        ' consulta especial para traer las existencias del centro de distribucion
        'considerando que la cotizacion puede venir de otro centro de distribucion

        On Error GoTo L0
        Dim Str_SqlDet As String

        ' The left join to articulos keeps lines whose article is missing from that table. Their
        ' division, department and family become a single space, and inventariable defaults to 1.
        Str_SqlDet = " Select fd.movimiento,fd.articulo,coalesce(a.division,' ')as division,coalesce(a.depto,' ')as depto,coalesce(a.familia,' ') as familia, "
        Str_SqlDet = Str_SqlDet + " fd.concepto,coalesce(a.inventariable,1 ) as inventariable,"
        Str_SqlDet = Str_SqlDet + " fd.unidadvta,fd.cantidad,fd.precioventa,fd.importe,fd.iva,fd.impuesto,fd.porcdscto,fd.descuento,fd.subtotal,coalesce(fd.precionormal,0) as precionormal,"
        Str_SqlDet = Str_SqlDet + " fd.Id_Precio, fd.id_empleado_comision, fd.PedidoTaller, fd.sobrepedido, fd.porc_sobre_pedido , "

        ' Disponible starts from the article's stock in the store whose key matches the line's
        ' branch, or 0 when there is no stock row.
        Str_SqlDet = Str_SqlDet + " coalesce((Select existencia from existencias e inner join sucursales s"
        Str_SqlDet = Str_SqlDet + " on e.id_empresa=s.id_empresa and e.tienda=s.clave "
        Str_SqlDet = Str_SqlDet + " where e.id_empresa=fd.id_empresa and s.id_sucursal=fd.id_sucursal and e.articulo=fd.articulo),0)  "

        ' From that stock it subtracts the units already committed in the same company and branch:
        ' open workshop orders plus open quotations.
        Str_SqlDet = Str_SqlDet + " -("

        ' Units requested on workshop-order lines of type COTIZACION, ACOND or TALLER whose order
        ' is still in Captura.
        Str_SqlDet = Str_SqlDet + " coalesce((select  SUM(PEDIDA) from pedidosTallerdet d"
        Str_SqlDet = Str_SqlDet + " inner join pedidosTaller p on d.pedido=p.pedido "
        Str_SqlDet = Str_SqlDet + " where tipo in('COTIZACION','ACOND','TALLER') AND P.estatus ='Captura' and d.Articulo=fd.articulo"
        Str_SqlDet = Str_SqlDet + " and p.id_empresa=fd.id_empresa and p.id_sucursal =fd.id_sucursal ),0) "

        Str_SqlDet = Str_SqlDet + " +"

        ' Units on lines of COTIZACION documents still in CAPTURA. For example, stock 50, workshop
        ' 8 and quotations 12 give Disponible 30. The shown document's own lines are counted here
        ' too when it is itself such a quotation.
        Str_SqlDet = Str_SqlDet + " Coalesce((select  SUM(D.CANTIDAD) from FacturasDet d"
        Str_SqlDet = Str_SqlDet + " inner join Facturas F on F.movimiento=d.movimiento"
        Str_SqlDet = Str_SqlDet + " where tipodocto ='COTIZACION'"
        Str_SqlDet = Str_SqlDet + " AND F.estatus ='CAPTURA' AND d.Articulo=fd.articulo"
        Str_SqlDet = Str_SqlDet + " and F.id_empresa=Fd.id_empresa and F.id_sucursal =fd.id_sucursal ),0)"

        Str_SqlDet = Str_SqlDet + " ) as Disponible"

        Str_SqlDet = Str_SqlDet + " from facturasdet fd left join"
        Str_SqlDet = Str_SqlDet + " articulos a on fd.articulo=a.articulo "
        Str_SqlDet = Str_SqlDet + " where movimiento = @movimiento"


        Dim dta_SqlDet As New SqlCommand(Str_SqlDet, Glb_cnnServer)
        dta_SqlDet.Parameters.AddWithValue("@movimiento", Movimiento)
        Dim dta_R_SqlDet As SqlDataReader = dta_SqlDet.ExecuteReader

        Dim i_Renglones As Integer = 0
        Me.Cursor = Cursors.WaitCursor
        ' Cleared before reading, so a reload does not append to the previous document's lines.
        dtDetallePedidoVta.Rows.Clear()
        If dta_R_SqlDet.HasRows Then
            While dta_R_SqlDet.Read
                RowTemDetalle = dtDetallePedidoVta.NewRow
                RowTemDetalle.Item("movimiento") = Trim(dta_R_SqlDet.Item("movimiento"))
                RowTemDetalle.Item("Division") = dta_R_SqlDet.Item("Division").ToString.Trim
                RowTemDetalle.Item("Depto") = dta_R_SqlDet.Item("Depto").ToString.Trim
                RowTemDetalle.Item("Familia") = dta_R_SqlDet.Item("Familia").ToString.Trim
                RowTemDetalle.Item("Inventariable") = dta_R_SqlDet.Item("Inventariable")
                RowTemDetalle.Item("SobrePedido") = dta_R_SqlDet.Item("SobrePedido")
                RowTemDetalle.Item("Porc_Sobre_Pedido") = dta_R_SqlDet.Item("porc_sobre_pedido")
                RowTemDetalle.Item("CodigoArticulo") = Trim(dta_R_SqlDet.Item("articulo"))
                RowTemDetalle.Item("Descripcion") = dta_R_SqlDet.Item("concepto").ToString.Trim
                RowTemDetalle.Item("unidadvta") = Trim(dta_R_SqlDet.Item("unidadvta"))
                RowTemDetalle.Item("cantidad") = dta_R_SqlDet.Item("cantidad")
                ' For non-inventoried articles, the available figure is the line quantity itself
                ' instead of the stock calculation.
                If dta_R_SqlDet.Item("Inventariable") = 0 Then
                    RowTemDetalle.Item("Disponible") = dta_R_SqlDet.Item("cantidad")
                Else
                    RowTemDetalle.Item("Disponible") = dta_R_SqlDet.Item("Disponible")
                End If


                ' Trim turns the price into text, and the Double column converts it back on
                ' assignment.
                RowTemDetalle.Item("preciovta") = Trim(dta_R_SqlDet.Item("precioventa"))
                RowTemDetalle.Item("iva") = dta_R_SqlDet.Item("iva")
                RowTemDetalle.Item("impiva") = dta_R_SqlDet.Item("impuesto")
                RowTemDetalle.Item("importe") = dta_R_SqlDet.Item("importe")
                RowTemDetalle.Item("porcdscto") = dta_R_SqlDet.Item("porcdscto")
                RowTemDetalle.Item("dscto") = dta_R_SqlDet.Item("descuento")
                RowTemDetalle.Item("subtotal") = dta_R_SqlDet.Item("subtotal")
                RowTemDetalle.Item("preciolista") = dta_R_SqlDet.Item("precionormal")
                RowTemDetalle.Item("id_precio") = dta_R_SqlDet.Item("Id_Precio")
                RowTemDetalle.Item("id_empleado") = dta_R_SqlDet.Item("id_empleado_comision")
                RowTemDetalle.Item("PedidoTaller") = dta_R_SqlDet.Item("PedidoTaller")
                dtDetallePedidoVta.Rows.Add(RowTemDetalle)
            End While
        End If
        Me.Cursor = Cursors.Default
        ' Binding happens even when no lines were found, which leaves an empty grid.
        GridArti.DataSource = dtDetallePedidoVta

        i_Renglones = dtDetallePedidoVta.Rows.Count

        ' The caption shows the line count; for example, 4 lines give the product name followed by
        ' (4) Renglones.
        Me.Text = My.Application.Info.ProductName + " (" & i_Renglones & ") Renglones "

        dta_R_SqlDet.Close()
        dta_R_SqlDet = Nothing
        dta_SqlDet = Nothing

        Exit Sub
' Error path: restores the cursor that was set to waiting, closes the reader if it was opened and
' shows the error. Rows added before the error stay in the table.
L0:
        Me.Cursor = Cursors.Default
        If dta_R_SqlDet IsNot Nothing Then dta_R_SqlDet.Close()
        dta_SqlDet = Nothing
        dta_R_SqlDet = Nothing
        MsgBox(Err.Description, vbOKOnly, "Error ( RellenaGridDetalle )")
    End Sub

    Private Sub CmbTipoVenta_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbTipoVenta.SelectedIndexChanged
        ' For a CREDITO sale type, compared case-insensitively with surrounding spaces ignored,
        ' the term box shows the customer's default term from the last load. Any other type sets
        ' it to 0.
        If CmbTipoVenta.Text.Trim.ToUpper = "CREDITO" Then
            txtPlazo.Text = iPlazo
        Else
            txtPlazo.Text = 0
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the footer totals from the rows of dtDetallePedidoVta instead of from the stored
    ''' header values.
    ''' </summary>
    Public Sub TotalesCotizacion()

        If dtDetallePedidoVta.Rows.Count > 0 Then
            ' count(codigoArticulo) counts rows with a non-null article code, so it gives a line
            ' count, not a sum of quantities.
            TxtTotArticulos.Text = FormatNumber(dtDetallePedidoVta.Compute("count(codigoArticulo)", ""), 0)
            txtTotDescuentos.Text = FormatNumber(dtDetallePedidoVta.Compute("sum(dscto)", ""), 2)
            TxtTotImpIva.Text = FormatNumber(dtDetallePedidoVta.Compute("sum(impiva)", ""), 2)
            TxtTotRenglones.Text = FormatNumber(dtDetallePedidoVta.Rows.Count, 0)
            ' The names cross here: the subtotal box gets the sum of the importe column, and the
            ' total box gets the sum of the subtotal column.
            TxtTotSubTotal.Text = FormatNumber(dtDetallePedidoVta.Compute("sum(importe)", ""), 2)
            txtTotImporte.Text = FormatNumber(dtDetallePedidoVta.Compute("sum(subtotal)", ""), 2)
        Else
            ' With no lines, every total is set to an unformatted 0.
            TxtTotArticulos.Text = 0
            txtTotDescuentos.Text = 0
            TxtTotImpIva.Text = 0
            TxtTotRenglones.Text = 0
            TxtTotSubTotal.Text = 0
            txtTotImporte.Text = 0
        End If
    End Sub

    ''' <summary>
    ''' Order matters here. The detail table needs its columns and both combo boxes need their lists
    ''' before consultar runs, because the loader selects CboMetodoPago and CboVendedor entries by
    ''' SelectedValue.
    ''' </summary>
    Private Sub frmSelVistafactura_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Lays out the controls once at start-up, before any user resize.
        frmSelVistafacturaAnt_SizeChanged(sender, e)

        CrearDtDetalleArticulos()

        pubRellenarCbos(CboMetodoPago, "MetodosPago", "MetodoPago", "Descripcion", False, True)
        pubRellenarCbos(CboVendedor, "vendedores", "id_vendedor", "Nombre", False, True)
        consultar()

    End Sub

End Class
