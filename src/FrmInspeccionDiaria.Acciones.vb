' Manages daily inspection records through a catalog tab with a grid and a data tab with the
' detail fields. The shared field Accion holds the pending operation and drives CmdAceptar and
' CmdCancela: 1 inserts, 2 updates, 3 consults and 4 deletes. The grid buttons first store the
' selected row's id in iID and set Accion, then either load the record or hand off to CmdAceptar.
' Each picker dialog is opened modally, and its choice is read back from shared variables right
' after ShowDialog returns. Three master checkboxes tick or clear whole groups of item checkboxes.
Partial Public Class FrmInspeccionDiaria
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works in two passes over Accion: first validation for insert and update, then dispatch to
    ''' the operation. An Accion of 0 or any unlisted value does nothing.
    ''' </summary>
    Private Sub CmdAceptar_Click(sender As Object, e As EventArgs) Handles CmdAceptar.Click


        ' Fields are checked in a fixed order: client, machine, employee, overtime start, overtime
        ' end, hours. Trim makes whitespace-only text count as blank. The first blank field shows
        ' its message and returns, so one click shows at most one message.
        Select Case Accion

            Case 1, 2
                If Trim(TxtId_Cliente.Text) = "" Then
                    MsgBox("Ingrese el cliente.", vbInformation, "Ingresar cliente")

                    Exit Sub
                End If
                If Trim(TxtIdMaquinaria.Text) = "" Then


                    MsgBox("Ingrese la maquina.", vbInformation, "Ingresar maquina")
                    Exit Sub
                End If
                If Trim(txtIDEmpleado.Text) = "" Then
                    MsgBox("Ingrese el empleado.", vbInformation, "Ingresar empleado")
                    Exit Sub
                End If
                If Trim(txtExtrasInicio.Text) = "" Then
                    MsgBox("Ingrese las horas extras inicio.", vbInformation, "Ingresar horas extras inicio")
                    Exit Sub
                End If
                If Trim(txtExtrasFin.Text) = "" Then
                    MsgBox("Ingrese las horas extras fin.", vbInformation, "Ingresar horas extras final")
                    Exit Sub
                End If
                If Trim(txtHoras.Text) = "" Then
                    MsgBox("Ingrese las horas.", vbInformation, "Ingresar horas")
                    Exit Sub
                End If
        End Select


        Select Case Accion

            Case 1
                ' The form returns to the catalog state only when Insertar returns True. On False
                ' the data tab and its contents stay as they are so the user can correct them.
                If Insertar() = True Then
                    MsgBox("La Maquinaria  Ha Sido Dado De Alta Satisfactoriamente", vbInformation + vbOKOnly, "Alta de Maquinaria")
                    Reset()

                    ActivaAcciones()
                    DesActivaOpciones()
                    DesActivaControles()

                    SSTab.SelectedTab = TabCatalogo
                    RellenaGrid()

                End If

            Case 2
                ' The confirmation comes after validation, so answering No leaves every entered
                ' value untouched and Accion still at 2.
                If MsgBox("Deseas Modificar La Maquinaria ?", vbQuestion + vbYesNo, "Confirmar") = vbNo Then
                    Exit Sub
                End If


                If Actualizar() = True Then
                    MsgBox("Los Datos se Actualizaron Satisfactoriamente ", vbInformation + vbOKOnly, "Actualizacion de Datos de Maquinaria ")

                    Reset()
                    ActivaAcciones()
                    DesActivaOpciones()
                    DesActivaControles()


                    SSTab.SelectedTab = TabCatalogo
                    RellenaGrid()

                End If

            Case 3 'Consultar
                ' Consult mode only displays the record, so Aceptar here just leaves the view and
                ' refreshes the grid without saving.
                Reset()

                SSTab.SelectedTab = TabCatalogo
                ActivaAcciones()
                DesActivaOpciones()
                DesActivaControles()
                RellenaGrid()

            Case 4
                ' This case is reached from CmdEliminar after the user confirms, using the iID
                ' stored there. If Eliminar returns False, the form keeps its state.
                If Eliminar(iID) = True Then
                    Reset()
                    SSTab.SelectedTab = TabCatalogo
                    DesActivaControles()
                    ActivaAcciones()
                    DesActivaOpciones()
                    RellenaGrid()
                End If
        End Select
    End Sub

    Private Sub CmdSalir_Click(sender As Object, e As EventArgs) Handles CmdSalir.Click
        ' Accion is reset before the form is disposed, so no pending operation survives the close.
        Accion = 0
        MyBase.Dispose()
    End Sub

    Private Sub txtId_ClienteFiltro_LostFocus(sender As Object, e As EventArgs) Handles txtId_ClienteFiltro.LostFocus

        ' If TraeCliente raises an error, execution continues and the name box keeps its previous
        ' text.
        On Error Resume Next

        If txtId_ClienteFiltro.Text.Trim.Length() > 0 Then
            txtClienteFiltro.Text = TraeCliente(Trim(txtId_ClienteFiltro.Text))
        Else
            ' A whitespace-only id clears both boxes, so no client name is left showing without
            ' its id.
            txtId_ClienteFiltro.Text = ""
            txtClienteFiltro.Text = ""
        End If

    End Sub


    Private Sub CmdConsultar_Click(sender As Object, e As EventArgs) Handles CmdConsultar.Click

        ' This only guards against an empty grid. The id is then taken from the first cell of the
        ' row that holds the current cell.
        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", vbInformation, "Celda Invalida")
            Exit Sub
        End If

        Accion = 3

        ' The first column's value is converted to text. For example, a row whose first cell holds
        ' 15 gives iID "15".
        iID = Grid.Rows(Grid.CurrentCell.RowIndex).Cells(0).Value.ToString

        ' On success the controls are disabled, so the record is read-only, and the options
        ' replace the actions. Aceptar or Cancela then leaves consult mode.
        If TraerDatos(iID) Then

            DesActivaControles()

            SSTab.SelectedTab = TabDatos
            ActivaOpciones()
            DesActivaAcciones()
            Me.Text = My.Application.Info.ProductName + "( Consultando Maquinaria " + Trim(iID) + " )"

        Else
            MsgBox("El Registro de la Maquinaria ID : " + Trim(iID) + " No Ha Sido Localizada, Refresca Los Datos", MsgBoxStyle.Critical, "Registro no Localizado")
        End If
    End Sub

    Private Sub CmdEliminar_Click(sender As Object, e As EventArgs) Handles CmdEliminar.Click

        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", vbInformation, "Celda Invalida")
            Exit Sub
        End If

        ' Accion is set before the confirmation. If the user answers No, it stays 4 until Cancela
        ' or another action changes it.
        Accion = 4

        iID = Grid.Rows(Grid.CurrentCell.RowIndex).Cells(0).Value.ToString

        If MsgBox("Desea Eliminar el Registro de la Maquinaria ID: " & iID & "?", vbQuestion + vbYesNo, "Eliminar el Registro '" + Trim(iID) + "'") = vbNo Then
            Exit Sub
        End If
        Me.Text = My.Application.Info.ProductName + "( Eliminar Resgistro Maquinaria ID : " + Trim(iID) + " )"
        ' The deletion itself runs in CmdAceptar. There Accion 4 skips field validation and calls
        ' Eliminar with iID.
        CmdAceptar_Click(sender, e)

    End Sub

    Private Sub CmdReporte_Click(sender As Object, e As EventArgs) Handles CmdReporte.Click

        If Grid.Rows.Count < 1 Then
            MsgBox("No ahi ningun registro seleccionado, verifica la informacion", vbExclamation, "Inspeccion diaria")
            Exit Sub
        End If

        iID = Grid.Rows(Grid.CurrentCell.RowIndex).Cells(0).Value.ToString
        ' The shared table is cleared before loading, so rows from an earlier report don't mix
        ' with those of the selected id.
        dtInspeccionDiaria.Clear()
        dtInspeccionDiaria.Load(SP_ConsultarInspeccionesDiarias(iID))
        Dim ifrm As New FrmReporte()
        Dim rpt As String = "rptInspeccionDiaria.rpt"
        ' The report file path is the folder in GlbRutaAccesoReportes joined to the file name with
        ' a backslash. The viewer opens maximized and non-modal.
        Reporte.Load(GlbRutaAccesoReportes + "\" + rpt)
        Reporte.SetDataSource(dtInspeccionDiaria)
        ifrm.Visor.ReportSource = Reporte
        ifrm.WindowState = FormWindowState.Maximized
        ifrm.Show()

    End Sub
    Private Sub GenerarReporte()

        If Grid.Rows.Count <= 1 Then
            Exit Sub
        End If

    End Sub

    Private Function EstableceSqlReporte() As String

        Dim sSql As String = ""


        Return sSql

    End Function

    Private Sub CmdCancela_Click(sender As Object, e As EventArgs) Handles CmdCancela.Click
        ' Case 3 skips DesActivaControles because consult mode already left the controls disabled.
        ' Every case re-enables CmdSalir.
        Select Case Accion
            Case 1, 2
                MsgBox("Accion Cancelada", vbExclamation, "Cancelar")
                Reset()

                ActivaAcciones()
                DesActivaOpciones()
                DesActivaControles()

                CmdSalir.Enabled = True

            Case 3
                Reset()

                ActivaAcciones()
                DesActivaOpciones()
                CmdSalir.Enabled = True

            Case 4
                MsgBox("Accion Cancelada", vbExclamation, "Cancelar")
                Reset()
                ActivaAcciones()
                DesActivaOpciones()
                DesActivaControles()
                CmdSalir.Enabled = True
        End Select
        ' Accion is reset and the catalog tab shown for any value, including 0, so Cancela always
        ' ends in the catalog view.
        Accion = 0

        SSTab.SelectedTab = TabCatalogo
    End Sub

    Private Sub BtnBuscaMaquinaria_Click(sender As Object, e As EventArgs) Handles BtnBuscaMaquinaria.Click

        On Error Resume Next
        ' The message stops the method, so the selector opens only with a client id.
        If TxtId_Cliente.Text.Trim.Length() > 0 Then

        Else
            MsgBox("Indica el Id De Cliente Para Seleccionar la Unidad", vbInformation, "Atencion")
            TxtId_Cliente.Focus()
            Exit Sub
        End If
        ' The client id is passed to the machine selector. After the modal dialog closes, the id,
        ' model and serial are read from shared variables into the filter boxes.
        frmSelMaquinaria.TxtId_cliente.Text = TxtId_Cliente.Text
        frmSelMaquinaria.ShowDialog()
        TxtIdMaquinariaFiltro.Text = iId_MaquinariaSel
        TxtModeloFiltro.Text = sModelo
        TxtNumeroSerieFiltro.Text = sSerieMaquinaria
        TxtIdMaquinariaFiltro.Focus()
    End Sub

    Private Sub TxtIdMaquinariaFiltro_LostFocus(sender As Object, e As EventArgs) Handles TxtIdMaquinariaFiltro.LostFocus

        ' A non-numeric id is wiped when focus leaves the box. For example, "12a" becomes blank
        ' while "12" is kept.
        If Not IsNumeric(TxtIdMaquinariaFiltro.Text) Then
            TxtIdMaquinariaFiltro.Text = ""
        Else

        End If
    End Sub

    Private Sub TxtSerie_LostFocus(sender As Object, e As EventArgs)

    End Sub


    Private Sub btnbuscar_Click(sender As Object, e As EventArgs)
        Dim search As New OpenFileDialog
        search.Filter = "Archivo JPG|*.jpg" 'Filtrar solo archivos de tipo jpg
        If search.ShowDialog = Windows.Forms.DialogResult.OK Then
        End If
    End Sub

    Private Sub btnBorrarImg_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub btnbuscar2_Click(sender As Object, e As EventArgs)
        Dim search As New OpenFileDialog
        search.Filter = "Archivo JPG|*.jpg" 'Filtrar solo archivos de tipo jpg
        If search.ShowDialog = Windows.Forms.DialogResult.OK Then
        End If
    End Sub

    Private Sub btnbuscar3_Click(sender As Object, e As EventArgs)
        Dim search As New OpenFileDialog
        search.Filter = "Archivo JPG|*.jpg" 'Filtrar solo archivos de tipo jpg
        If search.ShowDialog = Windows.Forms.DialogResult.OK Then
        End If
    End Sub

    Private Sub btnbuscar4_Click(sender As Object, e As EventArgs)
        Dim search As New OpenFileDialog
        search.Filter = "Archivo JPG|*.jpg" 'Filtrar solo archivos de tipo jpg
        If search.ShowDialog = Windows.Forms.DialogResult.OK Then
        End If
    End Sub

    Private Sub btnBorrarImg2_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub BtnBuscaMaquina_Click(sender As Object, e As EventArgs) Handles BtnBuscaMaquina.Click

        On Error Resume Next
        If TxtId_Cliente.Text.Trim.Length() > 0 Then

        Else
            MsgBox("Indica el Id De Cliente Para Seleccionar la Unidad", vbInformation, "Atencion")
            TxtId_Cliente.Focus()
            Exit Sub
        End If
        ' This uses the same selector as the filter search but fills the data-tab fields. The
        ' selected id goes both to TxtIdMaquinaria and txtCodint, and the brand comes from sMarca.
        frmSelMaquinaria.TxtId_cliente.Text = TxtId_Cliente.Text
        frmSelMaquinaria.ShowDialog()
        TxtIdMaquinaria.Text = iId_MaquinariaSel
        txtCodint.Text = iId_MaquinariaSel
        TxtModelo.Text = sModelo
        txtMarca.Text = sMarca
        TxtIdMaquinariaFiltro.Focus()
    End Sub

    Private Sub ChkTodasDiaria_CheckedChanged(sender As Object, e As EventArgs) Handles ChkTodasDiaria.CheckedChanged
        ' Ticking the master box checks all seven daily items, and unticking clears all seven.
        ' Individual choices made before are overwritten either way. Each assignment raises that
        ' item's own CheckedChanged.
        If ChkTodasDiaria.Checked = True Then
            ChkAceite.Checked = True
            ChkAnticongelante.Checked = True
            ChkArranque.Checked = True
            ChkEngrasado.Checked = True
            ChkHidraulico.Checked = True

            ChkSopleteoFiltro.Checked = True
            ChkSopleteoRadiador.Checked = True

        Else
            ChkAceite.Checked = False
            ChkAnticongelante.Checked = False
            ChkArranque.Checked = False
            ChkEngrasado.Checked = False
            ChkHidraulico.Checked = False

            ChkSopleteoFiltro.Checked = False
            ChkSopleteoRadiador.Checked = False
        End If

    End Sub

    Private Sub ChkSopleteoFiltro_CheckedChanged(sender As Object, e As EventArgs) Handles ChkSopleteoFiltro.CheckedChanged

    End Sub

    Private Sub ChkTodasPreventivo_CheckedChanged(sender As Object, e As EventArgs) Handles ChkTodasPreventivo.CheckedChanged
        ' The same master-box rule applies to the nine preventive items. Unticking clears every
        ' one of them regardless of earlier individual choices.
        If ChkTodasPreventivo.Checked = True Then
            ChkMotorAceite.Checked = True
            ChkMotorFiltro.Checked = True
            ChkTransmisionAceite.Checked = True
            ChkTransmisionFiltro.Checked = True
            ChkACFiltro.Checked = True
            ChkMandosAceite.Checked = True
            ChkDiferencialAceite.Checked = True
            ChkHidraFiltro.Checked = True
            ChkHidraAceite.Checked = True


        Else
            ChkMotorAceite.Checked = False
            ChkMotorFiltro.Checked = False
            ChkTransmisionAceite.Checked = False
            ChkTransmisionFiltro.Checked = False
            ChkACFiltro.Checked = False
            ChkMandosAceite.Checked = False
            ChkDiferencialAceite.Checked = False
            ChkHidraFiltro.Checked = False
            ChkHidraAceite.Checked = False

        End If
    End Sub

    Private Sub ChkFrenos_CheckedChanged(sender As Object, e As EventArgs) Handles ChkFrenos.CheckedChanged

    End Sub

    Private Sub ChkTodasCorrectivo_CheckedChanged(sender As Object, e As EventArgs) Handles ChkTodasCorrectivo.CheckedChanged
        ' The same rule applies to the seven corrective items, ChkFrenos among them, so its
        ' CheckedChanged handler also runs on each toggle.
        If ChkTodasCorrectivo.Checked = True Then
            ChkSistElectrico.Checked = True
            ChkSistHidraulico.Checked = True
            ChkPuentes.Checked = True
            ChkMotor.Checked = True
            ChkMandosDir.Checked = True
            ChkFrenos.Checked = True
            ChkCarroceria.Checked = True

        Else
            ChkSistElectrico.Checked = False
            ChkSistHidraulico.Checked = False
            ChkPuentes.Checked = False
            ChkMotor.Checked = False
            ChkMandosDir.Checked = False
            ChkFrenos.Checked = False
            ChkCarroceria.Checked = False

        End If
    End Sub

    Private Sub BtnBuscaEmpleado_Click(sender As Object, e As EventArgs) Handles BtnBuscaEmpleado.Click
        On Error Resume Next

        frmSelEmpleado.ShowDialog()

        ' The employee id is copied only when the selector returned a positive id. A value of 0
        ' leaves the id box blank, while the name is copied in both cases.
        If iId_EmpleadoSel > 0 Then
            txtIDEmpleado.Text = iId_EmpleadoSel

        Else
            txtIDEmpleado.Text = ""
        End If
        txtEmpleado.Text = sNombreEmpleadoSel
        CmdRefrescar.Focus()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        On Error Resume Next

        ' The contract chosen in the modal selector is read from Glb_Contrato once the dialog
        ' closes. On Error Resume Next lets an error in either step pass without a message.
        frmSelContrato.ShowDialog()
        txtContrato.Text = Glb_Contrato
    End Sub

    Private Sub CboModeloFiltro_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboModeloFiltro.SelectedIndexChanged

    End Sub
End Class
