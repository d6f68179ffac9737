' Loads service orders into the grid and lets the user start a new order or open, modify or cancel
' the selected one. RellenaGrid runs the query text from EstableceSql(1) on the shared connection
' Glb_cnnServer, adds one grid row per record and colors rows and cells by status and type. The
' modify, view and cancel handlers read the order number from the ColOrden cell of the selected
' row into sOSTaller and set AccionOS to 2, 3 or 4; the new-order handler sets 1. TraerDatosOS
' fetches one order by number, copies its fields into the edit controls and then calls
' RellenaGridBitacora. Each reader is closed on both the normal and the error path, leaving the
' connection free for the next command.
Imports System.Data.SqlClient
Imports System.Windows

Partial Public Class frmOrdenServicio
    Inherits System.Windows.Forms.Form

#Region "Variables para cada Catalogo"

#End Region

    Public Sub RellenaGrid()
        ' Any error from here jumps to Err_Renamed, which restores the cursor, closes the reader
        ' if it was opened and shows the message; rows already added before the failure stay in
        ' the grid.
        On Error GoTo Err_Renamed
        Dim sSel As String = ""
        sSel = EstableceSql(1)
        Dim xComando As SqlCommand = New SqlCommand(sSel, Glb_cnnServer)        'Crear instruccion de SQL
        ' @Filtro is bound only when the filter box holds non-blank text, and the value is trimmed
        ' first.
        If TxtFiltro.Text.Trim.Length > 0 Then xComando.Parameters.AddWithValue("@Filtro", TxtFiltro.Text.Trim)
        Dim xRegistros As SqlDataReader = xComando.ExecuteReader()     'Crear lector de informacion
        Dim xNoReg As Integer = 0

        Me.Cursor = Cursors.WaitCursor
        ' Clearing before reading makes each call replace the grid contents instead of appending
        ' to them.
        Grid.Rows.Clear() ' Limpia las Filas del DGV

        Dim cAccion As String = ""

        Dim cId_OTaller As String = ""
        Dim cOS_Taller As String = ""
        Dim cEstatus As String = ""
        Dim cEvidencia As String = ""


        Barra.Value = 0

        If xRegistros.HasRows = True Then 'Evalua si la cadena Sql trajo regs
            'La cadena Sql trajo informacion
            'Lee los registros devueltos en ejecucion de la tabla donde apunta la sentencia_SELECT_Sql
            While xRegistros.Read()
                ' Value and Maximum grow together: after the first row xNoReg is 1, Maximum is
                ' raised to 1 and Value set to 1; the next row sets Value back to 1 and the end of
                ' the loop moves both to 2. Raising Maximum before Value keeps Value inside the
                ' bar's allowed range.
                Barra.Value = xNoReg 'Activa o actualiza la gráfica de progreso 
                cAccion = Trim(xRegistros.Item("TempAccion")).ToUpper

                ' Only a database NULL leaves the text blank; any other value, even an empty one,
                ' shows "Ver Evidencia".
                If IsDBNull(xRegistros.Item("Evidencia")) Then
                    cEvidencia = ""
                Else
                    cEvidencia = "Ver Evidencia"
                End If

                ' Values are positional and must follow the grid's column order; ColTipo and
                ' ColEstatus are addressed by name below. The last value is the raw Evidencia
                ' column, DBNull included.
                Grid.Rows.Add(Trim(cAccion),
                              Trim(xRegistros.Item("Orden")), Trim(xRegistros.Item("Tipo")).ToUpper,
                              Format(xRegistros.Item("Fecha"), "dd/MM/yyyy"), xRegistros.Item("Id_Empleado"),
                              Trim(xRegistros.Item("Nombre")), Trim(xRegistros.Item("Caso")), cEvidencia, Trim(xRegistros.Item("MovimientoTaller")),
                              Trim(xRegistros.Item("Estatus")), Trim(xRegistros.Item("Id_Cliente")), Trim(xRegistros.Item("Cliente")),
                              Trim(xRegistros.Item("Concepto")), Trim(xRegistros.Item("Renglones")), Trim(xRegistros.Item("Horas")), Trim(xRegistros.Item("PedidoTaller")),
                              xRegistros.Item("Evidencia"))
                ' Whole-row colors are set for five status values, matched after trimming and
                ' upper-casing; any other status keeps the grid's default colors.
                If Trim(xRegistros.Item("Estatus")).ToString.ToUpper = "CAPTURA" Then
                    Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = System.Drawing.Color.LightGray
                    Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.ForeColor = System.Drawing.Color.DarkBlue
                Else
                    If Trim(xRegistros.Item("Estatus")).ToString.ToUpper = "EJECUCION" Then
                        Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = System.Drawing.Color.LightGreen
                        Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.ForeColor = System.Drawing.Color.DarkGreen
                    Else
                        If Trim(xRegistros.Item("Estatus")).ToString.ToUpper = "COMPROBACION" Then
                            Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = System.Drawing.Color.LightYellow
                            Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.ForeColor = System.Drawing.Color.Black
                        Else
                            If Trim(xRegistros.Item("Estatus")).ToString.ToUpper = "FINALIZADO" Then
                                Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = System.Drawing.Color.LightSteelBlue
                                Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.ForeColor = System.Drawing.Color.DarkBlue
                            Else
                                If Trim(xRegistros.Item("Estatus")).ToString.ToUpper = "CANCELADO" Then
                                    Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = System.Drawing.Color.Red
                                    Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.ForeColor = System.Drawing.Color.White
                                End If
                            End If
                        End If
                    End If
                End If
                'Cambiar color en columna de ColTipo 
                If Trim(xRegistros.Item("Tipo")).ToUpper = "FACTURABLE" Then
                    ' Only the ColTipo cell is recolored here, for eight known types. A cell style
                    ' overrides the row's default style, so the other cells keep the status colors
                    ' and an unknown type keeps the row colors.
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.BackColor = System.Drawing.Color.SaddleBrown
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.ForeColor = System.Drawing.Color.White
                Else
                    If Trim(xRegistros.Item("Tipo")).ToUpper = "GARANTIA" Then
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.BackColor = System.Drawing.Color.DarkSlateGray
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.ForeColor = System.Drawing.Color.White
                    Else
                        If Trim(xRegistros.Item("Tipo")).ToUpper = "REPROCESO" Then
                            Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.BackColor = System.Drawing.Color.LightSeaGreen
                            Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.ForeColor = System.Drawing.Color.Black
                        Else
                            If Trim(xRegistros.Item("Tipo")).ToUpper = "CONCESION" Then
                                Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.BackColor = System.Drawing.Color.LightCoral
                                Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.ForeColor = System.Drawing.Color.Black
                            Else
                                If Trim(xRegistros.Item("Tipo")).ToUpper = "PROPIO" Then
                                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.BackColor = System.Drawing.Color.Yellow
                                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.ForeColor = System.Drawing.Color.Black
                                Else
                                    If Trim(xRegistros.Item("Tipo")).ToUpper = "PDI" Then
                                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.BackColor = System.Drawing.Color.MediumAquamarine
                                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.ForeColor = System.Drawing.Color.White
                                    Else
                                        If Trim(xRegistros.Item("Tipo")).ToUpper = "LIMPIEZA" Then
                                            Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.BackColor = System.Drawing.Color.OliveDrab
                                            Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.ForeColor = System.Drawing.Color.White
                                        Else
                                            If Trim(xRegistros.Item("Tipo")).ToUpper = "CAPACITACION" Then
                                                Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.BackColor = System.Drawing.Color.LimeGreen
                                                Grid.Rows(Grid.Rows.Count - 1).Cells("ColTipo").Style.ForeColor = System.Drawing.Color.White
                                            End If
                                        End If
                                    End If
                                End If
                            End If

                        End If
                    End If
                End If
                'Cambiar color en columna de estatus
                If Trim(xRegistros.Item("estatus")).ToUpper = "CAPTURA" Then
                    ' The ColEstatus cell overrides the row colors for four statuses. For example
                    ' a COMPROBACION row is light yellow with black text but its status cell is
                    ' light coral with white text; CANCELADO has no cell override, so its cell
                    ' stays red with white text.
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.BackColor = System.Drawing.Color.LightYellow
                    Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.ForeColor = System.Drawing.Color.DarkBlue
                Else
                    If Trim(xRegistros.Item("estatus")).ToUpper = "EJECUCION" Then
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.BackColor = System.Drawing.Color.LawnGreen
                        Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.ForeColor = System.Drawing.Color.White
                    Else
                        If Trim(xRegistros.Item("estatus")).ToUpper = "COMPROBACION" Then
                            Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.BackColor = System.Drawing.Color.LightCoral
                            Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.ForeColor = System.Drawing.Color.White
                        Else
                            If Trim(xRegistros.Item("estatus")).ToUpper = "FINALIZADO" Then
                                Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.BackColor = System.Drawing.Color.White
                                Grid.Rows(Grid.Rows.Count - 1).Cells("ColEstatus").Style.ForeColor = System.Drawing.Color.Maroon
                            End If
                        End If
                    End If
                End If

                xNoReg += 1
                Barra.Maximum = Barra.Value + 1
                Barra.Value = Barra.Value + 1
            End While
        End If


        Me.Cursor = Cursors.Default
        ' The title shows the count of rows read, e.g. three records give "(3) Documentos
        ' Encontrados".
        Me.Text = My.Application.Info.ProductName & " (" & xNoReg & ") Documentos Encontrados "

        ' Closing the reader here, and in the error path, releases the shared connection for the
        ' next command.
        xRegistros.Close()
        xRegistros = Nothing
        xComando = Nothing
        Exit Sub
Err_Renamed:
        Me.Cursor = Cursors.Default
        If xRegistros IsNot Nothing Then xRegistros.Close()
        xComando = Nothing
        xRegistros = Nothing
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( RellenaGrid )")
        Exit Sub
    End Sub

    Private Sub BtnExportarAExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnExportarAExcel.Click
        ' Nothing is exported unless the user answers Yes; ExportaraExcel receives the grid as
        ' shown, including its current filter results.
        If MsgBox("Deseas exportar la informacion mostrada en el Grid a Microsoft Excel", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exportar a Excel") = MsgBoxResult.Yes Then
            Me.Cursor = Cursors.WaitCursor
            Call ExportaraExcel(Grid, Me, "")
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub CmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalir.Click
        ' Reset runs before the form closes, so the edit controls are cleared first.
        Call Reset()
        Me.Close()

    End Sub

    Private Sub cmdNuevo_Click(sender As Object, e As EventArgs) Handles cmdNuevo.Click
        ' AccionOS takes 1 for new, 2 for modify, 3 for view and 4 for cancel across these
        ' handlers.
        AccionOS = 1
        Call DesActivaAcciones()
        Call ActivaOpciones()
        Call ActivaControles()

        ' The resets come after the controls are enabled, so the new document starts from empty
        ' values in enabled fields.
        Call Reset()
        Call resetArticulo()
        Call ResetTABS()

        DpFecha.Focus()
        Me.Text = My.Application.Info.ProductName & " ( Nuevo DOCUMENTO )"
    End Sub

    Private Sub cmdModificar_Click(sender As Object, e As EventArgs) Handles cmdModificar.Click
        ' The guard only checks that the grid is not empty; the row used is the one holding
        ' CurrentCell.
        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", vbInformation, "Celda Invalida")
            Exit Sub
        End If
        AccionOS = 2
        Call Reset()
        sOSTaller = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColOrden").Value.ToString

        ' The status is read from the database, not from the grid cell, so a change made since the
        ' last refresh is seen here.
        sEstatusOSTaller = DameValorOrdenServicio(sOSTaller, "Estatus")
        ' Only CAPTURA or COMPROBACION pass, ignoring case and surrounding spaces.
        If UCase(Trim(sEstatusOSTaller)) <> "CAPTURA" And UCase(Trim(sEstatusOSTaller)) <> "COMPROBACION" Then
            MsgBox("El Documento Seleccionado : " & Trim(sOSTaller) & " No Presenta un Estatus de Captura, no es Posible Modificarlo", MsgBoxStyle.Critical, "Estatus Incorrecto")
            Exit Sub
        End If

        If TraerDatosOS(sOSTaller) = True Then
            Call DesActivaAcciones()
            Call ActivaOpciones()
            Call ActivaControles()
            ' Calling the combo handler directly applies its type-dependent behavior after
            ' TraerDatosOS has set cboTipoOS.Text.
            Call cboTipoOS_SelectedIndexChanged(sender, e)
            Call ResetTABS()
            Me.Text = My.Application.Info.ProductName & " ( Modificar Documento )"
        Else
            MsgBox("El Documento Seleccionado No Se Localizo, Refresca Datos e Intenta de Nuevo", MsgBoxStyle.Critical, "DOCUMENTO no Localizado")
        End If
    End Sub

    Private Sub cmdConsultar_Click(sender As Object, e As EventArgs) Handles cmdConsultar.Click

        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", vbInformation, "Celda Invalida")
            Exit Sub
        End If
        AccionOS = 3
        ' Unlike modify, there is no Reset and no status check, so an order with any status can be
        ' viewed.
        sOSTaller = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColOrden").Value.ToString


        If TraerDatosOS(sOSTaller) = True Then
            ' Controls are disabled so the loaded order is shown read-only.
            Call DesActivaControles()
            Call ActivaOpciones()
            Call DesActivaAcciones()
            Call ResetTABS()
            Me.Text = My.Application.Info.ProductName & " ( Consultando DOCUMENTO )"
        Else
            MsgBox("El DOCUMENTO Seleccionado no se localizo, refresca los datos e intenta de nuevo", MsgBoxStyle.Critical, "DOCUMENTO no Localizado")
        End If
    End Sub

    Private Sub cmdEliminar_Click(sender As Object, e As EventArgs) Handles cmdEliminar.Click
        Dim fila As Integer
        AccionOS = 4
        On Error GoTo Err_Renamed

        ' Errors on this path, including a missing current row, go to Err_Renamed and show the
        ' message.
        fila = Grid.CurrentRow.Index
        If fila < 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", vbInformation, "Celda Invalida")
            Exit Sub
        End If
        sOSTaller = Grid.Rows(fila).Cells("ColOrden").Value

        ' The status is fetched before asking for confirmation, so it reflects the database at
        ' click time.
        Dim estatus As String = DameValorOrdenServicio(sOSTaller, "Estatus")

        If MsgBox("Deseas Cancelar  la Orden de Servicio : " & Trim(sOSTaller) & " ?", vbQuestion + vbYesNo, "Confirmar") = vbNo Then Exit Sub

        ' Only an order not yet CANCELADO is passed to TAL_SP_CancelarOrdenServicio, and the grid
        ' is refreshed only when that call returns True.
        If estatus.Trim.ToUpper <> "CANCELADO" Then
            If TAL_SP_CancelarOrdenServicio(sOSTaller.Trim) Then
                MsgBox("La Orden de Servicio se cancelo satisfactoriamente ", vbExclamation, "Atencion")
                Call RellenaGrid()
            End If
        Else
            If estatus.Trim.ToUpper = "CANCELADO" Then
                MsgBox("La Requisicion ya ha sido  CANCELADA ", vbExclamation, "Estatus Incorrecto")
            End If
        End If

        Exit Sub
Err_Renamed:
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( Cancelar Orden de Servicio )")
        Exit Sub
    End Sub

    Public Function TraerDatosOS(Orden As String) As Boolean
        Dim sSel As String = ""
        Dim xComando As SqlCommand
        Dim xRegistros As SqlDataReader
        On Error GoTo Err_Renamed
        ' iOpcEx1 stays 0 unless a row is loaded, when it becomes 1.
        iOpcEx1 = 0
        sSel &= " SELECT "
        sSel &= " S.Orden,S.Tipo,S.Fecha,S.id_empleado,E.Nombre  , S.Evidencia,"
        ' Coalesce turns missing optional values into an empty string, or 0 for the case folio, so
        ' the Trim calls and text assignments below receive text instead of DBNull.
        sSel &= " Coalesce(S.FolioCaso,0) Caso, Coalesce(R.Concepto,'') as Asunto,"
        sSel &= " Coalesce(S.MovimientoTaller,'') as MovimientoTaller,S.estatus,Coalesce(M.id_cliente,'') as Id_Cliente,"
        sSel &= " Coalesce(R.Id_Maquinaria,'')Id_Maquinaria ,Coalesce(M.Serie,'')Serie,"
        sSel &= " Coalesce(C.nombre,'') as Cliente,s.concepto,S.renglones,s.horas,S.PedidoTaller, "
        sSel &= " Coalesce(Ma.marca,'')marca,Coalesce(Tm.TipoMaquinaria,'')TipoMaquinaria ,Coalesce(Mo.Modelo,'') Modelo ,"
        sSel &= " Coalesce(s1.Id_Sucursal,'') as sucursal_taller,Coalesce(s2.Id_Sucursal,'') as sucursal_proveedor,S.PedidoTaller "
        sSel &= " FROM OrdenesServicio S"
        ' The inner joins require a matching company and employee; without them no row returns and
        ' the function gives False.
        sSel &= " inner join Gob_empresas E1 on S.id_empresa = E1.id_empresa "
        sSel &= " inner join Nom_Empleados E on S.id_empleado = E.Id_Empleado "
        ' Left joins let an order without a reception, machine, client, brand, model or type still
        ' load, with those fields empty.
        sSel &= " left join RecepcionMaquinaria R on S.MovimientoTaller=R.Movimiento "
        sSel &= " left join Maquinaria M on R.Id_Maquinaria =M.Id_Maquinaria "
        sSel &= " left join clientes C on M.Id_cliente =C.id_cliente "
        sSel &= " left join Marcas Ma on Ma.id_marca=M.id_marca"
        sSel &= " left join ModeloMaquinaria Mo on Mo.Id_Modelo =M.Id_Modelo "
        sSel &= " left join TipoMaquinaria  Tm on Tm.id_tipomaquinaria=Mo.Id_TipoMaquinaria "
        ' S1 and S2 have the same shape: each maps a branch id stored on the reception to
        ' Id_Sucursal, limited to the order's company, one for the workshop and one for the
        ' supplier.
        sSel &= " left join (Select R.Id_Empresa,S.id,R.Clave,S.id_sucursal  "
        sSel &= " From "
        sSel &= " Gob_Rel_DirEmpSuc R inner join Gob_Sucursales S on R.Id_Sucursal =S.id_sucursal)S1"
        sSel &= " ON S1.Id  = R.Id_sucursal_Taller and S1.Id_Empresa=E1.Id_empresa"
        sSel &= " left join (Select R.Id_Empresa,S.id,R.Clave,S.id_sucursal  "
        sSel &= " From "
        sSel &= " Gob_Rel_DirEmpSuc R inner join Gob_Sucursales S on R.Id_Sucursal =S.id_sucursal)S2"
        sSel &= " ON S2.Id = R.Id_sucursal_Proveedor  and S2.Id_Empresa=E1.Id_empresa"
        sSel &= " Where s.orden = @Orden"


        xComando = New SqlCommand(sSel, Glb_cnnServer)        'Crear instruccion de SQL
        ' The order number is trimmed before binding, matching the trimmed values shown in the
        ' grid.
        xComando.Parameters.AddWithValue("@Orden", Trim(Orden))
        xRegistros = xComando.ExecuteReader()       'Crear lector de informacion
        ' The result stays False unless the reader has rows.
        TraerDatosOS = False

        If xRegistros.HasRows = True Then 'Evalua si la cadena Sql trajo regs
            'La cadena Sql trajo registros en los cuales basarnos
            While xRegistros.Read() '================= Barrido de Informacion obtenido
                DpFecha.Value = Format(xRegistros!Fecha, "dd/MM/yyyy")
                txtMovimiento.Text = Trim(xRegistros!Orden) 'Movimiento de Servicio de Taller
                TxtConcepto.Text = xRegistros!Concepto.ToString.Trim
                TxtId_Empleado.Text = Trim(xRegistros!id_empleado)
                TxtNomEmpleado.Text = Trim(xRegistros!Nombre)
                ' Client id and name are joined with a dash, e.g. id 15 and name ABC give
                ' "15-ABC".
                lblCliente.Text = Trim(xRegistros("id_cliente")) & "-" & Trim(xRegistros!cliente)

                TxtTotRenglones.Text = Trim(xRegistros!Renglones) 'Total de renglones
                Txt_E_TotHorasR.Text = Trim(xRegistros!Horas) 'Total de horas
                cboTipoOS.Text = xRegistros!Tipo

                lblServicioTaller.Text = Trim(xRegistros!MovimientoTaller) 'Movimiento de Recepcion de Maquinaria 
                lblCaso.Text = Trim(xRegistros!Caso) 'Numero de caso relacionado
                lblAsuntoCaso.Text = Trim(xRegistros!Asunto) 'Concepto/Asunto del Numero de caso
                'Estableciendo los campos de referencias cruzadas
                TxtId_Maquinaria.Text = xRegistros!Id_Maquinaria
                TxtMarca.Text = xRegistros!Marca
                TxtModelo.Text = xRegistros!Modelo
                txtSerie.Text = xRegistros!Serie
                TxtTipoMaquinaria.Text = xRegistros!TipoMaquinaria

                txtSucursal.Text = xRegistros!sucursal_proveedor
                txtTaller.Text = xRegistros!sucursal_taller

                ' This second assignment replaces the first with trimmed, upper-cased text,
                ' matching the upper-case types used for coloring in RellenaGrid.
                cboTipoOS.Text = xRegistros!Tipo.ToString.Trim.ToUpper
                lblPedidoMO.Text = Trim(xRegistros!PedidoTaller)
                ' DBNull.ToString gives an empty string, so a NULL image is skipped and the
                ' picture box keeps its current image; otherwise the bytes go through
                ' ByteArrayToImage and are stretched to fit.
                If xRegistros!Evidencia.ToString.Trim.Length > 0 Then
                    pbEvidencia.Image = ByteArrayToImage(xRegistros!Evidencia)
                    pbEvidencia.SizeMode = PictureBoxSizeMode.StretchImage
                End If
            End While
            TraerDatosOS = True
            iOpcEx1 = 1
            ' RellenaGridBitacora runs only after a successful load, with iOpcEx1 already 1.
            Call RellenaGridBitacora()
        End If
        xRegistros.Close()
        xComando = Nothing
        xRegistros = Nothing
        Exit Function
Err_Renamed:
        If xRegistros IsNot Nothing Then xRegistros.Close()
        xComando = Nothing
        xRegistros = Nothing
        ' On error the result is False, so the calling handlers also report the order as not found
        ' after this message.
        TraerDatosOS = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( TraerDatosOS )")
    End Function

End Class
