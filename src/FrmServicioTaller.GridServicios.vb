' Handles clicks on the workshop services grid and on the client-filter search button, and moves
' the form between its tabs. GridServicios_CellContentClick first reads the clicked row, then
' fills the shared form fields MovimientoTaller, EstatusServicio, EstatusCaso and
' iServicioPreFacturado, and only then picks an action from the clicked column's name. Depending
' on the column it loads the row into the edit fields and opens the orders tab, pre-invoices or
' finalizes the service, opens the case, call or comment dialogs, or opens the machinery
' inspection checklist. ResetTABS holds the tab navigation: option 1 moves forward, 2 moves back,
' 3 jumps to the data tab and 0 resets to the services tab.
Imports dalneZa.Conexiones
Imports dalneZa.NetVariables

Partial Public Class FrmServicioTaller
    Private Sub GridServicios_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridServicios.CellContentClick
        ' e.RowIndex is -1 when a column header is clicked, so the check below returns before any
        ' cell is read.
        Dim iSelRowLama As Integer = e.RowIndex
        Dim sFolioCaso As String
        Dim ifolioServicio As Integer
        Dim iCuantos As Integer
        Dim sTipo As String
        Dim sidMaquinaria As String = ""
        Dim sSerie As String = ""
        Dim sChecklist As String = ""
        Dim sBitFacturar As String

        If iSelRowLama < 0 Then Exit Sub
        ' These values come from the CurrentCell row rather than e.RowIndex; after a content click
        ' both normally point at the same row.
        sFolioCaso = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColidFolioCaso").Value
        ifolioServicio = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColFolioServicio").Value
        MovimientoTaller = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColMovimiento").Value
        sChecklist = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColCheckList").Value
        sBitFacturar = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColFacturar").Value
        sTipo = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColTipoServicio").Value
        ' The checklist cell holds "serie--count"; for "ABC123--4", "--" sits at position 7, so
        ' Mid from 9 gives "4" and iCuantos is 4. If nothing follows "--", the count is 0, which
        ' the folio branch treats as having no checklist.
        iCuantos = IIf(Len(Mid(sChecklist, InStr(sChecklist, "--") + 2, Len(sChecklist))) = 0, 0, Mid(sChecklist, InStr(sChecklist, "--") + 2, Len(sChecklist)))
        ' Takes the text before "--"; with the same example, Mid(s, 1, 6) gives "ABC123", which is
        ' later passed to the inspection form.
        sSerie = Mid(sChecklist, 1, InStr(sChecklist, "--") - 1)
        If DameValorServicioTaller(MovimientoTaller, "AutorizaFactura") = "1" Then
            iServicioPreFacturado = 1
        Else
            iServicioPreFacturado = 0
        End If

        ' Read on every click because the call and comment dialogs below show EstatusServicio;
        ' upper-casing and trimming keep later text comparisons consistent.
        EstatusServicio = DameEstatusServicioTaller((MovimientoTaller)).ToUpper.Trim
        EstatusCaso = DameEstatusCaso(sFolioCaso).ToUpper.Trim
        txtTipo.Text = GridServicios.Rows(iSelRowLama).Cells("ColTipoServicio").Value

        ' VB's And does not short-circuit, so all three conditions are evaluated; the row-count
        ' checks only guard the branch body, since the cell reads above have already run.
        If GridServicios.Columns(e.ColumnIndex).Name = "ColFolioServicio" And GridServicios.CurrentCell.RowIndex <= GridServicios.Rows.Count - 1 And GridServicios.Rows.Count >= 1 Then
            ' A zero or negative checklist count only warns; the user still continues if they hold
            ' SERVICIO_SIN_CHECKLIST or a supervisor authorizes it in frmSupervisor, which leaves
            ' Supervisor set to "SI".
            If iCuantos <= 0 Then
                MsgBox("El Registro no tiene cargado ningun CheckList de Inspeccion de Maquinaria, no es posible continuar, revise su informacion", vbOKOnly Or MsgBoxStyle.Exclamation, "Inspeccion Maquinaria")

                If Not ChecaPermisoDeUsuario(Glb_Usuario, "SERVICIO_SIN_CHECKLIST") Then
                    frmSupervisor.txtPermisoAutorizacion.Text = "SERVICIO_SIN_CHECKLIST"
                    frmSupervisor.ShowDialog()
                    If Supervisor <> "SI" Then
                        MsgBox("No Tienes Permiso de Realizar Esta Operacion ( Servicio Taller sin Check List ) ", vbOKOnly Or MsgBoxStyle.Critical, "Permiso Denegado")
                        Exit Sub
                    End If
                End If
            End If
            ' Copies the selected service into the header fields that the orders and articles tabs
            ' work with.
            TxtFolioServicio.Text = GridServicios.Rows(iSelRowLama).Cells("ColFolioServicio").Value
            TxtMovimiento.Text = GridServicios.Rows(iSelRowLama).Cells("ColMovimiento").Value
            TxtEmpresa.Text = Trim(MdiPrincipal.CboEmpresas.Text)
            TxtTaller.Text = GridServicios.Rows(iSelRowLama).Cells("ColTaller").Value
            TxtProveedor.Text = GridServicios.Rows(iSelRowLama).Cells("ColBodega").Value
            TxtId_Maquinaria.Text = GridServicios.Rows(iSelRowLama).Cells("ColIdMaquinaria2").Value
            TxtSerie.Text = GridServicios.Rows(iSelRowLama).Cells("ColSerie2").Value
            TxtModelo.Text = GridServicios.Rows(iSelRowLama).Cells("ColModelo2").Value
            TxtTipoMaquinaria.Text = GridServicios.Rows(iSelRowLama).Cells("ColTipo2").Value
            TxtMarca.Text = GridServicios.Rows(iSelRowLama).Cells("ColMarca2").Value
            TxtIdCliente.Text = GridServicios.Rows(iSelRowLama).Cells("ColIdCliente2").Value
            TxtCliente.Text = GridServicios.Rows(iSelRowLama).Cells("ColNomCliente2").Value
            txtCaso.Text = GridServicios.Rows(iSelRowLama).Cells("ColidFolioCaso").Value
            txtMecanico.Text = GridServicios.Rows(iSelRowLama).Cells("ColMecanico").Value
            txtConcepto.Text = GridServicios.Rows(iSelRowLama).Cells("ColConcepto2").Value
            txtMOHrs.Text = GridServicios.Rows(iSelRowLama).Cells("ColHorasMoR").Value
            chk_EsPropia1.Checked = GridServicios.Rows(iSelRowLama).Cells("EsPropia").Value
            ' The labour (MO) fields mirror the movement and case so the labour tab refers to the
            ' same service.
            txtServicioMO.Text = Trim(TxtMovimiento.Text)
            txtCasoMO.Text = txtCaso.Text
            TxtId_Empleado.Text = GridServicios.Rows(iSelRowLama).Cells("Col_Id_Empleado").Value
            TxtNomEmpleado.Text = GridServicios.Rows(iSelRowLama).Cells("ColMecanico").Value

            ' ResetTABS(1) moves forward from the services tab to the orders tab;
            ' RellenaGridPedidos then loads that tab's grid.
            ResetTABS(1)
            RellenaGridPedidos()
        End If
        If GridServicios.Columns(e.ColumnIndex).Name = "ColFacturar" And GridServicios.CurrentCell.RowIndex <= GridServicios.Rows.Count - 1 And GridServicios.Rows.Count >= 1 Then
            ' Both actions in this column need labour to be registered first, so this check comes
            ' before the cell text is looked at.
            If VerificarMOenServicio(MovimientoTaller) = False Then
                MsgBox("Es obligatorio registrar la mano de obra en el servicio para poder continuar,favor de revizar la informacion", vbOKOnly Or MsgBoxStyle.Exclamation, "Servicio sin Mano de Obra Registrada")
                Exit Sub
            End If
            ' The cell text chooses the action: "PRE-FACTURAR" creates the invoicing quote,
            ' "FINALIZAR" closes the service, and any other text, including the empty text set
            ' after a successful pre-invoice, leaves through the Else branch.
            If sBitFacturar.ToString.ToUpper = "PRE-FACTURAR" Then
                If iServicioPreFacturado = 1 Then
                    MsgBox("El servicio ya tiene relacionado un movimiento de cartera", MsgBoxStyle.Exclamation, "Servicio Prefacturado")
                Else
                    If MsgBox("Deseas " & sBitFacturar & " el Servicio de Taller " & GridServicios.Rows(iSelRowLama).Cells("ColMovimiento").Value, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Autorizar Servicio Taller para ser Facturado") = vbYes Then
                        ' On success the cell is blanked and turned green, so another click on it
                        ' takes the Else path and does nothing.
                        If TAL_SP_InsertPrefacturaTallerClientes(ifolioServicio) = True Then
                            MsgBox("Se ha generado la cotizacion para facturar el servicio de taller ", MsgBoxStyle.Information, "Servicio de Taller Finalizado")
                            GridServicios.Rows(iSelRowLama).Cells("ColFacturar").Value = ""
                            GridServicios.Rows(iSelRowLama).Cells("ColFacturar").Style.BackColor = Color.GreenYellow
                            GridServicios.Rows(iSelRowLama).Cells("ColFacturar").Style.ForeColor = Color.Black
                        Else
                            MsgBox("No se ha podido generar la cotizacion del servicio de taller ", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Servicio de Taller Finalizado")
                        End If
                    End If
                End If


            ElseIf sBitFacturar.ToString.ToUpper = "FINALIZAR" Then
                ' The permission name is built from the service type; for a type "X" the user
                ' needs "FINALIZAR_SERVICIO_X".
                If ChecaPermisoDeUsuario(Glb_Usuario, "FINALIZAR_SERVICIO_" & sTipo) = False Then
                    MsgBox("No Tienes Permiso de Realizar Esta Operacion ( FINALIZAR_SERVICIO_" & sTipo & " ) ", vbOKOnly Or MsgBoxStyle.Critical, "Permiso Denegado")
                    Exit Sub
                End If
                ' Builds the machine description as "marca-tipo-modelo-serie" for the dialog; the
                ' rows here are indexed by iSelRow, not by the clicked row index.
                sidMaquinaria = GridServicios.Rows(iSelRow).Cells("ColMarca2").Value
                sidMaquinaria = sidMaquinaria & "-" & GridServicios.Rows(iSelRow).Cells("ColTipo2").Value
                sidMaquinaria = sidMaquinaria & "-" & GridServicios.Rows(iSelRow).Cells("ColModelo2").Value
                sidMaquinaria = sidMaquinaria & "-" & GridServicios.Rows(iSelRow).Cells("ColSerie2").Value

                frmRegistrarComentarioCaso.txtFolioCaso.Text = GridServicios.Rows(iSelRow).Cells("ColidFolioCaso").Value
                frmRegistrarComentarioCaso.txtIdCliente.Text = GridServicios.Rows(iSelRow).Cells("ColIdCliente2").Value
                frmRegistrarComentarioCaso.TxtNombreCliente.Text = GridServicios.Rows(iSelRow).Cells("ColNomCliente2").Value
                frmRegistrarComentarioCaso.txtNMecanicoR.Text = GridServicios.Rows(iSelRow).Cells("ColMecanico").Value
                frmRegistrarComentarioCaso.lblEstatusCaso.Text = GridServicios.Rows(iSelRow).Cells("ColTipoCaso").Value
                frmRegistrarComentarioCaso.lblEstatusServicio.Text = EstatusServicio
                frmRegistrarComentarioCaso.lblMovimiento.Text = GridServicios.Rows(iSelRow).Cells("ColMovimiento").Value
                frmRegistrarComentarioCaso.txtMaquinaria.Text = sidMaquinaria
                frmRegistrarComentarioCaso.txtConceptoServicio.Text = GridServicios.Rows(iSelRow).Cells("ColConcepto2").Value
                ' The shared comment dialog is reduced to the Finalizado option, already checked
                ' and with assignment disabled, so it can only record the service as finished.
                frmRegistrarComentarioCaso.OptServicio.Visible = False
                frmRegistrarComentarioCaso.OptDetenido.Visible = False
                frmRegistrarComentarioCaso.OptCancelado.Visible = False
                frmRegistrarComentarioCaso.OptPintura.Visible = False
                frmRegistrarComentarioCaso.OptFinalizado.Visible = True
                frmRegistrarComentarioCaso.OptFinalizado.Checked = True
                frmRegistrarComentarioCaso.CmbAsignar.Enabled = False
                frmRegistrarComentarioCaso.ShowDialog()
            Else
                Exit Sub
            End If

        End If

        ' A folio of "0" means no case is linked, so the case viewer is not opened.
        If GridServicios.Columns(e.ColumnIndex).Name = "ColidFolioCaso" And sFolioCaso <> "0" And GridServicios.CurrentCell.RowIndex <= GridServicios.Rows.Count - 1 And GridServicios.Rows.Count >= 1 Then
            ' Opens the case form as a maximized MDI child, filtered to this case, with every
            ' command but Salir disabled so it works as a read-only view.
            frmAbcCasos.MdiParent = MdiPrincipal
            frmAbcCasos.WindowState = FormWindowState.Maximized
            frmAbcCasos.CboFiltrar.SelectedIndex = 0
            frmAbcCasos.TxtFiltro.Text = GridServicios.Rows(iSelRowLama).Cells("ColIdFolioCaso").Value
            frmAbcCasos.btnExportarExcel.Enabled = False
            frmAbcCasos.CmdRefrescar.Enabled = False
            frmAbcCasos.CmdNuevo.Enabled = False
            frmAbcCasos.CmdModificarCaso.Enabled = False
            frmAbcCasos.CmdReporteTodos.Enabled = False
            frmAbcCasos.CmdResumidoServicio.Enabled = False
            frmAbcCasos.CmdSalir.Enabled = True
            frmAbcCasos.Show()
        End If

        If GridServicios.Columns(e.ColumnIndex).Name = "ColLlamadas" And sFolioCaso <> "0" And GridServicios.CurrentCell.RowIndex <= GridServicios.Rows.Count - 1 And GridServicios.Rows.Count >= 1 Then
            ' Same machine description format as the finalize branch, shown in the
            ' call-registration dialog.
            sidMaquinaria = GridServicios.Rows(iSelRow).Cells("ColMarca2").Value
            sidMaquinaria = sidMaquinaria & "-" & GridServicios.Rows(iSelRow).Cells("ColTipo2").Value
            sidMaquinaria = sidMaquinaria & "-" & GridServicios.Rows(iSelRow).Cells("ColModelo2").Value
            sidMaquinaria = sidMaquinaria & "-" & GridServicios.Rows(iSelRow).Cells("ColSerie2").Value

            frmRegistrarLlamadaCaso.txtFolioCaso.Text = GridServicios.Rows(iSelRow).Cells("ColidFolioCaso").Value
            frmRegistrarLlamadaCaso.txtIdCliente.Text = GridServicios.Rows(iSelRow).Cells("ColIdCliente2").Value
            frmRegistrarLlamadaCaso.TxtNombreCliente.Text = GridServicios.Rows(iSelRow).Cells("ColNomCliente2").Value
            frmRegistrarLlamadaCaso.txtNMecanicoR.Text = GridServicios.Rows(iSelRow).Cells("ColMecanico").Value
            frmRegistrarLlamadaCaso.lblEstatusCaso.Text = GridServicios.Rows(iSelRow).Cells("ColTipoCaso").Value
            frmRegistrarLlamadaCaso.lblEstatusServicio.Text = EstatusServicio
            frmRegistrarLlamadaCaso.lblMovimiento.Text = GridServicios.Rows(iSelRow).Cells("ColMovimiento").Value
            frmRegistrarLlamadaCaso.txtMaquinaria.Text = sidMaquinaria
            frmRegistrarLlamadaCaso.txtConceptoServicio.Text = GridServicios.Rows(iSelRow).Cells("ColConcepto2").Value
            frmRegistrarLlamadaCaso.ShowDialog()
        End If

        ' Uses the same default instance of frmRegistrarComentarioCaso as the finalize branch, so
        ' the option visibilities are set again here: the status options are shown and Finalizado
        ' is hidden.
        If GridServicios.Columns(e.ColumnIndex).Name = "ColComentarios" And sFolioCaso <> "0" And GridServicios.CurrentCell.RowIndex <= GridServicios.Rows.Count - 1 And GridServicios.Rows.Count >= 1 Then
            sidMaquinaria = GridServicios.Rows(iSelRow).Cells("ColMarca2").Value
            sidMaquinaria = sidMaquinaria & "-" & GridServicios.Rows(iSelRow).Cells("ColTipo2").Value
            sidMaquinaria = sidMaquinaria & "-" & GridServicios.Rows(iSelRow).Cells("ColModelo2").Value
            sidMaquinaria = sidMaquinaria & "-" & GridServicios.Rows(iSelRow).Cells("ColSerie2").Value

            frmRegistrarComentarioCaso.txtFolioCaso.Text = GridServicios.Rows(iSelRow).Cells("ColidFolioCaso").Value
            frmRegistrarComentarioCaso.txtIdCliente.Text = GridServicios.Rows(iSelRow).Cells("ColIdCliente2").Value
            frmRegistrarComentarioCaso.TxtNombreCliente.Text = GridServicios.Rows(iSelRow).Cells("ColNomCliente2").Value
            frmRegistrarComentarioCaso.txtNMecanicoR.Text = GridServicios.Rows(iSelRow).Cells("ColMecanico").Value
            frmRegistrarComentarioCaso.lblEstatusCaso.Text = GridServicios.Rows(iSelRow).Cells("ColTipoCaso").Value
            frmRegistrarComentarioCaso.lblEstatusServicio.Text = EstatusServicio
            frmRegistrarComentarioCaso.lblMovimiento.Text = GridServicios.Rows(iSelRow).Cells("ColMovimiento").Value
            frmRegistrarComentarioCaso.txtMaquinaria.Text = sidMaquinaria
            frmRegistrarComentarioCaso.txtConceptoServicio.Text = GridServicios.Rows(iSelRow).Cells("ColConcepto2").Value
            frmRegistrarComentarioCaso.OptServicio.Visible = True
            frmRegistrarComentarioCaso.OptDetenido.Visible = True
            frmRegistrarComentarioCaso.OptCancelado.Visible = True
            frmRegistrarComentarioCaso.OptPintura.Visible = True
            frmRegistrarComentarioCaso.OptFinalizado.Visible = False
            frmRegistrarComentarioCaso.ShowDialog()
        End If

        If GridServicios.Columns(e.ColumnIndex).Name = "ColCheckList" And GridServicios.CurrentCell.RowIndex <= GridServicios.Rows.Count - 1 And GridServicios.Rows.Count >= 1 Then
            ' Statuses are read again just before opening the inspection form, repeating the reads
            ' done at the start of the handler.
            EstatusServicio = DameEstatusServicioTaller((MovimientoTaller)).ToUpper.Trim
            EstatusCaso = DameEstatusCaso(sFolioCaso).ToUpper.Trim
            txtTipo.Text = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColTipoServicio").Value
            ' A new inspection form is created on each click and disposed after its modal session,
            ' so no state carries over between checklists.
            Dim frmNuevo As New FrmInspeccionMaquinaria()
            frmNuevo.lbl_Origen.Text = "Servicio Taller " & MovimientoTaller & " Caso " & sFolioCaso
            frmNuevo.lblMovimientoOrigen.Text = MovimientoTaller
            frmNuevo.txtSerie.Text = sSerie
            ' The checklist count parsed from the cell goes in as the folio, together with the
            ' serial taken from the same cell.
            frmNuevo.txtFolio.Text = iCuantos
            frmNuevo.txtNomCliente.Text = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColNomCliente2").Value
            frmNuevo.txtTipoMaquinaria.Text = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColTipo2").Value
            frmNuevo.txtMarca.Text = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColMarca2").Value
            frmNuevo.txtModelo.Text = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColModelo2").Value
            frmNuevo.txtSerieChasis.Text = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColSerie2").Value
            frmNuevo.txtSerieMotor.Text = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColSMotor").Value
            frmNuevo.txtSerieTransmision.Text = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColSTransmision").Value
            frmNuevo.TxtId_Maquinaria.Text = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColIdMaquinaria2").Value
            frmNuevo.lblTipo.Text = "SERVICIO"
            ' txtAccion is set to 3 and lblTipo to "SERVICIO"; how the inspection form uses them
            ' is decided there.
            frmNuevo.txtAccion.Text = CStr(3)

            frm_Modal(frmNuevo, True)
            frmNuevo.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' iOpc 0 resets to the services tab, 1 moves forward, 2 moves back and 3 jumps to the data
    ''' tab; iSelectTab is 1 after every option except 0.
    ''' </summary>
    Public Sub ResetTABS(ByVal iOpc As Integer)
        Dim sTab As String
        iSelectTab = 1
        If iOpc = 0 Then
            SSTab.SelectedTab = TabServicios
            iSelectTab = 0
            DesActivaAcciones()
            Exit Sub
        ElseIf iOpc = 1 Then
            ' Forward moves depend on the current tab: services goes to orders and orders goes to
            ' articles. On the data tab, or any other tab, nothing happens.
            sTab = SSTab.SelectedTab.Name.Trim.ToUpper
            Select Case sTab
                Case Is = "TABSERVICIOS"
                    SSTab.SelectedTab = TabPedidos
                    ActivaAcciones()
                    ' Off the services tab, Salir is hidden and Regresar is shown, so going back
                    ' happens through option 2.
                    CmdSalir.Visible = False
                    CmdRegresar.Visible = True
                Case Is = "TABPEDIDOS"
                    SSTab.SelectedTab = TabArticulos
                    DesActivaAcciones()
                    ActivaOpciones()
                    CmdSalir.Visible = False
                    CmdRegresar.Visible = True
                Case Is = "TABDATOS"
            End Select

        ElseIf iOpc = 2 Then
            sTab = SSTab.SelectedTab.Name.Trim.ToUpper
            Select Case sTab
                Case Is = "TABSERVICIOS"
                    ' Going back from the services tab closes the form after clearing
                    ' AccionPedidos.
                    AccionPedidos = 0
                    Me.Dispose()
                Case Is = "TABPEDIDOS"
                    DesActivaAcciones()
                    SSTab.SelectedTab = TabServicios
                    CmdSalir.Visible = True
                    CmdRegresar.Visible = False
                Case Is = "TABARTICULOS"
                    SSTab.SelectedTab = TabPedidos
                    CmdSalir.Visible = False
                    CmdRegresar.Visible = True
                    ActivaAcciones()
                Case Is = "TABDATOS"
                    DesActivaAcciones()
                    SSTab.SelectedTab = TabServicios
                    CmdSalir.Visible = True
                    CmdRegresar.Visible = False
                ' The labour tab returns to orders, the same as the articles tab does, but without
                ' calling ActivaAcciones.
                Case Is = "TABMO"
                    SSTab.SelectedTab = TabPedidos
                    CmdSalir.Visible = False
                    CmdRegresar.Visible = True
            End Select
        ElseIf iOpc = 3 Then
            ' Option 3 goes straight to the data tab whatever tab is current.
            SSTab.SelectedTab = TabDatos
            ActivaAcciones()
        End If
    End Sub
    Private Sub cmdBuscaClienteFiltro_Click(sender As Object, e As EventArgs) Handles cmdBuscaClienteFiltro.Click
        ' On Error Resume Next means a failure in the dialog or the lookup is skipped and the
        ' following lines still run.
        On Error Resume Next
        frmSelCliente.ShowDialog()
        ' The client id comes from Glb_IdCliente after the selection dialog closes; the name from
        ' TraeCliente is shown with a leading space.
        txtId_ClienteFiltro.Text = Glb_IdCliente
        txtClienteFiltro.Text = " " & TraeCliente(Trim(txtId_ClienteFiltro.Text))
        txtId_ClienteFiltro.Text = Glb_IdCliente
        CmdRefrescar.Focus()
    End Sub

End Class
