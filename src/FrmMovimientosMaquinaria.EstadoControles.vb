' Partial form class that sets up the machinery-movement window and switches its controls between
' a consultation view and a capture view. The shared mode value iAccionMovMaq drives the switch:
' ResetTABS reads it to decide which tab page stays attached to SSTab and whether the toolbar
' actions are enabled, and ActivaControles reads it to decide which capture fields unlock. Callers
' must set the mode before calling these methods, as the new and cancel handlers do. Loading fills
' the filter and type combo boxes, with the model list depending on the type and brand already
' loaded.
Partial Public Class FrmMovimientosMaquinaria
    Inherits System.Windows.Forms.Form

    Public WithEvents Label8 As System.Windows.Forms.Label
    Private WithEvents CmdReporte As System.Windows.Forms.Button
    Public WithEvents Label15 As System.Windows.Forms.Label

    Private Sub FrmMovimientosMaquinaria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call CargaMarcasMaquinaria(CboMarcaFiltro, True)
        Call CargaTiposMovimientoMaquinaria(CboTipoMovimiento, False)
        Call CargaTiposMovimientoMaquinaria(cboTipoDoctoConsulta, True)
        Call CargaTiposMaquinaria(CboTipoFiltro, True)
        Call pubRellenarCboSucursales(CboSucursalConsulta, False, Glb_TipoSucursales_Maquinaria)
        ' The model list is loaded last because it is filtered by the SelectedValue of the type
        ' and brand combos, which are only set once those combos have been filled above.
        Call CargaModelosMaquinaria(CboModeloFiltro, CStr(CboTipoFiltro.SelectedValue), CStr(CboMarcaFiltro.SelectedValue), True)
    End Sub

    Private Sub CmdSalir_Click(sender As Object, e As EventArgs) Handles CmdSalir.Click
        Me.Close()
    End Sub

    Private Sub cmdNuevo_Click(sender As Object, e As EventArgs) Handles cmdNuevo.Click
        ' The mode is set first so that ActivaControles unlocks the client and machinery lookups
        ' and ResetTABS shows the capture tab.
        iAccionMovMaq = 1
        Call ActivaOpciones()
        Call ActivaControles()
        ' Resetear also enables most capture fields while blanking them, and sets the dates to the
        ' current time; ResetTABS in mode 1 does not reset again.
        Resetear()
        ResetTABS()
        ' Format yields a string that VB converts back to a date on assignment, so the parse
        ' follows the current culture; this runs after Resetear, which would otherwise overwrite
        ' it.
        Me.DpFecha.Value = Format(Date.Now, "dd/MM/yyyy HH:mm:ss")
        Me.Text = My.Application.Info.ProductName & " ( Nuevo Regsitro de Recepcion de Maquinaria )"
    End Sub

    Private Sub ActivaOpciones()
        CmdAceptar.Enabled = True
        CmdCancela.Enabled = True
        CmdSalir.Enabled = True
    End Sub

    Private Sub Resetear()
        TxtSolicita.Enabled = True
        txtAutoriza.Enabled = True
        TxtConcepto.Enabled = True
        CboTipoMovimiento.Enabled = True
        txtMovtoOrigen.Enabled = True
        CmbE_S.Enabled = True
        TxtIdMaquinaria.Enabled = True
        BtnBuscarMaq.Enabled = True
        CboEntrego.Enabled = True
        DpFecha.Enabled = True

        TxtSolicita.Text = ""
        txtAutoriza.Text = ""
        TxtConcepto.Text = ""
        TxtComentarios.Clear()
        txtMovimiento.Clear()
        CboTipoMovimiento.Text = ""
        txtMovtoOrigen.Text = ""
        TxtIdMaquinaria.Text = ""
        CboEntrego.Text = ""
        ' The date ends up holding the current date and time, since it is assigned Date.Now again
        ' further down.
        DpFecha.Value = Now.Date
        txtTransporte.Text = ""
        txtPlacasTransporte.Text = ""
        txtDeDir.Text = ""
        txtDeCiudad.Text = ""
        txtADir.Text = ""
        txtACiudad.Text = ""

        TxtMarca.Clear()
        TxtModelo.Clear()
        TxtTipoMaquinaria.Clear()
        TxtSerie.Clear()
        txtSerieMotor.Clear()
        txtSerieTransmision.Clear()

        txtSerieInspeccionMaq.Clear()
        txtFolioInspeccionMaq.Clear()
        txtResponsableCheckList.Clear()

        TxtId_Cliente.Clear()
        TxtNomCliente.Clear()

        DpFecha.Value = Date.Now
        dpFechaChekList.Value = Date.Now
    End Sub

    Private Sub ActivaControles()
        ' Only mode 1 unlocks the fields that identify the movement, client and machine; in other
        ' modes those keep their current state and only the remaining controls are enabled.
        If iAccionMovMaq = 1 Then
            TxtSolicita.Enabled = True
            txtAutoriza.Enabled = True
            TxtConcepto.Enabled = True
            CboTipoMovimiento.Enabled = True
            txtMovtoOrigen.Enabled = True
            CmbE_S.Enabled = True

            TxtId_Cliente.Enabled = True
            BtnBuscaCliente.Enabled = True

            TxtIdMaquinaria.Enabled = True
            BtnBuscarMaq.Enabled = True
        End If

        TxtComentarios.Enabled = True
        gBoxInspeccionMaq.Enabled = True
        gBoxMaquinaria.Enabled = True
        CboEntrego.Enabled = True
        DpFecha.Enabled = True
    End Sub

    Private Sub DesActivaControles()
        TxtSolicita.Enabled = False
        txtAutoriza.Enabled = False
        TxtConcepto.Enabled = False
        CboTipoMovimiento.Enabled = False
        txtMovtoOrigen.Enabled = False
        CmbE_S.Enabled = False
        TxtComentarios.Enabled = False

        TxtIdMaquinaria.Enabled = False
        BtnBuscarMaq.Enabled = False

        TxtId_Cliente.Enabled = False
        BtnBuscaCliente.Enabled = False

        CboEntrego.Enabled = False
        DpFecha.Enabled = False
    End Sub

    Public Sub ResetTABS()
        ' Modes 1, 2 and 3 all show the capture tab and lock the toolbar, mode 0 returns to
        ' consultation and clears the capture fields, and any other value changes nothing.
        If iAccionMovMaq = 1 Or iAccionMovMaq = 3 Or iAccionMovMaq = 2 Then
            ' Setting Parent to Nothing takes the page out of SSTab, which hides it. Assigning
            ' SSTab puts it back.
            ' The page to show is attached and selected before the other is detached: under Mono
            ' a page that was not selected that way stays hidden.
            TabCaptura.Parent = SSTab
            SSTab.SelectedTab = TabCaptura
            TabConsulta.Parent = Nothing
            DesActivaAcciones()
        ElseIf iAccionMovMaq = 0 Then
            TabConsulta.Parent = SSTab
            SSTab.SelectedTab = TabConsulta
            TabCaptura.Parent = Nothing
            ActivaAcciones()
            Resetear()
        End If
    End Sub

    Private Sub DesActivaAcciones()
        ' The toolbar stays locked while capturing until the mode goes back to 0, as cancelling
        ' does, so no second action can start over the current one.
        cmdNuevo.Enabled = False
        cmdModificar.Enabled = False
        cmdConsultar.Enabled = False
        cmdEliminar.Enabled = False
        cmdRefrescar.Enabled = False
        BtnExportarAExcel.Enabled = False
    End Sub

    Private Sub ActivaAcciones()
        cmdNuevo.Enabled = True
        cmdModificar.Enabled = True
        cmdConsultar.Enabled = True
        cmdRefrescar.Enabled = True
        BtnExportarAExcel.Enabled = True
        cmdEliminar.Enabled = True
    End Sub

    Private Sub cmdBuscaClienteFiltro_Click(sender As Object, e As EventArgs) Handles cmdBuscaClienteFiltro.Click
        ' The dialog is modal, and the chosen client is read afterwards from Glb_IdCliente; if
        ' nothing is chosen, whatever that global already holds is used.
        frmSelCliente.ShowDialog()
        txtId_ClienteFiltro.Text = Glb_IdCliente
        txtClienteFiltro.Text = " " & Trim(TraeCliente(Trim(txtId_ClienteFiltro.Text)))
        txtId_ClienteFiltro.Text = Glb_IdCliente
        cmdRefrescar.Focus()
    End Sub

    Private Sub CmdCancela_Click(sender As Object, e As EventArgs) Handles CmdCancela.Click
        ' The mode must be 0 before ResetTABS runs, or it would keep the capture tab instead of
        ' returning to consultation.
        iAccionMovMaq = 0
        MsgBox("Accion Cancelada", MsgBoxStyle.Exclamation, "Cancelar")
        Call ResetTABS()
    End Sub

End Class
