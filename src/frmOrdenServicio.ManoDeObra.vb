' Manages the labor lines of a service order. A validated line is inserted through
' TAL_SP_InsertaPedidosTallerMO_OS and deleted through SP_EliminaPedidosTallerMO. Edited grid rows
' are re-priced and saved through TAL_SP_ComprobacionPedidosTallerMO_OS. After an insert or
' delete, the grid is reloaded from PedidosTaller, PedidosTallerMO and Nom_Empleados. Real hours
' come from the start and end pickers through Calcula, and billable hours times price give the
' line total. The DataTable dtDetallePedidoMO backs GridMO, and lblPedidoMO carries the order
' number returned by the insert, which the reload query and the edit save both use, so an insert
' must succeed before either shows or saves anything.
Imports System
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Imports System.Drawing
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.ApplicationServices
Partial Public Class frmOrdenServicio
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' A non-numeric id clears both filter boxes; the name lookup runs only while txtEmpleadoFiltro
    ''' is empty. Errors are ignored by On Error Resume Next.
    ''' </summary>
    Private Sub txtId_EmpleadoFiltro_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtId_EmpleadoFiltro.LostFocus
        On Error Resume Next
        If Not IsNumeric(txtId_EmpleadoFiltro.Text) Then
            txtId_EmpleadoFiltro.Text = ""
            txtEmpleadoFiltro.Text = ""
        Else
            If Not Len(txtEmpleadoFiltro.Text.Trim) > 0 Then
                txtEmpleadoFiltro.Text = TraeEmpleado(CInt(Trim(txtId_EmpleadoFiltro.Text)))
            End If
        End If
    End Sub


    Private Sub PnlArt_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PnlArt.Paint

    End Sub

    Private Sub GridArti_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure. A non-numeric hours or price box makes
    ''' CDbl throw, which lands at MyError and shows the error text instead of a validation message.
    ''' </summary>
    Private Sub BtnAgregarMO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAgregarMO.Click
        ''/****
        ''Inserta el registro del detalle de MO de la Orden de Servicio
        ''Actualiza el data grid y los totales y resetea los capos del registro que se inseto****/
        On Error GoTo MyError
        'Verificar que todos los campos 
        If Not Len(Trim(TxtId_Empleado.Text)) > 0 Then
            MsgBox("El Empleado es obligatorio para realizar el alta, Verifica la informacion", MsgBoxStyle.Information, "Empleado Incorrecto")
            Exit Sub
        End If
        If Not Len(Trim(CboClasificacion.Text)) > 0 Then
            MsgBox("La Clasificacion es  obligatoria para realizar el alta, Verifica la informacion", MsgBoxStyle.Information, "Clasificacion Incorrecto")
            Exit Sub
        End If
        If Not Len(Trim(CboTipoMO.Text)) > 0 Then
            MsgBox("El Tipo MO es  obligatorio para realizar el alta, Verifica la informacion", MsgBoxStyle.Information, "Tipo MO Incorrecto")
            Exit Sub
        End If
        ' txtHrsReales is filled by Calcula from the time pickers, so this rejects a line whose
        ' end time equals or was clamped to its start time.
        If CDbl(txtHrsReales.Text) <= 0 Then
            MsgBox("No hay Horas de MO para regitrar", MsgBoxStyle.Information, "Numero Horas MO Invalidas")
            Exit Sub
        End If

        ' A price is demanded only when billable hours are positive: 2 billable hours at price 0
        ' is rejected, while 0 billable hours at price 0 is accepted.
        If CDbl(txtHrsFacturables.Text) > 0 And CDbl(txtPrecioVta.Text) <= 0 Then
            MsgBox("Debes especificar el precio por Hora de Mano de Obra", MsgBoxStyle.Information, "Precio por Hora MO")
            Exit Sub
        End If
        ' Unlike the earlier checks, the length is taken without Trim, so a description made only
        ' of spaces counts as present.
        If Not Len(TxtDescripcion.Text) > 0 Then
            MsgBox("La Descripcion  es obligatorio Para Realizar el alta, Verifica la informacion", MsgBoxStyle.Information, "Descripcion Incorrecta")
            TxtDescripcion.Focus()
            Exit Sub
        End If
        ''Fin de Validaciones
        Dim vParametros(14) As String
        ' Slots 0 to 12 of the 15-slot array are filled; the stored procedure reads them by
        ' position, so the order of these assignments must match its parameter order.
        vParametros(0) = txtMovimiento.Text
        ' The picker's date is stored as text through implicit conversion, so its format follows
        ' the current culture.
        vParametros(1) = dpFechaMO.Value
        vParametros(2) = CboClasificacion.Text
        vParametros(3) = CboTipoMO.Text
        ' The MO type goes twice: its display text at slot 3 and its bound SelectedValue at slot
        ' 4.
        vParametros(4) = CboTipoMO.SelectedValue
        vParametros(5) = TxtDescripcion.Text

        vParametros(6) = txtPrecioVta.Text
        ' This is the currency-formatted text written by the LostFocus handlers, not a recomputed
        ' number.
        vParametros(7) = txtPrecioTotalHrs.Text

        vParametros(8) = dtpHrInicio.Text
        vParametros(9) = dtpHrFin.Text
        vParametros(10) = txtHrsReales.Text
        vParametros(11) = txtHrsFacturables.Text
        vParametros(12) = TxtId_Empleado.Text
        Dim vResultado(4) As String

        ' Result contract: element 0 evaluated with Val is zero on success, and element 2 carries
        ' the order number of the labor lines.
        vResultado = TAL_SP_InsertaPedidosTallerMO_OS(vParametros)

        If Val(vResultado(0)) <> 0 Then
            MsgBox("No fue posible  insertar el registro de MO del Servicio Correctamente, verifique informacion e intente nuevamente ", MsgBoxStyle.Information, "Registro MO Servicio")
        Else
            ' lblPedidoMO must be set before the reload, because RellenaGridBitacora filters on
            ' it; resetArticulo then clears the entry fields for the next line.
            lblPedidoMO.Text = Trim(vResultado(2))
            RellenaGridBitacora()
            resetArticulo()
        End If

        Exit Sub
MyError:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation, "Error al Agregar Registro de Bitacora")
    End Sub
    Private Sub RellenaGridBitacora()
        On Error GoTo MyError
        ''/*******
        ''Rellena el Grid con los datos considerados en el Filtro de informacion de bitacora
        ''*************/
        Dim sSql As String = " Select M.Pedido,M.Renglon,Coalesce(M.Clasificacion,'') as Clasificacion,Coalesce(M.Tipo,'') as Tipo, M.Descripcion,M.Fecha,M.HrInicio,M.HrFin,M.Horas,M.HorasFacturables,"
        sSql &= " M.PrecioVenta,M.ImportePrecioVenta,M.Iva,M.ImpIvaPrecioVenta,M.SubtotalPrecioVenta ,M.Fum,M.Id_Usuario,"
        sSql &= " E.Nombre as Empleado,M.Horas,M.HorasFacturables "
        sSql &= " From PedidosTaller p       "
        ' The Os condition in the join limits lines to the order in txtMovimiento, while the Where
        ' clause matches the header by lblServicioTaller.
        sSql &= " inner join PedidosTallerMO M on P.Pedido=M.Pedido  and M.Os=@Os"
        sSql &= " inner join Nom_Empleados E on E.Id_Empleado = M.Id_Empleado           "
        sSql &= " Where P.Movimiento=@Movimiento"
        sSql &= " And M.Pedido=@Pedido"
        ' Only the lines of the employee currently in TxtId_Empleado are shown, so changing that
        ' box and reloading shows a different subset of the same order.
        sSql &= " And M.Id_Empleado=@Id_Empleado"
        sSql &= " Order By M.Fecha "

        Dim CmdAux As New SqlCommand(sSql, Glb_cnnServer())
        CmdAux.Parameters.AddWithValue("@Os", txtMovimiento.Text)
        CmdAux.Parameters.AddWithValue("@Movimiento", lblServicioTaller.Text.Trim)
        CmdAux.Parameters.AddWithValue("@Pedido", lblPedidoMO.Text.Trim)
        CmdAux.Parameters.AddWithValue("@Id_Empleado", TxtId_Empleado.Text)
        Dim dr As SqlDataReader = CmdAux.ExecuteReader()

        Dim iPos As Int32 = 0
        Me.Cursor = Cursors.WaitCursor
        ' Clearing before the read keeps the table's columns but drops old rows, so repeated
        ' reloads do not duplicate lines.
        dtDetallePedidoMO.Rows.Clear()
        If dr.HasRows Then
            Do While dr.Read()
                RowTemDetalle = dtDetallePedidoMO.NewRow
                RowTemDetalle("Renglon") = Convert.ToInt32(dr("Renglon"))
                ' Fecha is stored as day/month/year text rather than as a date value.
                RowTemDetalle("Fecha") = Format(dr("Fecha"), "dd/MM/yyyy")
                RowTemDetalle("Clasificacion") = Trim(dr("Clasificacion"))
                RowTemDetalle("Tipo") = Trim(dr("Tipo"))
                RowTemDetalle("HrInicio") = dr("HrInicio")
                RowTemDetalle("HrFin") = dr("HrFin")
                RowTemDetalle("Horas") = dr("Horas")
                RowTemDetalle("HorasFacturables") = dr("HorasFacturables")
                RowTemDetalle("Descripcion") = Trim(dr("Descripcion"))
                RowTemDetalle("PrecioVenta") = dr("PrecioVenta")
                RowTemDetalle("ImportePrecioVenta") = dr("ImportePrecioVenta")
                RowTemDetalle("Iva") = dr("Iva")
                RowTemDetalle("ImpIvaPrecioVenta") = dr("ImpIvaPrecioVenta")
                RowTemDetalle("SubtotalPrecioVenta") = dr("SubtotalPrecioVenta")
                RowTemDetalle("Pedido") = Trim(dr("Pedido"))
                RowTemDetalle("fum") = Trim(dr("fum"))
                RowTemDetalle("id_usuario") = Trim(dr("id_usuario"))
                dtDetallePedidoMO.Rows.Add(RowTemDetalle)
            Loop

        End If
        dr.Close()
        Me.Cursor = Cursors.Default

        ' Rebinding raises GridMO.RowsAdded for the loaded rows, which sets each row's editable
        ' cells and colors.
        GridMO.DataSource = dtDetallePedidoMO
        ' Totals are refreshed only when rows exist; with zero rows, the three boxes keep whatever
        ' they showed before, for example after the last line is deleted.
        If dtDetallePedidoMO.Rows.Count > 0 Then
            ' Compute sums over all rows: lines of 1.5 and 2.25 hours give 3.75.
            Txt_E_TotHorasR.Text = dtDetallePedidoMO.Compute("sum(Horas)", "")
            Txt_E_TotHorasFact.Text = dtDetallePedidoMO.Compute("sum(HorasFacturables)", "")
            TxtTotRenglones.Text = dtDetallePedidoMO.Rows.Count

        End If
        iPos = dtDetallePedidoMO.Rows.Count

        Barra.Value = Barra.Maximum


        Exit Sub

MyError:
        Me.Cursor = Cursors.Default
        ' If the error happened before ExecuteReader returned, dr is still Nothing and nothing is
        ' closed.
        If dr IsNot Nothing Then dr.Close()
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error (RellenaGrid)")
    End Sub
    ''' <summary>
    ''' Recomputes real hours only while iOpcEx1 is 1; otherwise the picker changes leave
    ''' txtHrsReales untouched.
    ''' </summary>
    Public Sub Calcula()
        If iOpcEx1 = 1 Then


            ' Both pickers are rewritten as HH:mm text so the seconds are dropped and
            ' TimeSpan.Parse receives a plain hours:minutes string.
            Dim sHora As String = dtpHrFin.Value.ToString("HH", System.Globalization.CultureInfo.CurrentCulture)
            Dim sMinutos As String = dtpHrFin.Value.ToString("mm", System.Globalization.CultureInfo.CurrentCulture)


            Dim sHora2 As String = dtpHrInicio.Value.ToString("HH", System.Globalization.CultureInfo.CurrentCulture)
            Dim sMinutos2 As String = dtpHrInicio.Value.ToString("mm", System.Globalization.CultureInfo.CurrentCulture)

            dtpHrInicio.Text = sHora2 & ":" & sMinutos2
            dtpHrFin.Text = sHora & ":" & sMinutos

            hrIni = TimeSpan.Parse(dtpHrInicio.Text.ToString)
            hrFin = TimeSpan.Parse(dtpHrFin.Text.ToString)
            ' An end time earlier than the start is clamped to the start, and the end picker is
            ' reset to match: start 10:00 and end 09:30 become 10:00 to 10:00, giving 0 hours.
            If hrIni > hrFin Then
                hrFin = hrIni
                dtpHrFin.Text = sHora2 & ":" & sMinutos2
            End If
            nHrsMO = hrFin - hrIni
            ' Whole hours plus minutes divided by 60 and rounded to two decimals: 2 h 20 m gives 2
            ' + 0.33 = 2.33.
            txtHrsReales.Text = CDec(nHrsMO.Hours) + Math.Round(CDec(nHrsMO.Minutes) / 60, 2)
        End If

    End Sub
    Private Sub dtpHrInicio_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpHrInicio.ValueChanged
        Calcula()
    End Sub
    Private Sub dtpHrFin_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpHrFin.ValueChanged
        Calcula()
    End Sub

    Private Sub txtHrsFacturables_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHrsFacturables.KeyPress
        Call Solo_Numeros(e)
    End Sub


    ''' <summary>
    ''' Empty text is replaced by 0 so the CDbl calls in the add and LostFocus handlers always get a
    ''' number; the reassignment raises TextChanged once more, but "0" is not empty, so it stops
    ''' there.
    ''' </summary>
    Private Sub txtHrsFacturables_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHrsFacturables.TextChanged
        If Not Len(Trim(txtHrsFacturables.Text)) > 0 Then
            txtHrsFacturables.Text = 0
        End If
    End Sub


    ''' <summary>
    ''' Price keystrokes go through Key_NumerosyDecimal, while hours keystrokes go through
    ''' Solo_Numeros.
    ''' </summary>
    Private Sub txtPrecioVta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPrecioVta.KeyPress
        Key_NumerosyDecimal(txtPrecioVta, e)
    End Sub

    Private Sub txtPrecioVta_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrecioVta.TextChanged
        If Not Len(Trim(txtPrecioVta.Text)) > 0 Then
            txtPrecioVta.Text = 0
        End If
        ' Calcula only updates real hours from the pickers; the price total is recomputed in the
        ' LostFocus handlers instead.
        Calcula()
    End Sub

    Private Sub BtnEliminarMO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEliminarMO.Click
        ''*********
        ''Elimina el registro del pedido MO de la  Orden de Servicio indicada
        ''************/
        If GridMO.Rows.Count <= 0 OrElse GridMO.CurrentRow Is Nothing Then

            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If
        ' The order number and line number of the selected row identify the record to delete.
        Dim sPedidoMO As String = GridMO.CurrentRow.Cells("ColPedidoMO").Value
        Dim iRenglon As Integer = GridMO.CurrentRow.Cells("ColRenglon").Value
        ' Only slots 0 to 2 are filled: the service order, order number and line number.
        Dim vParametros(14) As String
        vParametros(0) = txtMovimiento.Text
        vParametros(1) = sPedidoMO
        vParametros(2) = iRenglon
        Dim vResultado(4) As String

        vResultado = SP_EliminaPedidosTallerMO(vParametros)

        ' Same result contract as the insert: a non-zero Val of element 0 means failure, and the
        ' grid is not reloaded.
        If Val(vResultado(0)) <> 0 Then
            MsgBox("No Se Pudo Eliminar El Registro ", MsgBoxStyle.Critical, "Error Elimina Registro de Mano de Obra")
            Exit Sub
        End If
        RellenaGridBitacora()


    End Sub

    Private Sub GridMO_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles GridMO.CellBeginEdit

    End Sub

    Private Sub GridMO_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridMO.CellDoubleClick

    End Sub

    ''' <summary>
    ''' Re-prices the edited row, saves it through the check procedure, and then writes the
    ''' recomputed values back to both the DataTable and the grid cells.
    ''' </summary>
    Private Sub GridMO_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridMO.CellEndEdit

        If GridMO.Rows.Count > 0 Then
            Dim irNum As Integer = 0
            Dim sPedidoMO As String = GridMO.Rows(e.RowIndex).Cells("ColPedidoMO").Value
            Dim iRenglon As Integer = GridMO.Rows(e.RowIndex).Cells("ColRenglon").Value
            ' ColIva holds a percentage, divided by 100 below: 16 means 16 percent.
            Dim dIva As Decimal = GridMO.Rows(e.RowIndex).Cells("ColIva").Value
            Dim tsDesdeHrs As TimeSpan
            Dim tsHastaHrs As TimeSpan

            Dim decHoras As Decimal
            Dim decHrsFacturables As Decimal
            Dim decPrecio As Double
            Dim decImporte As Double
            Dim decIva As Double
            Dim decImporteTotal As Double

            tsDesdeHrs = TimeSpan.Parse(GridMO.Rows(e.RowIndex).Cells("ColInicio").Value)
            tsHastaHrs = TimeSpan.Parse(GridMO.Rows(e.RowIndex).Cells("ColFin").Value)
            decPrecio = GridMO.Rows(e.RowIndex).Cells("ColPrecio").Value

            ' Same clamping as Calcula: an end time before the start becomes the start, giving
            ' zero hours.
            If tsDesdeHrs > tsHastaHrs Then
                tsHastaHrs = tsDesdeHrs
            End If
            nHrsMO = tsHastaHrs - tsDesdeHrs
            decHoras = CDec(nHrsMO.Hours) + Math.Round(CDec(nHrsMO.Minutes) / 60, 2)
            'Rellenar Grid
            If GridMO.Columns(e.ColumnIndex).Name.Trim.ToUpper = "COLINICIO" Or GridMO.Columns(e.ColumnIndex).Name.Trim.ToUpper = "COLFIN" Then
                irNum = 1
                decHrsFacturables = decHoras

                decImporte = (decHoras * decPrecio)
                decIva = (decImporte * (dIva / 100))
                decImporteTotal = decImporte + decIva
            End If
            ' Editing billable hours or price keeps the typed billable hours: 3 h at 80 with Iva
            ' 16 gives 240, 38.4 and 278.4.
            If GridMO.Columns(e.ColumnIndex).Name.Trim.ToUpper = "COLHRSFACTURABLES" Or GridMO.Columns(e.ColumnIndex).Name.Trim.ToUpper = "COLPRECIO" Then
                irNum = 2
                decHrsFacturables = GridMO.Rows(e.RowIndex).Cells("ColHrsFacturables").Value
                decPrecio = GridMO.Rows(e.RowIndex).Cells("ColPrecio").Value
                decImporte = (decHrsFacturables * decPrecio)
                decIva = (decImporte * (dIva / 100))
                decImporteTotal = decImporte + decIva

            End If
            ''Actualizar Registro en la Base de Datos y check-in si hay problemas en la base de datos
            Dim vParametros(10) As String
            vParametros(0) = txtMovimiento.Text
            ' The order number comes from lblPedidoMO, not from the row's ColPedidoMO cell.
            vParametros(1) = lblPedidoMO.Text
            vParametros(2) = iRenglon
            vParametros(3) = tsDesdeHrs.ToString
            vParametros(4) = tsHastaHrs.ToString
            vParametros(5) = decHoras
            vParametros(6) = decHrsFacturables
            vParametros(7) = decPrecio
            vParametros(8) = decImporte
            vParametros(9) = decIva
            vParametros(10) = decImporteTotal

            Dim vResultado(4) As String

            ' If the save fails, the method exits before the write-back and the totals refresh, so
            ' the recomputed amounts are not copied into the row.
            vResultado = TAL_SP_ComprobacionPedidosTallerMO_OS(vParametros)

            If Val(vResultado(0)) <> 0 Then
                MsgBox("No fue posible  insertar el registro de MO del Servicio Correctamente, verifique informacion e intente nuevamente ", MsgBoxStyle.Information, "Registro MO Servicio")
                Exit Sub
            End If

            ' The write-back indexes dtDetallePedidoMO by the grid's row index, so it relies on
            ' grid rows staying in the same order as the table rows.
            If irNum = 1 Then
                dtDetallePedidoMO.Rows(e.RowIndex)("HrInicio") = tsDesdeHrs
                GridMO.Rows(e.RowIndex).Cells("ColInicio").Value = tsDesdeHrs

                dtDetallePedidoMO.Rows(e.RowIndex)("HrFin") = tsHastaHrs
                GridMO.Rows(e.RowIndex).Cells("ColFin").Value = tsHastaHrs

                dtDetallePedidoMO.Rows(e.RowIndex)("Horas") = decHoras
                GridMO.Rows(e.RowIndex).Cells("ColHorasReales").Value = decHoras

                ' When a time is edited, billable hours are overwritten with the new real hours.
                dtDetallePedidoMO.Rows(e.RowIndex)("HorasFacturables") = decHoras
                GridMO.Rows(e.RowIndex).Cells("ColHrsFacturables").Value = decHoras

                dtDetallePedidoMO.Rows(e.RowIndex)("PrecioVenta") = decPrecio
                GridMO.Rows(e.RowIndex).Cells("ColPrecio").Value = decPrecio

                dtDetallePedidoMO.Rows(e.RowIndex)("ImportePrecioVenta") = decImporte
                GridMO.Rows(e.RowIndex).Cells("ColImporte").Value = decImporte

                dtDetallePedidoMO.Rows(e.RowIndex)("ImpIvaPrecioVenta") = decIva
                GridMO.Rows(e.RowIndex).Cells("ColImpuesto").Value = decIva

                dtDetallePedidoMO.Rows(e.RowIndex)("SubtotalPrecioVenta") = decImporteTotal
                GridMO.Rows(e.RowIndex).Cells("ColSubtotal").Value = decImporteTotal

            ElseIf irNum = 2 Then
                dtDetallePedidoMO.Rows(e.RowIndex)("HorasFacturables") = decHrsFacturables
                GridMO.Rows(e.RowIndex).Cells("ColHrsFacturables").Value = decHrsFacturables

                dtDetallePedidoMO.Rows(e.RowIndex)("PrecioVenta") = decPrecio
                GridMO.Rows(e.RowIndex).Cells("ColPrecio").Value = decPrecio

                dtDetallePedidoMO.Rows(e.RowIndex)("ImportePrecioVenta") = decImporte
                GridMO.Rows(e.RowIndex).Cells("ColImporte").Value = decImporte

                dtDetallePedidoMO.Rows(e.RowIndex)("ImpIvaPrecioVenta") = decIva
                GridMO.Rows(e.RowIndex).Cells("ColImpuesto").Value = decIva

                dtDetallePedidoMO.Rows(e.RowIndex)("SubtotalPrecioVenta") = decImporteTotal
                GridMO.Rows(e.RowIndex).Cells("ColSubtotal").Value = decImporteTotal


            End If



        End If
        ''Sumar Columnas y Actualizar los totales
        Txt_E_TotHorasR.Text = dtDetallePedidoMO.Compute("sum(Horas)", "")
        ' Both hour totals and the line count are recomputed from the DataTable after every edit,
        ' whether or not the save branch ran.
        Txt_E_TotHorasFact.Text = dtDetallePedidoMO.Compute("sum(HorasFacturables)", "")
        TxtTotRenglones.Text = dtDetallePedidoMO.Rows.Count


    End Sub

    Private Sub GridMO_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridMO.CellContentClick

    End Sub

    Private Sub GridMO_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles GridMO.RowsAdded
        ' Binding can add several rows in one event; each of them is set up as a single row.
        If e.RowCount > 1 Then
            For iRow As Integer = e.RowIndex To e.RowIndex + e.RowCount - 1
                ' Each row index is fed back through this handler with a count of 1, so every row
                ' gets the same styling as a single added row.
                GridMO_RowsAdded(sender, New DataGridViewRowsAddedEventArgs(iRow, 1))
            Next
            Exit Sub
        End If
        ' The status is trimmed and compared case-insensitively; in COMPROBACION the start, end,
        ' billable hours and price cells become editable (green on maroon), and in any other
        ' status they become read-only (yellow on black).
        If UCase(Trim(sEstatusOSTaller)) = "COMPROBACION" Then
            ' ReadOnly is set through CurrentCell, so the current cell moves through the four
            ' cells and ends on ColPrecio of the last row processed.
            GridMO.CurrentCell = GridMO.Rows(e.RowIndex).Cells("ColInicio")
            GridMO.CurrentCell.ReadOnly = False

            GridMO.Rows(e.RowIndex).Cells("ColInicio").Style.BackColor = Color.LightGreen
            GridMO.Rows(e.RowIndex).Cells("ColInicio").Style.ForeColor = Color.Maroon

            GridMO.CurrentCell = GridMO.Rows(e.RowIndex).Cells("ColFin")
            GridMO.CurrentCell.ReadOnly = False

            GridMO.Rows(e.RowIndex).Cells("ColFin").Style.BackColor = Color.LightGreen
            GridMO.Rows(e.RowIndex).Cells("ColFin").Style.ForeColor = Color.Maroon

            GridMO.CurrentCell = GridMO.Rows(e.RowIndex).Cells("ColHrsFacturables")
            GridMO.CurrentCell.ReadOnly = False

            GridMO.Rows(e.RowIndex).Cells("ColHrsFacturables").Style.BackColor = Color.LightGreen
            GridMO.Rows(e.RowIndex).Cells("ColHrsFacturables").Style.ForeColor = Color.Maroon


            GridMO.CurrentCell = GridMO.Rows(e.RowIndex).Cells("ColPrecio")
            GridMO.CurrentCell.ReadOnly = False

            GridMO.Rows(e.RowIndex).Cells("ColPrecio").Style.BackColor = Color.LightGreen
            GridMO.Rows(e.RowIndex).Cells("ColPrecio").Style.ForeColor = Color.Maroon

        Else
            GridMO.CurrentCell = GridMO.Rows(e.RowIndex).Cells("ColInicio")
            GridMO.CurrentCell.ReadOnly = True

            GridMO.Rows(e.RowIndex).Cells("ColInicio").Style.BackColor = Color.LightYellow
            GridMO.Rows(e.RowIndex).Cells("ColInicio").Style.ForeColor = Color.Black

            GridMO.CurrentCell = GridMO.Rows(e.RowIndex).Cells("ColFin")
            GridMO.CurrentCell.ReadOnly = True

            GridMO.Rows(e.RowIndex).Cells("ColFin").Style.BackColor = Color.LightYellow
            GridMO.Rows(e.RowIndex).Cells("ColFin").Style.ForeColor = Color.Black

            GridMO.CurrentCell = GridMO.Rows(e.RowIndex).Cells("ColHrsFacturables")
            GridMO.CurrentCell.ReadOnly = True

            GridMO.Rows(e.RowIndex).Cells("ColHrsFacturables").Style.BackColor = Color.LightYellow
            GridMO.Rows(e.RowIndex).Cells("ColHrsFacturables").Style.ForeColor = Color.Black


            GridMO.CurrentCell = GridMO.Rows(e.RowIndex).Cells("ColPrecio")
            GridMO.CurrentCell.ReadOnly = True

            GridMO.Rows(e.RowIndex).Cells("ColPrecio").Style.BackColor = Color.LightYellow
            GridMO.Rows(e.RowIndex).Cells("ColPrecio").Style.ForeColor = Color.Black


        End If

    End Sub

    Private Sub txtHrsFacturables_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHrsFacturables.LostFocus
        ' Zero billable hours force the price to 0, so the total below becomes 0.
        If CDbl(txtHrsFacturables.Text) = 0 Then
            txtPrecioVta.Text = CDbl(0)
        End If
        If Len(Trim(txtHrsFacturables.Text)) > 0 And Len(Trim(txtPrecioVta.Text)) > 0 Then
            ' The total is formatted as currency with two decimals in the current culture: 1.5 h
            ' at 200 gives 300.00 with the culture's currency sign.
            txtPrecioTotalHrs.Text = FormatCurrency(CDbl(txtHrsFacturables.Text) * CDbl(txtPrecioVta.Text), 2)
        End If
    End Sub

    Private Sub txtPrecioVta_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrecioVta.LostFocus
        If Len(Trim(txtHrsFacturables.Text)) > 0 And Len(Trim(txtPrecioVta.Text)) > 0 Then
            txtPrecioTotalHrs.Text = FormatCurrency(CDbl(txtHrsFacturables.Text) * CDbl(txtPrecioVta.Text), 2)
        End If
    End Sub


    Private Sub btnbuscarImg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnbuscarImg.Click
        Dim objOpen As New OpenFileDialog()
        Dim imgLoc As String

        ' The dialog offers three filters: JPG/JPEG, PNG, and all files.
        objOpen.Filter = "Image (*.jpg) |*.jpg;*.jpeg|(*.png) |*.png|(*.*) |*.* "

        If objOpen.ShowDialog() = Windows.Forms.DialogResult.OK Then
            imgLoc = objOpen.FileName.ToString()
            ' Image.FromFile keeps the chosen file open for as long as the image is in use.
            pbEvidencia.Image = Image.FromFile(imgLoc)
            pbEvidencia.SizeMode = PictureBoxSizeMode.StretchImage
        End If

    End Sub

    Private Sub btnBorrarImg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBorrarImg.Click
        pbEvidencia.Image = Nothing
    End Sub

    ''' <summary>
    ''' Leaving the order type box calls ActivaPnlRelInfo each time, whether or not the value
    ''' changed.
    ''' </summary>
    Private Sub cboTipoOS_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTipoOS.LostFocus
        ActivaPnlRelInfo()
    End Sub

End Class
