' Manages machinery rentals in two tabs: a consultation tab that lists rentals with filters, and a
' capture tab that creates, edits or shows one rental. The shared iAccionMovMaq holds the current
' mode, and ResetTABS, ActivaControles and CmdAceptar_Click branch on it. The action buttons set
' the mode, then load data or clear the capture, then call ResetTABS to swap tabs. Saving,
' cancelling and status changes go through stored-procedure helpers that take positional parameter
' arrays. Grid buttons move a rental from CAPTURA to EN RENTA to the next status and then reload
' the list.
Imports System.Data.SqlClient
Public Class FrmRentaMaquinaria

    ''' <summary>
    ''' Current mode: 1 new, 2 modify, 3 view, 4 cancel, 0 back to consultation. It is Shared, so
    ''' every instance of this form reads and writes the same value.
    ''' </summary>
    Private Shared iAccionMovMaq As Integer
    ''' <summary>
    ''' Movement number, type and reference of the row being acted on. The action buttons copy them
    ''' from the grid's current row and use them in titles, messages and helper calls.
    ''' </summary>
    Dim sMovimiento As String
    Dim sTipoMovimiento As String
    Dim sReferencia As String
    ''' <summary>
    ''' Data source for the movements report; CmdReporte_Click clears and reloads it on every print.
    ''' </summary>
    Dim dtTempMovtoMaq As New dsTaller.dtMovtoMaquinariaDataTable

    Private Sub FrmRentaMaquinaria_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        CargaMarcasMaquinaria(CboMarcaFiltro, True)
        CargaTiposMaquinaria(CboTipoFiltro, True)
        pubRellenarCboSucursales(CboSucursalConsulta, True, Glb_TipoSucursales_Maquinaria)
        CargaModelosMaquinaria(CboModeloFiltro, CboTipoFiltro.SelectedValue, CboMarcaFiltro.SelectedValue, True)

        CboEstatusConsulta.Text = "TODOS"
        RellenaGrid()
    End Sub

    ''' <summary>
    ''' The mode is set to 1 before ActivaControles and ResetTABS because both branch on it; with 1
    ''' the capture tab is shown and the toolbar is disabled.
    ''' </summary>
    Private Sub cmdNuevo_Click(sender As System.Object, e As System.EventArgs) Handles cmdNuevo.Click

        iAccionMovMaq = 1
        ActivaOpciones()
        ActivaControles()
        Resetear()
        ResetTABS()
        DpFecha.Value = Format(Date.Now, "dd/MM/yyyy HH:mm:ss")
        Text = My.Application.Info.ProductName & " ( Nuevo Regsitro de Recepcion de Maquinaria )"

    End Sub
    Private Sub ActivaOpciones()
        CmdAceptar.Enabled = True
        CmdCancela.Enabled = True
        CmdSalir.Enabled = True
    End Sub
    ''' <summary>
    ''' Enables the main capture fields and clears every capture field: header, machine details,
    ''' client and checklist image. The date is set twice, so it ends on the current date and time.
    ''' The client box and its search button are enabled by ActivaControles, not here.
    ''' </summary>
    Private Sub Resetear()
        TxtSolicita.Enabled = True
        txtAutoriza.Enabled = True
        TxtConcepto.Enabled = True
        txtMovtoOrigen.Enabled = True

        TxtIdMaquinaria.Enabled = True
        BtnBuscarMaq.Enabled = True


        CboEntrego.Enabled = True
        DpFecha.Enabled = True

        TxtSolicita.Text = ""
        txtAutoriza.Text = ""
        TxtConcepto.Text = ""
        TxtComentarios.Clear()
        txtMovimiento.Clear()
        txtMovtoOrigen.Text = ""
        TxtIdMaquinaria.Text = ""
        CboEntrego.Text = ""

        DpFecha.Value = Now.Date

        TxtMarca.Clear()
        TxtModelo.Clear()
        TxtTipoMaquinaria.Clear()
        TxtSerie.Clear()
        txtSerieMotor.Clear()
        txtSerieTransmision.Clear()
        pbCheck.Image = Nothing

        TxtId_Cliente.Clear()
        TxtNomCliente.Clear()

        DpFecha.Value = DateTime.Now
    End Sub
    ''' <summary>
    ''' The header fields and the client and machine pickers are enabled only when the mode is 1; in
    ''' other modes they keep their current state. Comments, image buttons, the machinery group, the
    ''' delivery combo and the date are enabled in every mode.
    ''' </summary>
    Private Sub ActivaControles()
        If iAccionMovMaq = 1 Then
            TxtSolicita.Enabled = True
            txtAutoriza.Enabled = True
            TxtConcepto.Enabled = True
            txtMovtoOrigen.Enabled = True
            TxtId_Cliente.Enabled = True
            BtnBuscaCliente.Enabled = True
            TxtIdMaquinaria.Enabled = True
            BtnBuscarMaq.Enabled = True
        End If

        TxtComentarios.Enabled = True
        btnbuscarImg.Enabled = True
        btnBorrarImg.Enabled = True

        gBoxMaquinaria.Enabled = True
        CboEntrego.Enabled = True

        DpFecha.Enabled = True
    End Sub

    ''' <summary>
    ''' Makes the capture read-only for viewing and after saving. The image buttons and
    ''' gBoxMaquinaria are left as they are.
    ''' </summary>
    Private Sub DesActivaControles()
        TxtSolicita.Enabled = False
        txtAutoriza.Enabled = False
        TxtConcepto.Enabled = False
        txtMovtoOrigen.Enabled = False
        TxtComentarios.Enabled = False
        TxtIdMaquinaria.Enabled = False
        BtnBuscarMaq.Enabled = False
        TxtId_Cliente.Enabled = False
        BtnBuscaCliente.Enabled = False

        CboEntrego.Enabled = False
        DpFecha.Enabled = False

    End Sub
    ''' <summary>
    ''' Modes 1, 2 and 3 show only the capture tab. Mode 0 shows only the consultation tab,
    ''' re-enables the toolbar and clears the capture. Any other mode, such as 4, leaves the tabs
    ''' unchanged.
    ''' </summary>
    Public Sub ResetTABS()
        If iAccionMovMaq = 1 Or iAccionMovMaq = 3 Or iAccionMovMaq = 2 Then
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

    ''' <summary>
    ''' Disables all six toolbar actions while the capture tab is open; ActivaAcciones re-enables
    ''' the same six.
    ''' </summary>
    Private Sub DesActivaAcciones()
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

    Private Sub CmdSalir_Click(sender As System.Object, e As System.EventArgs) Handles CmdSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Errors from the dialog or the name lookup are ignored. The client id is read from
    ''' Glb_IdCliente after the picker closes, and the name is shown with a leading space.
    ''' </summary>
    Private Sub cmdBuscaClienteFiltro_Click(sender As System.Object, e As System.EventArgs) Handles cmdBuscaClienteFiltro.Click

        On Error Resume Next
        frmSelCliente.ShowDialog()
        txtId_ClienteFiltro.Text = Glb_IdCliente
        txtClienteFiltro.Text = " " & TraeCliente(Trim(txtId_ClienteFiltro.Text))
        txtId_ClienteFiltro.Text = Glb_IdCliente
        cmdRefrescar.Focus()
    End Sub

    ''' <summary>
    ''' Returns to consultation without saving; ResetTABS with mode 0 also clears the capture
    ''' fields.
    ''' </summary>
    Private Sub CmdCancela_Click(sender As System.Object, e As System.EventArgs) Handles CmdCancela.Click
        iAccionMovMaq = 0
        MsgBox("Accion Cancelada", vbExclamation, "Cancelar")
        ResetTABS()
    End Sub

    Private Sub cmdRefrescar_Click(sender As System.Object, e As System.EventArgs) Handles cmdRefrescar.Click

        RellenaGrid()

    End Sub

    ''' <summary>
    ''' Builds the list query from a fixed base plus one condition per filled filter. Because the
    ''' joins are inner joins, a rental whose machine lacks a brand, model or type row is not
    ''' listed. Every parameter is added whether or not its condition was appended.
    ''' </summary>
    Private Sub RellenaGrid()


        On Error GoTo L5

        Dim slSql As String = ""


        ' E_S maps 'E' to ENTRADA and every other value, NULL included, to SALIDA. The colouring
        ' below relies on only those two values.
        slSql = " Select Mov.CheckList, Mov.Movimiento,Case When Mov.Entrada_Salida ='E' then 'ENTRADA' ELSE 'SALIDA' END AS E_S, " & _
            " Mov.TipoMovimiento, Mov.Referencia, Mov.Estatus, Mov.Fecha, Mov.Concepto, Mov.Id_Maquinaria," & _
            " Mar.Marca, Mo.Modelo, T.TipoMaquinaria, Maq.Serie,Mov.Id_Usuario ,Mov.Fum " & _
            " From RentaMaquinaria Mov" & _
            " inner join Maquinaria Maq on Mov.Id_Maquinaria=Maq.Id_Maquinaria " & _
            " inner join Marcas Mar on Mar.Id_Marca =Maq.Id_Marca " & _
            " inner join ModeloMaquinaria Mo on Mo.Id_Modelo=Maq.id_modelo" & _
            " inner join TipoMaquinaria T on T.Id_TipoMaquinaria =Mo.Id_TipoMaquinaria " & _
            " Where   Mov.ID_EMPRESA = @Empresa"

        ' Contains-match on the serial: "123" matches "AB1234".
        If TxtSerieFiltro.Text.Trim.Length > 0 Then _
            slSql = slSql & " And MAQ.Serie like '%' + @Serie + '%'"

        If (Trim(CboEstatusConsulta.Text) <> "TODOS" And Len(Trim(CboEstatusConsulta.Text)) > 0) Then _
            slSql = slSql & " And MOV.Estatus = @Estatus"

        ' A zero selected value in the brand, type or model combo adds no condition for that
        ' combo.
        If CboMarcaFiltro.SelectedValue <> 0 And CboMarcaFiltro.SelectedValue.ToString.Trim.Length > 0 Then _
            slSql = slSql & " And MAR.id_marca = @Marca"

        If CboTipoFiltro.SelectedValue <> 0 Then _
            slSql = slSql & " And T.id_TipoMaquinaria = @Tipo"

        If CboModeloFiltro.SelectedValue <> 0 Then _
            slSql = slSql & " And MO.id_modelo = @Modelo"


        ' Rows in CAPTURA are listed whatever their date. Other rows must fall between 00:00:00 of
        ' the start day and 23:59:59 of the end day; both dates go into the text as yyyy/MM/dd
        ' literals.
        slSql = slSql & " and ("

        slSql = slSql & " ( Mov.Fecha >= '" & Format(DpFechaIni.Value, "yyyy/MM/dd") & " 00:00:00'"
        slSql = slSql & " And Mov.Fecha <= '" & Format(DpFechaFin.Value, "yyyy/MM/dd") & " 23:59:59'"
        slSql = slSql & " OR Mov.Estatus='CAPTURA' ))"

        ' Ends-with match: "45" matches "RM00045" but not "RM0451".
        If Len(Trim(txtMovFiltro.Text)) > 0 Then _
            slSql = slSql & " And MOV.movimiento like '%' + @Mov"

        slSql = slSql & " Order By MOV.Movimiento "

        Dim cmd As New SqlCommand(slSql, Glb_cnnServer)
        ' An empty company id is sent when Glb_Id_Empresa is Nothing.
        cmd.Parameters.AddWithValue("@Empresa", If(Glb_Id_Empresa, ""))
        cmd.Parameters.AddWithValue("@Serie", TxtSerieFiltro.Text.Trim)
        cmd.Parameters.AddWithValue("@Estatus", CboEstatusConsulta.Text)
        cmd.Parameters.AddWithValue("@Marca", Convert.ToString(CboMarcaFiltro.SelectedValue))
        cmd.Parameters.AddWithValue("@Tipo", Convert.ToString(CboTipoFiltro.SelectedValue))
        cmd.Parameters.AddWithValue("@Modelo", Convert.ToString(CboModeloFiltro.SelectedValue))
        cmd.Parameters.AddWithValue("@Mov", txtMovFiltro.Text)
        ' The reader runs on the shared Glb_cnnServer connection. It is closed on both the normal
        ' and the error path so later commands on that connection can run.
        Dim dr As SqlDataReader = cmd.ExecuteReader
        Dim lCuantos As Integer = 0
        Cursor = Cursors.WaitCursor

        If Grid.Rows.Count >= 0 Then _
            Grid.Rows.Clear()


        If dr.HasRows = True Then
            While dr.Read
                Dim cBoton As String
                ' The action-button text follows the status: CAPTURA gives RENTAR, EN RENTA gives
                ' FINALIZAR, any other status gives none. Grid_CellContentClick acts only on these
                ' two statuses.
                If dr("Estatus") = "CAPTURA" Then
                    cBoton = "RENTAR"
                Else
                    If dr("Estatus") = "EN RENTA" Then
                        cBoton = "FINALIZAR"
                    Else : cBoton = ""
                    End If
                End If

                Dim cBotonCheck As String
                ' "Ver CheckList" is the exact text Grid_CellContentClick compares against, so the
                ' two must stay equal.
                If IsDBNull(dr("CheckList")) = True Then _
                        cBotonCheck = "" Else cBotonCheck = "Ver CheckList"

                ' The values must follow the grid's column order: 0 action button, 1 raw checklist
                ' bytes, 2 checklist link, 3 movement, 4 direction, 5 reference, 6 status, and so
                ' on. A NULL in any trimmed column raises an error that jumps to L5, leaving the
                ' rows added so far.
                Grid.Rows.Add _
                    (cBoton, _
                    dr("CheckList"), _
                    cBotonCheck, _
                     Trim(dr("Movimiento")), _
                     Trim(dr("E_S")) _
                     , Trim(dr("Referencia")), _
                     Trim(dr("Estatus")), _
                     Format(dr("Fecha"), "dd/MM/yyyy"), _
                     Trim(dr("Concepto")), _
                     Trim(dr("Id_Maquinaria")), _
                     Trim(dr("TipoMaquinaria")), _
                     Trim(dr("Marca")), _
                     Trim(dr("Modelo")), _
                     Trim(dr("Serie")), _
                     Format(dr("fum"), "dd/MM/yyyy HH:mm:ss"), _
                     dr("Id_Usuario"))

                ' Each new row starts white on black before the direction and status colours are
                ' applied.
                Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.White
                Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Black

                ' Colours cells 0 to 2 by direction: green shades for ENTRADA, salmon shades for
                ' SALIDA.
                Select Case Trim(UCase(dr("E_S")))
                    Case "ENTRADA"
                        Grid.Rows(Grid.Rows.Count - 1).Cells(0).Style.BackColor = Color.LightGreen
                        Grid.Rows(Grid.Rows.Count - 1).Cells(1).Style.BackColor = Color.LightGreen
                        Grid.Rows(Grid.Rows.Count - 1).Cells(2).Style.BackColor = Color.Green
                        Grid.Rows(Grid.Rows.Count - 1).Cells(2).Style.ForeColor = Color.White
                        Grid.Rows(Grid.Rows.Count - 1).Cells(3).Style.BackColor = Color.White
                    Case "SALIDA"
                        Grid.Rows(Grid.Rows.Count - 1).Cells(0).Style.BackColor = Color.LightSalmon
                        Grid.Rows(Grid.Rows.Count - 1).Cells(1).Style.BackColor = Color.LightSalmon
                        Grid.Rows(Grid.Rows.Count - 1).Cells(2).Style.BackColor = Color.DarkSalmon
                        Grid.Rows(Grid.Rows.Count - 1).Cells(2).Style.ForeColor = Color.White
                        Grid.Rows(Grid.Rows.Count - 1).Cells(3).Style.BackColor = Color.White
                End Select

                ' Status colours are applied after the direction colours and can override them.
                ' Cell 6 is the status column. CANCELADO turns the whole row black with red text.
                Select Case Trim(UCase(dr("Estatus")))
                    Case "CANCELADO"
                        Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Black
                        Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Red
                        Grid.Rows(Grid.Rows.Count - 1).Cells(6).Style.BackColor = Color.White
                        Grid.Rows(Grid.Rows.Count - 1).Cells(6).Style.ForeColor = Color.DarkRed
                    Case "CAPTURA"
                        Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
                        Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.DarkBlue
                    Case "EN RENTA"
                        Grid.Rows(Grid.Rows.Count - 1).Cells(6).Style.BackColor = Color.LightGreen
                        Grid.Rows(Grid.Rows.Count - 1).Cells(6).Style.ForeColor = Color.White
                        Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.White
                    Case "FINALIZADO"
                        Grid.Rows(Grid.Rows.Count - 1).Cells(6).Style.BackColor = Color.DeepSkyBlue
                        Grid.Rows(Grid.Rows.Count - 1).Cells(6).Style.ForeColor = Color.White
                        Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.White
                End Select

                lCuantos = lCuantos + 1
            End While
        End If
        Me.Text = My.Application.Info.ProductName & " (" & lCuantos & ") Registros Encontrados "
        Cursor = Cursors.Default
        dr.Close()
        dr = Nothing
        cmd = Nothing
        Exit Sub
' dr can still be Nothing here if ExecuteReader itself failed, hence the check before Close.
L5:
        If dr IsNot Nothing Then dr.Close()
        dr = Nothing
        cmd = Nothing
        Cursor = Cursors.Default
        MsgBox(Err.Description, vbOKOnly, "Error (RellenaGrid)")
    End Sub
    ''' <summary>
    ''' The tab and grid follow the form's height with a 40-pixel margin each. For a form of height
    ''' 700 and an action frame of height 80, SSTab becomes 580; with a filter frame of height 120,
    ''' the grid becomes 420.
    ''' </summary>
    Private Sub FrmRentaMaquinaria_SizeChanged(sender As Object, e As System.EventArgs) Handles Me.SizeChanged
        On Error Resume Next
        SSTab.Height = Me.Height - FrameAcciones.Height - 40
        Grid.Height = SSTab.Height - FrameConsultas.Height - 40
    End Sub

    ''' <summary>
    ''' The mode is set to 3 before loading. On success the capture is made read-only and ResetTABS
    ''' shows it.
    ''' </summary>
    Private Sub cmdConsultar_Click(sender As System.Object, e As System.EventArgs) Handles cmdConsultar.Click
        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If

        iAccionMovMaq = 3

        sMovimiento = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColMovimiento").Value.ToString
        sReferencia = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColReferencia").Value.ToString

        If TraerDatos(sMovimiento) = True Then
            ActivaOpciones()
            DesActivaControles()
            ResetTABS()

            Text = My.Application.Info.ProductName & "( Consultando Informacion de " & sTipoMovimiento & " " & sReferencia & " con Movimiento " & sMovimiento & ")"
        Else
            MsgBox("El Registro de " & sTipoMovimiento & " " & sReferencia & " con Movimiento " & sMovimiento & " No Ha Sido Localizada, Refresca Los Datos", vbCritical, "Registro no Localizado")
        End If

    End Sub

    ''' <summary>
    ''' Loads one movement into the capture tab and returns False when no row matches. The client
    ''' shown is the rental's own. A rental with no matching Clientes row therefore yields no rows.
    ''' </summary>
    Private Function TraerDatos(ByVal sMOV As String) As Boolean

        On Error GoTo L0

        Dim slSql As String = ""

        ' Coalesce turns NULL text columns into empty strings so the Trim calls below receive
        ' strings.
        slSql = slSql & "  Select Mov.CheckList,Mov.Movimiento,Case When Mov.Entrada_Salida ='E' then 'ENTRADA' ELSE 'SALIDA' END AS E_S,Mov.ID_CLIENTE,"
        slSql = slSql & "  C.Nombre ,"
        slSql = slSql & "  Mov.TipoMovimiento,Coalesce( Mov.Solicita,'') as Solicita, Coalesce(Mov.Autoriza,'') as Autoriza, Coalesce(Mov.Entrego,'') as Entrego, Mov.concepto,Mov.comentarios,"
        slSql = slSql & "  Coalesce(Mov.Referencia,'') as Referencia, Mov.Estatus, Mov.Fecha,"
        slSql = slSql & "  Mov.Id_Maquinaria, Mar.Marca, Mo.Modelo, T.TipoMaquinaria, Coalesce(Maq.Serie,'') as Serie, Coalesce(Maq.SerieMotor,'') as SerieMotor, Coalesce(Maq.SerieTransmision,'' ) as SerieTransmision,"
        slSql = slSql & "  Coalesce(Mov.SerieCheckList,'') as SerieCheckList,Coalesce(Mov.FolioCheckList,'') as FolioCheckList, Mov.Id_Usuario, Mov.Fum"
        slSql = slSql & "  From RentaMaquinaria Mov "
        slSql = slSql & "  inner join Maquinaria Maq on Mov.Id_Maquinaria=Maq.Id_Maquinaria  "
        slSql = slSql & "  inner join Marcas Mar on Mar.Id_Marca =Maq.Id_Marca  "
        slSql = slSql & "  inner join ModeloMaquinaria Mo on Mo.Id_Modelo=Maq.id_modelo "
        slSql = slSql & "  inner join TipoMaquinaria T on T.Id_TipoMaquinaria =Mo.Id_TipoMaquinaria  "
        slSql = slSql & "  inner join Clientes C on C.Id_Cliente =Mov.ID_CLIENTE "
        slSql = slSql & "  Where   Mov.ID_EMPRESA = @Empresa "
        ' Matches the company and the exact movement number. If several rows come back, the loop
        ' leaves the last row's values in the controls.
        slSql = slSql & "  and mov.Movimiento =@Mov"

        slSql = slSql & "  Order By MOV.MOVIMIENTO,MOV.ID_MAQUINARIA"


        Dim cmd As New SqlCommand(slSql, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Empresa", If(Glb_Id_Empresa, ""))
        cmd.Parameters.AddWithValue("@Mov", If(sMOV, ""))
        Dim dr As SqlDataReader = cmd.ExecuteReader
        Dim lCuantos As Integer = 0


        If dr.HasRows = True Then

            While dr.Read

                lCuantos = lCuantos + 1

                TxtSolicita.Text = Trim(dr("Solicita"))
                txtAutoriza.Text = Trim(dr("Autoriza"))

                TxtConcepto.Text = Trim(dr("Concepto"))
                TxtComentarios.Text = Trim(dr("Comentarios"))

                txtMovtoOrigen.Text = Trim(dr("Referencia"))
                TxtId_Cliente.Text = Trim(dr("ID_CLIENTE"))
                TxtNomCliente.Text = Trim(dr("NOMBRE"))

                TxtIdMaquinaria.Text = Trim(dr("Id_Maquinaria"))
                TxtMarca.Text = Trim(dr("Marca"))
                TxtModelo.Text = Trim(dr("Modelo"))
                TxtTipoMaquinaria.Text = Trim(dr("TipoMaquinaria"))
                TxtSerie.Text = Trim(dr("Serie"))
                txtSerieMotor.Text = Trim(dr("SerieMotor"))
                txtSerieTransmision.Text = Trim(dr("SerieTransmision"))

                ' A NULL CheckList gives an empty ToString, so no image is loaded in that case.
                If dr("CheckList").ToString.Trim.Length > 0 Then
                    pbCheck.Image = ByteArrayToImage(dr("CheckList"))
                    pbCheck.SizeMode = PictureBoxSizeMode.StretchImage
                End If

                CboEntrego.Text = Trim(dr("Entrego"))

                DpFecha.Text = Format(dr("Fecha"), "dd/MM/yyyy")
                txtMovimiento.Text = Trim(dr("Movimiento"))

            End While
            ' The result is True when at least one row was read.
            TraerDatos = True
        Else
            TraerDatos = False
        End If
        dr.Close()
        cmd = Nothing
        dr = Nothing
        ' Returning here keeps the normal path from falling into the L0 handler.
        Return TraerDatos
' On error the result is False, so callers report the movement as not found after this message.
L0:
        If dr IsNot Nothing Then dr.Close()
        cmd = Nothing
        dr = Nothing
        TraerDatos = False
        MsgBox(Err.Description, vbOKOnly, "Error (TraerDatos)")

    End Function
    ''' <summary>
    ''' Validation runs only in modes 1 and 2. It checks client, company, concept and machine in
    ''' that order and stops at the first failure.
    ''' </summary>
    Private Sub CmdAceptar_Click(sender As System.Object, e As System.EventArgs) Handles CmdAceptar.Click

        If iAccionMovMaq = 1 Or iAccionMovMaq = 2 Then

            If Not TxtId_Cliente.Text.Trim.Length > 0 Then
                MsgBox("No es posible registrar el movimiento sin haber especificado el cliente, Verifica Codigo de Cliente Para Continuar", MsgBoxStyle.Critical, "Cliente Incorrecto para Cotizacion")
                TxtId_Cliente.Focus()
                Exit Sub
            End If

            If Not Glb_Id_Empresa.Trim.Length > 0 Then
                MsgBox("No es posible registrar el movimiento sin haber especificado la Empresa, Favor de Verificar", MsgBoxStyle.Critical, "Empresa Incorrecta")
                Exit Sub
            End If

            If Not TxtConcepto.Text.Trim.Length > 0 Then
                MsgBox("El Campo Concepto es obligatorio", MsgBoxStyle.Critical, "Concepto Incorrecto")
                TxtConcepto.Focus()
                Exit Sub
            End If

            If Not TxtIdMaquinaria.Text.Trim.Length > 0 Then
                MsgBox("La Maquinaria es obligatoria", MsgBoxStyle.Critical, "Maquinaria no especificada")
                TxtIdMaquinaria.Focus()
                Exit Sub
            End If
        End If

        ' The helpers read these values by position, and the insert and modify layouts differ
        ' after index 9. Insert puts an empty string at 10, status "0" at 11, reference at 12,
        ' comments at 13 and the image at 14. Modify puts comments at 10, the movement at 11, the
        ' image at 12 and the origin at 13. An image slot stays Nothing when there is no picture.
        Dim ParamValues() As Object


        If iAccionMovMaq = 1 Then
            ' ReDim to 14 gives 15 elements, indexes 0 to 14.
            ReDim ParamValues(14)

            ParamValues(0) = Glb_Id_Empresa.Trim()
            ParamValues(1) = TxtId_Cliente.Text.Trim
            ParamValues(2) = TxtIdMaquinaria.Text
            ParamValues(3) = "S"                            'Entrada_Salida
            ParamValues(4) = "RENTA"                        'TipoMovimiento
            ParamValues(5) = TxtSolicita.Text.Trim          'Solicita
            ParamValues(6) = txtAutoriza.Text.Trim          'Autoriza
            ParamValues(7) = TxtConcepto.Text               'Concepto
            ParamValues(8) = CboEntrego.Text.Trim           'Entrego
            ParamValues(9) = Pub_FechayHora_Str(DpFecha.Value, 1)    'Fecha
            ParamValues(10) = ""                            'Comentarios
            ParamValues(11) = "0"                           'Estatus
            ParamValues(12) = txtMovtoOrigen.Text           'referencia
            ParamValues(13) = TxtComentarios.Text           'Comentario
            If IsNothing(pbCheck.Image) = False Then
                ParamValues(14) = ImageToByteArray(pbCheck.Image)
            End If


        ElseIf iAccionMovMaq = 2 Then
            ReDim ParamValues(14)

            ParamValues(0) = Glb_Id_Empresa.Trim()
            ParamValues(1) = TxtId_Cliente.Text.Trim
            ParamValues(2) = TxtIdMaquinaria.Text
            ParamValues(3) = "S"                            'Entrada_Salida
            ParamValues(4) = "RENTA"                        'TipoMovimiento
            ParamValues(5) = TxtSolicita.Text.Trim          'Solicita
            ParamValues(6) = txtAutoriza.Text.Trim          'Autoriza
            ParamValues(7) = TxtConcepto.Text               'Concepto
            ParamValues(8) = CboEntrego.Text.Trim           'Entrego
            ParamValues(9) = Pub_FechayHora_Str(DpFecha.Value, 1)    'Fecha
            ParamValues(10) = TxtComentarios.Text           'Comentarios
            ParamValues(11) = txtMovimiento.Text  'Movimiento
            If IsNothing(pbCheck.Image) = False Then
                ParamValues(12) = ImageToByteArray(pbCheck.Image)
            End If
            ParamValues(13) = txtMovtoOrigen.Text  'MovimientoOrigen
        End If

        ' Element 0 of the helper result is "0" on success. For the insert, element 1 holds the
        ' assigned movement number shown in the confirmation.
        Dim Parms(3) As String

        Select Case iAccionMovMaq
            Case 1
                Parms = SP_InsertaRentaMaquinaria(ParamValues)
                ' A failed insert has shown its error; the capture stays as it was.
                If Parms(0) <> "0" Then Cursor = Cursors.Default : Exit Sub
                MsgBox("El Movimiento " & Trim(Parms(1)) & "   Ha Sido Dado De Alta Correctamente", MsgBoxStyle.Information, "Movimiento Maquinaria")
                Cursor = Cursors.Default

            Case 2
                ' Answering No keeps the capture open and unchanged.
                If MsgBox("Deseas Modificar la Requisicion : " & Trim(txtMovimiento.Text) & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirmar") = vbNo Then _
                    Exit Sub

                Parms = SP_ModificaraRentaMaquinaria(ParamValues)
                If Parms(0) <> "0" Then Cursor = Cursors.Default : Exit Sub
                MsgBox("El Movimiento " & Trim(txtMovimiento.Text) & " Ha Sido Actualizado Correctamente", MsgBoxStyle.Information, "Movimiento Maquinaria")
                Cursor = Cursors.Default

        End Select

        ' After a successful save, the capture is cleared and locked and the form returns to the
        ' consultation tab.
        Resetear()
        DesActivaControles()
        iAccionMovMaq = 0
        ResetTABS()
    End Sub

    ''' <summary>
    ''' Sets mode 4, confirms, and cancels through SP_CancelarRentaMaquinaria, which returns a
    ''' Boolean. It then calls CmdAceptar_Click. With mode 4 that call skips validation, builds no
    ''' parameters and matches no case, so it only resets the capture and returns to consultation.
    ''' </summary>
    Private Sub cmdEliminar_Click(sender As System.Object, e As System.EventArgs) Handles cmdEliminar.Click
        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If

        iAccionMovMaq = 4

        sMovimiento = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColMovimiento").Value.ToString
        sReferencia = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColReferencia").Value.ToString

        If MsgBox("Desea Cancelar la Renta : " & sMovimiento & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Cancelar Registro " & "'" & Trim(sMovimiento) & "'") = vbNo Then _
            Exit Sub

        If SP_CancelarRentaMaquinaria(sMovimiento) = True Then
            MsgBox("El movimiento de la Renta " & Trim(sMovimiento) & " Ha Sido Actualizado Satisfactoriamente", MsgBoxStyle.Information, "Renta de Maquinaria")
        End If

        Text = My.Application.Info.ProductName & "( Cancelar Resgistro Renta Maquinaria  )"
        CmdAceptar_Click(sender, e)

    End Sub

    ''' <summary>
    ''' The picker dialog leaves its choice in Glb_IdCliente and Glb_NombreCliente, which are copied
    ''' into the capture.
    ''' </summary>
    Private Sub BtnBuscaCliente_Click(sender As System.Object, e As System.EventArgs) Handles BtnBuscaCliente.Click
        On Error Resume Next
        frmSelCliente.ShowDialog()
        TxtId_Cliente.Text = Glb_IdCliente
        TxtNomCliente.Text = Glb_NombreCliente.Trim
        TxtId_Cliente.Focus()
    End Sub

    ''' <summary>
    ''' The missing-client message only warns; the machine picker still opens. The picker returns
    ''' its choice through globals, and an id of 0 means nothing was chosen, which blanks the
    ''' machine id.
    ''' </summary>
    Private Sub BtnBuscarMaq_Click(sender As System.Object, e As System.EventArgs) Handles BtnBuscarMaq.Click

        On Error Resume Next
        If Not TxtId_Cliente.Text.Trim.Length > 0 Then
            MsgBox("Seleccione un Cliente ", MsgBoxStyle.Information, "Atencion")
            TxtId_Cliente.Focus()
        End If

        frmSelMaquinariaRenta.ShowDialog()

        If iId_MaquinariaSel = 0 Then
            TxtIdMaquinaria.Text = ""
        Else
            TxtIdMaquinaria.Text = iId_MaquinariaSel
        End If

        TxtMarca.Text = sMarca

        TxtModelo.Text = sModelo
        TxtSerie.Text = sSerieMaquinaria
        TxtTipoMaquinaria.Text = sTipoMaquinaria
        TxtIdMaquinaria.Focus()

    End Sub

    ''' <summary>
    ''' An id with no matching name sends focus back to the id box; an empty id is not looked up.
    ''' </summary>
    Private Sub TxtId_Cliente_LostFocus(sender As Object, e As System.EventArgs) Handles TxtId_Cliente.LostFocus
        If TxtId_Cliente.Text.Trim.Length > 0 Then
            On Error Resume Next
            TxtNomCliente.Text = TraeCliente(Trim(TxtId_Cliente.Text))

            If Not Len(Trim(TxtNomCliente.Text)) > 0 Then _
                TxtId_Cliente.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Prints the current row's movement. Rows in CAPTURA cannot be printed. The report file is
    ''' loaded from GlbRutaAccesoReportes, then Glb_Modulo, then rptMovtosMaquinaria.rpt, and is fed
    ''' from the reader that SP_RptMovtosRentaMaquinaria returns.
    ''' </summary>
    Private Sub CmdReporte_Click(sender As System.Object, e As System.EventArgs) Handles CmdReporte.Click

        If Grid.Rows.Count <= 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If

        sMovimiento = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColMovimiento").Value.ToString
        Dim sEstatus As String = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColEstatus").Value.ToString

        If sEstatus = "CAPTURA" Then
            MsgBox("No puede imprimir mientras el estatus este en CAPTURA", MsgBoxStyle.Information, "Estatus invalido")
            Exit Sub
        End If

        dtTempMovtoMaq.Clear()
        dtTempMovtoMaq.Load(SP_RptMovtosRentaMaquinaria(sMovimiento))

        Dim ifrm As New FrmReporte

        NombreReporteCrystal = "rptMovtosMaquinaria.rpt"

        Reporte.Load(GlbRutaAccesoReportes & "\" & Glb_Modulo & "\" & NombreReporteCrystal)
        Reporte.SetDataSource(dtTempMovtoMaq)
        ifrm.Visor.ReportSource = Reporte
        ifrm.WindowState = FormWindowState.Maximized
        ifrm.Show()
        ifrm.Show()
    End Sub

    ''' <summary>
    ''' Handles two kinds of click, both on the current row. The checklist link opens the image
    ''' viewer with the bytes from ColImgCheckList, passed through selImagen. The action-button
    ''' column advances the status.
    ''' </summary>
    Private Sub Grid_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellContentClick
        Dim strEstatus As String = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColEstatus").Value.ToString
        sMovimiento = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColMovimiento").Value.ToString


        If (Grid.Columns(e.ColumnIndex).Name = "ColVerCheckList") And (Grid.CurrentCell.RowIndex) <= (Grid.Rows.Count - 1) And _
            Grid.Rows.Count >= 1 Then
            If Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColVerCheckList").Value = "Ver CheckList" Then
                selImagen = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColImgCheckList").Value
                FrmSelImagen.ShowDialog()
            End If
        End If

        ' Only the action column goes on, and only for rows in CAPTURA or EN RENTA; other statuses
        ' show no button text.
        If Not Grid.Columns(e.ColumnIndex).Name.ToUpper.Trim = "COLACTUALIZAR" Then Exit Sub
        If strEstatus <> "CAPTURA" And strEstatus <> "EN RENTA" Then Exit Sub

        If UCase(Trim(Grid.Columns(e.ColumnIndex).Name)) = "COLACTUALIZAR" Then

            Dim ParamValues(1) As String
            ParamValues(0) = sMovimiento
            Dim ParmsRet(3) As String
            ParmsRet = SP_ModificarEstatusRentaMaquinaria(ParamValues)
            ' A return code of 0 is success. The grid is then reloaded so the button text and
            ' colours follow the new status.
            If Val(ParmsRet(0)) = 0 Then
                MsgBox("El Movimiento de Maquinaria " & sMovimiento & " se Actualizo Correctamente", _
                       MsgBoxStyle.Information, "Actualizacion de " & sMovimiento)
                RellenaGrid()

            Else
                MsgBox("El movimiento " & sMovimiento & " no pudo Actualizarse Correctamente, " & _
                       "verifique informacion e intente nuevamente ", MsgBoxStyle.Exclamation, "Actualizacion de " & sMovimiento)
            End If
        Else

        End If
    End Sub

    ''' <summary>
    ''' Editing is allowed only when the status read from the database is CAPTURA. If the grid shows
    ''' an older status, the database value decides.
    ''' </summary>
    Private Sub cmdModificar_Click(sender As System.Object, e As System.EventArgs) Handles cmdModificar.Click
        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If

        iAccionMovMaq = 2
        sMovimiento = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColMovimiento").Value.ToString
        sTipoMovimiento = "RENTA"
        sReferencia = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColReferencia").Value.ToString

        Dim sEstatus As String = DameEstatusRentaMaquinaria(sMovimiento)

        If sEstatus <> "CAPTURA" Then Exit Sub

        If TraerDatos(sMovimiento) = True Then
            ActivaOpciones()
            ActivaControles()
            Reset()
            ResetTABS()
            Text = My.Application.Info.ProductName & "( Modificando Informacion de " & sTipoMovimiento & " " & sReferencia & " con Movimiento " & sMovimiento & ")"
        Else
            MsgBox("El Registro de " & sTipoMovimiento & " " & sReferencia & " con Movimiento " & sMovimiento & " No Ha Sido Localizada, Refresca Los Datos", vbCritical, "Registro no Localizado")
        End If
    End Sub

    Private Sub CboTipoMovimiento_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub FrameVenta_Enter(sender As System.Object, e As System.EventArgs) Handles FrameVenta.Enter

    End Sub

    Private Sub FrameConsultas_Enter(sender As System.Object, e As System.EventArgs) Handles FrameConsultas.Enter

    End Sub


    Private Sub btnbuscarImg_Click(sender As System.Object, e As System.EventArgs) Handles btnbuscarImg.Click
        Dim ofdCheckList As New OpenFileDialog
        ' The filter offers JPEG, PNG and all files.
        ofdCheckList.Filter = "Image (*.jpg) |*.jpg;*.jpeg|(*.png) |*.png|(*.*) |*.* "
        If ofdCheckList.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The file image is copied into a new bitmap, so the file is not held open.
            Dim imgAnterior As Image = pbCheck.Image
            Using imgArchivo As Image = Image.FromFile(ofdCheckList.FileName)
                pbCheck.Image = New Bitmap(imgArchivo)
            End Using
            ' The previous image is disposed only after the new bitmap has replaced it in the box.
            If imgAnterior IsNot Nothing Then imgAnterior.Dispose()
            pbCheck.SizeMode = PictureBoxSizeMode.StretchImage
        End If
    End Sub

    ''' <summary>
    ''' With no image, CmdAceptar_Click leaves the image slot of the parameter array as Nothing.
    ''' </summary>
    Private Sub btnBorrarImg_Click(sender As System.Object, e As System.EventArgs) Handles btnBorrarImg.Click
        pbCheck.Image = Nothing
    End Sub

    ''' <summary>
    ''' Exports the rows currently in the grid after confirmation, with a wait cursor while
    ''' ExportaraExcel runs.
    ''' </summary>
    Private Sub BtnExportarAExcel_Click(sender As Object, e As EventArgs) Handles BtnExportarAExcel.Click
        If MsgBox("Deseas exportar la informacion mostrada en el Grid a Microsoft Excel", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Exportar a Excel") = MsgBoxResult.Yes Then
            Me.Cursor = Cursors.WaitCursor
            ExportaraExcel(Me.Grid, Me, "")
            Me.Cursor = Cursors.Default
        End If
    End Sub
End Class
