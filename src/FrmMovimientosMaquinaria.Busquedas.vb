' Lookup, reporting and editing handlers for the machinery-movements form. The lookup buttons open
' selection dialogs modally and then copy the results out of shared NetVariables fields, so each
' dialog must store its choice there before it closes. Customer and machinery are chosen in that
' order: the machinery search needs a customer id, and the checklist search needs a machinery id.
' The grid handlers take the movement id and status from the current row into the shared
' sMovimiento. Only rows in CAPTURA status can be edited or updated, and only rows in other
' statuses can be printed.
Partial Public Class FrmMovimientosMaquinaria
    Inherits System.Windows.Forms.Form

    Private Sub btnBuscaFolioInsMaq_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscaFolioInsMaq.Click
        ' Any runtime error skips to the next statement, so a failed assignment leaves that
        ' control unchanged while the others are still filled.
        On Error Resume Next


        If TxtIdMaquinaria.Text.Trim.Length <= 0 Then
            MsgBox("Debes especificar la Maquinaria antes de seleccionar el Folio de Inspeccion (Check List) que le dá seguimiento", MsgBoxStyle.Exclamation, "Cliente No Seleccionado")
            Exit Sub
        End If

        ' The dialog is a default form instance, so the machinery id set here is what it filters
        ' on when it is shown next.
        My.Forms.frmSelFolioInspeccionMaq.txtId_Maquinaria.Text = TxtIdMaquinaria.Text
        My.Forms.frmSelFolioInspeccionMaq.FrameOpciones.Text = "Check List para la Maquinaria " & TxtIdMaquinaria.Text & " - " & TxtMarca.Text.Trim & " - " & TxtTipoMaquinaria.Text.Trim & " - " & TxtModelo.Text.Trim & " - " & TxtSerie.Text.Trim

        ' ShowDialog blocks until the dialog closes, so the reads of NetVariables below see
        ' whatever it stored.
        My.Forms.frmSelFolioInspeccionMaq.ShowDialog()
        My.Forms.frmSelFolioInspeccionMaq.Focus()

        ' A folio of zero or less means no checklist was chosen, so every checklist field is
        ' blanked and the date is reset to today.
        If NetVariables.iFolioCheckList <= 0 Then
            txtSerieInspeccionMaq.Text = ""
            txtFolioInspeccionMaq.Text = ""
            txtResponsableCheckList.Text = ""
            txtDeDir.Text = ""
            txtDeCiudad.Text = ""
            txtDeEdo.Text = ""
            txtDePais.Text = ""

            txtADir.Text = ""
            txtACiudad.Text = ""
            txtAEdo.Text = ""
            txtAPais.Text = ""

            dpFechaChekList.Value = Now.Date

            txtChofer.Text = ""
            txtTransporte.Text = ""
            txtHoras.Text = ""
            txtPlacasTransporte.Text = ""

            rbPropio.Checked = False
            rbCliente.Checked = False
            rbNinguno.Checked = False
            rbOtro.Checked = False


        Else
            txtSerieInspeccionMaq.Text = NetVariables.sSerieCheckList
            txtFolioInspeccionMaq.Text = NetVariables.iFolioCheckList
            txtResponsableCheckList.Text = NetVariables.sResponsableCheckList
            txtDeDir.Text = NetVariables.sDeDir
            txtDeCiudad.Text = NetVariables.sDeCiudad
            txtDeEdo.Text = NetVariables.sDeEdo
            txtDePais.Text = NetVariables.sDePais

            txtADir.Text = NetVariables.sADir
            txtACiudad.Text = NetVariables.sACiudad
            txtAEdo.Text = NetVariables.sAEdo
            txtAPais.Text = NetVariables.sAPais

            dpFechaChekList.Value = NetVariables.dFechaCheckList

            txtChofer.Text = NetVariables.sChofer
            txtTransporte.Text = NetVariables.sTransporte

            txtHoras.Text = NetVariables.sHorasMaq
            txtPlacasTransporte.Text = NetVariables.sPlacas

            ' The transport type is trimmed and upper-cased before matching, so " propio " selects
            ' rbPropio; any other value, including an empty one, selects rbNinguno.
            If UCase(Trim(NetVariables.sTipoTransprte)) = "PROPIO" Then
                rbPropio.Checked = True
                rbCliente.Checked = False
                rbNinguno.Checked = False
                rbOtro.Checked = False
            ElseIf UCase(Trim(NetVariables.sTipoTransprte)) = "CLIENTE" Then
                rbPropio.Checked = False
                rbCliente.Checked = True
                rbNinguno.Checked = False
                rbOtro.Checked = False
            ElseIf UCase(Trim(NetVariables.sTipoTransprte)) = "OTRO" Then
                rbPropio.Checked = False
                rbCliente.Checked = False
                rbNinguno.Checked = False
                rbOtro.Checked = True
            Else
                rbPropio.Checked = False
                rbCliente.Checked = False
                rbNinguno.Checked = True
                rbOtro.Checked = False
            End If


        End If

    End Sub

    Private Sub BtnBuscaCliente_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBuscaCliente.Click
        On Error Resume Next


        ' The id and name are copied after the dialog closes whether or not a customer was picked,
        ' so closing without a choice shows whatever values NetVariables already held.
        My.Forms.frmSelCliente.ShowDialog()

        TxtId_Cliente.Text = NetVariables.Glb_IdCliente
        TxtNomCliente.Text = NetVariables.Glb_NombreCliente.Trim

        TxtId_Cliente.Focus()

    End Sub

    Private Sub BtnBuscarMaq_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBuscarMaq.Click
        On Error Resume Next

        ' Nothing converts to 0 here, so this is a test for a blank customer id.
        If TxtId_Cliente.Text.Trim.Length <= Nothing Then
            MsgBox("Seleccione un Cliente ", MsgBoxStyle.Information, "Atencion")
            TxtId_Cliente.Focus()
            Exit Sub
        End If

        ' The customer id is handed to the machinery dialog so it can list only that customer's
        ' machines.
        My.Forms.frmSelMaquinaria.TxtId_cliente.Text = TxtId_Cliente.Text
        My.Forms.frmSelMaquinaria.ShowDialog()

        ' A selected id of 0 means no machine was chosen, so the box is left blank instead of
        ' showing "0"; the descriptive fields below are copied either way.
        If NetVariables.iId_MaquinariaSel = 0 Then
            TxtIdMaquinaria.Text = ""
        Else
            TxtIdMaquinaria.Text = NetVariables.iId_MaquinariaSel
        End If


        TxtMarca.Text = NetVariables.sMarca
        TxtModelo.Text = NetVariables.sModelo
        TxtSerie.Text = NetVariables.sSerieMaquinaria
        TxtTipoMaquinaria.Text = NetVariables.sTipoMaquinaria

        TxtIdMaquinaria.Focus()

    End Sub

    Private Sub TxtId_Cliente_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtId_Cliente.LostFocus
        ' A blank id is allowed to lose focus without a lookup.
        If TxtId_Cliente.Text.Trim.Length > 0 Then
            On Error Resume Next
            TxtNomCliente.Text = TraeCliente(Trim(TxtId_Cliente.Text))
            ' If TraeCliente returns no name, focus goes back to the id box so an unknown id is
            ' not left behind.
            If Len(Trim(TxtNomCliente.Text)) <= Nothing Then
                TxtId_Cliente.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Loads one checklist by the serie and folio typed in the form and returns True; on a runtime
    ''' error it returns False and shows the error text.
    ''' </summary>
    Private Function TraerFolioCheckList() As Boolean

        On Error GoTo L0

        Dim sSql As String = ""
        ' Coalesce turns NULL columns into '' or 0, so the Dr.Item values can be assigned to Text
        ' without a DBNull failure; Responsable comes from a correlated lookup of the folio's
        ' employee.
        sSql = sSql & " SELECT F.Serie ,F.Folio,I.Fecha,coalesce(I.Horas,0) as Horas, Coalesce(I.DeDir,'') as DeDir,Coalesce(I.DeCiudad,'') as DeCiudad,Coalesce(I.DeEdo,'') as DeEdo,Coalesce(I.DePais,'') as DePais,"
        sSql = sSql & " Coalesce((Select  E.NOMBRE  FROM Nom_Empleados  E WHERE E.ID_EMPLEADO = F.Id_Empleado ),'') AS Responsable ,Coalesce(I.Chofer,'') as Chofer,Coalesce(I.TipoTransporte,'') as TipoTransporte,Coalesce(I.Transporte,'') as Transporte,Coalesce(I.Placas,'') as Placas,"
        sSql = sSql & " Coalesce(I.ADir,'') as ADir,Coalesce(I.ACiudad,'') as ACiudad,Coalesce(I.AEdo,'') as AEdo,Coalesce(I.APais,'') as APais"
        sSql = sSql & " FROM Folios_InspeccionMAQ F "
        sSql = sSql & " Inner Join InspeccionMaq I on F.Serie =I.Serie and F.Folio =I.Folio "
        sSql = sSql & " Where I.Serie=@Serie and I.Folio=@Folio"

        ' The serie and folio are captured before the boxes are cleared below, because clearing
        ' would wipe the values used as parameters.
        Dim sSerieParam As String = txtSerieInspeccionMaq.Text.Trim()
        Dim sFolioParam As String = txtFolioInspeccionMaq.Text.Trim()

        ' Every field is blanked first, so a serie and folio that match no row leave the form
        ' empty instead of holding an older checklist.
        txtSerieInspeccionMaq.Text = ""
        txtFolioInspeccionMaq.Text = ""
        txtResponsableCheckList.Text = ""
        txtDeDir.Text = ""
        txtDeCiudad.Text = ""
        txtDeEdo.Text = ""
        txtDePais.Text = ""
        txtADir.Text = ""
        txtACiudad.Text = ""
        txtAEdo.Text = ""
        txtAPais.Text = ""

        dpFechaChekList.Value = Now.Date

        txtChofer.Text = ""
        txtTransporte.Text = ""
        txtPlacasTransporte.Text = ""
        txtHoras.Text = ""
        rbPropio.Checked = False
        rbCliente.Checked = False
        rbOtro.Checked = False
        rbNinguno.Checked = False

        ' The shared connection must already be open for ExecuteReader to run.
        Dim CmdConsulta As New SqlClient.SqlCommand(sSql, Glb_cnnServer)
        CmdConsulta.Parameters.AddWithValue("@Serie", sSerieParam)
        CmdConsulta.Parameters.AddWithValue("@Folio", sFolioParam)
        Dim Dr As SqlClient.SqlDataReader

        Dr = CmdConsulta.ExecuteReader
        If Dr.HasRows = True Then
            ' If several rows match, each overwrites the fields and the last one read stays on
            ' screen.
            While Dr.Read

                txtSerieInspeccionMaq.Text = Dr.Item("Serie")
                txtFolioInspeccionMaq.Text = Dr.Item("Folio")
                txtResponsableCheckList.Text = Dr.Item("Responsable")
                txtDeDir.Text = Dr.Item("DeDir")
                txtDeCiudad.Text = Dr.Item("DeCiudad")
                txtDeEdo.Text = Dr.Item("DeEdo")
                txtDePais.Text = Dr.Item("DePais")

                txtADir.Text = Dr.Item("ADir")
                txtACiudad.Text = Dr.Item("ACiudad")
                txtAEdo.Text = Dr.Item("AEdo")
                txtAPais.Text = Dr.Item("APais")

                dpFechaChekList.Value = Dr.Item("Fecha")
                txtChofer.Text = Dr.Item("Chofer")
                txtPlacasTransporte.Text = Dr.Item("Placas")
                txtTransporte.Text = Dr.Item("Transporte")
                txtHoras.Text = Dr.Item("Horas")

                ' Same matching as in the lookup button: trimmed, upper-cased, and any unknown
                ' value falls back to rbNinguno.
                If UCase(Trim(Dr.Item("TipoTransporte"))) = "PROPIO" Then
                    rbPropio.Checked = True
                    rbCliente.Checked = False
                    rbOtro.Checked = False
                    rbNinguno.Checked = False

                ElseIf UCase(Trim(Dr.Item("TipoTransporte"))) = "CLIENTE" Then
                    rbPropio.Checked = False
                    rbCliente.Checked = True
                    rbOtro.Checked = False
                    rbNinguno.Checked = False
                ElseIf UCase(Trim(Dr.Item("TipoTransporte"))) = "OTRO" Then
                    rbPropio.Checked = False
                    rbCliente.Checked = False
                    rbOtro.Checked = True
                    rbNinguno.Checked = False
                Else
                    rbPropio.Checked = False
                    rbCliente.Checked = False
                    rbOtro.Checked = False
                    rbNinguno.Checked = True
                End If

            End While
        End If
        ' The reader is closed so the shared connection is free for the next command.
        Dr.Close()
        Dr = Nothing
        CmdConsulta = Nothing
        Return True
' Reached only through On Error, since the success path returns above.
L0:
        If Dr IsNot Nothing Then Dr.Close()
        Dr = Nothing
        CmdConsulta = Nothing
        TraerFolioCheckList = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error (TraerFolioCheckList)")
    End Function

    Private Sub CmdReporte_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdReporte.Click

        ' At least one grid row is needed before the current cell can be read.
        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If
        sMovimiento = Grid.Rows.Item(Grid.CurrentCell.RowIndex).Cells("ColMovimiento").Value.ToString      ' ID
        Dim estatus As String = Grid.Rows.Item(Grid.CurrentCell.RowIndex).Cells("ColEstatus").Value.ToString     ' ESTATUS

        ' Printing is refused while the movement is still in CAPTURA.
        If estatus = "CAPTURA" Then
            MsgBox("No puede imprimir mientras el estatus este en CAPTURA", MsgBoxStyle.Information, "Estatus invalido")
        Else

            ' The table is cleared before loading, so rows from an earlier report are not mixed
            ' in.
            dtTempMovtoMaq.Clear()
            dtTempMovtoMaq.Load(SP_RptMovtosMaquinaria(sMovimiento))
            Dim FrmImprimir As New FrmReporte

            NombreReporteCrystal = "rptMovtosMaquinaria.rpt"
            ' The report file path is built as root\module\file from the global settings.
            Reporte.Load(GlbRutaAccesoReportes & "\" & Glb_Modulo & "\" & NombreReporteCrystal)
            Reporte.SetDataSource(dtTempMovtoMaq)
            FrmImprimir.Visor.ReportSource = Reporte
            FrmImprimir.WindowState = FormWindowState.Maximized
            FrmImprimir.Show()
            FrmImprimir.Show()
        End If
    End Sub

    Private Sub Grid_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellContentClick

        ' Only clicks in the COLACTUALIZAR column do anything; clicks in any other cell are
        ' ignored.
        If Grid.Columns.Item(e.ColumnIndex).Name.ToUpper.Trim = "COLACTUALIZAR" Then

            Dim estatus As String = Grid.Rows.Item(Grid.CurrentCell.RowIndex).Cells("ColEstatus").Value.ToString     ' ESTATUS
            sMovimiento = Grid.Rows.Item(Grid.CurrentCell.RowIndex).Cells("ColMovimiento").Value.ToString      ' ID

            ' Only movements still in CAPTURA are sent for a status change; others are left as
            ' they are.
            If estatus = "CAPTURA" Then
                If UCase(Trim(Grid.Columns.Item(e.ColumnIndex).Name)) = "COLACTUALIZAR" Then
                    Dim Params(1) As String
                    Dim Result(3) As String

                    Params(0) = sMovimiento


                    Result = SP_ModificarMovtosMaquinariaEstatus(Params)

                    ' A first result that converts to 0 counts as success; Val also gives 0 for
                    ' empty or non-numeric text, so those take this branch too.
                    If Val(Result(0)) = Nothing Then
                        MsgBox("El Movimiento de Maquinaria " & sMovimiento & " se Actualizo Correctamente", MsgBoxStyle.Information, "Actualizacion de " & sMovimiento)
                        ' The grid is reloaded so the row shows its new status.
                        RellenaGrid()
                    Else
                        MsgBox("El movimiento " & sMovimiento & " no pudo Actualizarse Correctamente, verifique informacion e intente nuevamente ", MsgBoxStyle.Exclamation, "Actualizacion de " & sMovimiento)
                    End If
                Else
                    Exit Sub
                End If
            End If

        End If
    End Sub

    Private Sub cmdModificar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdModificar.Click
        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If

        ' Sets the shared action flag to 2 before the movement's data is loaded for editing.
        iAccionMovMaq = 2
        sMovimiento = Grid.Rows.Item(Grid.CurrentCell.RowIndex).Cells("ColMovimiento").Value.ToString      ' ID Movimiento
        sTipoMovimiento = Grid.Rows.Item(Grid.CurrentCell.RowIndex).Cells("ColTipoMovto").Value.ToString
        sReferencia = Grid.Rows.Item(Grid.CurrentCell.RowIndex).Cells("ColReferencia").Value.ToString

        Dim estatus As String
        ' The status is read again from the database rather than from the grid, so a change made
        ' since the grid was filled is taken into account.
        estatus = DameEstatusMovtosMaquinaria(sMovimiento)

        ' A movement in any other status is ignored here, with no message.
        If estatus = "CAPTURA" Then
            ' TraerDatos returning False means the movement was not found, which the message below
            ' asks the user to refresh for.
            If TraerDatos(sMovimiento) Then

                ActivaOpciones()
                ActivaControles()

                Reset()
                ResetTABS()
                ' The caption shows the movement type, reference and id while the record is being
                ' edited.
                Me.Text = My.Application.Info.ProductName & "( Modificando Informacion de " & sTipoMovimiento & " " & sReferencia & " con Movimiento " & sMovimiento & ")"

            Else
                MsgBox("El Registro de " & sTipoMovimiento & " " & sReferencia & " con Movimiento " & sMovimiento & " No Ha Sido Localizada, Refresca Los Datos", MsgBoxStyle.Critical, "Registro no Localizado")
            End If
        End If

    End Sub

    Private Sub CboTipoMovimiento_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboTipoMovimiento.SelectedIndexChanged
    End Sub

    Private Sub BtnExportarAExcel_Click(sender As Object, e As EventArgs) Handles BtnExportarAExcel.Click
        ' Exporting runs only after the user confirms, and the wait cursor is shown while the grid
        ' is written out.
        If MsgBox("Deseas exportar la informacion mostrada en el Grid a Microsoft Excel", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Exportar a Excel") = MsgBoxResult.Yes Then
            Me.Cursor = Cursors.WaitCursor
            ExportaraExcel(Me.Grid, Me, "")
            Me.Cursor = Cursors.Default
        End If
    End Sub
End Class
