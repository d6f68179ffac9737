' Loads, shows and saves machinery movements (entries and exits) for the current company, using
' SQL Server through the shared connection Glb_cnnServer. RellenaGrid builds a filtered query from
' the filter controls and paints one grid row per movement. cmdConsultar takes the selected row's
' movement, loads its details with TraerDatos and switches the form to consult mode (iAccionMovMaq
' = 3). CmdAceptar reads iAccionMovMaq (1 insert, 2 update), validates the detail controls, packs
' them into a positional string array for the insert or update routine, and then resets the form.
' Each reader is closed on success and in its error handler, so the shared connection is free for
' the next query.
Imports System.Data.SqlClient
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Rebar
Partial Public Class FrmMovimientosMaquinaria
    Inherits System.Windows.Forms.Form

    '********************************************************************************************************************************
    ' Nombre:       FrmMovimientosMaquinaria
    ' Descripción:  Este Formulario permitira realizar todas las funciones de los movimientos de Maquinaria
    '               (Entrada, Salida por Ventas, Salidas por Renta y Prestamo) que incluso seran afectados por Operaciones del Taller
    ' Fecha:        Miércoles 17 de Abril del 2019
    '********************************************************************************************************************************

#Region "Declaraciones"
#End Region

    ''' <summary>
    ''' Re-runs the list query with whatever filters are currently set; nothing is cached between
    ''' refreshes.
    ''' </summary>
    Private Sub cmdRefrescar_Click(sender As Object, e As EventArgs) Handles cmdRefrescar.Click
        RellenaGrid()
    End Sub

    ''' <summary>
    ''' Builds the SQL text step by step, adding a WHERE clause and its parameter only for each
    ''' filter that has a value. It then rebuilds the whole grid from the reader and writes the row
    ''' count into the form title. Any runtime error jumps to ErrorLLenado, which closes the reader
    ''' and restores the cursor.
    ''' </summary>
    Private Sub RellenaGrid()
        On Error GoTo ErrorLLenado
        Dim sSql As String
        Dim lstParametros As New List(Of SqlParameter)
        sSql = " Select Mov.Movimiento,Case When Mov.Entrada_Salida ='E' then 'ENTRADA' ELSE 'SALIDA' END AS E_S, "
        sSql += " Mov.TipoMovimiento, Mov.Referencia, Mov.Estatus, Mov.Fecha, Mov.Concepto, Mov.Id_Maquinaria,"
        sSql += " Mar.Marca, Mo.Modelo, T.TipoMaquinaria, Maq.Serie,Mov.Id_Usuario ,Mov.Fum "
        sSql += " From MovimientosMaquinaria Mov"
        sSql += " inner join Maquinaria Maq on Mov.Id_Maquinaria=Maq.Id_Maquinaria "
        sSql += " inner join Marcas Mar on Mar.Id_Marca =Maq.Id_Marca "
        sSql += " inner join ModeloMaquinaria Mo on Mo.Id_Modelo=Maq.id_modelo"
        sSql += " inner join TipoMaquinaria T on T.Id_TipoMaquinaria =Mo.Id_TipoMaquinaria "
        sSql += " Where   Mov.ID_EMPRESA = @Empresa"
        ' The company filter is always applied, so only movements of Glb_Id_Empresa are listed.
        lstParametros.Add(New SqlParameter With {.ParameterName = "@Empresa", .Value = Glb_Id_Empresa})
        '*************************Filtros***********************************
        If TxtSerieFiltro.Text.Trim.Length > 0 Then
            ' Serie matches anywhere in the text. For example, "45" finds both "A45B" and "4500".
            sSql += " And MAQ.Serie like '%' + @Serie + '%'"
            lstParametros.Add(New SqlParameter With {.ParameterName = "@Serie", .Value = TxtSerieFiltro.Text.Trim})
        End If
        If Trim(CboEstatusConsulta.Text) <> "TODOS" And Len(Trim(CboEstatusConsulta.Text)) > 0 Then
            sSql += " And MOV.Estatus = @Estatus"
            lstParametros.Add(New SqlParameter With {.ParameterName = "@Estatus", .Value = CboEstatusConsulta.Text})
        End If
        ' A SelectedValue of 0 means no brand is chosen and no brand filter is added. Type and
        ' model below follow the same rule.
        If CboMarcaFiltro.SelectedValue <> 0 AndAlso CboMarcaFiltro.SelectedValue.ToString.Trim.Length > 0 Then
            sSql += " And MAR.id_marca = @Marca"
            lstParametros.Add(New SqlParameter With {.ParameterName = "@Marca", .Value = CboMarcaFiltro.SelectedValue})
        End If
        If CboTipoFiltro.SelectedValue <> 0 Then
            sSql += " And T.id_TipoMaquinaria = @TipoMaquinaria"
            lstParametros.Add(New SqlParameter With {.ParameterName = "@TipoMaquinaria", .Value = CboTipoFiltro.SelectedValue})
        End If
        If CboModeloFiltro.SelectedValue <> 0 Then
            sSql += " And MO.id_modelo = @Modelo"
            lstParametros.Add(New SqlParameter With {.ParameterName = "@Modelo", .Value = CboModeloFiltro.SelectedValue})
        End If
        '********************Fechas en el SQL 
        sSql += " and ("
        ' The start and end dates are written straight into the SQL as 'yyyy/MM/dd 00:00:00'
        ' through 'yyyy/MM/dd 23:59:59', so both end days are included in full.
        sSql += " ( Mov.Fecha >= '" & Format(DpFechaIni.Value, "yyyy/MM/dd") & " 00:00:00'"
        sSql += " And Mov.Fecha <= '" & Format(DpFechaFin.Value, "yyyy/MM/dd") & " 23:59:59'"
        ' AND binds tighter than OR inside the brackets, so the condition reads (date in range) OR
        ' status CAPTURA. Movements still in capture are therefore listed whatever dates are
        ' chosen.
        sSql += " OR Mov.Estatus='CAPTURA' ))"
        If Len(Trim(txtMovFiltro.Text)) > 0 Then
            ' There is only a leading wildcard, so this matches movement numbers that end with the
            ' typed text. For example, "12" finds "000112" but not "1200".
            sSql += " And MOV.movimiento like '%' + @MovFiltro"
            lstParametros.Add(New SqlParameter With {.ParameterName = "@MovFiltro", .Value = txtMovFiltro.Text})
        End If
        ' Sorting by movement keeps the grid order stable between refreshes.
        sSql += " Order By MOV.Movimiento "
        ' ExecuteReader needs Glb_cnnServer to be open already; this method never opens it.
        Dim cmd As New SqlCommand(sSql, Glb_cnnServer)
        cmd.Parameters.AddRange(lstParametros.ToArray())
        Dim drd As SqlDataReader = cmd.ExecuteReader()
        Dim iContador As Integer = 0
        Dim Estado As String
        With Me
            .Cursor = Cursors.WaitCursor

            'Inicializamos Grid 
            If Grid.Rows.Count >= 0 Then
                ' Old rows are removed before the new ones are added, so a refresh never appends
                ' duplicates.
                Grid.Rows.Clear()
            End If

            'Configuramos Grid
            If drd.HasRows Then
                While drd.Read
                    ' Rows still in CAPTURA get "ACTUALIZAR" in the first column, marking them as
                    ' still editable.
                    If drd.Item("Estatus") = "CAPTURA" Then
                        Estado = "ACTUALIZAR"
                    Else
                        Estado = ""
                    End If
                    'Agregamos el Registro
                    Grid.Rows.Add(Estado, Trim(drd.Item("Movimiento")), Trim(drd.Item("E_S")), Trim(drd.Item("TipoMovimiento")), Trim(drd.Item("Referencia")), Trim(drd.Item("Estatus")), Format(drd.Item("Fecha"), "dd/MM/yyyy"), Trim(drd.Item("Concepto")), Trim(drd.Item("Id_Maquinaria")), Trim(drd.Item("TipoMaquinaria")), Trim(drd.Item("Marca")), Trim(drd.Item("Modelo")), Trim(drd.Item("Serie")), Format(drd.Item("fum"), "dd/MM/yyyy HH:mm:ss"), drd.Item("Id_Usuario"))
                    ' Every new row starts white on black, so the colours below always begin from
                    ' the same base.
                    .Grid.Rows(.Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.White
                    .Grid.Rows(.Grid.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Black
                    '************Segun la entrada o salida comparamos las diferentes opciones en Colores
                    Select Case Trim(UCase(drd.Item("E_S")))
                        Case "ENTRADA"
                            .Grid.Rows(.Grid.Rows.Count - 1).Cells(0).Style.BackColor = Color.LightGreen
                            .Grid.Rows(.Grid.Rows.Count - 1).Cells(1).Style.BackColor = Color.LightGreen
                            .Grid.Rows(.Grid.Rows.Count - 1).Cells(2).Style.BackColor = Color.Green
                            .Grid.Rows(.Grid.Rows.Count - 1).Cells(2).Style.ForeColor = Color.White
                            .Grid.Rows(.Grid.Rows.Count - 1).Cells(3).Style.BackColor = Color.White
                        Case "SALIDA"
                            .Grid.Rows(.Grid.Rows.Count - 1).Cells(0).Style.BackColor = Color.LightSalmon
                            .Grid.Rows(.Grid.Rows.Count - 1).Cells(1).Style.BackColor = Color.LightSalmon
                            .Grid.Rows(.Grid.Rows.Count - 1).Cells(2).Style.BackColor = Color.DarkSalmon
                            .Grid.Rows(.Grid.Rows.Count - 1).Cells(2).Style.ForeColor = Color.White
                            .Grid.Rows(.Grid.Rows.Count - 1).Cells(3).Style.BackColor = Color.White
                    End Select
                    '************Segun el estatus comparamos las diferentes opciones en Colores
                    Select Case Trim(UCase(drd.Item("Estatus")))
                        Case "CANCELADO"
                            .Grid.Rows(.Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Black
                            .Grid.Rows(.Grid.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Red
                        Case "CAPTURA"
                            .Grid.Rows(.Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
                            .Grid.Rows(.Grid.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.DarkBlue
                    End Select
                    ' Counts the rows actually added; the title shows this count, and it is zero
                    ' when the reader is empty.
                    iContador = iContador + 1
                End While
            End If

            'Mensaje de Finalizacion
            .Text = My.Application.Info.ProductName & " (" & iContador & ") Registros Encontrados "
            .Cursor = Cursors.Default
            ' SqlClient allows only one open reader per connection unless multiple active result
            ' sets are enabled. The reader is closed here so TraerDatos and later refreshes can
            ' use Glb_cnnServer.
            drd.Close()
            drd = Nothing
            cmd = Nothing
        End With
        Exit Sub
ErrorLLenado:
        ' drd is Nothing if the error happened before ExecuteReader returned, so it is closed only
        ' when it exists.
        If Not drd Is Nothing Then drd.Close()
        drd = Nothing
        cmd = Nothing
        Me.Cursor = Cursors.Default
        MsgBox(Err.Description, vbOKOnly, "Error (RellenaGrid)")
    End Sub

    ''' <summary>
    ''' Stretches the tab control to the form height minus the action frame and a 40-pixel margin.
    ''' The grid then fills the tab minus the filter frame and another 40 pixels. Sizing errors are
    ''' ignored.
    ''' </summary>
    Private Sub FrmMovimientosMaquinaria_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        On Error Resume Next
        SSTab.Height = Me.Height - FrameAcciones.Height - 40
        Grid.Height = SSTab.Height - FrameConsultas.Height - 40
    End Sub

    ''' <summary>
    ''' Uses the row of the grid's current cell, not a checked row. Its movement, type and reference
    ''' are stored in form-level variables that the other handlers and the title text read.
    ''' </summary>
    Private Sub cmdConsultar_Click(sender As Object, e As EventArgs) Handles cmdConsultar.Click
        If Grid.Rows.Count >= 1 Then
            ' Mode 3 means consulting. CmdAceptar validates and saves only in modes 1 and 2, so
            ' Accept does not save anything while in this mode.
            iAccionMovMaq = 3
            sMovimiento = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColMovimiento").Value.ToString
            sTipoMovimiento = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColTipoMovto").Value.ToString
            sReferencia = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColReferencia").Value.ToString
            'Consultamos la entrada o salida de Maquinaria
            If TraerDatos(sMovimiento) Then
                ' Options are enabled, edit controls are disabled and the tabs are reset only
                ' after the data loaded. A failed lookup leaves the form unchanged and asks the
                ' user to refresh.
                ActivaOpciones()
                DesActivaControles()
                ResetTABS()
                Me.Text = My.Application.Info.ProductName & "( Consultando Informacion de " & sTipoMovimiento & " " & sReferencia & " con Movimiento " & sMovimiento & ")"
            Else
                MsgBox("El Registro de " & sTipoMovimiento & " " & sReferencia & " con Movimiento " & sMovimiento & " No Ha Sido Localizada, Refresca Los Datos", vbCritical, "Registro no Localizado")
            End If
        Else
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", vbInformation, "Celda Invalida")
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Loads one movement, joined to its machinery, brand, model, type and the machinery's client,
    ''' into the detail controls. It returns True when at least one row was found, and False when
    ''' none was found or on any error. Nullable text columns are wrapped in Coalesce so Trim
    ''' receives an empty string instead of DBNull.
    ''' </summary>
    Private Function TraerDatos(ByVal sMOV As String) As Boolean
        On Error GoTo ErrorDatos
        Dim sSql As String = ""
        sSql += "  Select Mov.Movimiento,Case When Mov.Entrada_Salida ='E' then 'ENTRADA' ELSE 'SALIDA' END AS E_S,Maq.ID_CLIENTE,"
        sSql += "  C.Nombre ,"
        sSql += "  Mov.TipoMovimiento,Coalesce( Mov.Solicita,'') as Solicita, Coalesce(Mov.Autoriza,'') as Autoriza, Coalesce(Mov.Entrego,'') as Entrego, Mov.concepto,Mov.comentarios,"
        '*********2022-01-13
        sSql += "  Coalesce(Mov.Referencia,'') as Referencia, Mov.Estatus, Mov.Fecha,"
        sSql += "  Mov.Id_Maquinaria, Mar.Marca, Mo.Modelo, T.TipoMaquinaria, Coalesce(Maq.Serie,'') as Serie, Coalesce(Maq.SerieMotor,'') as SerieMotor, Coalesce(Maq.SerieTransmision,'' ) as SerieTransmision,"
        '*****************29-11-2021
        sSql += "  Coalesce(Mov.SerieCheckList,'') as SerieCheckList,Coalesce(Mov.FolioCheckList,'') as FolioCheckList, Mov.Id_Usuario, Mov.Fum"
        sSql += "  From MovimientosMaquinaria Mov "
        sSql += "  inner join Maquinaria Maq on Mov.Id_Maquinaria=Maq.Id_Maquinaria  "
        sSql += "  inner join Marcas Mar on Mar.Id_Marca =Maq.Id_Marca  "
        sSql += "  inner join ModeloMaquinaria Mo on Mo.Id_Modelo=Maq.id_modelo "
        sSql += "  inner join TipoMaquinaria T on T.Id_TipoMaquinaria =Mo.Id_TipoMaquinaria  "
        sSql += "  inner join Clientes C on C.Id_Cliente =Maq.Id_Cliente "
        sSql += "  Where   Mov.ID_EMPRESA = @Empresa "
        ' The movement number and company are the lookup key. If several rows come back, they are
        ' read in movement and machinery order and the controls keep the last row's values.
        sSql += "  and mov.Movimiento = @Movimiento"
        sSql += "  Order By MOV.MOVIMIENTO,MOV.ID_MAQUINARIA"

        Dim cmd As New SqlCommand(sSql, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Empresa", Glb_Id_Empresa)
        cmd.Parameters.AddWithValue("@Movimiento", sMOV)
        ' Uses the same shared connection as RellenaGrid, which works because that method has
        ' already closed its reader.
        Dim drd As SqlDataReader = cmd.ExecuteReader()
        Dim iContador As Integer = 0
        If drd.HasRows Then
            While drd.Read
                iContador = iContador + 1
                'Entrada Salida de Servicio
                With Me
                    .TxtSolicita.Text = Trim(drd.Item("Solicita"))
                    .txtAutoriza.Text = Trim(drd.Item("Autoriza"))
                    '***Informacion Cliente
                    .TxtConcepto.Text = Trim(drd.Item("Concepto"))
                    .TxtComentarios.Text = Trim(drd.Item("Comentarios"))
                    ' The query returns "ENTRADA"/"SALIDA", matching the combo items, and
                    ' CmdAceptar later cuts this back to its first letter.
                    .CmbE_S.Text = Trim(drd.Item("E_S"))
                    .CboTipoMovimiento.Text = Trim(drd.Item("TipoMovimiento"))
                    .txtMovtoOrigen.Text = Trim(drd.Item("Referencia"))
                    .TxtId_Cliente.Text = Trim(drd.Item("ID_CLIENTE"))
                    .TxtNomCliente.Text = Trim(drd.Item("NOMBRE"))
                    .TxtIdMaquinaria.Text = Trim(drd.Item("Id_Maquinaria"))
                    .TxtMarca.Text = Trim(drd.Item("Marca"))
                    .TxtModelo.Text = Trim(drd.Item("Modelo"))
                    .TxtTipoMaquinaria.Text = Trim(drd.Item("TipoMaquinaria"))
                    .TxtSerie.Text = Trim(drd.Item("Serie"))
                    .txtSerieMotor.Text = Trim(drd.Item("SerieMotor"))
                    .txtSerieTransmision.Text = Trim(drd.Item("SerieTransmision"))
                    .CboEntrego.Text = Trim(drd.Item("Entrego"))
                    .DpFecha.Text = Format(drd.Item("Fecha"), "dd/MM/yyyy")
                    .txtMovimiento.Text = Trim(drd.Item("Movimiento"))
                    .txtSerieInspeccionMaq.Text = Trim(drd.Item("SerieCheckList"))
                    .txtFolioInspeccionMaq.Text = Trim(drd.Item("FolioCheckList"))
                    ' The check list serie and folio boxes are filled just before this call. A
                    ' missing folio only shows a warning; it does not make TraerDatos fail.
                    If Not TraerFolioCheckList() Then
                        MsgBox("No se encontro folio de Inspeccion de Maquinaria ")
                    End If
                End With
            End While
            TraerDatos = True
        Else
            TraerDatos = False
        End If
        drd.Close()
        cmd = Nothing
        drd = Nothing
        Exit Function
ErrorDatos:
        If Not drd Is Nothing Then drd.Close()
        cmd = Nothing
        drd = Nothing
        TraerDatos = False
        MsgBox(Err.Description, vbOKOnly, "Error (TraerDatos)")
    End Function

    ''' <summary>
    ''' Saves the detail controls. Modes 1 and 2 must pass every check below, and each failed check
    ''' stops the save before anything is sent.
    ''' </summary>
    Private Sub CmdAceptar_Click(sender As Object, e As EventArgs) Handles CmdAceptar.Click
        Dim Parametros(), Resultado() As String
        'Validacion
        If iAccionMovMaq = 1 Or iAccionMovMaq = 2 Then
            If TxtId_Cliente.Text.Trim.Length <= 0 Then
                MsgBox("No es posible registrar el movimiento sin haber especificado el cliente, Verifica Codigo de Cliente Para Continuar", vbCritical, "Cliente Incorrecto para Cotizacion")
                TxtId_Cliente.Focus()
                Exit Sub
            End If
            If Glb_Id_Empresa.Trim.Length <= 0 Then
                MsgBox("No es posible registrar el movimiento sin haber especificado la Empresa, Favor de Verificar", vbCritical, "Empresa Incorrecta")
                Exit Sub
            End If
            If TxtConcepto.Text.Trim.Length <= 0 Then
                MsgBox("El Campo Concepto es obligatorio", vbCritical, "Concepto Incorrecto")
                TxtConcepto.Focus()
                Exit Sub
            End If
            If TxtIdMaquinaria.Text.Trim.Length <= 0 Then
                MsgBox("La Maquinaria es obligatoria", vbCritical, "Maquinaria no especificada")
                TxtIdMaquinaria.Focus()
                Exit Sub
            End If
            If Len(Trim(txtFolioInspeccionMaq.Text)) <= 0 Then
                MsgBox("Debes especificar un Folio de Inspeccion de Maquinaria Valido", vbInformation, "Check List No Especificado ")
                Exit Sub
            End If
        End If
        'Información de la Operacion
        If iAccionMovMaq = 1 Then 'Alta
            ' The insert array has 14 positional entries (0 to 13), in the order the insert
            ' routine reads them.
            ReDim Parametros(13)
            '0
            Parametros(0) = Glb_Id_Empresa.Trim
            '1 
            Parametros(1) = TxtId_Cliente.Text.Trim
            '2
            Parametros(2) = TxtIdMaquinaria.Text
            '3
            Parametros(3) = Mid(Trim(CmbE_S.Text), 1, 1)
            '4
            Parametros(4) = CboTipoMovimiento.Text
            '5
            Parametros(5) = TxtSolicita.Text.Trim()
            Parametros(6) = txtAutoriza.Text.Trim
            '7
            Parametros(7) = TxtConcepto.Text
            Parametros(8) = CboEntrego.Text.Trim
            ' The movement date is passed as text built by Pub_FechayHora_Str, not as a DateTime.
            Parametros(9) = Pub_FechayHora_Str(DpFecha.Value, 0)
            Parametros(10) = txtSerieInspeccionMaq.Text.Trim
            Parametros(11) = txtFolioInspeccionMaq.Text.Trim
            Parametros(12) = txtMovtoOrigen.Text.Trim()
            Parametros(13) = TxtComentarios.Text
        ElseIf iAccionMovMaq = 2 Then 'Cambio
            ' The update array has 12 entries. It has no check list or reference fields, so those
            ' values cannot be changed here. Comments move to index 10 and the movement number at
            ' index 11 identifies the row.
            ReDim Parametros(11)
            '0
            Parametros(0) = Glb_Id_Empresa.Trim
            '1
            Parametros(1) = TxtId_Cliente.Text.Trim
            Parametros(2) = TxtIdMaquinaria.Text
            '3
            Parametros(3) = Mid(Trim(CmbE_S.Text), 1, 1)
            '4
            Parametros(4) = CboTipoMovimiento.Text
            '5
            Parametros(5) = TxtSolicita.Text.Trim()
            Parametros(6) = txtAutoriza.Text.Trim
            '7
            Parametros(7) = TxtConcepto.Text
            Parametros(8) = CboEntrego.Text.Trim
            '9
            Parametros(9) = Pub_FechayHora_Str(DpFecha.Value, 0)
            Parametros(10) = TxtComentarios.Text
            '11
            Parametros(11) = txtMovimiento.Text
        End If
        ReDim Resultado(3)
        Select Case iAccionMovMaq
            Case 1 'Alta
                Resultado = SP_InsertaMovtosMaquinaria(Parametros)
                ' Resultado(1) holds the movement number assigned by the insert routine, and it is
                ' shown to the user. Resultado is replaced by the routine's returned array.
                MsgBox("El Movimiento " & Trim(Resultado(1)) & "   Ha Sido Dado De Alta Correctamente", MsgBoxStyle.Information, "Movimiento Maquinaria")
                Me.Cursor = Cursors.Default
            Case 2 'Modificacion
                ' Answering No leaves the form in edit mode with its data, so the user can keep
                ' editing or cancel.
                If MsgBox("Deseas Modificar la Requisicion : " & Trim(txtMovimiento.Text) & " ?", vbQuestion + vbYesNo, "Confirmar") = vbNo Then
                    Exit Sub
                End If
                Resultado = SP_ModificaraMovtosMaquinaria(Parametros)
                MsgBox("El Movimiento " & Trim(txtMovimiento.Text) & " Ha Sido Actualizado Correctamente", MsgBoxStyle.Information, "Movimiento Maquinaria")
                Me.Cursor = Cursors.Default
        End Select
        'Limpiamos Variables
        Resetear()
        DesActivaControles()
        iAccionMovMaq = 0
        ResetTABS()
    End Sub

    ''' <summary>
    ''' Moves the user straight from entry/exit to the movement type. Together with the handler
    ''' below, focus can bounce between the two while the type is rejected.
    ''' </summary>
    Private Sub CmbE_S_LostFocus(sender As Object, e As EventArgs) Handles CmbE_S.LostFocus
        CboTipoMovimiento.Focus()
    End Sub

    Private Sub cmdEliminar_Click(sender As Object, e As EventArgs) Handles cmdEliminar.Click

    End Sub
    Private Sub CboTipoMovimiento_LostFocus(sender As Object, e As EventArgs) Handles CboTipoMovimiento.LostFocus
        ' A type whose value is 1 and whose text is "ENTRADA" cannot be captured by hand. Focus
        ' goes back to the entry/exit combo, but the selection itself is not cleared.
        If CboTipoMovimiento.SelectedValue = 1 And UCase(Trim(CboTipoMovimiento.Text)) = "ENTRADA" Then
            MsgBox("El movimiento seleccionado no es capturable, favor de revisar su informacion", MsgBoxStyle.Exclamation, "Tipo de Movimiento no Valido")
            CmbE_S.Focus()
        End If
    End Sub
End Class
