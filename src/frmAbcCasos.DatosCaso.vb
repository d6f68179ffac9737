' Shows one case from the case list in detail. TraerDatosFolioCaso loads a case by folio into the
' form's boxes, date pickers and colored labels, and TraerInformacionServicio, for a service case,
' loads the machine, order totals and labor hours, then fills the labor grid through
' RellenaDetalleManoObra. Reset puts the same controls back to blank or zero defaults. The button
' handlers open modal dialogs and, once each closes, read shared values such as Glb_IdCliente,
' Supervisor, RefrescaEstatusCasoNew and EstatusCasoNew to refresh the fields or the selected grid
' row. Every query runs on the shared Glb_cnnServer connection.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmAbcCasos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A non-numeric id clears both the id and the name, so a stale name never stays next to a bad
    ''' id. A numeric id is trimmed before the lookup, so " 15 " is looked up as "15".
    ''' </summary>
    Private Sub TxtIdCliente_LostFocus(sender As Object, e As EventArgs) Handles TxtIdClienteConsulta.LostFocus
        If IsNumeric(TxtIdClienteConsulta.Text) = False Then
            TxtIdClienteConsulta.Text = ""
            txtNomCliente.Text = ""
        Else
            txtNomCliente.Text = TraeCliente(Trim(TxtIdClienteConsulta.Text))
        End If
    End Sub

    ''' <summary>
    ''' After the modal picker closes, the id box takes whatever Glb_IdCliente holds, even if the
    ''' picker did not change it. The name is then looked up again, and focus goes back to the id
    ''' box so its LostFocus check runs when the user leaves it.
    ''' </summary>
    Private Sub BtnBuscaCliente_Click(sender As Object, e As EventArgs) Handles BtnBuscaCliente.Click
        My.Forms.frmSelCliente.ShowDialog()
        TxtIdClienteConsulta.Text = Glb_IdCliente
        txtNomCliente.Text = TraeCliente(Trim(TxtIdClienteConsulta.Text))
        TxtIdClienteConsulta.Focus()
    End Sub

    ''' <summary>
    ''' Returns the case detail controls to their empty state. EstatusCaso, the shared status field
    ''' that TraerDatosFolioCaso sets, is cleared here too.
    ''' </summary>
    Private Sub Reset()
        BtnAgregarLlamada.Enabled = False
        BtnConcluirCaso.Enabled = False
        ' Formatting today as day/month/year text and parsing it back with CDate drops the time
        ' part, so the picker holds today at midnight.
        DpFechaCreacion.Value = CDate(Format(Date.Today, "dd/MM/yyyy"))
        TxtFolioCaso.Text = ""
        TxtDescripcion.Text = ""
        TxtIdCliente.Text = ""
        TxtNombreCliente.Text = ""
        TxtIdUsuarioResponsable.Text = ""
        TxtNUsuarioResponsable.Text = ""
        lblEstatus.Text = ""
        DpFechaVence.Value = CDate(Format(Date.Today, "dd/MM/yyyy"))
        TxtUsuario.Text = Trim(Glb_Usuario)
        TxtFum.Text = Format(Date.Now, "dd/MM/yyyy HH:mm:ss")
        ChkVence.Checked = False
        lblTipo.Text = ""
        EstatusCaso = ""
        GridActividades.Rows.Clear()

        TxtId_Maquinaria2.Text = ""

        TxtMarca2.Text = ""
        TxtModelo2.Text = ""
        TxtTipoMaquinaria2.Text = ""
        TxtSerie2.Text = ""
        txtServicio.Text = ""
        txtTaller.Text = ""
        ' The numeric zeros become the text "0" through implicit conversion.
        TxtArtPed.Text = 0
        TxtCantPed.Text = 0
        ' FormatCurrency shows zero in the current culture's currency format with two decimals.
        TxtpvSubtotal.Text = FormatCurrency(0, 2)
        txtpvImpuestos.Text = FormatCurrency(0, 2)
        TxtpvTotal.Text = FormatCurrency(0, 2)
        txtCSubtotal.Text = FormatCurrency(0, 2)
        txtCImpuestos.Text = FormatCurrency(0, 2)
        txtCTotal.Text = FormatCurrency(0, 2)
        txtEstatusServicio.Text = ""
        GridMO.Rows.Clear()
        txtTotalHrs.Text = 0

    End Sub

    ''' <summary>
    ''' The SQL comes from EstableceSql(1, folio). Each returned row overwrites the same controls,
    ''' so if several rows match, the last one is what shows. The function returns True only when at
    ''' least one row came back. Any runtime error jumps to L8, which returns False.
    ''' </summary>
    Private Function TraerDatosFolioCaso(ByVal FolioCaso As String) As Boolean
        On Error GoTo L8

        Dim SqlStr As String = EstableceSql(1, Trim(FolioCaso))
        Dim Comando As New SqlClient.SqlCommand(SqlStr, Glb_cnnServer)
        Dim Lector As SqlClient.SqlDataReader = Comando.ExecuteReader
        Dim Contador As Integer = 0
        ' The result starts as False, so a query with no rows falls through to the close with
        ' False.
        TraerDatosFolioCaso = False
        If Lector.HasRows Then
            Do While Lector.Read
                Contador = Contador + 1

                DpFechaCreacion.Value = CDate(Format(Lector.Item("FechaCreacion"), "dd/MM/yyyy"))
                TxtFolioCaso.Text = Trim(Lector.Item("Caso"))
                TxtDescripcion.Text = Trim(Lector.Item("Descripcion"))
                TxtIdCliente.Text = Trim(Lector.Item("Id_Cliente"))
                TxtNombreCliente.Text = Trim(Lector.Item("NomCliente"))
                txtId_MecanicoR.Text = Trim(Lector.Item("Id_MecanicoResponsable"))
                TxtIdUsuarioResponsable.Text = Trim(Lector.Item("AsignadoA"))
                ' A null responsible user or mechanic is shown as "SIN ASIGNAR" instead of being
                ' trimmed.
                If IsDBNull(Lector.Item("UsuarioResponsable")) = False Then
                    TxtNUsuarioResponsable.Text = Trim(Lector.Item("UsuarioResponsable"))
                Else
                    TxtNUsuarioResponsable.Text = "SIN ASIGNAR"
                End If
                If IsDBNull(Lector.Item("MecanicoResponsable")) = False Then
                    txtNMecanicoR.Text = Trim(Lector.Item("MecanicoResponsable"))
                Else
                    txtNMecanicoR.Text = "SIN ASIGNAR"
                End If

                txtGeneroCaso.Text = Lector.Item("Genera")
                lblEstatus.Text = Trim(Lector.Item("EstatusCaso"))
                DpFechaVence.Value = CDate(Format(Lector.Item("FechaVence"), "dd/MM/yyyy"))
                TxtUsuario.Text = Trim(Lector.Item("Id_Usuario"))
                TxtFum.Text = Format(Lector.Item("Fum"), "dd/MM/yyyy HH:mm:ss")

                txtServicio.Text = Lector.Item("ServicioTaller")

                ' Only the exact trimmed text "SI" checks the box. Any other value leaves it
                ' unchecked.
                If Trim(Lector.Item("ChecaVence")) = "SI" Then
                    ChkVence.Checked = True
                Else
                    ChkVence.Checked = False
                End If
                lblTipo.Text = Trim(Lector.Item("TipoCaso"))
                ' The match is done on trimmed, uppercased text. A type outside these four cases
                ' keeps the label colors and panel visibility left over from the case shown
                ' before. Only the two service types show the service panel.
                Select Case lblTipo.Text.Trim.ToUpper
                    Case "SERVICIO TALLER"
                        lblTipo.BackColor = Color.LemonChiffon
                        lblTipo.ForeColor = Color.Black
                        pnlServicioInfo.Visible = True
                    Case "SERVICIO CAMPO"
                        lblTipo.BackColor = Color.OliveDrab
                        lblTipo.ForeColor = Color.Black
                        pnlServicioInfo.Visible = True
                    Case "PROBLEMA"
                        lblTipo.BackColor = Color.Maroon
                        lblTipo.ForeColor = Color.White
                        pnlServicioInfo.Visible = False
                    Case "INFORMACION"
                        lblTipo.BackColor = Color.DarkBlue
                        lblTipo.ForeColor = Color.White
                        pnlServicioInfo.Visible = False
                End Select

                ' A status outside these four cases keeps the previous colors. RECHAZADO, for
                ' example, has no case here.
                Select Case lblEstatus.Text.Trim.ToUpper
                    Case "ACTIVO"
                        lblEstatus.BackColor = Color.Green
                        lblEstatus.ForeColor = Color.White
                    Case "DETENIDO"
                        lblEstatus.BackColor = Color.Yellow
                        lblEstatus.ForeColor = Color.Black
                    Case "CANCELADO"
                        lblEstatus.BackColor = Color.Maroon
                        lblEstatus.ForeColor = Color.White
                    Case "FINALIZADO"
                        lblEstatus.BackColor = Color.White
                        lblEstatus.ForeColor = Color.Black
                End Select

                ' The raw trimmed status is also kept in EstatusCaso for use elsewhere in the
                ' form.
                EstatusCaso = Trim(Lector.Item("EstatusCaso"))

            Loop
            TraerDatosFolioCaso = True
        End If
        Lector.Close()
        Comando = Nothing
        Lector = Nothing
        Exit Function
' The error path closes the reader only if ExecuteReader got far enough to assign it. It then
' reports Err.Description in a message box titled with this function's name.
L8:
        If Lector IsNot Nothing Then Lector.Close()
        Comando = Nothing
        Lector = Nothing
        TraerDatosFolioCaso = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( TraerDatosFolioCaso )")
    End Function

    ''' <summary>
    ''' Fills GridMO with the labor log entries whose Bitacora.Servicio matches the reception
    ''' movement passed in. The tables are joined in the WHERE clause to employees, cases, machinery
    ''' reception and users. The service code goes in as a parameter, not as text pasted into the
    ''' SQL.
    ''' </summary>
    Sub RellenaDetalleManoObra(sServicio As String) 'codigo-servicio'
        Dim SqlStr As String = ""

        SqlStr = SqlStr & " Select            "
        SqlStr = SqlStr & " C.Caso,      "
        SqlStr = SqlStr & " B.Id_Registro,    "
        SqlStr = SqlStr & " B.Fecha,          "
        SqlStr = SqlStr & " B.Id_Empleado,    "
        SqlStr = SqlStr & " E.Nombre as Empleado,"
        SqlStr = SqlStr & " E.Nombre,         "
        SqlStr = SqlStr & " B.HrInicio,       "
        SqlStr = SqlStr & " B.HrFin,          "
        SqlStr = SqlStr & " B.Descripcion,    "
        SqlStr = SqlStr & " B.Fum,            "
        SqlStr = SqlStr & " B.Servicio,       "
        SqlStr = SqlStr & " B.id_Usuario ,    "
        SqlStr = SqlStr & " N.Usuario         "
        SqlStr = SqlStr & " From Bitacora B, Nom_Empleados E,             "
        SqlStr = SqlStr & " Casos C, RecepcionMaquinaria RM ,      "
        SqlStr = SqlStr & " Gob_Usuarios N                       "
        SqlStr = SqlStr & " Where B.Id_Empleado    = E.Id_Empleado    "
        SqlStr = SqlStr & " And C.id_FolioServicio = RM.Folio         "
        ' The tab characters are only whitespace inside the SQL text.
        SqlStr = SqlStr & " And B.Servicio" & vbTab & vbTab & " = RM.Movimiento    "
        SqlStr = SqlStr & " And B.id_Usuario       = N.Id             "
        SqlStr = SqlStr & " And RM.Movimiento = @Servicio"


        Dim Comando As New SqlClient.SqlCommand(SqlStr, Glb_cnnServer)
        Comando.Parameters.AddWithValue("@Servicio", sServicio.Trim)
        Dim Lector As SqlClient.SqlDataReader = Comando.ExecuteReader
        ' The grid is cleared before reading, so a service with no log entries ends with an empty
        ' grid.
        GridMO.Rows.Clear()
        If Lector.HasRows Then
            Do While Lector.Read
                ' The values are added by position, so their order must match GridMO's column
                ' order. A null Servicio becomes an empty string before Trim.
                GridMO.Rows.Add(
                   Convert.ToInt32(Lector.Item("Id_Registro")),
                   Format(Lector.Item("Fecha"), "dd/MM/yyyy"),
                   Trim(Lector.Item("Empleado")),
                  Lector.Item("HrInicio"),
                   Lector.Item("HrFin"),
                   Trim(Lector.Item("Descripcion")),
                   Trim(IIf(IsDBNull(Lector.Item("Servicio")) = True, "", Lector.Item("Servicio"))),
                   Format(Lector.Item("fum"), "dd/MM/yyyy HH:mm:ss"),
                   Trim(Lector.Item("Usuario"))
                   )
            Loop
        End If
        Lector.Close()
        Lector = Nothing
        Comando = Nothing
    End Sub

    ''' <summary>
    ''' Reads txtServicio.Text as the service (reception movement) code, so that box must already
    ''' hold it. Subquery X totals the order lines of PedidosTaller orders whose status is
    ''' 'Actualizad' and whose quantity is not zero, grouped by movement. Because of the LEFT JOIN
    ''' and COALESCE, a service with no such orders gets zeros instead of nulls.
    ''' </summary>
    Sub TraerInformacionServicio()
        Dim SqlStr As String = "  "
        SqlStr = SqlStr & " Select R.MOVIMIENTO as Servicio,S.id_sucursal as Taller, M.id_maquinaria,M2.Marca,M3.modelo ,T.TipoMaquinaria,M.Serie, "
        SqlStr = SqlStr & " COALESCE(x.Articulos,0) AS Articulos, COALESCE(x.Cantidad,0) AS Cantidad, COALESCE(x.ImpC,0) AS ImpC, COALESCE(x.ImpP,0) AS ImpP, COALESCE(x.Renglones,0) AS Renglones, COALESCE(x.SubtotalC,0) AS SubtotalC, COALESCE(x.SubtotalP,0) AS SubtotalP, COALESCE(x.TotC,0) AS TotC, COALESCE(x.TotP,0) AS  TotP,"
        ' HR_MO adds up the minutes between HrInicio and HrFin for each log entry, divided by 60
        ' and rounded to two decimals. The minutes are converted to decimal first, so integer
        ' division cannot cut off the fraction. For example, 08:00–09:45 is 105 min, giving 1.75,
        ' and 10:00–10:20 gives 0.33, for a total of 2.08.
        SqlStr = SqlStr & " COALESCE((Select sum( round(convert(decimal(10,2), datediff(MINUTE ,B.HrInicio,        B.HrFin)) /60,2)) "
        SqlStr = SqlStr & " From Bitacora B  where B.Servicio =R.movimiento),0) as HR_MO,R.Estatus as EstatusServicio "
        SqlStr = SqlStr & " From Maquinaria M            "
        SqlStr = SqlStr & " inner join  Clientes C on M.id_cliente            = C.Id_cliente         "
        SqlStr = SqlStr & " inner join Marcas M2 on M.id_marca                = M2.Id_marca          "
        SqlStr = SqlStr & " inner join ModeloMaquinaria  M3 on M.Id_Modelo    = M3.Id_modelo         "
        SqlStr = SqlStr & " inner join TipoMaquinaria T on T.Id_TipoMaquinaria= M3.Id_TipoMaquinaria    "
        SqlStr = SqlStr & " inner join RecepcionMaquinaria R on R.Id_Maquinaria =M.id_maquinaria  "
        SqlStr = SqlStr & " inner join Sucursales S on s.id=R.Id_Sucursal_Taller "
        SqlStr = SqlStr & " left  join (Select P.Movimiento,"
        SqlStr = SqlStr & " sum(Pd.Pedida ) as Cantidad,count(Pd.articulo) as Renglones,"
        SqlStr = SqlStr & " count(distinct(Pd.articulo)) as Articulos,sum(Pd.importecosto)as SubtotalC ,"
        SqlStr = SqlStr & " sum(Pd.importeprecioventa )as SubtotalP,sum(Pd.impivacosto) as ImpC,"
        SqlStr = SqlStr & " sum(Pd.ImpIvaPrecioVenta) as ImpP,"
        SqlStr = SqlStr & " sum(Pd.SubtotalCosto) as TotC,sum(Pd.SubtotalPrecioVenta) as TotP"
        SqlStr = SqlStr & " From PedidosTaller P "
        SqlStr = SqlStr & " INNER JOIN PedidosTallerDet PD ON P.PEDIDO =PD.PEDIDO   "
        SqlStr = SqlStr & " INNER JOIN Articulos A  ON A.ARTICULO= PD.ARTICULO   "
        SqlStr = SqlStr & " Where P.ESTATUS='Actualizad'   and PD.pedida <>0 group by P.Movimiento) X on X.Movimiento =R.movimiento"
        SqlStr = SqlStr & " WHERE R.Movimiento = @Servicio"

        Dim Comando As New SqlClient.SqlCommand(SqlStr, Glb_cnnServer)
        Comando.Parameters.AddWithValue("@Servicio", txtServicio.Text.Trim)
        Dim Lector As SqlClient.SqlDataReader = Comando.ExecuteReader
        Dim ValorBarra As Integer = 0
        ' The progress bar is reset before loading.
        Barra.Value = 0

        If Lector.HasRows Then
            While Lector.Read
                TxtId_Maquinaria2.Text = Lector.Item("Id_Maquinaria")
                TxtMarca2.Text = Trim(Lector.Item("Marca"))
                TxtModelo2.Text = Trim(Lector.Item("Modelo"))
                TxtTipoMaquinaria2.Text = Trim(Lector.Item("TipoMaquinaria"))
                TxtSerie2.Text = Trim(Lector.Item("Serie"))
                ' The service box is overwritten with the trimmed code from the row. Both child
                ' grids below are filled from that value.
                txtServicio.Text = Trim(Lector.Item("Servicio"))
                txtTaller.Text = Trim(Lector.Item("Taller"))
                TxtArtPed.Text = Lector.Item("Articulos")
                TxtCantPed.Text = Lector.Item("Cantidad")
                TxtpvSubtotal.Text = FormatCurrency(Lector.Item("SubtotalP"), 2)
                txtpvImpuestos.Text = FormatCurrency(Lector.Item("ImpP"), 2)
                TxtpvTotal.Text = FormatCurrency(Lector.Item("TotP"), 2)
                txtCSubtotal.Text = FormatCurrency(Lector.Item("SubtotalC"), 2)
                txtCImpuestos.Text = FormatCurrency(Lector.Item("ImpC"), 2)
                txtCTotal.Text = FormatCurrency(Lector.Item("TotC"), 2)
                ' The hours are converted with CDbl and shown with two decimals.
                txtTotalHrs.Text = FormatNumber(CDbl(Lector.Item("HR_MO")), 2)
                txtEstatusServicio.Text = Lector.Item("EstatusServicio")

                ' Both child grids are refilled inside the loop. Each matching row replaces what
                ' they showed, because RellenaDetalleManoObra clears GridMO first.
                RellenaDetalleManoObra(txtServicio.Text)
                RellenaGridPedidosArti(txtServicio.Text)
            End While
        End If
        Lector.Close()
    End Sub

    ''' <summary>
    ''' The case list is refilled after the new-case dialog closes, so a newly created case appears.
    ''' </summary>
    Private Sub CmdNuevo_Click(sender As Object, e As EventArgs) Handles CmdNuevo.Click
        My.Forms.frmAltaCasos.ShowDialog()
        RellenaGrid()
    End Sub

    ''' <summary>
    ''' The folio and client are copied into the dialog's boxes before it is shown, so the new call
    ''' is tied to this case. The calls grid is refreshed afterwards.
    ''' </summary>
    Private Sub BtnAgregarLlamada_Click(sender As Object, e As EventArgs) Handles BtnAgregarLlamada.Click
        My.Forms.frmRegistrarLlamadaCaso.txtFolioCaso.Text = TxtFolioCaso.Text
        My.Forms.frmRegistrarLlamadaCaso.txtIdCliente.Text = TxtIdCliente.Text
        My.Forms.frmRegistrarLlamadaCaso.ShowDialog()
        RellenaGridLlamadas(TxtFolioCaso.Text)
    End Sub

    ''' <summary>
    ''' Reads the folio, client and generator id from the current grid row into shared fields. Fila
    ''' and Columna remember the row and column, so the row can be updated after the dialog closes.
    ''' The status is read again through DameEstatusCaso and not taken from the grid.
    ''' </summary>
    Private Sub BtnModificarCaso_Click(sender As Object, e As EventArgs) Handles CmdModificarCaso.Click
        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", vbInformation, "Celda Invalida")
            Exit Sub
        End If
        FolioCaso = Trim(Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColFolio").Value.ToString)
        id_ClienteCaso = Trim(Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColId_Cliente").Value.ToString())
        ' CInt raises an error if the generator cell is empty or not numeric.
        Id_GeneroCaso = CInt(Trim(Grid.Rows(Grid.CurrentCell.RowIndex).Cells("colId_Genero").Value.ToString()))
        Fila = Grid.CurrentCell.RowIndex
        Columna = Grid.CurrentCell.ColumnIndex
        Dim EstatusActual As String = DameEstatusCaso(Trim(FolioCaso))

        ' A CANCELADO, RECHAZADO or FINALIZADO case can be changed only with supervisor approval.
        ' txtPermisoAutorizacion tells the supervisor dialog which permission is being asked for,
        ' and the global Supervisor holding "SI" means it was granted.
        If Trim(EstatusActual) = "CANCELADO" Or Trim(EstatusActual) = "RECHAZADO" Or Trim(EstatusActual) = "FINALIZADO" Then

            MsgBox("El folio seleccionado (" & FolioCaso & ") no presenta un estatus de ('ACTIVO','DETENIDO'),no es posible modificar la informacion del caso." & Chr(13) & "para activar de nuevo el caso, Ingresa la clave de superVisor", MsgBoxStyle.Critical, "Estatus Incorrecto")
            My.Forms.frmSupervisor.txtPermisoAutorizacion.Text = "MODIFICAR_CASO"
            My.Forms.frmSupervisor.ShowDialog()
            If Supervisor <> "SI" Then
                MsgBox("No Tienes Permiso de Realizar Esta Operacion ( Modificar Registro ) ", MsgBoxStyle.Critical, "Permiso Denegado")
                Exit Sub
            Else
                ' Setting Supervisor back to "NO" uses up the grant, so the next closed case asks
                ' again.
                Supervisor = "NO"
            End If
        End If


        My.Forms.frmCerrarCasoCRM.txtId_Genera.Text = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("colId_Genero").Value
        My.Forms.frmCerrarCasoCRM.txtFolioCaso.Text = Trim(FolioCaso)
        My.Forms.frmCerrarCasoCRM.txtIdCliente.Text = Trim(id_ClienteCaso)
        My.Forms.frmCerrarCasoCRM.txtGeneraCaso.Text = Id_GeneroCaso
        My.Forms.frmCerrarCasoCRM.ShowDialog()

        ' The row is updated only when the close-case dialog raised RefrescaEstatusCasoNew.
        ' Concatenating with "" turns an unset EstatusCasoNew into an empty string. Unknown
        ' statuses get a white background.
        If RefrescaEstatusCasoNew = True Then
            Grid.Rows(Fila).Cells("ColEstatus").Value = "" & EstatusCasoNew
            Select Case Trim(EstatusCasoNew)
                Case "CANCELADO"
                    Grid.Rows(Fila).DefaultCellStyle.BackColor = Color.LightPink
                Case "ACTIVO"
                    Grid.Rows(Fila).DefaultCellStyle.BackColor = Color.LightGreen
                Case "DETENIDO"
                    Grid.Rows(Fila).DefaultCellStyle.BackColor = Color.Yellow
                Case "RECHAZADO"
                    Grid.Rows(Fila).DefaultCellStyle.BackColor = Color.Red
                Case "FINALIZADO"
                    Grid.Rows(Fila).DefaultCellStyle.BackColor = Color.White
                Case Else
                    Grid.Rows(Fila).DefaultCellStyle.BackColor = Color.White
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Both branches do the same work: Reset followed by ActivaAcciones. The options are then
    ''' disabled and the form is closed and disposed.
    ''' </summary>
    Private Sub CmdSalir_Click(sender As Object, e As EventArgs) Handles CmdSalir.Click
        Select Case AccionCasos
            Case 4
                Reset()
                ActivaAcciones()
            Case Else
                Reset()
                ActivaAcciones()
        End Select
        DesActivaOpciones()
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub BtnRefrescarTareas_Click(sender As Object, e As EventArgs) Handles BtnRefrescarTareas.Click
        RellenaGridLlamadas(TxtFolioCaso.Text)
    End Sub

    ''' <summary>
    ''' Runs for CmdCancelar. It records AccionCasos = 4 along with the selected folio, row and
    ''' column in shared fields, and performs no database change here.
    ''' </summary>
    Private Sub CmdEliminar_Click(sender As Object, e As EventArgs) Handles CmdCancelar.Click
        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", vbInformation, "Celda Invalida")
            Exit Sub
        End If
        AccionCasos = 4
        FolioCaso = Trim(Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColFolio").Value.ToString)
        Fila = Grid.CurrentCell.RowIndex
        Columna = Grid.CurrentCell.ColumnIndex
    End Sub

    ''' <summary>
    ''' Runs when the folio box loses focus, but it checks and clears the filter box when that box
    ''' holds non-numeric text.
    ''' </summary>
    Private Sub TxtFolioCaso_LostFocus(sender As Object, e As EventArgs) Handles TxtFolioCaso.LostFocus
        If IsNumeric(TxtFiltro.Text) = False Then
            TxtFiltro.Text = ""
        End If

    End Sub

    Private Sub Grid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellContentClick
        ' Clicks in the first column open the detail through VerDetalle. With And instead of
        ' AndAlso, both conditions are always evaluated.
        If Grid.CurrentCell.ColumnIndex = 0 And Grid.Rows.Count >= 1 Then VerDetalle()
    End Sub
End Class
