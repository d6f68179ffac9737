' Captures one article line of a workshop order in table PedidosTallerDet, in a form whose mode is
' copied from AccionArticulosPedidoSDet at load: 1 adds a line, 2 rewrites an existing one, 3 only
' shows it and 4 deletes it. Leaving TxtArticulo looks the article up, fills the stock, cost and
' price boxes, and enables CmdAceptar only when the cost, price and availability checks pass. The
' LostFocus handlers of quantity and price recompute amount, tax and total, and CmdAceptar
' validates again before it writes through Glb_cnnServer. After each insert or delete,
' ModificaPedidoTaller is called with the company and order. Class fields carry state between
' handlers, above all Renglon, which must be set before Alta_PedidoDet runs.
Imports System.Data.SqlClient
Public Class FrmPedidoArticulosTaller
    ''' <summary>
    ''' Set True while the mouse is over CmdCancela, so that clicking Cancel while TxtArticulo has
    ''' focus does not first run the article lookup in TxtArticulo_LostFocus.
    ''' </summary>
    Dim BtnCancelar As Boolean
    Dim CostoBrutoAnt As Decimal, CostoNetoAnt As Decimal
    Dim IvaAnt As Decimal, CantidadAnt As Decimal
    Dim ArticuloAnt As String, Concepto As String
    ''' <summary>
    ''' Renglon is the line number that Alta_PedidoDet writes. Action 1 takes it from
    ''' DameRenglonPedidoTallerDet just before inserting, and action 2 keeps the value read by
    ''' TraerDatosRenglon at load, so a rewritten line keeps its original number. EliminaRenglon
    ''' holds the row count of the last delete.
    ''' </summary>
    Dim Renglon As Integer, EliminaRenglon As Integer

    ''' <summary>
    ''' CmdAceptar starts disabled here, so in add mode it is only enabled once
    ''' TxtArticulo_LostFocus has loaded an article and its checks have passed.
    ''' </summary>
    Private Sub ActivaControles()
        TxtArticulo.Enabled = True
        cmdBuscaArtiConsulta.Enabled = True
        TxtCantidad.Enabled = True
        CmdAceptar.Enabled = False
    End Sub

    ''' <summary>
    ''' Used for view (3) and delete (4), where nothing may be edited; the delete mode then
    ''' re-enables the two buttons itself.
    ''' </summary>
    Private Sub DesActivaControles()
        TxtArticulo.Enabled = False
        txtCodigoReferencia.Enabled = False
        txtDivision.Enabled = False
        txtDepto.Enabled = False
        txtMarca.Enabled = False
        cmdBuscaArtiConsulta.Enabled = False
        TxtPedido.Enabled = False
        TxtFormato.Enabled = False
        txtId_Cliente.Enabled = False
        TxtExistencia.Enabled = False
        TxtDisponible.Enabled = False
        TxtPedida.Enabled = False
        TxtCantidad.Enabled = False
        TxtCosto.Enabled = False
        txtIva.Enabled = False
        TxtImpuestosC.Enabled = False
        txtTotalC.Enabled = False
        txtPrecioVta.Enabled = False
        txtIva.Enabled = False
        txtImpuestoP.Enabled = False
        txtTotalC.Enabled = False

        CmdAceptar.Enabled = False
        CmdCancela.Enabled = False
    End Sub

    ''' <summary>
    ''' Clears the article and puts "0" in every numeric box, so later CDec calls on those boxes get
    ''' a number rather than an empty string. Pedido, format, branch and action are left as they
    ''' are, so the next article can be captured in the same order.
    ''' </summary>
    Private Sub Reset()

        TxtArticulo.Text = ""
        txtNomArticulo.Text = ""
        txtCodigoReferencia.Text = ""
        txtDivision.Text = ""
        txtDepto.Text = ""
        txtMarca.Text = ""
        TxtExistencia.Text = 0
        TxtDisponible.Text = 0
        TxtPedida.Text = 0
        TxtCantidad.Text = 0
        TxtCosto.Text = 0
        txtIva.Text = 0
        TxtImpuestosC.Text = 0
        txtTotalC.Text = 0
        txtImporteC.Text = 0
        txtImporteP.Text = 0
        txtPrecioVta.Text = 0
        txtIva.Text = 0
        txtImpuestoP.Text = 0
        txtTotalP.Text = 0
    End Sub

    Private Sub Limpia()

    End Sub

    ''' <summary>
    ''' Builds a single INSERT for the current form values and returns True only when at least one
    ''' row was written. An unknown branch shows a message and returns False before any SQL is
    ''' built.
    ''' </summary>
    Public Function Alta_PedidoDet(ByVal Sucursal As String) As Boolean
        Dim Valor As Boolean = False
        ' An empty key means the branch is not known for Glb_Id_Empresa.
        Dim cClave As String = pubTraerClaveSucursal(Sucursal)

        If Len(cClave) = 0 Then
            MsgBox("La Sucursal " & Trim(Sucursal) & " No Existe Para La Empresa " & Trim(Glb_Id_Empresa), MsgBoxStyle.Information, Text)
            Return False

        End If
        Glb_cnnServer.Dispose()

        Dim ComandoAlta As String = ""
        ComandoAlta &= " Insert Into PedidosTallerDet(   "
        ComandoAlta &= " pedido,                   "
        ComandoAlta &= " Articulo,                 "
        ComandoAlta &= " Descripcion,                 "
        ComandoAlta &= " renglon,                  "
        ComandoAlta &= " UnidadMedida,                    "
        ComandoAlta &= " Costo,                "
        ComandoAlta &= " PrecioVenta,                    "
        ComandoAlta &= " ImporteCosto,                   "
        ComandoAlta &= " ImportePrecioVenta,                "
        ComandoAlta &= " iva,                      "
        ComandoAlta &= " ImpIvaCosto,                   "
        ComandoAlta &= " ImpIvaPrecioVenta,                "
        ComandoAlta &= " SubtotalCosto,                   "
        ComandoAlta &= " SubtotalPrecioVenta,                "
        ComandoAlta &= " pedida,                   "
        ComandoAlta &= " recibida,                 "
        ComandoAlta &= " Pendiente,            "
        ComandoAlta &= " Devuelta,                  "
        ComandoAlta &= " estatus,                  "
        ComandoAlta &= " fum,                      "
        ComandoAlta &= " id_usuario,               "
        ComandoAlta &= " Factura,"
        ComandoAlta &= " Cotizacion )                  "
        ComandoAlta &= " Values (      "


        ' Texts and the IVA rate go in as named parameters; the line number, amounts, quantities,
        ' status and timestamp are written into the SQL text itself.
        ComandoAlta &= "@Pedido,    " '@Pedido,                  
        ComandoAlta &= "@Articulo,  " '@Articulo,                
        ComandoAlta &= "@Descripcion,  " '@Descripcion,                 

        ' Renglon must already hold the right line number (see the field), because the value is
        ' read from the class field and not passed in.
        ComandoAlta &= "'" & Renglon & "',                 " '@Renglon,                 
        ComandoAlta &= "@UnidadMedida,                 " '@UnidadMedida,
        ' Each amount is taken from the boxes filled by the LostFocus recalculations, so those
        ' must have run with the current quantity and price.
        ComandoAlta &= CDec(TxtCosto.Text) & ","   '@Costo,                     
        ComandoAlta &= CDec(txtPrecioVta.Text) & ", "   '@PrecioVenta,             
        ComandoAlta &= CDec(txtImporteC.Text) & ","   '@ImporteCosto,                
        ComandoAlta &= CDec(txtImporteP.Text) & ", "   '@ImportePrecioVenta,          
        ComandoAlta &= "@Iva,"   '@Iva,                       
        ComandoAlta &= CDec(TxtImpuestosC.Text) & ","   '@ImpIvaCosto,                
        ComandoAlta &= CDec(txtImpuestoP.Text) & ", "   '@ImpIvaPrecioVenta,            
        ComandoAlta &= CDec(txtTotalC.Text) & ","   '@SubtotalCosto,                 
        ComandoAlta &= CDec(txtTotalP.Text) & ", "   '@SubtotalPrecioVenta,       
        ComandoAlta &= "'" & CDec(TxtCantidad.Text) & "',  " '@Pedida,                  
        ' For a TRASLADO the full quantity counts as already received and nothing as pending. For
        ' any other format it is the reverse: for a quantity of 5, a TRASLADO stores Recibida 5
        ' and Pendiente 0, and any other format stores Recibida 0 and Pendiente 5.
        If TxtFormato.Text.Trim.ToUpper = "TRASLADO" Then
            ComandoAlta &= "'" & CDec(TxtCantidad.Text) & "',  " '@Recibida,                
            ComandoAlta &= "'0',  " '@Pendiente,                

        Else
            ComandoAlta &= "'0',                               " '@Recibida,
            ComandoAlta &= "'" & CDec(TxtCantidad.Text) & "',  " '@Pendiente,  
        End If
        ComandoAlta &= "'0',  " '@Devuelta,                
        ' Every new or rewritten line starts with status CAPTURA, Devuelta 0 and empty Factura and
        ' Cotizacion.
        ComandoAlta &= "'CAPTURA',                         " '@Estatus,                 
        ' The modification time is the local clock as a year-first literal, to the second.
        ComandoAlta &= "'" & Format(Date.Now, "yyyy/MM/dd HH:mm:ss") & "',"  '@FUM,
        ComandoAlta &= "@Id_Usuario,"  '@Id_Usuario                   
        ComandoAlta &= "'',"  '@Factura                   
        ComandoAlta &= "'')"  '@Cotizacion)                   

        Dim cmd As New SqlCommand(ComandoAlta, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Pedido", Trim(TxtPedido.Text))
        cmd.Parameters.AddWithValue("@Articulo", Trim(TxtArticulo.Text))
        cmd.Parameters.AddWithValue("@Descripcion", Trim(txtNomArticulo.Text))
        cmd.Parameters.AddWithValue("@UnidadMedida", txtUm.Text.Trim)
        cmd.Parameters.AddWithValue("@Iva", CDec(txtIva.Text))
        cmd.Parameters.AddWithValue("@Id_Usuario", CStr(Glb_Usuario))
        Dim n As Integer
        n = cmd.ExecuteNonQuery
        cmd = Nothing
        ' A row count of zero (or less) is reported as failure, and the caller shows its own
        ' message.
        If n <= 0 Then
            Valor = False

        Else
            Valor = True
        End If
        Return Valor
    End Function

    ''' <summary>
    ''' Validates and then carries out the form's action. Action 1 also refuses an article already
    ''' in the order; actions 1 and 2 check that the article exists, that cost and price are filled
    ''' and that the quantity is a positive number. Then each action runs its SQL and calls
    ''' ModificaPedidoTaller. Every refusal restores the cursor, shows a message and leaves the form
    ''' open.
    ''' </summary>
    Private Sub CmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click

        ' txtAccion is compared with a number, so its text is converted to a number before
        ' comparing.
        If Trim(txtAccion.Text) = 1 Then

            Me.Cursor = Cursors.WaitCursor
            ' Checked here again as well as on leaving TxtArticulo, because the article box can be
            ' changed after that first check.
            If ExisteArticuloPedidoTallerDet(Trim(Glb_Id_Empresa), Trim(TxtPedido.Text), Trim(TxtArticulo.Text)) >= 1 Then
                MsgBox("El Artículo : " & Trim(TxtArticulo.Text) & " ya existe en el Pedido ", MsgBoxStyle.Critical, "Articulo Duplicado")
                Me.Cursor = Cursors.Default
                TxtArticulo.SelectionStart = 0
                TxtArticulo.SelectionLength = Len(TxtArticulo.Text)
                TxtArticulo.Focus()
                Exit Sub
            End If
        End If

        If Trim(txtAccion.Text) = 1 Or Trim(txtAccion.Text) = 2 Then
            If ExisteArticulo(Trim(TxtArticulo.Text), "", Nothing) <= 0 Then
                MsgBox("El Artículo : " & Trim(TxtArticulo.Text) & " No Existe en la Base de Datos de Articulos de VOficina", MsgBoxStyle.Critical, "Articulo Inexistente")
                Me.Cursor = Cursors.Default
                TxtArticulo.SelectionStart = 0
                TxtArticulo.SelectionLength = Len(TxtArticulo.Text)
                TxtArticulo.Focus()
                Exit Sub
            End If

            ' Only emptiness is checked here, since TxtArticulo_LostFocus has already applied the
            ' cost range checks. The box is set back to 0 so that later CDec calls get a number.
            If (Len(TxtCosto.Text.Trim) > 0) = False Then
                Me.Cursor = Cursors.Default
                MsgBox("El Articulo No Tiene Costo", MsgBoxStyle.Critical, "Costo Incorrecto")
                TxtCosto.Text = 0
                Exit Sub
            End If

            If (Len(txtPrecioVta.Text.Trim) > 0) = False Then
                Me.Cursor = Cursors.Default
                MsgBox("El Articulo No tiene Precio de Venta", MsgBoxStyle.Critical, "Precio de Venta Incorrecto")
                txtPrecioVta.Text = 0
                Exit Sub
            End If

            ' IsNumeric comes before the positive test so that CDec on the next check never
            ' receives text it cannot convert.
            If IsNumeric(TxtCantidad.Text) = False Then
                Me.Cursor = Cursors.Default
                MsgBox("La Cantidad Que Deseas Agregar al Pedido Es Incorrecta, Verifica Informacion", MsgBoxStyle.Critical, "Cantidad Incorrecta")
                TxtCantidad.SelectionStart = 0
                TxtCantidad.SelectionLength = Len(TxtCantidad.Text)
                TxtCantidad.Focus()
                Exit Sub
            End If
            If (CDec(TxtCantidad.Text) > 0) = False Then
                Me.Cursor = Cursors.Default
                MsgBox("La Cantidad Para Agregar al Pedido No Puede Ser Menor o Igual a 0, Verifica Informacion", MsgBoxStyle.Critical, "Cantidad Incorrecta")
                TxtCantidad.SelectionStart = 0
                TxtCantidad.SelectionLength = Len(TxtCantidad.Text)
                TxtCantidad.Focus()
                Exit Sub

            End If

            ' Only these four formats are checked against stock. Other formats, TRASLADO among
            ' them, may order more than is available.
            If TxtFormato.Text.Trim.ToUpper = "COTIZACION" Or TxtFormato.Text.Trim.ToUpper = "ACOND" Or TxtFormato.Text.Trim.ToUpper = "TALLER" Or TxtFormato.Text.Trim.ToUpper = "GARANTIA" Then

                If (CDec(TxtExistencia.Text) > 0) = False Then
                    Me.Cursor = Cursors.Default
                    MsgBox("No ahi existencia del articulo solictidado, Verifica Informacion", MsgBoxStyle.Critical, "Articulo sin Existencia")
                    TxtCantidad.SelectionStart = 0
                    TxtCantidad.SelectionLength = Len(TxtCantidad.Text)
                    TxtCantidad.Focus()
                    Exit Sub

                End If

                ' Example: with 4 available and a quantity of 5, the line is refused; a quantity
                ' of 4 passes.
                If CDec(TxtCantidad.Text) > CDec(TxtDisponible.Text) Then
                    Me.Cursor = Cursors.Default
                    MsgBox("No ahi suficiente disponible para cubrir la cantidad pedida, Verifica Informacion", MsgBoxStyle.Critical, "Articulo sin Disponibilidad")
                    TxtCantidad.SelectionStart = 0
                    TxtCantidad.SelectionLength = Len(TxtCantidad.Text)
                    TxtCantidad.Focus()
                    Exit Sub

                End If

            End If

        End If

        Dim Comando As String

        ' Action 3 (view) reaches its case without any of the checks above, because they only run
        ' for 1 and 2.
        Select Case Trim(txtAccion.Text)

            Case "1"
                Me.Cursor = Cursors.WaitCursor

                ' The line number is fetched right before the insert, so Alta_PedidoDet stores it
                ' through the Renglon field.
                Renglon = DameRenglonPedidoTallerDet(Trim(Glb_Id_Empresa), Trim(TxtSucursal.Text), Trim(TxtPedido.Text))

                If Alta_PedidoDet(Trim(TxtSucursal.Text)) = False Then
                    Me.Cursor = Cursors.Default
                    MsgBox("Error Al Tratar De Insertar Articulo En El Pedido, La Transacción Ha Sido Cancelada Por Completo.", MsgBoxStyle.Critical, "Roll Back Efectuado")
                    Exit Sub

                End If
                ' A result of zero or less from ModificaPedidoTaller is treated as failure. The
                ' detail row is already inserted by then.
                If ModificaPedidoTaller(Trim(Glb_Id_Empresa), Trim(TxtPedido.Text)) <= 0 Then
                    Me.Cursor = Cursors.Default
                    MsgBox("Error al Tratar de Modificar Pedidos de Taller ", MsgBoxStyle.Critical, "Modificando Pedidos")
                    Exit Sub

                End If
                Me.Cursor = Cursors.Default
                ' After a successful add the form stays open with the article and amounts cleared,
                ' ready for the next article of the same order.
                Reset()
                TxtArticulo.Focus()

            ' A modification deletes the line by Pedido and Articulo and then inserts it again
            ' from the form values. Renglon still holds the value read at load, so the line keeps
            ' its number.
            Case "2"
                Me.Cursor = Cursors.WaitCursor

                Comando = "Delete PedidosTallerDet                                            "
                Comando &= " Where Pedido    = @Pedido        "
                Comando &= " And Articulo  = @Articulo                 "
                Dim cmd As New SqlCommand(Comando, Glb_cnnServer)
                cmd.Parameters.AddWithValue("@Pedido", Trim(TxtPedido.Text))
                cmd.Parameters.AddWithValue("@Articulo", TxtArticulo.Text.Trim)

                ' If no row matched, nothing is inserted and the form stays open with an error.
                EliminaRenglon = cmd.ExecuteNonQuery
                cmd = Nothing
                If EliminaRenglon <= 0 Then
                    Me.Cursor = Cursors.Default
                    MsgBox("Error Al Eliminar Pedido Det", MsgBoxStyle.Critical, "Modificando Pedidos Det")
                    Exit Sub

                Else
                    If Alta_PedidoDet(Trim(TxtSucursal.Text)) = False Then
                        Me.Cursor = Cursors.Default
                        MsgBox("Error Al Tratar De Insertar Articulo En El Pedido, La Transacción Ha Sido Cancelada Por Completo.", MsgBoxStyle.Critical, "Roll Back Efectuado")
                        Exit Sub

                    End If
                    If ModificaPedidoTaller(Trim(Glb_Id_Empresa), Trim(TxtPedido.Text)) <= 0 Then
                        Me.Cursor = Cursors.Default
                        MsgBox("Error al Tratar de Modificar Pedidos", MsgBoxStyle.Critical, "Modificando Pedidos")
                        Exit Sub

                    End If
                    Me.Cursor = Cursors.Default
                    MsgBox("El Articulo : " & Trim(TxtArticulo.Text) & ", Se Modifico en el Pedido Correctamente", MsgBoxStyle.Information, "Articulo Modificado")
                    Reset()
                    Me.Close()
                    Exit Sub
                End If

            ' View mode only resets and closes; nothing is written.
            Case "3"
                Reset()
                Me.Close()

            Case "4"

                ' Answering No leaves the form open and unchanged.
                If MsgBox("Desea Eliminar Este Articulo del Pedido ? ", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Eliminar Articulo") = MsgBoxResult.Yes Then

                    Comando = ""
                    Comando &= " Delete PedidosTallerDet Where                               "
                    Comando &= " Pedido = @Pedido               "
                    Comando &= " And Articulo      = @Articulo  "

                    Me.Cursor = Cursors.WaitCursor
                    Dim cmd As New SqlCommand(Comando, Glb_cnnServer)
                    cmd.Parameters.AddWithValue("@Pedido", Trim(TxtPedido.Text))
                    cmd.Parameters.AddWithValue("@Articulo", Trim(TxtArticulo.Text))
                    ' The delete removes every row of this order with this article code, and the
                    ' count decides success.
                    EliminaRenglon = cmd.ExecuteNonQuery
                    cmd = Nothing
                    If EliminaRenglon <= 0 Then
                        Me.Cursor = Cursors.Default
                        MsgBox("Error Al Eliminar Pedido Detalle", MsgBoxStyle.Critical, "Modificando Pedidos")
                        Exit Sub
                    Else
                        ' The order is updated only after a delete that removed at least one row.
                        If ModificaPedidoTaller(Trim(Glb_Id_Empresa), Trim(TxtPedido.Text)) <= 0 Then
                            Me.Cursor = Cursors.Default
                            MsgBox("Error al Tratar de Modificar Pedidos", MsgBoxStyle.Critical, "Modificando Pedidos")
                            Exit Sub

                        End If
                        Me.Cursor = Cursors.Default
                        MsgBox("El Articulo : " & Trim(TxtArticulo.Text) & ", Se Elimino del Pedido Correctamente", MsgBoxStyle.Information, "Articulo Eliminado")
                        Reset()
                        Me.Close()

                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Looks up the article typed in TxtArticulo and fills every box that depends on it. Checks run
    ''' in order: a duplicate in the order (add mode), an article missing from inventory (add mode,
    ''' non-TRASLADO), and a machine that already has an earlier order (all modes). The first
    ''' failing check shows a message and returns focus with the code selected. Then come the data
    ''' load, the amounts and the checks that decide whether CmdAceptar is enabled.
    ''' </summary>
    Private Sub TxtArticulo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtArticulo.LostFocus

        ' The flag comes from the mouse handlers of CmdCancela, so a Cancel click does not trigger
        ' the lookup and its messages.
        If BtnCancelar = True Then
            Exit Sub

        End If
        ' An empty code does nothing, so tabbing through a blank box raises no error.
        If Len(Trim(TxtArticulo.Text)) <= 0 Then
            Exit Sub
        End If


        If Trim(txtAccion.Text) = 1 Then
            ' In a TRASLADO the article is fixed to TRA, so a duplicate means the order already
            ' has its transfer line, and the form closes instead of asking for another code.
            If ExisteArticuloPedidoDet(Trim(Glb_Id_Empresa), Trim(TxtPedido.Text), Trim(TxtArticulo.Text), Trim(TxtSucursal.Text), Trim(TxtSucursal.Text), "") >= 1 Then
                MsgBox("El Artículo : " & Trim(TxtArticulo.Text) & " ya existe en el Pedido ", MsgBoxStyle.Critical, "Articulo Duplicado")
                If TxtFormato.Text.Trim.ToUpper = "TRASLADO" Then
                    Me.Close()
                End If

                TxtArticulo.SelectionStart = 0
                TxtArticulo.SelectionLength = Len(TxtArticulo.Text)
                TxtArticulo.Focus()
                Exit Sub
            End If
        End If

        If Trim(txtAccion.Text) = 1 Then
            If TxtFormato.Text.Trim.ToUpper <> "TRASLADO" Then
                If ExisteArticuloInventariable(Trim(TxtArticulo.Text)) <= 0 Then
                    MsgBox("El Artículo : " & Trim(TxtArticulo.Text) & " No Existe en la Base de Datos, Verifica Informacion.", MsgBoxStyle.Critical, "Articulo Inexistente")
                    TxtArticulo.SelectionStart = 0
                    TxtArticulo.SelectionLength = Len(TxtArticulo.Text)
                    TxtArticulo.Focus()
                    Exit Sub
                End If
            End If
        End If
        ' This check runs in every mode, including when Load calls this handler for a TRASLADO.
        If ExistePedidoMaquinariaAnterior(Trim(Glb_Id_Empresa), Trim(TxtPedido.Text), Trim(TxtArticulo.Text)) >= 1 Then
            MsgBox("La Maquinaria ya cuenta con una Orden de Compra anterior, si desea agregar un nuevo pedido para esta maquinaria favor de cancelar la anterior", MsgBoxStyle.Critical, "Maquinaria con OC Existente")
            TxtArticulo.SelectionStart = 0
            TxtArticulo.SelectionLength = Len(TxtArticulo.Text)
            TxtArticulo.Focus()
            Exit Sub
        End If

        Dim cClave As String = pubTraerClaveSucursal(TxtSucursal.Text)
        ' The returned array is read by position: 0 name, 1 reference code, 2 IVA rate, 3 unit, 4
        ' brand, 5 department, 6 division, 7 stock, 8 available, 9 cost, 10 sale price (also kept
        ' as list price), 11 quantity ordered, 12 and 13 the cost minimum and maximum.
        Dim cDatosArticulo() As String = TraeDatosArticuloParaCotizacion(Trim(txtId_Cliente.Text), Trim(TxtArticulo.Text), cClave, Trim(TxtSucursal.Text), Trim(Glb_Id_Empresa), TxtPedido.Text.Trim)
        txtNomArticulo.Text = cDatosArticulo(0)
        txtCodigoReferencia.Text = cDatosArticulo(1)
        txtDivision.Text = cDatosArticulo(6)
        txtDepto.Text = cDatosArticulo(5)
        txtMarca.Text = cDatosArticulo(4)
        txtUm.Text = cDatosArticulo(3)
        txtIva.Text = CDec(cDatosArticulo(2))
        txtCostoMin.Text = CDec(cDatosArticulo(12))
        txtCostoMax.Text = CDec(cDatosArticulo(13))
        ' The TRA code gets a dated description, zero cost and price, an editable price and fixed
        ' stock, available and quantity of 1, so the availability checks later pass.
        If TxtArticulo.Text.Trim.ToUpper = "TRA" Then
            txtNomArticulo.Text = "TRASLADO " & Format(Date.Now, "dd/MMMM/yyyy")
            txtNomArticulo.Enabled = True
            TxtCosto.Text = 0D
            txtPrecioVta.Text = 0D
            TxtPrecioLista.Text = 0D
            txtPrecioVta.Enabled = True
            TxtExistencia.Text = 1
            TxtPedida.Text = 0
            TxtDisponible.Text = 1
            TxtCantidad.Text = 1
        Else
            ' A real article starts with quantity 0, so all its amounts compute to 0 until the
            ' user types a quantity.
            TxtExistencia.Text = cDatosArticulo(7)
            TxtPedida.Text = cDatosArticulo(11)
            TxtDisponible.Text = cDatosArticulo(8)
            TxtCantidad.Text = 0
            TxtCosto.Text = CDec(cDatosArticulo(9))
            txtPrecioVta.Text = CDec(cDatosArticulo(10))
            TxtPrecioLista.Text = CDec(cDatosArticulo(10))
        End If

        ' Example: quantity 3, cost 10 and IVA 16 give an amount of 30, a tax of 30 × 0.16 = 4.8
        ' and a total of 34.8. The same steps run on the sale price.
        txtImporteC.Text = TxtCantidad.Text * CDec(TxtCosto.Text)
        txtImporteP.Text = TxtCantidad.Text * CDec(txtPrecioVta.Text)

        TxtImpuestosC.Text = CDec(txtImporteC.Text) * CDec(txtIva.Text / 100)
        txtImpuestoP.Text = CDec(txtImporteP.Text) * CDec(txtIva.Text / 100)

        txtTotalC.Text = CDec(TxtImpuestosC.Text) + CDec(txtImporteC.Text)
        txtTotalP.Text = CDec(txtImpuestoP.Text) + CDec(txtImporteP.Text)

        ' Aceptar is enabled first, and each failing check below turns it off again and stops. The
        ' TRA article skips every check and keeps it enabled.
        CmdAceptar.Enabled = True
        If TxtArticulo.Text.Trim.ToUpper <> "TRA" Then
            If TxtCosto.Text.Trim.Length <= 0 Or CDec(TxtCosto.Text) = 0 Then
                MsgBox("El Articulo no tiene un Costo asignado verifiquelo antes de continuar")
                CmdAceptar.Enabled = False
                Exit Sub
            Else
                ' A cost minimum or maximum of zero counts as missing, so an article must have
                ' both before its cost can be checked against them.
                If txtCostoMin.Text.Trim.Length <= 0 Or CDec(txtCostoMin.Text) = 0 Then
                    MsgBox("El Articulo no tiene un Costo Minimo como parametro de validacion verifiquelo antes de continuar")
                    CmdAceptar.Enabled = False
                    Exit Sub
                Else
                    If txtCostoMax.Text.Trim.Length <= 0 Or CDec(txtCostoMax.Text) = 0 Then
                        MsgBox("El Articulo no tiene un Costo Maximo como parametro de validacion verifiquelo antes de continuar")
                        CmdAceptar.Enabled = False
                        Exit Sub
                    Else
                        ' Example: cost 120 with a minimum of 100 and a maximum of 110 fails the
                        ' maximum test; a cost of 105 passes both.
                        If CDec(TxtCosto.Text) < CDec(txtCostoMin.Text) Then
                            MsgBox("El Articulo tiene un Costo Menor al Costo Minimo Permitido, verifiquelo antes de continuar")
                            CmdAceptar.Enabled = False
                            Exit Sub
                        Else
                            If CDec(TxtCosto.Text) > CDec(txtCostoMax.Text) Then
                                MsgBox("El Articulo tiene un Costo Mayor al Costo Maximo Permitido, verifiquelo antes de continuar")
                                CmdAceptar.Enabled = False
                                Exit Sub
                            Else
                                If txtPrecioVta.Text.Trim.Length <= 0 Or CDec(txtPrecioVta.Text) = 0 Then
                                    MsgBox("El Articulo no tiene un Precio de Venta asignado verifiquelo antes de continuar")
                                    CmdAceptar.Enabled = False
                                    Exit Sub
                                Else
                                    ' Zero available disables Aceptar without leaving early,
                                    ' because it is the last check anyway.
                                    If TxtDisponible.Text.Trim.Length <= 0 Or CDec(TxtDisponible.Text) = 0 Then
                                        MsgBox("El Articulo no tiene cantidad Disponible para continuar ")
                                        CmdAceptar.Enabled = False
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reads CostoActual for the article from one supplier in Costos. It returns 0 when there is no
    ''' row, and on any error it shows the error text and also returns 0.
    ''' </summary>
    Private Function TraerCosto(ByVal Articulo As String, ByVal Proveedor As String) As Double

        On Error GoTo L0

        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Dim Sql As String
        Sql = ""
        Sql = Sql & " Select CostoActual From Costos                "
        Sql = Sql & " Where Proveedor   =  @Proveedor"
        Sql = Sql & " And Articulo      =  @Articulo  "

        cmd = New SqlCommand(Sql, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Proveedor", Trim(Proveedor))
        cmd.Parameters.AddWithValue("@Articulo", Trim(Articulo))
        dr = cmd.ExecuteReader

        ' The result starts at 0 so that an empty result set yields 0; with several rows, the last
        ' one read wins.
        TraerCosto = 0

        If dr.HasRows = True Then
            Do While dr.Read
                TraerCosto = dr.Item("CostoActual")
            Loop
        End If
        dr.Close()
        dr = Nothing
        cmd = Nothing
        Exit Function

L0:
        TraerCosto = 0
        MsgBox(Err.Description, vbOKOnly, "Error ( TraerCosto )")
    End Function

    ''' <summary>
    ''' In add mode, Cancel clears the boxes and sets the action to 0 but keeps the form open;
    ''' Aceptar then matches no action. In any other mode, Cancel closes the form.
    ''' </summary>
    Private Sub CmdCancela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancela.Click
        Reset()
        If Trim(txtAccion.Text) = ("1") Then
            txtAccion.Text = 0
        Else
            Me.Close()

        End If

    End Sub

    Private Sub CmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalir.Click
        Reset()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Sets the mode from AccionArticulosPedidoSDet and prepares the form. TxtPedido, TxtFormato,
    ''' TxtSucursal, txtId_Cliente and, for modes 2 to 4, TxtArticulo are read here, so the caller
    ''' must fill them before the form is shown.
    ''' </summary>
    Private Sub FrmPedArticulos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        txtAccion.Text = AccionArticulosPedidoSDet

        Select Case AccionArticulosPedidoSDet

            ' For a TRASLADO, the add mode fills in the TRA article and runs the article lookup
            ' and price recalculation directly, because no focus change will trigger them. The
            ' code and quantity are then locked.
            Case 1

                Call Limpia()
                Call ActivaControles()
                TxtArticulo.Focus()
                If TxtFormato.Text.Trim.ToUpper = "TRASLADO" Then
                    TxtArticulo.Text = "TRA"
                    TxtArticulo_LostFocus(sender, e)
                    TxtArticulo.Enabled = False
                    cmdBuscaArtiConsulta.Enabled = False
                    TxtCantidad.Text = 1
                    TxtCantidad.Enabled = False
                    TxtCosto.Focus()
                    txtPrecioVta_LostFocus(sender, e)
                End If

            Case 2

                ' Modify mode loads the stored line; if it is not found, the form is disposed and
                ' never becomes editable.
                If TraerDatosRenglon(Trim(Glb_Id_Empresa), Trim(TxtPedido.Text), Trim(TxtArticulo.Text)) = True Then
                    Call ActivaControles()
                    If TxtFormato.Text.Trim.ToUpper = "TRASLADO" Then
                        TxtCantidad.Text = 1
                        TxtCantidad.Enabled = False
                        TxtCosto.Focus()
                        txtPrecioVta.Enabled = True
                        txtPrecioVta_LostFocus(sender, e)
                    End If
                    TxtCosto.Focus()
                Else
                    MsgBox("El Artículo : " & Trim(TxtArticulo.Text) & " Del Pedido No Puede Ser Hallado En La Base De Datos", MsgBoxStyle.Critical, "Articulo no Localizado")
                    Limpia()
                    Me.Dispose()
                End If

            ' View mode loads the line and disables every input.
            Case 3

                If TraerDatosRenglon(Trim(Glb_Id_Empresa), Trim(TxtPedido.Text), Trim(TxtArticulo.Text)) = True Then
                    Call DesActivaControles()
                    CmdSalir.Focus()
                Else
                    MsgBox("El Artículo : " & Trim(TxtArticulo.Text) & " Del Pedido No Puede Ser Hallado En La Base De Datos", MsgBoxStyle.Critical, "Articulo no Localizado")
                    Limpia()
                    Me.Dispose()
                End If

            ' Delete mode shows the line read-only and leaves only Aceptar and Cancel enabled for
            ' the confirmation.
            Case 4

                If TraerDatosRenglon(Trim(Glb_Id_Empresa), Trim(TxtPedido.Text), Trim(TxtArticulo.Text)) = True Then
                    Call DesActivaControles()
                    CmdAceptar.Enabled = True
                    CmdCancela.Enabled = True
                    CmdAceptar.Focus()
                Else
                    MsgBox("El Artículo : " & Trim(TxtArticulo.Text) & " Del Pedido No Puede Ser Hallado En La Base De Datos", MsgBoxStyle.Critical, "Articulo no Localizado")
                    Limpia()
                    Me.Dispose()
                End If


        End Select
        ' The caption joins the format and the order with no separator, e.g. TALLER and 123 give
        ' TALLER123.
        Me.Text = TxtFormato.Text.Trim.ToUpper & TxtPedido.Text

    End Sub

    ''' <summary>
    ''' Fills the form from the stored line of this order and article and returns True if one was
    ''' found. Current stock and catalog data come from TraeDatosArticuloParaCotizacion, while cost,
    ''' price and amounts come from the stored row. It also sets Renglon, which a later rewrite
    ''' reuses. The Empresa argument is not part of the query.
    ''' </summary>
    Private Function TraerDatosRenglon(ByVal Empresa As String, ByVal Pedido As String, ByVal Articulo As String) As Boolean
        Dim Comando As String

        Comando = " Select Renglon,                                     "
        Comando &= " Costo,                                        "
        Comando &= " PrecioVenta,                                    "
        Comando &= " ImporteCosto,                                      "
        Comando &= " ImportePrecioVenta,                                       "
        Comando &= " Iva,                                          "
        Comando &= " ImpIvaCosto,                                       "
        Comando &= " ImpIvaPrecioVenta,                                       "
        Comando &= " SubtotalCosto,                                       "
        Comando &= " SubtotalPrecioVenta,                                       "
        Comando &= " Articulo ,unidadmedida,                                    "
        Comando &= " Descripcion ,                                    "
        Comando &= " Pedida                                   "
        Comando &= " From PedidosTallerDet                               "
        Comando &= " Where "
        Comando &= " pedido        = @Pedido    "
        Comando &= " And Articulo      = @Articulo  "
        Comando &= " order by Articulo                         "

        Dim cmd As New SqlCommand(Comando, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Pedido", Trim(Pedido))
        cmd.Parameters.AddWithValue("@Articulo", Trim(Articulo))
        Dim dr As SqlDataReader = cmd.ExecuteReader

        TraerDatosRenglon = False

        If dr.HasRows = True Then

            ' Each row read overwrites the boxes, so if several rows match, the last one in
            ' article order is what the form shows.
            Do While dr.Read()

                Concepto = Trim(TxtArticulo.Text)

                Renglon = dr.Item("Renglon")

                TxtCosto.Text = FormatNumber(dr.Item("Costo"), 2)
                txtPrecioVta.Text = FormatNumber(dr.Item("PrecioVenta"), 2)

                txtImporteC.Text = FormatNumber(dr.Item("ImporteCosto"), 2)
                txtImporteP.Text = FormatNumber(dr.Item("ImportePrecioVenta"), 2)

                TxtImpuestosC.Text = FormatNumber(dr.Item("ImpIvaCosto"), 2)
                txtImpuestoP.Text = FormatNumber(dr.Item("ImpIvaPrecioVenta"), 2)

                txtIva.Text = dr.Item("Iva")
                txtUm.Text = dr.Item("unidadmedida")

                txtTotalC.Text = FormatNumber(dr.Item("SubtotalCosto"), 2)
                txtTotalP.Text = FormatNumber(dr.Item("SubtotalPrecioVenta"), 2)

                ' Quantities and amounts are shown with two decimals; the IVA rate and the unit
                ' are copied as stored.
                TxtCantidad.Text = FormatNumber(dr.Item("Pedida"), 2)
                TraerDatosRenglon = True

                txtNomArticulo.Text = Trim(dr.Item("Descripcion"))
                Dim cClave As String = pubTraerClaveSucursal(TxtSucursal.Text)
                Dim cDatosArticulo() As String = TraeDatosArticuloParaCotizacion(Trim(txtId_Cliente.Text), Trim(TxtArticulo.Text), cClave, Trim(TxtSucursal.Text), Trim(Glb_Id_Empresa), TxtPedido.Text.Trim)
                txtDivision.Text = cDatosArticulo(6)
                txtDepto.Text = cDatosArticulo(5)
                txtMarca.Text = cDatosArticulo(4)
                txtCodigoReferencia.Text = cDatosArticulo(1)
                ' For TRA the stock boxes get fixed values rather than catalog data.
                If TxtArticulo.Text.Trim.ToUpper <> "TRA" Then
                    TxtExistencia.Text = cDatosArticulo(7)
                    TxtPedida.Text = cDatosArticulo(11)
                    TxtDisponible.Text = cDatosArticulo(8)
                Else
                    TxtExistencia.Text = 1
                    TxtPedida.Text = 0
                    TxtDisponible.Text = 0
                End If
            Loop
        Else
            TraerDatosRenglon = False
        End If
        dr.Close()

    End Function
    ''' <summary>
    ''' Opens the article picker and takes the chosen code from Glb_Article, then fills the
    ''' description. Errors are ignored, so a failing picker leaves whatever values were set. Focus
    ''' goes back to TxtArticulo, and leaving it later runs the full lookup.
    ''' </summary>
    Private Sub cmdBuscaArtiConsulta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBuscaArtiConsulta.Click

        On Error Resume Next
        FrmSelArtTaldedex.ShowDialog()
        TxtArticulo.Text = Glb_Articulo
        txtNomArticulo.Text = TraeArticulo(TxtArticulo.Text, "")
        TxtArticulo.Focus()
    End Sub

    ''' <summary>
    ''' MouseEnter and MouseHover both set the flag, and MouseLeave clears it, so it is True only
    ''' while the pointer is on the Cancel button.
    ''' </summary>
    Private Sub CmdCancela_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdCancela.MouseEnter

        BtnCancelar = True

    End Sub


    Private Sub CmdCancela_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdCancela.MouseHover
        BtnCancelar = True

    End Sub

    Private Sub CmdCancela_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdCancela.MouseLeave
        BtnCancelar = False

    End Sub

    ''' <summary>
    ''' Recomputes the cost and sale amounts, taxes and totals whenever the quantity box loses
    ''' focus. Example: quantity 2, cost 50, price 80 and IVA 16 give a cost total of 116 and a sale
    ''' total of 185.6.
    ''' </summary>
    Private Sub TxtCantidad_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCantidad.LostFocus
        ' A quantity that is not a number, or an empty price, is left for Aceptar to refuse with its
        ' message.
        If IsNumeric(TxtCantidad.Text) = False Or (txtPrecioVta.Text.Trim.Length > 0) = False Then Exit Sub
        txtImporteC.Text = TxtCantidad.Text * CDec(TxtCosto.Text)
        txtImporteP.Text = TxtCantidad.Text * CDec(txtPrecioVta.Text)

        TxtImpuestosC.Text = CDec(txtImporteC.Text) * CDec(txtIva.Text / 100)
        txtImpuestoP.Text = CDec(txtImporteP.Text) * CDec(txtIva.Text / 100)

        txtTotalC.Text = CDec(TxtImpuestosC.Text) + CDec(txtImporteC.Text)
        txtTotalP.Text = CDec(txtImpuestoP.Text) + CDec(txtImporteP.Text)

    End Sub

    ''' <summary>
    ''' Recomputes the amounts when the price box loses focus. For the TRA article, an empty price
    ''' becomes 0 and enables Aceptar, and both the cost and sale sides are recomputed.
    ''' </summary>
    Private Sub txtPrecioVta_LostFocus(sender As Object, e As EventArgs) Handles txtPrecioVta.LostFocus
        If TxtArticulo.Text.Trim.ToUpper = "TRA" Then
            If (txtPrecioVta.Text.Trim.Length > 0) = False Then
                txtPrecioVta.Text = 0
                CmdAceptar.Enabled = True
            End If
            If IsNumeric(TxtCantidad.Text) = False Then Exit Sub

            txtImporteC.Text = TxtCantidad.Text * CDec(TxtCosto.Text)
            txtImporteP.Text = TxtCantidad.Text * CDec(txtPrecioVta.Text)

            TxtImpuestosC.Text = CDec(txtImporteC.Text) * CDec(txtIva.Text / 100)
            txtImpuestoP.Text = CDec(txtImporteP.Text) * CDec(txtIva.Text / 100)

            txtTotalC.Text = CDec(TxtImpuestosC.Text) + CDec(txtImporteC.Text)
            txtTotalP.Text = CDec(txtImpuestoP.Text) + CDec(txtImporteP.Text)
        Else
            ' An empty price, or a quantity that is not a number, is left for Aceptar to refuse with
            ' its message.
            If (txtPrecioVta.Text.Trim.Length > 0) = False Or IsNumeric(TxtCantidad.Text) = False Then Exit Sub
            ' A price below the list price asks whether to request a price authorization.
            ' Answering Yes leaves early, so the sale amounts keep their previous values;
            ' answering No recomputes them with the lower price. Example: list 100 and captured 90
            ' ask; 100 or more does not.
            If CDbl(txtPrecioVta.Text) < CDbl(TxtPrecioLista.Text) Then
                If MsgBox("El precio capturado esta por debajo del precio de lista, deseas solicitar una autorizacion de precio para esta cotizacion?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Solictud de Autorizacion de Precio") = MsgBoxResult.Yes Then
                    Exit Sub
                End If
            End If
            ' Only the sale side is recomputed here, since the price does not change the cost
            ' amounts.
            txtImporteP.Text = TxtCantidad.Text * CDec(txtPrecioVta.Text)
            txtImpuestoP.Text = CDec(txtImporteP.Text) * CDec(txtIva.Text / 100)

            txtTotalP.Text = CDec(txtImpuestoP.Text) + CDec(txtImporteP.Text)
        End If
    End Sub
End Class
