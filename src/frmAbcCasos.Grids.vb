' Loads support cases and their related detail rows from SQL Server into the form's grids, all
' through the shared connection Glb_cnnServer. EstableceSql turns the filter controls into a case
' query, and RellenaGrid runs that query and fills Grid, colouring the type, priority and status
' cells. The other three fillers load order articles, calls and observations into their own grids.
' Each filler clears its grid, reads with a SqlDataReader, appends a blank LightCyan row at the
' end, and closes the reader before it returns. Most of them also show the row count in the form
' title.
Imports System.Data.SqlClient

Partial Public Class frmAbcCasos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the SELECT text for cases. With iOpt 0 it applies every filter control and sorts the
    ''' rows. With any other iOpt it returns the single case whose Caso equals iCaso and ignores the
    ''' filters, although the IN lists below are still computed.
    ''' </summary>
    Private Function EstableceSql(ByVal iOpt As Integer, _
                   ByVal iCaso As String) As String
        Dim sSql As String
        Dim sEstatus As String = ""
        Dim sTipo As String = ""
        Dim sPrioridad As String = ""

        If chkPrioridadTodos.Checked = False Then
            If chkPrioridadAlta.Checked = True Then sPrioridad = "'ALTA'"
            If chkPrioridadNormal.Checked = True Then
                If sPrioridad.Trim.Length > 0 Then sPrioridad += ",'NORMAL'" Else sPrioridad = "'NORMAL'"
            End If
            If chkPrioridadBaja.Checked = True Then
                If sPrioridad.Trim.Length > 0 Then sPrioridad += ",'BAJA'" Else sPrioridad = "'BAJA'"
            End If
        End If
        ' Same list building for case type. The only types offered here are INFORMACION, PROBLEMA
        ' and SERVICIO TALLER.
        If chkTipoTodos.Checked = False Then
            If chkTipoInformacion.Checked = True Then sTipo = "'INFORMACION'"
            If chkTipoProblema.Checked = True Then
                If sTipo.Trim.Length > 0 Then sTipo += ",'PROBLEMA'" Else sTipo = "'PROBLEMA'"
            End If
            If chkTipoServicioTaller.Checked = True Then
                If sTipo.Trim.Length > 0 Then sTipo += ",'SERVICIO TALLER'" Else sTipo = "'SERVICIO TALLER'"
            End If
        End If
        ' Same list building for status, using the four status checkboxes, including
        ' chklEstatusFinalizado.
        If chkEstatusTodos.Checked = False Then
            If chkEstatusActivo.Checked = True Then sEstatus = "'ACTIVO'"
            If chkEstatusCancelado.Checked = True Then
                If sEstatus.Trim.Length > 0 Then sEstatus += ",'CANCELADO'" Else sEstatus = "'CANCELADO'"
            End If
            If chkEstatusDetenido.Checked = True Then
                If sEstatus.Trim.Length > 0 Then sEstatus += ",'DETENIDO'" Else sEstatus = "'DETENIDO'"
            End If
            If chklEstatusFinalizado.Checked = True Then
                If sEstatus.Trim.Length > 0 Then sEstatus += ",'FINALIZADO'" Else sEstatus = "'FINALIZADO'"
            End If
        End If

        ' The correlated subqueries resolve the names of the assigned user, the responsible
        ' mechanic and the creating user. Each yields NULL when no id matches, and RellenaGrid
        ' shows that as "SIN ASIGNAR".
        sSql = ""
        sSql += " Select Caso, "
        sSql += " FechaCreacion,    "
        sSql += " Casos.id_Cliente, "
        sSql += " ServicioTaller,   "
        sSql += " C.nombre As NomCliente,  "
        sSql += " TipoCaso,         "
        sSql += " Descripcion,      "
        sSql += " EstatusCaso,      "
        sSql += " id_FolioServicio, "
        sSql += " Prioridad,        "
        sSql += " Casos.Genera,     "
        sSql += " AsignadoA, Id_MecanicoResponsable,        "
        sSql += " ( Select nombre  From Gob_Usuarios N where N.id = Casos.Asignadoa) As UsuarioResponsable, "
        sSql += " ( Select nombre   From Nom_Empleados N where N.id_empleado = Casos.id_MecanicoResponsable) As MecanicoResponsable, "
        sSql += " Casos.Fum, Casos.id_Usuario,          "
        sSql += " Casos.ChecaVence, Casos.FechaVence,   "
        sSql += " ( Select nombre  From Gob_Usuarios N Where N.id = Casos.genera) As UsuarioGenera "

        ' The comma join with this WHERE condition is an inner join, so a case whose id_Cliente
        ' has no row in Clientes is never returned.
        sSql += " From Clientes C, Casos       "
        sSql += " Where Casos.Id_Cliente = C.id_Cliente "
        Dim sCriterioBuscar As String = ""
        ' List mode: the filters below are ANDed together in the order written.
        If iOpt = 0 Then
            If TxtFiltro.Text.Trim.Length > 0 Then
                ' Searching by CASO returns at once with an exact match. The client, status, type,
                ' creator, priority and date filters are skipped, and so is the ORDER BY.
                If CboFiltrar.Text.Trim.ToUpper = "CASO" Then
                    sSql = sSql + " And Casos.Caso = '" + Trim(TxtFiltro.Text).Replace("'", "''") + "'"
                    Return sSql
                Else
                    ' A numeric filter of 0 matches the folio exactly;
                    ' any other value matches folios that end with it, so "15" finds "A0015".
                    If IsNumeric(TxtFiltro.Text) AndAlso TxtFiltro.Text = 0 Then
                        sSql = sSql + " And Casos.id_FolioServicio ='" + Trim(TxtFiltro.Text).Replace("'", "''") + "'"
                    Else
                        sSql = sSql + " And Casos.id_FolioServicio like '%" + Trim(TxtFiltro.Text).Replace("'", "''") + "'"
                    End If
                End If
            End If
            ' The client filter is an exact match on the trimmed id, with single quotes doubled so
            ' they stay inside the SQL literal.
            If Trim(TxtIdClienteConsulta.Text) <> "" Then
                sSql = sSql + " And Casos.id_Cliente = '" + Trim(TxtIdClienteConsulta.Text).Replace("'", "''") + "'"
            End If
            If chkEstatusTodos.Checked = False Then
                If sEstatus.Trim.Length <= 0 Then sEstatus = "''"
                sSql = sSql + " And Casos.EstatusCaso IN (" + Trim(sEstatus) + ")"
            End If
            If chkTipoTodos.Checked = False Then
                If sTipo.Trim.Length <= 0 Then sTipo = "''"
                sSql = sSql + " And Casos.TipoCaso IN (" + Trim(sTipo) + ")"
            End If
            ' A SelectedValue of 0 means no creator filter. Any other value is appended without
            ' quotes as a numeric comparison on Casos.Genera.
            If CboGenero.SelectedValue <> 0 Then
                sSql = sSql + " And  Casos.Genera = " & CboGenero.SelectedValue
            End If
            If chkPrioridadTodos.Checked = False Then
                If sPrioridad.Trim.Length <= 0 Then sPrioridad = "''"
                sSql = sSql + " And Casos.Prioridad IN (" + Trim(sPrioridad) + ")"
            End If
            ' Both picker dates are sent as 'yyyy/MM/dd' literals with inclusive >= and <= bounds.
            ' For example, 2 to 5 gives a range from day 2 through day 5.
            If chkPorFechas.Checked = True Then
                sSql = sSql + " And Casos.FechaCreacion  >= '" + Format(DpFechaIni.Value, "yyyy/MM/dd") + "'      "
                sSql = sSql + " And Casos.FechaCreacion  <= '" + Format(DpFechaFin.Value, "yyyy/MM/dd") + "'      "
            End If

            ' Only list mode is ordered, descending by Caso.
            sSql += " Order By Caso Desc    "
        Else
            ' Single-case mode keeps only the base join plus the Caso match. This is the query
            ' used when one case must be looked up by its key.
            sSql = sSql + " And Casos.Caso = '" + Trim(iCaso).Replace("'", "''") + "'"
        End If
        Return sSql
    End Function

    Private Sub CmdRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdRefrescar.Click
        RellenaGrid()
    End Sub
    ''' <summary>
    ''' Refreshes the main case grid from the current filters. On Error GoTo sends any failure to
    ''' ErrorRelleno, so no exception leaves this method.
    ''' </summary>
    Private Sub RellenaGrid()
        Dim Rec As SqlDataReader
        Dim sSql As String = ""
        Dim cmm As SqlCommand
        Dim nCuentaReg As Integer = 0
        On Error GoTo ErrorRelleno
        ' Passing 0 as iOpt selects list mode. The second argument becomes the string "0" and is
        ' not used in that mode.
        sSql = EstableceSql(0, 0)
        Cursor = Cursors.WaitCursor
        cmm = New SqlCommand(sSql, Glb_cnnServer)
        ' The reader holds the shared connection until it is closed. That is why both the normal
        ' exit and the error handler close it.
        Rec = cmm.ExecuteReader
        nCuentaReg = 0
        ' Resetting the bar before clearing means a long load shows progress from zero.
        Barra.Value = 0
        Grid.Rows.Clear()
        Dim sResponsable As String = ""
        Dim sResponsableMecanico As String = ""

        If Rec.HasRows Then
            While Rec.Read
                ' A NULL name from the subquery means no matching user or employee, so the
                ' placeholder text is shown instead.
                If IsDBNull(Rec!UsuarioResponsable) Then
                    sResponsable = "SIN ASIGNAR"
                Else
                    sResponsable = Trim(Rec!UsuarioResponsable)
                End If
                If IsDBNull(Rec!MecanicoResponsable) Then
                    sResponsableMecanico = "SIN ASIGNAR"
                Else
                    sResponsableMecanico = Trim(Rec!MecanicoResponsable)
                End If

                ' The argument order must match Grid's column order. The last value, Genera, is
                ' stored raw and is not trimmed or formatted.
                Grid.Rows.Add(Trim(Rec!Caso), _
                              Trim(Rec!Prioridad), _
                              Format(Rec!FechaCreacion, "dd/MM/yyyy"), _
                              Trim(Rec!TipoCaso), _
                              UCase(Trim(Rec!Descripcion)), _
                              Trim(Rec!EstatusCaso), _
                              Trim(Rec!id_Cliente), _
                              Trim(Rec!NomCliente), _
                              Trim(sResponsable), _
                              Trim(sResponsableMecanico), _
                              Trim(Rec!ChecaVence), _
                              Format(Rec!FechaVence, "dd/MM/yyyy"), _
                               Trim(Rec!UsuarioGenera.ToString), _
                              Format(Rec!fum, "dd/MM/yyyy HH:mm:ss"), _
                              Rec!Genera)

                ' Rows.Count - 1 addresses the row just added. A type with no Case branch keeps
                ' the column's default style. SERVICIO CAMPO gets its own colour even though no
                ' filter checkbox selects it.
                Select Case Trim(Rec!TipoCaso)
                    Case "SERVICIO TALLER"
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.BackColor = Color.Orange
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.ForeColor = Color.Black
                    Case "SERVICIO CAMPO"
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.BackColor = Color.Khaki
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.ForeColor = Color.Black
                    Case "PROBLEMA"
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.BackColor = Color.Coral
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.ForeColor = Color.Black
                    Case "INFORMACION"
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.BackColor = Color.SteelBlue
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.ForeColor = Color.Black
                End Select
                ' Priority colours: ALTA red, NORMAL gold, BAJA silver. Any other value keeps the
                ' default cell style.
                Select Case Trim(Rec!Prioridad)
                    Case "ALTA"
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColPrioridad").Style.BackColor = Color.Red
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColPrioridad").Style.ForeColor = Color.Black
                    Case "NORMAL"
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColPrioridad").Style.BackColor = Color.Gold
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColPrioridad").Style.ForeColor = Color.Black
                    Case "BAJA"
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColPrioridad").Style.BackColor = Color.Silver
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColPrioridad").Style.ForeColor = Color.Black
                End Select
                ' Status is upper-cased before matching, unlike type and priority. Unknown
                ' statuses fall to Case Else and get the same white-on-black style as FINALIZADO.
                Select Case Trim(UCase(Rec!EstatusCaso))
                    Case "CANCELADO"
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.BackColor = Color.Maroon
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.ForeColor = Color.White
                    Case "ACTIVO"
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.BackColor = Color.DarkGreen
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.ForeColor = Color.White
                    Case "DETENIDO"
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.BackColor = Color.Yellow
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.ForeColor = Color.Black
                    Case "FINALIZADO"
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.BackColor = Color.White
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.ForeColor = Color.Black
                    Case Else
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.BackColor = Color.White
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.ForeColor = Color.Black
                End Select
                nCuentaReg = nCuentaReg + 1
                ' Maximum stays one above the row count, so the next increment never passes
                ' Maximum. For example, after 3 rows Maximum is 4 and Value is 3. When the loop
                ' ends, the bar is pushed to full.
                Barra.Maximum = nCuentaReg + 1
                Barra.Value = Barra.Value + 1
            End While
        End If
        Barra.Value = Barra.Maximum
        ' A trailing blank row is appended even when no case matched, so the grid always ends with
        ' one LightCyan row.
        Grid.Rows.Add("")
        Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightCyan

        ' The title shows the real record count, which excludes the trailing blank row, for
        ' example "(12) Casos Encontrados".
        Me.Text = My.Application.Info.ProductName & " (" & nCuentaReg & ") Casos Encontrados "
        Me.Cursor = Cursors.Default
        Rec.Close()
        Rec = Nothing
        cmm = Nothing
        Exit Sub
' Error path: closes the reader if one was opened, restores the cursor, fills the bar and shows
' the message. Rows added before the failure stay in the grid.
ErrorRelleno:
        If Rec IsNot Nothing Then Rec.Close()
        Rec = Nothing
        cmm = Nothing
        Me.Cursor = Cursors.Default
        Barra.Value = Barra.Maximum
        MsgBox(Err.Description, , "Error ( RellenaGrid )")
    End Sub
    ''' <summary>
    ''' Lists the article lines of every order whose movimiento equals sServicio. Only orders whose
    ''' status is 'ACTUALIZAD' inside the subquery are included, and lines are sorted by Renglon.
    ''' </summary>
    Private Sub RellenaGridPedidosArti(ByVal sServicio As String)
        Dim Rec As SqlDataReader
        Dim cmm As SqlCommand
        Dim sSql As String = ""

        On Error GoTo ErrGrid
        sSql = ""
        sSql += "  Select Renglon,Pd.Factura,Pd.Cotizacion,Pd.Pedido, Pd.Articulo,Pd.Descripcion,Estatus,"
        sSql += " Pd.Costo, Pd.PrecioVenta, Pd.ImporteCosto, Pd.ImportePrecioVenta,"
        sSql += " Pd.Iva, Pd.ImpIvacosto, Pd.ImpIvaPrecioVenta, Pd.Pedida, Pd.Recibida, Pd.Pendiente, Pd.Devuelta,"
        sSql += " Pd.SubtotalCosto, Pd.SubtotalPrecioVenta"
        sSql += " From PedidosTallerDet PD"
        sSql += " Where Pd.Pedido in (Select Pedido from PedidosTaller where movimiento ='" + sServicio.Trim.Replace("'", "''") + "' "
        sSql += " And Estatus='ACTUALIZAD')"
        sSql += " Order By Pd.Renglon Asc   "

        Cursor = Cursors.WaitCursor
        cmm = New SqlCommand(sSql, Glb_cnnServer)
        Rec = cmm.ExecuteReader
        GridArti.Rows.Clear()
        If Rec.HasRows Then
            While Rec.Read
                ' Pedido is placed before Renglon to match GridArti's column layout, not the
                ' SELECT order. Each quantity and amount is formatted to two decimals.
                GridArti.Rows.Add(Trim(Rec!Pedido), _
                                    Trim(Rec!Renglon), _
                                    Trim(Rec!Factura), _
                                    Trim(Rec!Cotizacion), _
                                    Trim(Rec!Articulo), _
                                    Trim(Rec!Descripcion), _
                                    FormatNumber(Rec!Pedida, 2), _
                                    FormatNumber(Rec!Costo, 2), _
                                    FormatNumber(Rec!PrecioVenta, 2), _
                                    FormatNumber(Rec!ImporteCosto, 2), _
                                    FormatNumber(Rec!ImportePrecioVenta, 2), _
                                    FormatNumber(Rec!Iva, 2), _
                                    FormatNumber(Rec!ImpIvacosto, 2), _
                                    FormatNumber(Rec!ImpIvaPrecioVenta, 2), _
                                    FormatNumber(Rec!SubtotalCosto, 2), _
                                    FormatNumber(Rec!SubtotalPrecioVenta, 2), _
                                    FormatNumber(Rec!Recibida, 2), _
                                    FormatNumber(Rec!Pendiente, 2), _
                                    FormatNumber(Rec!devuelta, 2))

                ' Cancelled or deleted lines get a dark red row with white text.
                If Rec!Estatus.trim.ToString.ToUpper = "CANCELADO" Or Rec!Estatus.trim.ToString.ToUpper = "ELIMINADO" Then
                    GridArti.Rows(GridArti.Rows.Count - 1).DefaultCellStyle.BackColor = Color.DarkRed
                    GridArti.Rows(GridArti.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.White
                End If
                ' This check runs after the status check. A line with zero ordered quantity
                ' therefore ends with a red background, and if it was also cancelled it keeps the
                ' white text.
                If CDec(Rec!Pedida) = 0 Then
                    GridArti.Rows(GridArti.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Red
                End If
            End While
        End If
        Rec.Close()
        Cursor = Cursors.Default
        Exit Sub
' Same cleanup as RellenaGrid: close the reader if it exists, restore the cursor, report the
' error. GridArti keeps any rows already added.
ErrGrid:
        If Rec IsNot Nothing Then Rec.Close()
        Cursor = Cursors.Default
        MsgBox(Err.Description, , "Error (RellenaGridPedidosArti)")
    End Sub
    ''' <summary>
    ''' Fills GridActividades with the calls logged for the case whose key is in FolioCaso, oldest
    ''' first by id.
    ''' </summary>
    Private Sub RellenaGridLlamadas(ByVal Caso As String)
        Dim imagen As System.Drawing.Image

        Dim sSql As String = ""
        sSql += " Select Id,          "
        sSql += " Caso,                  "
        sSql += " Fecha,               "
        sSql += " Tipo,                "
        ' Coalesce turns a call with no matching contact into "No Identificado" instead of NULL.
        sSql += " Coalesce((select Nombre From Contactos where id_contacto = L.Id_Contacto),'No Identificado') as Contacto,                "
        sSql += " Observaciones,         "
        sSql += " id_Usuario ,fum                 "
        sSql += " From Casos_Llamadas L          "
        sSql += " Where Caso = '" + Trim(FolioCaso).Replace("'", "''") + "'     "
        sSql += " Order By id                            "
        Dim cmm As New SqlCommand(sSql, Glb_cnnServer)
        ' The command runs before the Try block. A failure here leaves the cursor untouched and
        ' goes straight to the caller. Failures after this point still pass through Finally and
        ' then propagate, because there is no Catch.
        Dim Rec As SqlDataReader = cmm.ExecuteReader
        Dim nCuentaReg As Integer = 0
        Try

        Cursor = Cursors.WaitCursor
        GridActividades.Rows.Clear()
        Dim sResponsable As String = ""
        If Rec.HasRows Then
            While Rec.Read
                ' The icon depends on call direction: incoming uses image 1 and outgoing uses
                ' image 0. Other types have no branch here.
                Select Case Trim(Rec!Tipo)
                    Case "LLAMADA ENTRANTE"
                        imagen = ListaImagenes.Images(1)

                    Case "LLAMADA SALIENTE"
                        imagen = ListaImagenes.Images(0)
                End Select
                GridActividades.Rows.Add(Trim(Rec!Id), _
                                  imagen, _
                                  Trim(Rec!Tipo), _
                                  Format(Rec!Fecha, "dd/MM/yyyy"), _
                                  Trim(Rec!Contacto), _
                                  Trim(Rec!Observaciones), _
                                  Trim(Rec!Id_Usuario))
                GridActividades.Rows(GridActividades.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightPink
                nCuentaReg = nCuentaReg + 1
            End While
        End If
        ' The trailing row carries image 6 from ListaImagenes and the same LightCyan marker style
        ' as the other grids.
        GridActividades.Rows.Add("", ListaImagenes.Images(6))
        GridActividades.Rows(GridActividades.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightCyan
        Me.Text = My.Application.Info.ProductName & " (" & nCuentaReg & ") Llamadas Encontradas "
        Finally
        Me.Cursor = Cursors.Default
        Rec.Close()
        End Try
        Rec = Nothing
        cmm = Nothing
    End Sub

    ''' <summary>
    ''' Fills GridComentarios with the observations of the case in FolioCaso, oldest first by id.
    ''' Every row uses image 9, so no per-row type check is needed.
    ''' </summary>
    Private Sub RellenaGridComentarios(ByVal Caso As String)
        Dim imagen As System.Drawing.Image
        Dim sSql As String = ""
        sSql = ""
        sSql += " Select Id,          "
        sSql += " Caso,                  "
        sSql += " Fecha,               "
        sSql += " Observacion,         "
        sSql += " id_Usuario ,fum                 "
        sSql += " From Casos_Observaciones L          "
        sSql += " Where Caso = '" + Trim(FolioCaso).Replace("'", "''") + "'     "
        sSql += " Order By id                            "
        Dim cmm As New SqlCommand(sSql, Glb_cnnServer)
        ' As with calls, the reader is opened before Try. A failing query does not reach the
        ' Finally below.
        Dim Rec As SqlDataReader = cmm.ExecuteReader

        Dim nCuentaReg As Integer = 0
        Try

        Cursor = Cursors.WaitCursor
        GridComentarios.Rows.Clear()
        Dim sResponsable As String = ""
        If Rec.HasRows Then
            While Rec.Read
                imagen = ListaImagenes.Images(9)
                GridComentarios.Rows.Add(Trim(Rec!Id), _
                                  imagen, _
                                  Format(Rec!Fecha, "dd/MM/yyyy"), _
                                  Trim(Rec!Observacion), _
                                  Trim(Rec!Id_Usuario))
                GridComentarios.Rows(GridComentarios.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightPink
                nCuentaReg = nCuentaReg + 1
            End While
        End If
        ' The closing blank row reuses image 6 and the LightCyan style. The title reports only the
        ' real observations counted in the loop.
        GridComentarios.Rows.Add("", ListaImagenes.Images(6))
        GridComentarios.Rows(GridComentarios.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightCyan
        Me.Text = My.Application.Info.ProductName & " (" & nCuentaReg & ") Observaciones Encontradas "
        Finally
        ' Finally guarantees the cursor reset and reader close once the fill has started, even if
        ' adding a row throws.
        Me.Cursor = Cursors.Default
        Rec.Close()
        End Try
        Rec = Nothing
        cmm = Nothing
    End Sub
End Class
