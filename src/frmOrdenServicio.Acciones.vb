' Manages service orders on this form: validating and saving the capture, changing an order's
' status from the grid, picking a service case or an employee, and printing or mailing Crystal
' reports. AccionOS holds the form's mode. CmdAceptar reads it to decide between creating (1) and
' modifying (2), and ResetTABS reads it to choose a tab. Lookup dialogs hand back their choice
' through shared variables such as nCasoServicio and iId_EmpleadoSel, which the handlers read
' after ShowDialog returns. sOSTaller and Reporte are shared by the report and mail routines, so
' the caller must set sOSTaller before GeneraReporte or EnviarCotizacion runs.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class frmOrdenServicio
    Inherits Form


    Private Sub CmdAceptar_Click(sender As Object, e As EventArgs) Handles CmdAceptar.Click
        ' Validation runs only in create or modify mode. In any other mode no Case below matches,
        ' so the click goes straight to the reset at the end.
        If AccionOS = 1 Or AccionOS = 2 Then
            If Not TxtId_Empleado.Text.Trim.Length > 0 Then
                MsgBox("No es posible registrar una cotizacion sin haber especificado el cliente, Verifica Codigo de Cliente Para Continuar", MsgBoxStyle.Critical,
                       "Cliente Incorrecto para Cotizacion")
                TxtId_Empleado.Focus()
                Exit Sub
            End If

            If Not NetVariables.Glb_Id_Empresa.Trim.Length > 0 Then
                MsgBox("No es posible registrar una cotizacion sin haber especificado la Empresa, Favor de Verificar", MsgBoxStyle.Critical, "Empresa Incorrecta")
                Exit Sub
            End If

            If Not TxtConcepto.Text.Trim.Length > 0 Then
                MsgBox("El Campo Concepto es obligatorio", MsgBoxStyle.Critical, "Concepto Incorrecto")
                TxtConcepto.Focus()
                Exit Sub
            End If

            ' Only PROPIO and FACTURABLE orders carry a service case, which matches the panel
            ' ActivaPnlRelInfo shows for those types.
            If UCase(Trim(cboTipoOS.Text)) = "PROPIO" Or UCase(Trim(cboTipoOS.Text)) = "FACTURABLE" Then
                If Not lblCaso.Text.Trim.Length > 0 Then
                    MsgBox("El Campo Caso es obligatorio", MsgBoxStyle.Critical, "Caso no especificado")
                    BtnBuscarCaso.Focus()
                    Exit Sub
                End If

                If Not lblServicioTaller.Text.Trim.Length > 0 Then
                    MsgBox("El Campo Servicio Taller es obligatorio", MsgBoxStyle.Critical, "Servicio Taller no especificado")
                    BtnBuscarCaso.Focus()
                    Exit Sub
                End If

            Else
                ' Any other type has its case labels cleared so CasoSel becomes 0 and no stale
                ' case is saved with it.
                lblCaso.Text = ""
                lblServicioTaller.Text = ""
            End If
        End If

        ' Param(9) gives ten slots (0 to 9), but only slots 0 to 8 are filled. Resultado(1)
        ' carries the stored procedure's status code, and 0 means success.
        Dim Param(9) As Object, Resultado(4) As String
        Dim CasoSel As Integer
        ' Turns the case label into a number: "15" becomes 15, and an empty label becomes 0. A
        ' non-numeric label would make CInt throw.
        If Len(Trim(lblCaso.Text)) > 0 Then
            CasoSel = CInt(lblCaso.Text)
        Else
            CasoSel = 0
        End If
        Select Case AccionOS
            Case 1
                ' In create order the case goes in slot 6 and slot 8 is an empty string. The
                ' modify branch uses a different order, so the two lists must not be swapped.
                Param(0) = NetVariables.Glb_Id_Empresa.Trim
                Param(1) = Conexiones.Pub_FechayHora_Str(DpFecha.Value, 0)
                Param(2) = cboTipoOS.Text.Trim
                Param(3) = TxtId_Empleado.Text.Trim
                Param(4) = TxtConcepto.Text.Trim.ToUpper
                Param(5) = lblServicioTaller.Text
                Param(6) = CasoSel
                ' With no evidence picture, Param(7) stays Nothing.
                If Not IsNothing(pbEvidencia.Image) Then
                    Param(7) = Conexiones.ImageToByteArray(pbEvidencia.Image)
                End If
                Param(8) = ""
                Resultado = Conexiones.TAL_SP_GeneraOrdenServicio(Param)
                ' On success Resultado(0) holds the new order's folio. The form switches to mode 2
                ' and enables FrameArticulos, so the next Aceptar takes the modify branch instead
                ' of creating a second order.
                If Val(Resultado(1)) = 0 Then
                    txtMovimiento.Text = Resultado(0)
                    MsgBox("La Orden de Servicio " & Trim(txtMovimiento.Text) & "   Ha Sido Generada Correctamente", MsgBoxStyle.Information, "Ordenes de Servcio")
                    Me.Cursor = Cursors.Default
                    FrameArticulos.Enabled = True
                    PnlArt.Visible = False
                    AccionOS = 2
                    Exit Sub
                Else
                    MsgBox("La Ordenes de Servcio no pudo generarse Correctamente, verifique informacion e intente nuevamente ", MsgBoxStyle.Information, "Ordenes de Servcio")
                    Exit Sub
                End If

            Case 2
                Param(0) = NetVariables.Glb_Id_Empresa.Trim
                ' In modify order the folio is in slot 1 and the case moves to slot 8.
                Param(1) = txtMovimiento.Text
                Param(2) = Conexiones.Pub_FechayHora_Str(DpFecha.Value, 0)
                Param(3) = cboTipoOS.Text.Trim
                Param(4) = TxtId_Empleado.Text.Trim
                Param(5) = TxtConcepto.Text.Trim.ToUpper
                Param(6) = lblServicioTaller.Text

                If Not IsNothing(pbEvidencia.Image) Then
                    Param(7) = Conexiones.ImageToByteArray(pbEvidencia.Image)
                End If
                Param(8) = CasoSel


                ' The confirmation and update run whether or not GridMO has rows; a failed update
                ' stops before the reset below.
                    Dim Msg
                    Msg = MsgBox("Deseas Modificar la Ordenes de Servcio : " & Trim(txtMovimiento.Text) & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmar")
                    If Msg = vbNo Then
                        Exit Sub
                    End If
                    Resultado = Conexiones.TAL_SP_ModificaOrdenServicio(Param)
                    If Val(Resultado(1)) = 0 Then
                        MsgBox("La Ordenes de Servcio " & Trim(txtMovimiento.Text) & "  se ha modificado satisfactoriamente", MsgBoxStyle.Information, "Ordenes de Servcio")
                    Else
                        MsgBox("El documento no se modifico verifique informacion  ", MsgBoxStyle.Information, "Ordenes de Servcio")
                        Exit Sub
                    End If
        End Select
        ' Reached after a successful modify, or when the mode was neither 1 nor 2. AccionOS is set
        ' to 0 before ResetTABS so that it selects the consultation tab.
        AccionOS = 0

        Reset()
        ActivaAcciones()
        DesActivaOpciones()
        DesActivaControles()
        RellenaGrid()
        ResetTABS()

    End Sub


    Private Sub CmdCancela_Click(sender As Object, e As EventArgs) Handles CmdCancela.Click
        ' Refreshes the grid first, then puts the form back to mode 0. Because the mode is set
        ' before ResetTABS, the consultation tab is shown.
        RellenaGrid()

        AccionOS = 0
        ActivaAcciones()
        DesActivaOpciones()
        DesActivaControles()
        Reset()
        resetArticulo()
        ResetTABS()

        CmdSalir.Enabled = True
        Me.Text = My.Application.Info.ProductName & " Requisicion de Compras Taller "

    End Sub

    Private Sub Grid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellContentClick
        On Error GoTo MyErr
        Dim currentRow As Integer = e.RowIndex
        ' A negative row index means the header was clicked.
        If currentRow < 0 Then
            Exit Sub
        End If

        Dim Folio As String = Grid.Rows(currentRow).Cells("ColOrden").Value
        ' The status is looked up in the database on every content click, whichever column was
        ' clicked.
        Dim Estatus As String = Conexiones.DameValorOrdenServicio(Folio, "Estatus")
        ' The text of the ColAccion cell is both the verb shown in the confirmation and the value
        ' sent as the new status.
        Dim sAccion As String = Grid.Rows(currentRow).Cells("ColAccion").Value
        Dim Tipo As String
        Tipo = UCase(Trim(Grid.Rows(currentRow).Cells("ColTipo").Value))
        If Grid.Columns(e.ColumnIndex).Name.ToUpper.Trim = "COLACCION" And Grid.CurrentCell.RowIndex <= Grid.Rows.Count - 1 And Grid.Rows.Count >= 1 Then
            ' An empty status from DameValorOrdenServicio skips the update without a message.
            If Len(Trim(Estatus)) > 0 Then
                Dim Msg As MsgBoxResult
                Msg = MsgBox("¿Deseas " + sAccion + "  la Orden de Servicio " + Folio + "? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, sAccion + " Orde de Sevicio")
                If Msg = vbNo Then
                    Exit Sub
                End If
                Dim Param(3) As String
                Param(0) = NetVariables.Glb_Id_Empresa
                Param(1) = Folio
                Param(2) = sAccion 'estatus 
                Dim Resultado(4) As String
                Resultado = Conexiones.Tal_SP_ActualizaEstausOSTaller(Param)
                ' This procedure reports failure in Resultado(0), not in Resultado(1) as the save
                ' procedures do. A non-zero value leaves the grid unrefreshed.
                If Val(Resultado(0)) <> 0 Then
                    MsgBox("No se ha podido actualizar correctamente el estatus de la Requisicion", MsgBoxStyle.Information, "Error al actualizar estatus")
                    Exit Sub
                Else
                    Call RellenaGrid()
                End If
            End If
        End If
        If Grid.Columns(e.ColumnIndex).Name.ToUpper.Trim = "COLEVIDENCIA" And Grid.CurrentCell.RowIndex <= Grid.Rows.Count - 1 And Grid.Rows.Count >= 1 Then
            ' Only types other than PROPIO and FACTURABLE store an evidence picture. The cell
            ' value is passed through NetVariables.selImagen to the modal viewer.
            If Tipo <> "PROPIO" And Tipo <> "FACTURABLE" Then
                NetVariables.selImagen = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColImgEvidencia").Value
                FrmSelImagen.ShowDialog()
            End If
        End If
        Exit Sub
MyErr:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error " & Err.Number.ToString)
    End Sub

    Sub TotalesOrdenes()
        ' count(codigoArticulo) counts only rows whose codigoArticulo is not null, while
        ' TxtTotRenglones counts every row. With 5 rows, one of them with a null code, the boxes
        ' show 4 and 5.
        Txt_E_TotHorasR.Text = FormatNumber(dtDetallePedidoMO.Compute("count(codigoArticulo)", ""), 0, , , )
        TxtTotRenglones.Text = FormatNumber(dtDetallePedidoMO.Rows.Count, 0, , , )
    End Sub


    Private Sub BtnBuscaClienteConsulta_Click(sender As Object, e As EventArgs) Handles BtnBuscaClienteConsulta.Click
        ' Errors are ignored, so a failed lookup leaves whatever text was already set.
        On Error Resume Next
        frmSelCliente.ShowDialog()
        ' Takes whatever NetVariables.Glb_IdCliente holds after the selection dialog closes.
        TxtClienteConsulta.Text = NetVariables.Glb_IdCliente
        TxtNombreClienteConsulta.Text = " " & Conexiones.TraeCliente(Trim(TxtClienteConsulta.Text))
        cmdRefrescar.Focus()
    End Sub

    Private Sub cmdEnviarEmailVendedor_Click(sender As Object, e As EventArgs) Handles cmdEnviarEmailVendedor.Click
        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If
        ' Stores the folio from ColVenta in the form-level sOSTaller, which EnviarCotizacion
        ' reads.
        sOSTaller = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColVenta").Value.ToString
        Dim Estatus As String = Conexiones.DameValorOrdenServicio(sOSTaller, "Estatus")
        Dim Cliente As String = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColCliente").Value.ToString

    End Sub

    ''' <summary>
    ''' iopc 1 copies the seller, and iopc 2 copies the selected contacts (or the seller if none
    ''' were selected). Any other value adds no copies. Sender and main recipient are both the
    ''' current user's mail address.
    ''' </summary>
    Sub EnviarCotizacion(ByVal iopc As Integer)
        Dim datarowReporte As DataRow
        Dim rs As SqlDataReader
        Dim CopiaAVendedor As String = ""
        Dim MailRemitente As String = "", mailDestinatario As String = "", sDestinatarios As String = ""
        Dim i As Integer = 0


        On Error GoTo MyErr
        rs = Conexiones.SP_ReporteVentas(sOSTaller)
        ' The row takes one column for each column of the quotation query.
        Dim dtCotizacion As New DataTable("Cotizacion")
        ' Columns are created by name only, so each one has the DataColumn default type of String.
        For iColumna As Integer = 0 To rs.FieldCount - 1
            dtCotizacion.Columns.Add(rs.GetName(iColumna))
        Next
        ' One row is created before the loop and each Read overwrites its fields. After the loop
        ' it, and CopiaAVendedor, hold the values of the final record.
        datarowReporte = dtCotizacion.NewRow
        While rs.Read
            datarowReporte("NombreEmpresa") = rs.Item("NombreEmpresa").ToString
            datarowReporte("Detalle1") = rs.Item("Detalle1").ToString
            datarowReporte("Detalle2") = rs.Item("Detalle2").ToString
            datarowReporte("RFCEmpresa") = rs.Item("RFCEmpresa").ToString
            datarowReporte("TelefonoEmpresa") = rs.Item("TelefonoEmpresa").ToString
            datarowReporte("tipodocto") = rs.Item("tipodocto").ToString
            datarowReporte("folio") = rs.Item("folio").ToString
            datarowReporte("fecha") = rs.Item("fecha").ToString
            datarowReporte("movimiento") = rs.Item("movimiento").ToString
            datarowReporte("id_cliente") = rs.Item("id_cliente").ToString
            datarowReporte("direccion") = rs.Item("direccion").ToString
            datarowReporte("entrecalles") = rs.Item("entrecalles").ToString
            datarowReporte("colonia") = rs.Item("colonia").ToString
            datarowReporte("ciudad") = rs.Item("ciudad").ToString
            datarowReporte("edo") = rs.Item("edo").ToString
            datarowReporte("pais") = rs.Item("pais").ToString
            datarowReporte("cp") = rs.Item("cp").ToString
            datarowReporte("rfc") = rs.Item("rfc").ToString
            datarowReporte("moneda") = rs.Item("moneda").ToString
            datarowReporte("tcambio") = rs.Item("tcambio").ToString
            datarowReporte("tipocredito") = rs.Item("tipocredito").ToString
            datarowReporte("PLAZO") = rs.Item("PLAZO").ToString
            datarowReporte("fechavence") = rs.Item("fechavence").ToString
            datarowReporte("concepto") = rs.Item("concepto").ToString
            datarowReporte("ID_VENDEDOR") = rs.Item("ID_VENDEDOR").ToString
            datarowReporte("NombreVendedor") = rs.Item("NombreVendedor").ToString
            ' The seller's address goes into CopiaAVendedor, not into the row, and is the address
            ' later copied when iopc is 1.
            CopiaAVendedor = rs.Item("emailvendedor").ToString.Trim
            datarowReporte("articulo") = rs.Item("articulo").ToString
            datarowReporte("Descripcion") = rs.Item("Descripcion").ToString
            datarowReporte("unidadvta") = rs.Item("unidadvta").ToString
            datarowReporte("cantidad") = rs.Item("cantidad").ToString
            datarowReporte("precioventa") = rs.Item("precioventa").ToString
            datarowReporte("importeart") = rs.Item("importeart").ToString
            datarowReporte("ivaart") = rs.Item("ivaart").ToString
            datarowReporte("impuestoart") = rs.Item("impuestoart").ToString
            datarowReporte("descuentoart") = rs.Item("descuentoart").ToString
            datarowReporte("subtotalart") = rs.Item("subtotalart").ToString
            datarowReporte("subtotal") = rs.Item("subtotal").ToString
            datarowReporte("impuesto") = rs.Item("impuesto").ToString
            datarowReporte("total") = rs.Item("total").ToString
        End While
        rs.Close()

        '**************** Se inica la configuracion de correo electronico 
        MailRemitente = NetVariables.Glb_MailUsuario

        ' Without a user address there is neither a sender nor a recipient, so the routine stops
        ' before building the message.
        If Not MailRemitente.ToString.Trim.Length > 0 Then
            MsgBox("El usuario actual no tiene una cuenta de correo asignada, no es posible enviar la cotizacion por correo", MsgBoxStyle.Critical, "Imposible Continuar")
            Exit Sub
        End If
        mailDestinatario = NetVariables.Glb_MailUsuario
        Dim MyMailMessage As New System.Net.Mail.MailMessage(MailRemitente, mailDestinatario)
        MyMailMessage.Subject = "Cotizacion " & sOSTaller & ""
        MyMailMessage.Body = "Envio de Cotizacion Solicitada, cualquier duda o aclaracion estamos a sus ordenes ,Saludos "

        If iopc = 1 Then
            If Not CopiaAVendedor.ToString.Trim.Length > 0 Then
                MsgBox("El Vendedor actual no tiene una cuenta de correo asignada, no es posible enviar la cotizacion por correo", MsgBoxStyle.Critical, "Imposible Continuar")
                Exit Sub
            Else
                sDestinatarios = CopiaAVendedor.Trim & ";"
                MyMailMessage.CC.Add(CopiaAVendedor.Trim)
                Dim Msg As MsgBoxResult
                Msg = MsgBox("Se enviara el correo a los suiguientes destinatarios: " & sDestinatarios, vbYesNo + MsgBoxStyle.Information, "Deseas Continuar?")
                If Msg = vbNo Then Exit Sub
            End If
        ElseIf iopc = 2 Then 'enviar a contactos
            If NetVariables.iContactosSeleccionados > 0 Then
                ' Runs i from 0 to iContactosSeleccionados - 1. With 3 contacts it adds indexes 0,
                ' 1 and 2 and builds "a;b;c;" for the confirmation.
                While Not i > NetVariables.iContactosSeleccionados - 1
                    sDestinatarios &= NetVariables.Glb_ContactosEmail(i).Trim & ";"
                    MyMailMessage.CC.Add(NetVariables.Glb_ContactosEmail(i).Trim)
                    i += 1
                End While
                If NetVariables.iContactosSeleccionados > 0 Then
                    Dim Msg As MsgBoxResult
                    Msg = MsgBox("Se enviara el correo a los suiguientes destinatarios: " & sDestinatarios, vbYesNo + MsgBoxStyle.Information, "Deseas Continuar?")
                    If Msg = vbNo Then Exit Sub
                End If
            Else
                ' When iContactosSeleccionados is not above zero: 0 offers a seller-only send, and
                ' a negative count exits without sending.
                If NetVariables.iContactosSeleccionados = 0 Then
                    Dim Msg As MsgBoxResult
                    Msg = MsgBox("No seleccionaste ningun contacto,deseas enviar la cotizacion unicamente al vendedor?", vbYesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question, "Envio de Correo Electronico")
                    If Msg = vbNo Then Exit Sub
                    If CopiaAVendedor.Trim.Length > 0 Then MyMailMessage.CC.Add(CopiaAVendedor.Trim)
                Else
                    Exit Sub
                End If
            End If
        End If

        Dim frm As New FrmReporte
        NetVariables.NombreReporteCrystal = "rptCotizacion.rpt"
        ' The report file path is built as the reports root, then the module folder, then the file
        ' name. The same shared Reporte object is shown on screen and then exported below.
        Reporte.Load((NetVariables.GlbRutaAccesoReportes & "\" & NetVariables.Glb_Modulo & "\" & NetVariables.NombreReporteCrystal))
        frm.Visor.ReportSource = Reporte
        frm.WindowState = FormWindowState.Maximized
        frm.Show()


        ' The report is exported to an in-memory PDF stream and attached with a name built from
        ' the trimmed folio.
        MyMailMessage.Attachments.Add(New System.Net.Mail.Attachment(Reporte.ExportToStream(ExportFormatType.PortableDocFormat), "Requisicion " & sOSTaller.Trim & ".pdf"))
        Dim SMTPServer As New System.Net.Mail.SmtpClient("mail.empresa.example")
        SMTPServer.Port = 26
        MyMailMessage.IsBodyHtml = True
        SMTPServer.Send(MyMailMessage)

        Exit Sub
MyErr:
        ' The reader may still be open if the error happened while reading, so it is closed here
        ' before the message.
        If rs IsNot Nothing AndAlso Not rs.IsClosed Then rs.Close()
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error al intentar enviar cotizacion por correo")
    End Sub

    Sub ResetTABS()
        ' Modes 1 to 4 belong to the capture tab and every other mode to the consultation tab.
        ' iSelectTab is set to 1 in both branches so that SSTab_Selecting lets this programmatic
        ' switch through.
        If AccionOS = 1 Or AccionOS = 2 Or AccionOS = 3 Or AccionOS = 4 Then
            iSelectTab = 1
            SSTab.SelectTab(TabCaptura)
        Else
            iSelectTab = 1
            SSTab.SelectTab(TabConsulta)
        End If
    End Sub


    Private Sub TxtClienteConsulta_LostFocus(sender As Object, e As EventArgs) Handles TxtClienteConsulta.LostFocus
        On Error Resume Next
        ' An empty code skips the lookup and leaves the name box as it is.
        If Not TxtClienteConsulta.Text.Trim.Length > 0 Then

            Exit Sub
        End If
        TxtNombreClienteConsulta.Text = Conexiones.TraeCliente(Trim(TxtClienteConsulta.Text))

    End Sub

    ''' <summary>
    ''' Lets a tab change through only when iSelectTab was raised beforehand, then lowers it again.
    ''' Clicking a tab directly is therefore always cancelled, and only ResetTABS can change tabs.
    ''' </summary>
    Private Sub SSTab_Selecting(sender As Object, e As TabControlCancelEventArgs) Handles SSTab.Selecting
        If iSelectTab = 1 Then
            e.Cancel = False
            iSelectTab = 0
        Else
            e.Cancel = True
        End If
    End Sub

    Private Function GeneraReporte() As Boolean
        On Error GoTo MyErr
        ' The table is cleared before loading so rows from an earlier order do not mix with the
        ' new one.
        dtOrdenServicio.Clear()
        dtOrdenServicio.Load(Conexiones.TAL_SP_RptOrdenServicio(sOSTaller))
        Dim FrmR As New FrmReporte
        Dim sNombreReporte As String
        sNombreReporte = "OrdenServicio.rpt"
        Reporte.Load(NetVariables.GlbRutaAccesoReportes & "\" & NetVariables.Glb_Modulo & "\" & sNombreReporte)

        Reporte.SetDataSource(dtOrdenServicio)
        FrmR.Visor.ReportSource = Reporte
        FrmR.WindowState = FormWindowState.Maximized
        FrmR.Show()

        ' Returns True once the viewer is shown. Any error restores the cursor and returns False.
        GeneraReporte = True
        Me.Cursor = Cursors.Default

        Exit Function
MyErr:
        Me.Cursor = Cursors.Default
        GeneraReporte = False

        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( GeneraReporte)")
    End Function


    Private Sub CmdReporteDetallado_Click(sender As Object, e As EventArgs) Handles CmdReporteDetallado.Click
        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevamente", MsgBoxStyle.Information, "No ahi informacion seleccinada")
            Exit Sub
        End If

        ' Reads the folio from ColOrden of the current row, whereas the mail button reads
        ' ColVenta.
        sOSTaller = Grid.CurrentRow.Cells("ColOrden").Value.ToString.Trim
        Dim Msg As MsgBoxResult
        Msg = MsgBox("Deseas Imprimir la Orden de Servicio : " & sOSTaller, vbYesNo + MsgBoxStyle.Question, "Generar Reporte")
        If Msg = vbYes Then Call GeneraReporte()

    End Sub

    Private Sub BtnBuscarCaso_Click(sender As Object, e As EventArgs) Handles BtnBuscarCaso.Click
        On Error Resume Next
        ' Presets the case dialog's filters to service-shop cases for any client before showing
        ' it.
        frmSelCasoServicio.txtId_Cliente.Text = ""
        frmSelCasoServicio.FrameOpciones.Text = "Casos de Servicio "
        frmSelCasoServicio.cmbTipoCaso.Text = "SERVICIO TALLER"
        frmSelCasoServicio.chkOptCasos.Checked = False
        frmSelCasoServicio.ShowDialog()
        frmSelCasoServicio.Focus()
        ' nCasoServicio = 0 means no case was chosen. All case labels are cleared, so a later
        ' Aceptar for a PROPIO or FACTURABLE order stops at the case check.
        If nCasoServicio = 0 Then
            lblCaso.Text = ""
            lblAsuntoCaso.Text = ""
            lblServicioTaller.Text = ""
            lblPedidoMO.Text = ""
        Else
            lblCaso.Text = nCasoServicio
            lblAsuntoCaso.Text = sAsuntoCasoServicio
            lblServicioTaller.Text = nMovimientoServicio
            lblPedidoMO.Text = sPedidoTallerMO

            ' The service movement number is used to fill the machine and branch boxes.
            TraerDatosServicio(lblServicioTaller.Text.Trim)
        End If

    End Sub

    Private Function TraerDatosServicio(ByVal Movimiento As String) As Boolean
        On Error GoTo MyErr

        Dim Sql As String = ""
        Sql = "   select  s.Id_Sucursal as sucursal_taller,s2.Id_Sucursal as sucursal_proveedor, "
        Sql &= " M.id_cliente, Coalesce((Select Nombre From Clientes C Where C.id_cliente=M.id_cliente),'') as Cliente,"
        Sql &= " M2.marca,T.TipoMaquinaria,m3.modelo,M.serie,r.id_maquinaria "
        Sql &= " From RecepcionMaquinaria R "
        Sql &= " inner join Gob_Empresas E on E.id=R.id_Empresa "

        ' The two derived tables S and S2 map the shop branch and the supplier branch of the
        ' reception to their sucursal ids. Both are restricted to the reception's company.
        Sql &= " inner join (Select R.Id_Empresa,S.id,R.Clave,S.id_sucursal  "
        Sql &= " From "
        Sql &= " Gob_Rel_DirEmpSuc R inner join Gob_Sucursales S on R.Id_Sucursal =S.id_sucursal)S"
        Sql &= " ON S.Id  = R.Id_sucursal_Taller and S.Id_Empresa=E.Id_empresa"

        Sql &= " inner join (Select R.Id_Empresa,S.id,R.Clave,S.id_sucursal  "
        Sql &= " From "
        Sql &= " Gob_Rel_DirEmpSuc R inner join Gob_Sucursales S on R.Id_Sucursal =S.id_sucursal)S2"
        Sql &= " ON S2.Id = R.Id_sucursal_Proveedor  and S2.Id_Empresa=E.Id_empresa"

        Sql &= " inner join Maquinaria M on M.Id_Maquinaria = R.Id_Maquinaria "
        Sql &= " inner join Marcas M2 on M.id_marca=M2.Id_marca "
        Sql &= " inner join ModeloMaquinaria  M3 on M.Id_Modelo =M3.Id_modelo"
        Sql &= " inner join TipoMaquinaria T on T.Id_TipoMaquinaria = M3.Id_TipoMaquinaria"
        Sql &= " Where R.Movimiento=@Movimiento"

        ' Boxes are cleared first, so a movement with no matching reception leaves them blank.
        lblCliente.Text = ""
        TxtId_Maquinaria.Text = ""
        TxtMarca.Text = ""
        TxtModelo.Text = ""
        txtSerie.Text = ""
        TxtTipoMaquinaria.Text = ""
        txtSucursal.Text = ""
        txtTaller.Text = ""
        ' ExecuteReader needs Glb_cnnServer to be open already; otherwise the error handler runs.
        Dim cmd As New SqlCommand(Sql, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Movimiento", Movimiento.Trim)
        Dim DataID As SqlDataReader
        DataID = cmd.ExecuteReader
        If DataID.HasRows Then
            ' If several rows match, the last one read is what stays in the boxes. A NULL in any
            ' column fails the String conversion and goes to MyErr.
            While DataID.Read
                TxtId_Maquinaria.Text = DataID!Id_Maquinaria
                TxtMarca.Text = DataID!Marca
                TxtModelo.Text = DataID!Modelo
                txtSerie.Text = DataID!Serie
                TxtTipoMaquinaria.Text = DataID!TipoMaquinaria
                txtSucursal.Text = DataID!sucursal_proveedor
                txtTaller.Text = DataID!sucursal_taller
                lblCliente.Text = DataID!id_cliente & "-" & DataID!cliente
            End While
        End If

        DataID.Close()
        DataID = Nothing
        cmd = Nothing

        ' Returns before the MyErr label, so the cleanup below runs only on error.
        Return True
MyErr:
        If DataID IsNot Nothing AndAlso Not DataID.IsClosed Then DataID.Close()
        DataID = Nothing
        cmd = Nothing
        TraerDatosServicio = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error (TraerDatosServicio)")
    End Function


    Private Sub FrameConsultas_Enter(sender As Object, e As EventArgs) Handles FrameConsultas.Enter

    End Sub


    Private Sub txtMovimiento_TextChanged(sender As Object, e As EventArgs) Handles txtMovimiento.TextChanged

    End Sub


    Private Sub FrameArticulos_Enter(sender As Object, e As EventArgs) Handles FrameArticulos.Enter

    End Sub
    Private Sub BtnBuscaEmpleado_Click(sender As Object, e As EventArgs) Handles BtnBuscaEmpleado.Click
        On Error Resume Next
        frmSelEmpleado.ShowDialog()
        ' Reads the ids the employee dialog left in the shared variables. Setting the text in code
        ' does not clear the name, because TxtId_Empleado_TextChanged only clears it while the box
        ' has focus.
        TxtId_Empleado.Text = iId_EmpleadoSel
        TxtNomEmpleado.Text = sNombreEmpleadoSel
        TxtId_Empleado.Focus()
    End Sub

    Private Sub TxtId_Empleado_LostFocus(sender As Object, e As EventArgs) Handles TxtId_Empleado.LostFocus
        On Error Resume Next
        ' Non-numeric input clears both boxes. A numeric id is looked up only when the name is
        ' still empty, which avoids a second query after BtnBuscaEmpleado has already filled it.
        If Not IsNumeric(TxtId_Empleado.Text) Then
            TxtId_Empleado.Text = ""
            TxtNomEmpleado.Text = ""
        Else
            If Not Len(TxtNomEmpleado.Text.Trim) > 0 Then
                TxtNomEmpleado.Text = Conexiones.TraeEmpleado(Trim(TxtId_Empleado.Text))
            End If
        End If
    End Sub

    Private Sub TxtId_Empleado_TextChanged(sender As Object, e As EventArgs) Handles TxtId_Empleado.TextChanged
        ' Clears the name only while the user is typing in the box, so the LostFocus handler will
        ' look it up again.
        If TxtId_Empleado.Focused Then TxtNomEmpleado.Text = ""
    End Sub

    Private Sub cboTipoOS_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTipoOS.SelectedIndexChanged
        Call ActivaPnlRelInfo()
    End Sub

    Sub ActivaPnlRelInfo()
        ' The panels are switched only when iOpcEx1 is 1; otherwise they keep their current
        ' visibility.
        If iOpcEx1 = 1 Then
            Dim TipoOS As String
            TipoOS = cboTipoOS.Text.Trim.ToUpper
            If Len(Trim(cboTipoOS.Text)) > 0 Then
                ' PROPIO and FACTURABLE show the case panel and other named types show the
                ' evidence picture panel. An empty type hides both.
                If TipoOS = "FACTURABLE" Or TipoOS = "PROPIO" Then
                    PnlEvidenciaImg.Visible = False
                    PnlCaso.Visible = True
                Else
                    PnlEvidenciaImg.Visible = True
                    PnlCaso.Visible = False
                End If
            Else
                PnlEvidenciaImg.Visible = False
                PnlCaso.Visible = False
            End If


        End If
    End Sub

    Private Sub cmdBuscaEmpleadoFiltro_Click(sender As Object, e As EventArgs) Handles cmdBuscaEmpleadoFiltro.Click
        On Error Resume Next
        frmSelEmpleado.ShowDialog()
        ' A selected id of 0 or less leaves the filter box empty, but the name is copied either
        ' way.
        If (iId_EmpleadoSel > 0) Then
            txtId_EmpleadoFiltro.Text = iId_EmpleadoSel
        Else
            txtId_EmpleadoFiltro.Text = ""
        End If

        txtEmpleadoFiltro.Text = sNombreEmpleadoSel
        cmdRefrescar.Focus()
    End Sub
End Class
