' Handles the form's MO entries for a workshop service. The hour pickers set total and billable
' hours. Those fields and the hourly price recompute the total price. BtnAgregarMO_Click validates
' the entry, counts overlapping time ranges in Bitacora and PedidosTallerMO through Glb_cnnServer,
' then sends a positional array to SP_InsertaPedidosTallerMO and refreshes the grid. Other
' handlers delete MO rows, pick employees and inspection checklists through dialogs that return
' their choice in shared variables, print the work-sheet report, export the services grid and gate
' tab changes through iSelectTab.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports VB = Microsoft.VisualBasic
Imports System.Security.Cryptography

Partial Public Class FrmServicioTaller
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns the MO inputs on and zeroes hours and prices. Writing "0" into txtHrsFacturables and
    ''' txtPrecioVta fires their TextChanged handlers, which recompute txtPrecioTotalHrs as 0.
    ''' </summary>
    Private Sub ActivaControlesMO()
        DpFecha.Enabled = True
        dtpHrInicio.Enabled = True
        dtpHrInicio.Enabled = True
        txtPrecioTotalHrs.Enabled = True
        txtHrsFacturables.Enabled = True
        TxtId_Empleado.Enabled = True
        TxtDescripcion.Enabled = True
        BtnBuscaEmpleado.Enabled = True
        txtPrecioTotalHrs.Text = 0
        txtHrsFacturables.Text = 0

        txtTotalHoras.Text = 0
        txtPrecioVta.Text = 0
    End Sub
    ''' <summary>
    ''' Only disables the inputs. Whatever values they hold stay in place.
    ''' </summary>
    Private Sub DesActivaControlesMO()
        DpFecha.Enabled = False
        dtpHrInicio.Enabled = False
        dtpHrInicio.Enabled = False
        txtPrecioTotalHrs.Enabled = False
        txtHrsFacturables.Enabled = False
        TxtId_Empleado.Enabled = False
        TxtDescripcion.Enabled = False
        BtnBuscaEmpleado.Enabled = False
    End Sub
    ''' <summary>
    ''' Checks run in order: employee, classification, MO type, hours, price, description. The first
    ''' failure shows a message and stops. Any runtime error, such as CDbl on non-numeric text,
    ''' jumps to ManejaError and shows Err.Description.
    ''' </summary>
    Private Sub BtnAgregarMO_Click(sender As Object, e As EventArgs) Handles BtnAgregarMO.Click

        On Error GoTo ManejaError

        If (Len(Trim(TxtId_Empleado.Text)) <= 0) Then
            MsgBox("El Empleado es obligatorio para realizar el alta, Verifica la informacion", MsgBoxStyle.Information, "Empleado Incorrecto")

            Exit Sub
        End If


        If (Len(Trim(CboClasificacion.Text)) <= 0) Then
            MsgBox("La Clasificacion es  obligatoria para realizar el alta, Verifica la informacion", MsgBoxStyle.Information, "Clasificacion Incorrecto")

            Exit Sub
        End If

        If (Len(Trim(CboTipoMO.Text)) <= 0) Then
            MsgBox("El Tipo MO es  obligatorio para realizar el alta, Verifica la informacion", MsgBoxStyle.Information, "Tipo MO Incorrecto")
            Exit Sub
        End If






        ' A start equal to the end gives 0 total hours, which is rejected here.
        If CDbl(txtTotalHoras.Text) <= 0 Then
            MsgBox("No hay Horas de MO para regitrar", MsgBoxStyle.Information, "Numero Horas MO Invalidas")
            Exit Sub
        End If

        ' A zero price is only refused when billable hours are positive. For example, 0 billable
        ' hours with price 0 passes, but 2 hours with price 0 stops. And does not short-circuit,
        ' so both CDbl calls always run.
        If CDbl(txtHrsFacturables.Text) > 0 And CDbl(txtPrecioVta.Text) <= 0 Then
            MsgBox("Debes especificar el precio por Hora de Mano de Obra", MsgBoxStyle.Information, "Precio por Hora MO")
            Exit Sub
        End If

        ' The description is not trimmed here, unlike the other checks, so text made only of
        ' spaces passes.
        If (Len(TxtDescripcion.Text) <= 0) Then
            MsgBox("La Descripcion  es obligatorio Para Realizar el alta, Verifica la informacion", MsgBoxStyle.Information, "Descripcion Incorrecta")
            TxtDescripcion.Focus()
            Exit Sub
        End If

        Dim sSQL As String
        sSQL = ""

        ' Applies the containment test to Bitacora. Year, month and day of DpFecha are
        ' concatenated as integers, so the time part of stored FECHA is ignored. Employee and
        ' hours go in as parameters holding the controls' text. For example, a stored 09:00–13:00
        ' matches a new 10:00–12:00, but not 08:00–10:00.
        sSQL = sSQL + " Select COUNT(*) from Bitacora  B "
        sSQL = sSQL + " Where  B.Id_Empleado = @Id_Empleado"
        sSQL = sSQL + " And YEAR(B.FECHA)=" & DpFecha.Value.Year
        sSQL = sSQL + " And MONTH(B.FECHA)=" & DpFecha.Value.Month
        sSQL = sSQL + " And DAY(B.FECHA)=" & DpFecha.Value.Day
        sSQL = sSQL + " And @HrInicio >= B.HrInicio And  @HrFin <= B.HrFin "

        Dim cmd1 As SqlCommand
        Dim Rs1 As SqlDataReader
        Dim myCount As Integer
        cmd1 = New SqlCommand(sSQL, Glb_cnnServer)
        cmd1.Parameters.AddWithValue("@Id_Empleado", TxtId_Empleado.Text)
        cmd1.Parameters.AddWithValue("@HrInicio", dtpHrInicio.Text)
        cmd1.Parameters.AddWithValue("@HrFin", dtpHrFin.Text)
        ' ExecuteScalar returns an Object that is converted implicitly to Integer. That gives the
        ' Bitacora count.
        myCount = cmd1.ExecuteScalar
        cmd1 = Nothing
        sSQL = ""

        ' This counts the employee's labour entries on the same calendar day whose stored range
        ' holds the whole new range, with a start at or after the stored start and an end at or
        ' before the stored end. It is added to the Bitacora count, and the sum is tested below.
        sSQL = sSQL + " Select COUNT(*) from PedidosTallerMO  M "
        sSQL = sSQL + " Where  M.Id_Empleado = @Id_Empleado"
        sSQL = sSQL + " And YEAR(M.FECHA)=" & DpFecha.Value.Year
        sSQL = sSQL + " And MONTH(M.FECHA)=" & DpFecha.Value.Month
        sSQL = sSQL + " And DAY(M.FECHA)=" & DpFecha.Value.Day
        sSQL = sSQL + " And @HrInicio >= M.HrInicio And  @HrFin <= M.HrFin "

        Dim cmdMO As SqlCommand
        Dim RsMO As SqlDataReader

        cmdMO = New SqlCommand(sSQL, Glb_cnnServer)
        cmdMO.Parameters.AddWithValue("@Id_Empleado", TxtId_Empleado.Text)
        cmdMO.Parameters.AddWithValue("@HrInicio", dtpHrInicio.Text)
        cmdMO.Parameters.AddWithValue("@HrFin", dtpHrFin.Text)
        ' The result is added to the Bitacora count, so a match in either table blocks the insert
        ' below.
        myCount = myCount + cmdMO.ExecuteScalar
        cmdMO = Nothing

        If myCount > 0 Then
            MsgBox("Ya existe un Registro en el Pedido Taller de MO con un periodo de tiempo interferido con el que se desea registrar, Verifica la informacion", MsgBoxStyle.Information, "Periodo de Tiempo Incorrecto")
            Exit Sub
        End If

        ' SP_InsertaPedidosTallerMO reads these by position, so the order matters. Index 4 is the
        ' type's display text and index 5 its SelectedValue. Only indexes 0 to 13 are filled.
        Dim aParam(14) As String
        aParam(0) = TxtMovimiento.Text
        aParam(1) = txtPedidoMO.Text
        aParam(2) = DpFecha.Value
        aParam(3) = CboClasificacion.Text
        aParam(4) = CboTipoMO.Text
        aParam(5) = CboTipoMO.SelectedValue
        aParam(6) = TxtDescripcion.Text
        aParam(7) = txtPrecioVta.Text
        aParam(8) = txtPrecioTotalHrs.Text
        aParam(9) = dtpHrInicio.Text
        aParam(10) = dtpHrFin.Text
        aParam(11) = txtTotalHoras.Text
        aParam(12) = txtHrsFacturables.Text
        aParam(13) = TxtId_Empleado.Text

        Dim aRes(4) As String
        ' A first result element whose Val is 0 counts as success. Any other value shows the
        ' failure message and keeps the typed values so the user can retry.
        aRes = SP_InsertaPedidosTallerMO(aParam)
        If Val(aRes(0)) = 0 Then
            RellenaGridBitacora()
            ' Only date, hours, prices and description are reset. Employee, classification and
            ' type stay for the next entry. Zeroing the hour and price texts fires the TextChanged
            ' recalculation.
            DpFecha.Value = Format(Date.Today, "dd/MM/yyyy")
            txtTotalHoras.Text = 0
            txtHrsFacturables.Text = 0
            txtPrecioVta.Text = 0
            txtPrecioTotalHrs.Text = 0
            TxtDescripcion.Text = ""

        Else
            MsgBox("No fue posible  insertar el registro de MO del Servicio Correctamente, verifique informacion e intente nuevamente ", MsgBoxStyle.Information, "Registro MO Servicio")
        End If

        Exit Sub
ManejaError:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Error al Agregar Registro de Bitacora")

    End Sub

    ''' <summary>
    ''' Deletes by movement, the txtPedidoMO text and the row's ColRenglon number. The grid's
    ''' ColPedidoMO is stored in sPedido, the same field btnHojaTrabajo_Click later passes to
    ''' CargarDatosReporte.
    ''' </summary>
    Private Sub BtnEliminarMO_Click(sender As Object, e As EventArgs) Handles BtnEliminarMO.Click
        Dim aRes(4) As String
        Dim aParam(14) As String
        Dim renglon As Integer
        If GridMO.Rows.Count <= 0 OrElse GridMO.CurrentRow Is Nothing Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If
        sPedido = GridMO.CurrentRow.Cells("ColPedidoMO").Value
        renglon = GridMO.CurrentRow.Cells("ColRenglon").Value
        aParam(0) = TxtMovimiento.Text
        aParam(1) = txtPedidoMO.Text
        aParam(2) = renglon


        aRes = SP_EliminaPedidosTallerMO(aParam)
        ' On success the grid is reloaded. On failure the grid is left as it was.
        If Val(aRes(0)) <> 0 Then
            MsgBox("No Se Pudo Eliminar El Registro ", MsgBoxStyle.Critical, "Error Elimina Registro de Mano de Obra")
            Exit Sub
        Else
            RellenaGridBitacora()
        End If
    End Sub

    ''' <summary>
    ''' The dialog returns its choice through iId_EmpleadoSel and sNombreEmpleadoSel. On Error
    ''' Resume Next lets any failing step be skipped, leaving the boxes as they were.
    ''' </summary>
    Private Sub BtnBuscaEmpleado_Click(sender As Object, e As EventArgs) Handles BtnBuscaEmpleado.Click
        On Error Resume Next

        frmSelEmpleado.ShowDialog()
        TxtId_Empleado.Text = iId_EmpleadoSel
        TxtNomEmpleado.Text = sNombreEmpleadoSel
        TxtId_Empleado.Focus()
    End Sub

    ''' <summary>
    ''' A non-numeric id clears both id and name. A numeric id looks up the name through
    ''' TraeEmpleado only when the name box is empty, so a name already shown is kept.
    ''' </summary>
    Private Sub TxtId_Empleado_LostFocus(sender As Object, e As EventArgs) Handles TxtId_Empleado.LostFocus
        On Error Resume Next
        If Not (IsNumeric(TxtId_Empleado.Text)) Then
            TxtId_Empleado.Text = ""
            TxtNomEmpleado.Text = ""
            Exit Sub
        Else
            If Len(TxtNomEmpleado.Text.Trim) <= 0 Then
                TxtNomEmpleado.Text = TraeEmpleado(VB.Trim(TxtId_Empleado.Text))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True when at least one PedidosTallerMO row joins to a PedidosTaller row of the given
    ''' movement. A Nothing argument is sent as an empty string. On an error the message appears and
    ''' the result stays False.
    ''' </summary>
    Function VerificarMOenServicio(ByVal Servicio As String) As Boolean
        On Error GoTo ManejaError
        VerificarMOenServicio = False
        Dim sSQL As String
        sSQL = ""

        sSQL = sSQL + " Select COUNT(*)  from pedidostaller  P "
        sSQL = sSQL + " inner join PedidosTallerMO M on P.pedido=M.Pedido "
        sSQL = sSQL + " Where  P.Movimiento= @Movimiento"

        Dim cmd1 As SqlCommand
        Dim myCount As Integer
        cmd1 = New SqlCommand(sSQL, Glb_cnnServer)
        cmd1.Parameters.AddWithValue("@Movimiento", If(Servicio, ""))
        myCount = cmd1.ExecuteScalar
        cmd1 = Nothing

        If myCount > 0 Then
            VerificarMOenServicio = True
            Exit Function
        End If

        Exit Function

ManejaError:
        MsgBox("Error al Verificar Mano de Obra en Servicio,Revice su informacion", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "VerificarMOenServicio")

    End Function
    ''' <summary>
    ''' MovimientoTaller, taken from the current services row, only appears in the prompt. The
    ''' report data comes from CargarDatosReporte using the form's sPedido and TipoPedido. The .rpt
    ''' file is loaded from GlbRutaAccesoReportes\Glb_Modulo and bound to dtTempPedidosAlmacen only
    ''' when that call returns True.
    ''' </summary>
    Private Sub btnHojaTrabajo_Click(sender As Object, e As EventArgs) Handles btnHojaTrabajo.Click
        If GridServicios.Rows.Count <= 0 Then Exit Sub

        sEmpresa = TxtEmpresa.Text.Trim
        MovimientoTaller = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColMovimiento").Value

        If MsgBox("Deseas Imprimir la Hoja de Trabajo  del  Servicio : " & MovimientoTaller, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Generar Reporte") = vbYes Then
            If CargarDatosReporte(1, Trim(Me.sPedido), Trim(Me.TipoPedido)) Then

                Dim frmR As New FrmReporte
                NombreReporteCrystal = "HojaTrabajoTaller.rpt"
                Reporte.Load(GlbRutaAccesoReportes & "\" & Glb_Modulo & "\" & NombreReporteCrystal)
                Reporte.SetDataSource(dtTempPedidosAlmacen)
                frmR.Visor.ReportSource = Reporte
                frmR.WindowState = FormWindowState.Maximized
                frmR.Show()
            End If
        End If


    End Sub

    ''' <summary>
    ''' A machine id is required first. The id and a descriptive caption are handed to the selection
    ''' form. After the dialog closes, its choice comes back in shared variables.
    ''' </summary>
    Private Sub btnBuscaFolioInsMaq_Click(sender As Object, e As EventArgs) Handles btnBuscaFolioInsMaq.Click
        On Error Resume Next
        If Len(txtId_Maquinaria_R.Text.Trim) <= 0 Then
            MsgBox("Debes especificar la Maquinaria antes de seleccionar el Folio de Inspeccion (Check List) que le dá seguimiento", vbExclamation + vbOKOnly, "Cliente No Seleccionado")
            Exit Sub
        End If

        frmSelFolioInspeccionMaq.txtId_Maquinaria.Text = txtId_Maquinaria_R.Text
        frmSelFolioInspeccionMaq.FrameOpciones.Text = "Check List para la Maquinaria " & txtId_Maquinaria_R.Text & " - " & txtMarca_R.Text.Trim & " - " & txtTipoMaquinaria_R.Text.Trim & " - " & txtModelo_R.Text.Trim & " - " & txtSerie_R.Text.Trim
        frmSelFolioInspeccionMaq.ShowDialog()
        frmSelFolioInspeccionMaq.Focus()

        ' An iFolioCheckList of zero or less means no checklist was chosen. Every checklist field
        ' is cleared and the date goes back to today.
        If iFolioCheckList <= 0 Then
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

            Exit Sub
        End If

        txtSerieInspeccionMaq.Text = sSerieCheckList
        txtFolioInspeccionMaq.Text = iFolioCheckList
        txtResponsableCheckList.Text = sResponsableCheckList

        txtDeDir.Text = sDeDir
        txtDeCiudad.Text = sDeCiudad
        txtDeEdo.Text = sDeEdo
        txtDePais.Text = sDePais

        txtADir.Text = sADir
        txtACiudad.Text = sACiudad
        txtAEdo.Text = sAEdo
        txtAPais.Text = sAPais

        dpFechaChekList.Value = dFechaCheckList

    End Sub

    Private Sub TxtNomCliente_TextChanged(sender As Object, e As EventArgs) Handles TxtNomCliente.TextChanged

    End Sub

    Private Sub Label34_Click(sender As Object, e As EventArgs) Handles Label34.Click

    End Sub

    Private Sub TxtId_Cliente_TextChanged(sender As Object, e As EventArgs) Handles TxtId_Cliente.TextChanged

    End Sub

    ''' <summary>
    ''' Despite its name, this handles CellClick. A header click gives row index -1 and is ignored.
    ''' Otherwise iSelRow keeps the clicked row and MovimientoTaller keeps the current row's
    ''' movement.
    ''' </summary>
    Private Sub GridServicios_CellContextMenuStripChanged(sender As Object, e As DataGridViewCellEventArgs) Handles GridServicios.CellClick
        Dim iRow As Integer
        iRow = e.RowIndex
        If iRow < 0 Then Exit Sub
        MovimientoTaller = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColMovimiento").Value

        iSelRow = iRow

    End Sub

    Private Sub dtpHrInicio_ValueChanged(sender As Object, e As EventArgs) Handles dtpHrInicio.ValueChanged
        ' The "HH" format is the 24-hour clock, so a 14:30 value shows as 14:30 in the window
        ' title.
        Dim dHora As String = dtpHrInicio.Value.ToString("HH", System.Globalization.CultureInfo.CurrentCulture)
        Dim dMinuto As String = dtpHrInicio.Value.ToString("mm", System.Globalization.CultureInfo.CurrentCulture)
        Me.Text = dHora & ":" & dMinuto

        ' Both pickers' texts are parsed as TimeSpan, so their display must be a time such as
        ' "14:30".
        hrIni = TimeSpan.Parse(dtpHrInicio.Text)
        hrFin = TimeSpan.Parse(dtpHrFin.Text)

        ' A start later than the end drags the end up to the start. The range then becomes zero.
        ' Setting dtpHrFin.Text fires dtpHrFin_ValueChanged.
        If hrIni > hrFin Then
            hrFin = hrIni
            dtpHrFin.Text = dHora & ":" & dMinuto
        End If
        nHrsMO = hrFin - hrIni
        ' Whole hours plus minutes as a fraction rounded to 2 decimals. For example, 09:15 to
        ' 11:35 is 2h20m, which gives 2 + 0.33 = 2.33. Billable hours copy the total, which fires
        ' the price recalculation.
        txtTotalHoras.Text = CDec(nHrsMO.Hours) + Math.Round(CDec(nHrsMO.Minutes) / 60, 2)
        txtHrsFacturables.Text = txtTotalHoras.Text
    End Sub

    Private Sub dtpHrFin_ValueChanged(sender As Object, e As EventArgs) Handles dtpHrFin.ValueChanged
        Dim dHora As String = dtpHrFin.Value.ToString("HH", System.Globalization.CultureInfo.CurrentCulture)
        Dim dMinuto As String = dtpHrFin.Value.ToString("mm", System.Globalization.CultureInfo.CurrentCulture)
        Me.Text = dHora & ":" & dMinuto

        hrIni = TimeSpan.Parse(dtpHrInicio.Text)
        hrFin = TimeSpan.Parse(dtpHrFin.Text)

        ' Mirrors the start handler. An end earlier than the start pulls the start down to it. For
        ' example, start 10:00 with end set to 09:00 makes both 09:00 and gives 0 hours.
        If hrIni > hrFin Then
            hrFin = hrIni
            dtpHrInicio.Text = dHora & ":" & dMinuto
        End If
        nHrsMO = hrFin - hrIni
        txtTotalHoras.Text = CDec(nHrsMO.Hours) + Math.Round(CDec(nHrsMO.Minutes) / 60, 2)
        txtHrsFacturables.Text = txtTotalHoras.Text

    End Sub

    ''' <summary>
    ''' A price or billable hours of just "." is skipped so that typing a decimal does not fail in
    ''' CDbl. Total price is billable hours times the hourly price, for example 2.5 × 300 = 750.
    ''' </summary>
    Private Sub txtHrsFacturables_TextChanged(sender As Object, e As EventArgs) Handles txtHrsFacturables.TextChanged
        If Trim(txtPrecioVta.Text) = "." Or Trim(txtHrsFacturables.Text) = "." Then
            Exit Sub
        End If
        ' Either box empty leaves the previous total in place. The product is turned into text
        ' with Convert.ToString.
        If Len(Trim(txtHrsFacturables.Text)) > 0 And Len(Trim(txtPrecioVta.Text)) > 0 Then
            txtPrecioTotalHrs.Text = Convert.ToString(CDbl(txtHrsFacturables.Text.ToString) * CDbl(txtPrecioVta.Text.ToString))

        End If
    End Sub

    ''' <summary>
    ''' Repeats the calculation in txtHrsFacturables_TextChanged, so editing either input refreshes
    ''' the total price.
    ''' </summary>
    Private Sub txtPrecioVta_TextChanged(sender As Object, e As EventArgs) Handles txtPrecioVta.TextChanged
        If Trim(txtPrecioVta.Text) = "." Or Trim(txtHrsFacturables.Text) = "." Then
            Exit Sub
        End If
        If Len(Trim(txtHrsFacturables.Text)) > 0 And Len(Trim(txtPrecioVta.Text)) > 0 Then
            txtPrecioTotalHrs.Text = Convert.ToString(CDbl(txtHrsFacturables.Text.ToString) * CDbl(txtPrecioVta.Text.ToString))

        End If
    End Sub

    Private Sub GridMO_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridMO.CellContentClick

    End Sub

    ''' <summary>
    ''' Exports GridServicios, not GridMO. The wait cursor is shown only while ExportaraExcel runs.
    ''' </summary>
    Private Sub BtnExportarAExcel_Click(sender As Object, e As EventArgs) Handles BtnExportarAExcel.Click
        Dim iRsp As Integer
        iRsp = MsgBox("Deseas exportar la informacion mostrada en el Grid a Microsoft Excel", vbQuestion + vbYesNo, "Exportar a Excel")
        If iRsp = vbYes Then
            Me.Cursor = Cursors.WaitCursor
            Call ExportaraExcel(GridServicios, Me, "")
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Uses the same shared selection variables as BtnBuscaEmpleado_Click, but fills the PG
    ''' employee boxes.
    ''' </summary>
    Private Sub btn_BuscarEmpleadoPG_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        frmSelEmpleado.ShowDialog()
        txt_Id_EmpleadoPG.Text = iId_EmpleadoSel
        txt_NombreEmpleadoPG.Text = sNombreEmpleadoSel
        txt_Id_EmpleadoPG.Focus()
    End Sub

    ''' <summary>
    ''' Each keypress in the service-hours box is passed to Key_SoloNumeros, which may change the
    ''' event.
    ''' </summary>
    Private Sub txtHorasServicio_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtHorasServicio.KeyPress
        Key_SoloNumeros(e)
    End Sub

    ''' <summary>
    ''' A tab change goes through only when iSelectTab is 1, and iSelectTab is then reset to 0. Each
    ''' allowed switch therefore needs iSelectTab set to 1 just before it. Any other selection
    ''' attempt is cancelled.
    ''' </summary>
    Private Sub SSTab_Selecting(sender As Object, e As TabControlCancelEventArgs) Handles SSTab.Selecting
        If iSelectTab = 1 Then
            e.Cancel = False
            iSelectTab = 0
        Else
            e.Cancel = True
        End If
    End Sub

    Private Sub CboSucursalProveedor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboSucursalProveedor.SelectedIndexChanged
    End Sub


End Class
