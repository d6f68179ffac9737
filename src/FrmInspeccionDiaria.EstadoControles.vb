' Switches the daily inspection form's controls between two states and clears its inputs: one set
' of subs turns the record action buttons on or off, another turns the accept and cancel buttons
' on or off, and a third pair enables or locks the data-entry fields and check boxes. Each Activa
' sub has a DesActiva counterpart that sets the same Enabled flags to False, with the one
' exception of CmdSalir. Reset empties every text box it names, unchecks every check box and sets
' the date picker to the current day. None of these subs reads form data or touches the grid, so
' callers choose which states to combine and in what order.
Partial Public Class FrmInspeccionDiaria
    Inherits System.Windows.Forms.Form

    Private Sub FormateaGrid()

    End Sub

    ''' <summary>
    ''' Enables the six record-level buttons together; DesActivaAcciones disables exactly the same
    ''' six, so calling one after the other restores the prior state of these buttons.
    ''' </summary>
    Private Sub ActivaAcciones()
        Me.CmdNuevo.Enabled = True
        Me.CmdModificar.Enabled = True
        Me.CmdConsultar.Enabled = True
        Me.CmdEliminar.Enabled = True
        Me.CmdRefrescar.Enabled = True
        Me.CmdReporte.Enabled = True
    End Sub

    ''' <summary>
    ''' Besides accept and cancel, this also enables CmdSalir, which DesActivaOpciones never
    ''' disables, so once enabled here the exit button stays available after the options are turned
    ''' off.
    ''' </summary>
    Private Sub ActivaOpciones()
        Me.CmdAceptar.Enabled = True
        Me.CmdCancela.Enabled = True
        Me.CmdSalir.Enabled = True
    End Sub

    ''' <summary>
    ''' Covers the same six buttons as ActivaAcciones, including CmdReporte and CmdRefrescar, so no
    ''' record action stays clickable while these buttons are off.
    ''' </summary>
    Private Sub DesActivaAcciones()
        Me.CmdNuevo.Enabled = False
        Me.CmdModificar.Enabled = False
        Me.CmdConsultar.Enabled = False
        Me.CmdEliminar.Enabled = False
        Me.CmdReporte.Enabled = False
        Me.CmdRefrescar.Enabled = False
    End Sub

    ''' <summary>
    ''' Only accept and cancel are switched off here; CmdSalir keeps whatever Enabled state it
    ''' already had.
    ''' </summary>
    Private Sub DesActivaOpciones()
        Me.CmdAceptar.Enabled = False
        Me.CmdCancela.Enabled = False
    End Sub

    ''' <summary>
    ''' Clears values only and leaves every Enabled flag unchanged, so the fields keep whatever
    ''' locked or editable state they already had.
    ''' </summary>
    Private Sub Reset()
        txtContrato.Clear()
        TxtIdMaquinaria.Clear()
        ' A DateTimePicker cannot be cleared like a text box, so the date is reset to today
        ' instead of to an empty value.
        DpFechaRec.Value = Date.Today
        txtIDEmpleado.Clear()
        TxtInicio.Clear()
        TxtFin.Clear()
        txtExtrasInicio.Clear()
        txtExtrasFin.Clear()
        txtExtrasTotal.Clear()
        txtMttoCorrectivo.Clear()
        TxtId_Cliente.Clear()
        txtCodint.Clear()
        txtEmpleado.Clear()
        TxtNomCliente.Clear()
        txtEmpleado.Clear()
        TxtNomCliente.Clear()
        TxtModelo.Clear()
        txtHoras.Clear()
        txtMarca.Clear()
        ' Each check box is set to False one by one, so adding a new check box to the form also
        ' means adding a line here.
        ChkTodasCorrectivo.Checked = False
        ChkTodasDiaria.Checked = False
        ChkTodasPreventivo.Checked = False
        ChkAceite.Checked = False
        ChkAnticongelante.Checked = False
        ChkArranque.Checked = False
        ChkEngrasado.Checked = False
        ChkHidraulico.Checked = False
        ChkSopleteoFiltro.Checked = False
        ChkSopleteoRadiador.Checked = False
        ChkMotorAceite.Checked = False
        ChkMotorFiltro.Checked = False
        ChkTransmisionAceite.Checked = False
        ChkTransmisionFiltro.Checked = False
        ChkACFiltro.Checked = False
        ChkMandosAceite.Checked = False
        ChkDiferencialAceite.Checked = False
        ChkHidraFiltro.Checked = False
        ChkHidraAceite.Checked = False
        ChkSistElectrico.Checked = False
        ChkSistHidraulico.Checked = False
        ChkPuentes.Checked = False
        ChkMotor.Checked = False
        ChkMandosDir.Checked = False
        ChkFrenos.Checked = False
        ChkCarroceria.Checked = False
    End Sub

    ''' <summary>
    ''' txtMttoCorrectivo, TxtId_Cliente and txtCodint are cleared by Reset but not listed here or
    ''' in DesActivaControles, so their Enabled state is never changed by this pair.
    ''' </summary>
    Private Sub ActivaControles()
        txtContrato.Enabled = True
        TxtIdMaquinaria.Enabled = True
        DpFechaRec.Enabled = True
        txtIDEmpleado.Enabled = True
        TxtInicio.Enabled = True
        TxtFin.Enabled = True
        txtExtrasInicio.Enabled = True
        txtExtrasFin.Enabled = True
        txtExtrasTotal.Enabled = True
        txtEmpleado.Enabled = True
        TxtNomCliente.Enabled = True
        TxtModelo.Enabled = True
        txtHoras.Enabled = True
        txtMarca.Enabled = True
        ChkTodasCorrectivo.Enabled = True
        ChkTodasDiaria.Enabled = True
        ChkTodasPreventivo.Enabled = True
        ChkAceite.Enabled = True
        ChkAnticongelante.Enabled = True
        ChkArranque.Enabled = True
        ChkEngrasado.Enabled = True
        ChkHidraulico.Enabled = True
        ChkSopleteoFiltro.Enabled = True
        ChkSopleteoRadiador.Enabled = True
        ChkMotorAceite.Enabled = True
        ChkMotorFiltro.Enabled = True
        ChkTransmisionAceite.Enabled = True
        ChkTransmisionFiltro.Enabled = True
        ChkACFiltro.Enabled = True
        ChkMandosAceite.Enabled = True
        ChkDiferencialAceite.Enabled = True
        ChkHidraFiltro.Enabled = True
        ChkHidraAceite.Enabled = True
        ChkSistElectrico.Enabled = True
        ChkSistHidraulico.Enabled = True
        ChkPuentes.Enabled = True
        ChkMotor.Enabled = True
        ChkMandosDir.Enabled = True
        ChkFrenos.Enabled = True
        ChkCarroceria.Enabled = True
    End Sub

    ''' <summary>
    ''' Mirrors ActivaControles control for control, so the editable set after a later call to
    ''' ActivaControles matches what this sub locked.
    ''' </summary>
    Private Sub DesActivaControles()
        txtContrato.Enabled = False
        TxtIdMaquinaria.Enabled = False
        DpFechaRec.Enabled = False
        txtIDEmpleado.Enabled = False
        TxtInicio.Enabled = False
        TxtFin.Enabled = False
        txtExtrasInicio.Enabled = False
        txtExtrasFin.Enabled = False
        txtExtrasTotal.Enabled = False
        txtEmpleado.Enabled = False
        TxtNomCliente.Enabled = False
        TxtModelo.Enabled = False
        txtHoras.Enabled = False
        txtMarca.Enabled = False
        ChkTodasCorrectivo.Enabled = False
        ChkTodasDiaria.Enabled = False
        ChkTodasPreventivo.Enabled = False
        ChkAceite.Enabled = False
        ChkAnticongelante.Enabled = False
        ChkArranque.Enabled = False
        ChkEngrasado.Enabled = False
        ChkHidraulico.Enabled = False
        ChkSopleteoFiltro.Enabled = False
        ChkSopleteoRadiador.Enabled = False
        ChkMotorAceite.Enabled = False
        ChkMotorFiltro.Enabled = False
        ChkTransmisionAceite.Enabled = False
        ChkTransmisionFiltro.Enabled = False
        ChkACFiltro.Enabled = False
        ChkMandosAceite.Enabled = False
        ChkDiferencialAceite.Enabled = False
        ChkHidraFiltro.Enabled = False
        ChkHidraAceite.Enabled = False
        ChkSistElectrico.Enabled = False
        ChkSistHidraulico.Enabled = False
        ChkPuentes.Enabled = False
        ChkMotor.Enabled = False
        ChkMandosDir.Enabled = False
        ChkFrenos.Enabled = False
        ChkCarroceria.Enabled = False
    End Sub

End Class
