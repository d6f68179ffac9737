' Handles the workshop-service form's client lookups, new and modified machinery receptions, and
' the creation of parts orders and mechanic transfer orders for a service movement. Both order
' handlers follow the same path: check the client status, confirm with the user, reset the form
' into order-entry mode, validate company, branch, department and operation series, call
' InsertaPedido, then open the Articles tab and start article entry. State passes through shared
' fields such as AccionPedidos, Accion, TipoPedido, DeptoPedido, sPedido, Supervisor and
' Glb_EstatusCliente rather than through parameters. ServicioFacturadoCompleto runs two queries
' for lines still without a document and returns True only when neither finds any.
Partial Public Class FrmServicioTaller
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the client id box loses focus. On Error Resume Next makes a failing step fall
    ''' through to the next statement, so the name, status and group box can be left partly updated.
    ''' A blank id clears the id and name boxes and leaves the status display and CmdAceptar as they
    ''' were.
    ''' </summary>
    Private Sub TxtId_Cliente_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtId_Cliente.LostFocus
        On Error Resume Next
        If TxtId_Cliente.Text.Trim.Length > 0 = False Then
            TxtId_Cliente.Text = ""
            TxtNomCliente.Text = ""
        Else
            ' The status is read from the shared Glb_EstatusCliente right after TraeCliente, so it
            ' shows whatever that global holds once the lookup returns.
            TxtNomCliente.Text = TraeCliente(Trim(TxtId_Cliente.Text))
            txtEstatusCli.Text = Glb_EstatusCliente.Trim.ToUpper
            ' Any status other than NORMAL, ignoring case and spaces, turns the box red and
            ' disables CmdAceptar. NORMAL restores DimGray and enables the button.
            If txtEstatusCli.Text.Trim.ToUpper <> "NORMAL" Then
                GroupBox1.Text = ("")
                GroupBox1.BackColor = Color.Red
                CmdAceptar.Enabled = False
            Else
                GroupBox1.Text = ("El Cliente esta " + txtEstatusCli.Text.Trim.ToUpper)
                GroupBox1.BackColor = Color.DimGray
                CmdAceptar.Enabled = True
            End If
        End If
    End Sub

    Public Function ServicioFacturadoCompleto(ByVal sServicio As String) As Boolean
        ' Errors before the first reader yields rows go to L1. L1 closes whatever readers exist
        ' and shows the message. The function then returns the value set so far.
        On Error GoTo L1
        ServicioFacturadoCompleto = False
        Dim sCad As String = ""
        sCad = sCad & " Select Articulo From MovtosTallerDet pd inner join MovtosTaller p on pd.pedido=p.pedido  "
        ' A line counts as pending when its Cve_Documento is null or begins with X. This first
        ' query checks the workshop movement details for the given movement.
        sCad = sCad & "  where (Cve_Documento is null or Cve_Documento like 'X%' ) "
        sCad = sCad & " and p.movimiento = @Movimiento"

        Dim Cmd2 As New SqlClient.SqlCommand(sCad, Glb_cnnServer)
        Cmd2.Parameters.AddWithValue("@Movimiento", sServicio.Trim)
        Dim dReader2 As SqlClient.SqlDataReader
        dReader2 = Cmd2.ExecuteReader


        ' Rows are only drained here. The loop body just switches the error handler to L0, so
        ' later errors skip the message and go straight to cleanup.
        If dReader2.HasRows Then
            Do While dReader2.Read
                On Error GoTo L0
            Loop
        Else
            ' No pending workshop lines were found. This provisional True is replaced below once
            ' the order query has been read.
            ServicioFacturadoCompleto = True
        End If
        sCad = ""
        ' The second query finds pending order lines on orders whose ServicioTaller is this
        ' service, counting only lines whose estatus is 'Actualizad'.
        sCad = sCad & " Select Articulo From Pedidosdet pd inner join pedidos p on pd.pedido=p.pedido  "
        sCad = sCad & "  where (Cve_Documento is null or Cve_Documento like 'X%' ) "
        sCad = sCad & " and p.ServicioTaller = @Servicio and pd.estatus='Actualizad'"
        ' dReader2 is still open when this command runs on the same Glb_cnnServer, so the
        ' connection must allow more than one active reader.
        Dim Cmd As New SqlClient.SqlCommand(sCad, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Servicio", sServicio.Trim)
        Dim dReader As SqlClient.SqlDataReader
        dReader = Cmd.ExecuteReader
        ' Pending order lines give False. With no pending order lines, the result is True only if
        ' the first query also had none. Example: 0 workshop rows and 0 order rows give True; 2
        ' workshop rows and 0 order rows give False.
        If dReader.HasRows Then
            Do While dReader.Read
                ServicioFacturadoCompleto = False
            Loop
        Else
            ServicioFacturadoCompleto = Not dReader2.HasRows
        End If
' Normal cleanup closes both readers. The commands are released only by dropping their references.
L0:
        dReader2.Close()
        Cmd2 = Nothing
        dReader2 = Nothing
        dReader.Close()
        Cmd = Nothing
        dReader = Nothing
        Exit Function
L1:
        If dReader2 IsNot Nothing Then dReader2.Close()
        If dReader IsNot Nothing Then dReader.Close()
        Cmd = Nothing
        dReader = Nothing
        MsgBox(Err.Description, MsgBoxStyle.Exclamation, "Error al Verificar Serivicio Facturado Completo")
        Exit Function
    End Function

    ''' <summary>
    ''' Creates a transfer order (type TRASLADO, department TRASLADOS) for a mechanic's outing on
    ''' the current service, then hands over to article entry.
    ''' </summary>
    Private Sub CmdSalidaMecanico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalidaMecanico.Click
        Dim vMensaje As String
        ' The status check uses TxtIdCliente and the shared Glb_EstatusCliente. Any status other
        ' than NORMAL stops the handler before anything on the form changes.
        TraerEstatusCliente(TxtIdCliente.Text)
        If UCase(Trim(Glb_EstatusCliente)) <> "NORMAL" Then
            MsgBox("EL Cliente tiene estatus " & Glb_EstatusCliente & " no es posible continuar , verifiquelo con el depto Cobranza", MsgBoxStyle.Exclamation, "Estatus Cliente Incorrecto")
            Exit Sub
        End If
        If Len(Trim(TxtMovimiento.Text)) > 0 = False Then MsgBox("Verifica el Movimiento del Servicio de Taller ", MsgBoxStyle.Information, "Movimiento de Servicio de Taller Incorrecto") : Exit Sub
        vMensaje = "Deseas Agregar una Nueva Salida para el Mecanico " & txtMecanico.Text
        If MsgBox(vMensaje, MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Agregar Sallida de Mecanico para Servicio de Taller") <> MsgBoxResult.Yes Then Exit Sub
        ' From here the form is switched into new-order mode and reset before the concept is asked
        ' for. Cancelling the input box below therefore leaves the form already reset.
        chk_EsPropia2.Checked = chk_EsPropia1.Checked
        AccionPedidos = 1

        DesActivaAcciones()
        ActivaOpciones()
        ActivaControles("NUEVO")
        Reset()
        ResetTABS(1)

        vMensaje = InputBox("Concepto de Salida de Mecanico:", "Traslado de Servicio de Taller")
        ' InputBox returns an empty string on Cancel, so both Cancel and a blank answer abort.
        ' More than 50 characters also aborts; for example, a 51-character concept is rejected.
        If vMensaje.Trim.Length = 0 Then MsgBox("La operacion solicitada ha sido cancelada ", MsgBoxStyle.Information, "Solicitud de Traslado") : Exit Sub
        If vMensaje.Trim.Length > 50 Then MsgBox("La descripcion es demasiado extensa,operacion  cancelada ", MsgBoxStyle.Information, "Solicitud de Traslado") : Exit Sub

        '/Validaciones Antes de Insertar el Pedido Nuevo
        If Len(TxtEmpresa.Text) > 0 = False Or ExisteEmpresaCtrl(Trim(TxtEmpresa.Text)) > 0 = False Then MsgBox("La Empresa Es obligatoria Para Realizar el Pedido, Verifica que Exista La Empresa Seleccionada", MsgBoxStyle.Information, "Empresa Incorrecta") : Exit Sub
        ' Len(x) > 0 = False evaluates as (Len(x) > 0) = False, which is true for an empty box. Or
        ' does not short-circuit, so the existence lookups run even when the box is empty.
        If Len(TxtProveedor.Text) > 0 = False Or ExisteSucursal(Trim(TxtEmpresa.Text), Trim(TxtProveedor.Text)) > 0 = False Then MsgBox("La Sucursal es obligatoria Para Realizar el pedido, verifica sucursal " & sPedido, MsgBoxStyle.Information, "Sucursal Incorrecta") : Exit Sub
        If ExisteDeptoCompra("TRASLADOS") > 0 = False Then MsgBox("El Departamento Especificado no existe en la base de datos para Realizar la solicitud, Verifica Departamento " & sPedido, MsgBoxStyle.Information, "Departamento Incorrecto") : Exit Sub
        If Len(Trim(TxtMovimiento.Text)) > 0 = False Then MsgBox("Verifica el Movimiento del Servicio de Taller ", MsgBoxStyle.Information, "Movimiento de Servicio de Taller Incorrecto") : Exit Sub
        ' If the TRASLADO operation series is missing for this company and branch, the user may
        ' create it through InsertaOperacionOfi. Refusing, or a failed insert, ends the handler
        ' without inserting the order.
        If ExisteOperacion(TxtEmpresa.Text, TxtProveedor.Text, "TRASLADO") > 0 = False Then
            MsgBox("La Operacion : 'TRASLADO', Para la Empresa : " & Trim(TxtEmpresa.Text) & " y Sucursal : " & Trim(TxtProveedor.Text) & " No Existe en la Base De Datos", MsgBoxStyle.Critical, "Operacion no Existe")
            If MsgBox("Deseas Generar la Serie Automatica Para Esta Operacion : 'SALMECANIC', de la Empresa : " & Trim(TxtEmpresa.Text) & " y de la Sucursal : " & Trim(TxtProveedor.Text), MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Agregar Serie de Operaciones") = MsgBoxResult.Yes Then
                If InsertaOperacionOfi(Trim(TxtEmpresa.Text), Trim(TxtProveedor.Text), "TRASLADO") = False Then MsgBox("Ocurrio un Error al Insertar La Serie de Operaciones de la Empresa y Sucursal Solicitadas ", MsgBoxStyle.Critical, "Operacion no Existe") : Exit Sub
            Else
                MsgBox("Imposible Continuar Sin el Folio de Operacion Correspondiente, Verifica Operaciones", MsgBoxStyle.Critical, "Operacion no Existe")
                Exit Sub
            End If
        End If
        TipoPedido = "TRASLADO"
        ' InsertaPedido receives the type, the department and the typed concept. The article
        ' buttons are enabled and the Articles tab selected only when it returns True.
        If InsertaPedido(TipoPedido.Trim.ToUpper, "TRASLADOS", vMensaje) = True Then
            MsgBox("El Traslado " & Trim(sPedido) & " del Servicio Ha Sido Dado De Alta ", MsgBoxStyle.Information, "Pedido De " & TipoPedido.Trim.ToUpper & " de Servicio")

            Me.Cursor = Cursors.Default
            CmdAgregaArticulos.Enabled = True
            CmdModificaArticulos.Enabled = True
            CmdConsultaArticulos.Enabled = True
            CmdQuitaArticulos.Enabled = True
            SSTab.SelectedTab = TabArticulos
            TipoPedido = "TRASLADO"
            DeptoPedido = "TRASLADOS"
            ' Calling the add-article handler directly opens article entry at once, with
            ' TipoPedido and DeptoPedido already set to the transfer values.
            CmdAgregaArticulos_Click(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Creates a parts order in department ALMACEN for the current service, with the order type
    ''' taken from the service type.
    ''' </summary>
    Private Sub CmdNuevoPedido_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdNuevoPedido.Click
        Dim vMensaje As String
        TraerEstatusCliente(TxtIdCliente.Text)
        If UCase(Trim(Glb_EstatusCliente)) <> "NORMAL" Then
            MsgBox("EL Cliente tiene estatus " & Glb_EstatusCliente & " no es posible continuar , verifiquelo con el depto Cobranza", MsgBoxStyle.Exclamation, "Estatus Cliente Incorrecto")
            Exit Sub
        End If
        If Len(Trim(TxtMovimiento.Text)) > 0 = False Then MsgBox("Verifica el Movimietno del Servicio de Taller ", MsgBoxStyle.Information, "Movimiento de Servicio de Taller Incorrecto") : Exit Sub
        ' Maps the service type to the order and operation code. FACTURABLE becomes TALLER and
        ' PROPIO becomes ACOND. GARANTIA, REPROCESO, CONCESION and PDI keep their names. Any other
        ' text, including a blank, falls back to TALLER.
        If txtTipo.Text.Trim.ToUpper = "FACTURABLE" Then
            TipoPedido = "TALLER"
        ElseIf txtTipo.Text.Trim.ToUpper = "PROPIO" Then
            TipoPedido = "ACOND"
        ElseIf txtTipo.Text.Trim.ToUpper = "GARANTIA" Then
            TipoPedido = "GARANTIA"
        ElseIf txtTipo.Text.Trim.ToUpper = "REPROCESO" Then
            TipoPedido = "REPROCESO"
        ElseIf txtTipo.Text.Trim.ToUpper = "CONCESION" Then
            TipoPedido = "CONCESION"
        ElseIf txtTipo.Text.Trim.ToUpper = "PDI" Then
            TipoPedido = "PDI"
        Else
            TipoPedido = "TALLER"
        End If
        vMensaje = "Deseas Agregar un Nuevo Pedido al Servicio " & Me.TxtMovimiento.Text

        If MsgBox(vMensaje, MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Agregar Pedido " & TipoPedido.Trim.ToUpper & " a Servicio de Taller") <> MsgBoxResult.Yes Then Exit Sub
        chk_EsPropia2.Checked = chk_EsPropia1.Checked
        AccionPedidos = 1
        DesActivaAcciones()
        ActivaOpciones()
        ActivaControles("NUEVO")
        Reset()
        ResetTABS(1)
        ' AccionPedidos was set to 1 a few lines above, so these validations always run on this
        ' path.
        If AccionPedidos = 1 Then
            '/Validaciones Antes de Insertar el Pedido Nuevo
            If Len(TxtEmpresa.Text) > 0 = False Or ExisteEmpresaCtrl(Trim(TxtEmpresa.Text)) > 0 = False Then MsgBox("La Empresa Es obligatoria Para Realizar el Pedido, Verifica que Exista La Empresa Seleccionada", MsgBoxStyle.Information, "Empresa Incorrecta") : Exit Sub
            If Len(TxtProveedor.Text) > 0 = False Or ExisteSucursal(Trim(TxtEmpresa.Text), Trim(TxtProveedor.Text)) > 0 = False Then MsgBox("La Sucursal es obligatoria Para Realizar el pedido, verifica sucursal " & sPedido, MsgBoxStyle.Information, "Sucursal Incorrecta") : Exit Sub
            If ExisteDeptoCompra("ALMACEN") > 0 = False Then MsgBox("El Departamento Especificado no existe en la base de datos para Realizar el Pedido, Verifica Departamento " & sPedido, MsgBoxStyle.Information, "Departamento Incorrecto") : Exit Sub
            If Len(Trim(TxtMovimiento.Text)) > 0 = False Then MsgBox("Verifica el Movimiento del Servicio de Taller ", MsgBoxStyle.Information, "Movimiento de Servicio de Taller Incorrecto") : Exit Sub
            ' The operation code that is checked, and created if the user agrees, is TipoPedido
            ' itself. For example, a PROPIO service needs an ACOND series for the company and
            ' branch.
            If ExisteOperacion(TxtEmpresa.Text, TxtProveedor.Text, TipoPedido.Trim) > 0 = False Then
                MsgBox("La Operacion : '" & TipoPedido.Trim & "', Para la Empresa : " & Trim(TxtEmpresa.Text) & " y Sucursal : " & Trim(TxtProveedor.Text) & " No Existe en la Base De Datos", MsgBoxStyle.Critical, "Operacion no Existe")
                If MsgBox("Deseas Generar la Serie Automatica Para Esta Operacion : '" & TipoPedido.Trim & "', de la Empresa : " & Trim(TxtEmpresa.Text) & " y de la Sucursal : " & Trim(TxtProveedor.Text), MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Agregar Serie de Operaciones") = MsgBoxResult.Yes Then
                    If InsertaOperacionOfi(Trim(TxtEmpresa.Text), Trim(TxtProveedor.Text), TipoPedido.Trim.ToUpper) = False Then MsgBox("Ocurrio un Error al Insertar La Serie de Operaciones de la Empresa y Sucursal Solicitadas ", MsgBoxStyle.Critical, "Operacion no Existe") : Exit Sub
                Else
                    MsgBox("Imposible Continuar Sin el Folio de Operacion Correspondiente, Verifica Operaciones", MsgBoxStyle.Critical, "Operacion no Existe")
                    Exit Sub
                End If
            End If
        End If

        ' The order concept comes from txtConcepto, which is read after Reset() has run.
        If InsertaPedido(TipoPedido.Trim, "ALMACEN", Me.txtConcepto.Text) = True Then
            MsgBox("El Pedido " & Trim(sPedido) & "  De Tipo " & TipoPedido.Trim & " de Servicio Ha Sido Dado De Alta ", MsgBoxStyle.Information, "Pedido De Servicio")
            Me.Cursor = Cursors.Default
            CmdAgregaArticulos.Enabled = True
            CmdModificaArticulos.Enabled = True
            CmdConsultaArticulos.Enabled = True
            CmdQuitaArticulos.Enabled = True
            SSTab.SelectedTab = TabArticulos
            DeptoPedido = "ALMACEN"
            CmdAgregaArticulos_Click(sender, e)
        End If

    End Sub

    ''' <summary>
    ''' Fills the filter client name from the id. A blank id leaves the name unchanged, and errors
    ''' are ignored.
    ''' </summary>
    Private Sub txtId_ClienteFiltro_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtId_ClienteFiltro.LostFocus
        On Error Resume Next
        If txtId_ClienteFiltro.Text.Trim.Length > 0 = False Then
        Else
            txtClienteFiltro.Text = TraeCliente(Trim(txtId_ClienteFiltro.Text))
        End If
    End Sub

    ''' <summary>
    ''' Starts a new machinery reception. Setting Accion = 1 makes ActivaControles enable the key
    ''' identifying fields as well.
    ''' </summary>
    Private Sub CmdNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdNuevo.Click
        Accion = 1
        ActivaOpciones_1()
        ActivaControles()
        Reset()
        ResetTABS(3)
        ' The formatted text is converted back to a Date when assigned to Value. The reception
        ' date therefore starts at the current time, to the second.
        DpFechaRec.Value = Format(DateTime.Now, "dd/MM/yyyy HH:mm:ss")
        CboTaller.Focus()
        Me.Text = My.Application.Info.ProductName & " ( Nuevo Regsitro de Recepcion de Maquinaria )"
    End Sub

    Private Sub ActivaOpciones_1()
        CmdAceptar.Enabled = True
        CmdCancela.Enabled = True
        CmdSalir.Enabled = True
    End Sub
    ''' <summary>
    ''' The fields that identify the reception (client, machine, workshop, branch, service type) are
    ''' enabled only when Accion is 1. In other modes they keep their current state, while the
    ''' remaining fields are always enabled.
    ''' </summary>
    Private Sub ActivaControles()
        If Accion = 1 Then
            TxtId_Cliente.Enabled = True
            BtnBuscaCliente.Enabled = True
            TxtId_Maquinaria.Enabled = True
            BtnBuscaMaquinaria.Enabled = True
            btnBuscaFolioInsMaq.Enabled = True
            CboTaller.Enabled = True
            CboSucursalProveedor.Enabled = True
            CboTipoServicio.Enabled = True
        End If

        btnBuscaFolioInsMaq.Enabled = True
        txtHorasServicio.Enabled = True
        DpFechaRec.Enabled = True
        dpEntrega.Enabled = True
        txtConcepto.Enabled = True
        TxtConcepto_R.Enabled = True
        CboRecibio.Enabled = True
        CboMecanico_R.Enabled = True
    End Sub

    ''' <summary>
    ''' Opens the selected reception for editing once a supervisor grant and the status checks pass.
    ''' </summary>
    Private Sub CmdModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdModificar.Click
        Dim strMensajes As String
        If Me.GridServicios.Rows.Count < 1 Then MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida") : Exit Sub
        Accion = 2
        ' The folio and movement come from the row of the current cell, so a cell must be
        ' selected.
        Id_Recepcion = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColFolioServicio").Value.ToString
        MovimientoTaller = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColMovimiento").Value
        frmSupervisor.txtPermisoAutorizacion.Text = "MODIFICAR_SERVICIO" ' PERMISO ESPECIFICO 
        ' The handler continues only if the shared Supervisor field reads "SI" after the dialog.
        ' It is set back to "NO" straight away so the grant does not carry over to the next
        ' protected action.
        frmSupervisor.ShowDialog()
        If Supervisor <> "SI" Then MsgBox("No Tienes Permiso de Realizar Esta Operacion ( Modificar Registro ) ", MsgBoxStyle.Critical, "Permiso Denegado") : Exit Sub
        Supervisor = "NO"
        strMensajes = "Desea Modificar el Registro de  Recepcion de Maquinaria Folio: " & Id_Recepcion & "?"
        If MsgBox(strMensajes, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Modificar el Registro con Folio" & "'" & Trim(Id_Recepcion & "") & "'") = MsgBoxResult.No Then Exit Sub
        ' An AutorizaFactura value of "1" marks the service as already sent to invoicing.
        If DameValorServicioTaller(MovimientoTaller, "AutorizaFactura") = "1" Then
            iServicioPreFacturado = 1
        Else
            iServicioPreFacturado = 0
        End If
        EstatusServicio = DameEstatusServicioTaller(MovimientoTaller).ToUpper.Trim
        EstatusCaso = DameEstatusCaso(GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColidFolioCaso").Value.ToString).ToUpper.Trim
        ' Editing is allowed only when the service status is SERVICIO, the case is ACTIVO and the
        ' service is not pre-invoiced. Each failed check exits with its own message before any
        ' data is loaded.
        If EstatusServicio.Trim.ToUpper <> "SERVICIO" Then MsgBox("El Servicio no cuenta con un estatus de Servicio no es posible modificar su informacion general", MsgBoxStyle.Exclamation, "Accion no Permitida") : Exit Sub
        If EstatusCaso.Trim.ToUpper <> "ACTIVO" Then MsgBox("El Caso no cuenta con un estatus de Activo no es posible modificar su informacion general", MsgBoxStyle.Exclamation, "Accion no Permitida") : Exit Sub
        If iServicioPreFacturado <> 0 Then MsgBox("El Servicio ya ha sido enviado a facturacion no es posible modificar su informacion general", MsgBoxStyle.Exclamation, "Accion no Permitida") : Exit Sub
        ' If TraerDatos returns False, the controls are not enabled and the user is told to
        ' refresh the data.
        If TraerDatos(Id_Recepcion) = True Then
            ActivaOpciones_1()
            ActivaControles()
            ResetTABS(3)
            Me.Text = My.Application.Info.ProductName & "( Modificar Datos de Recepcion de Maquinaria Folio: " & Id_Recepcion & " )"
        Else
            MsgBox("La Recepcion de Maquinaria Folio: " & Id_Recepcion & " No Ha Sido Localizada, Refresca Los Datos", MsgBoxStyle.Critical, "Registro no Localizado")
        End If
    End Sub

End Class
