''' <summary>
''' Maintains the links between a workshop maintenance service and a machinery model (the
''' Rel_SeMttoTaller header rows), and the list of articles with quantities stored for each link
''' (Rel_SeMttoTallerDet). The consult tab lists links through RellenaGrid, whose query EstableceSql
''' builds from the filter controls. The New, Modify, Consult and Delete buttons set AccionServicio,
''' load the chosen link with TraerDatosServicio (which also fills the article grid through
''' TraerDetalle), and switch to the capture tab. The enable/disable helpers read AccionServicio, so
''' it must be set before they are called. CmdAceptar then acts on the mode, while articles are
''' added or removed at once by BtnAgregar and BtnQuitar, keyed on txtId, iRelSeMttoTall and
''' sArticulo; every command runs on the shared connection Glb_cnnServer.
''' </summary>
Public Class frmServicioMttoTaller
    ''' <summary>
    ''' Id of the header the form is working on; taken from the consult grid's ColId, from
    ''' InsertaServicio after an insert, or from the Col_Id_R cell of a clicked article row;
    ''' BtnQuitar uses it as the header id for its delete and update.
    ''' </summary>
    Dim iRelSeMttoTall As Integer
    ''' <summary>
    ''' Mode code: 1 new, 2 modify (header locked, articles editable), 3 consult, 4 delete; read by
    ''' ActivaControles, ActivaOpciones, CmdCancela_Click and CmdAceptar_Click.
    ''' </summary>
    Dim AccionServicio As Integer
    ''' <summary>
    ''' Set only by clicking a cell in GridArticulos and emptied by Reset; BtnQuitar refuses to run
    ''' while it is empty.
    ''' </summary>
    Dim sArticulo As String ' Variable para el articulo del grid de detalle de articulos
    ''' <summary>
    ''' Shared, so one value is common to every instance of the form; in this file it is only set to
    ''' 0 on load.
    ''' </summary>
    Private Shared iChange As Integer

    Private Sub frmServicioMttoTaller_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormateaGrid()
        CboTipo.Text = "TODOS" : CboUnidad.Text = "TODOS" : iChange = 0 : sArticulo = ""
        ' Brands and machinery types are loaded before models because the model list is loaded
        ' with the SelectedValue of both combos; the filter combos pass True as the last argument
        ' and the capture combos pass False.
        Call Conexiones.CargaMarcasMaquinaria(CboMarcaFiltro, True) : Call Conexiones.CargaTiposMaquinaria(CboTipoMaquinariaFiltro, True) : Call Conexiones.CargaModelosMaquinaria(CboModeloFiltro, CboTipoMaquinariaFiltro.SelectedValue, CboMarcaFiltro.SelectedValue, True)
        Call Conexiones.CargaServiciosMttoTaller(CboServicioMttoTaller, False) : Call Conexiones.CargaMarcasMaquinaria(CboMarca, False) : Call Conexiones.CargaTiposMaquinaria(Cbo_TipoMaquinaria, False)
        Call Conexiones.CargaModelosMaquinaria(CboModelo, Cbo_TipoMaquinaria.SelectedValue, CboMarca.SelectedValue, False)
    End Sub

    Private Sub frmServicioMttoTaller_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' Any error raised while setting a size is ignored, so the remaining lines still run.
        On Error Resume Next
        ' The tab fills the form above the actions frame and the grids fill their tabs below their
        ' frames; for example a 600-high form with a 60-high FrameAcciones gives a 500-high SSTab,
        ' and with an 80-high FrameFiltros the consult grid becomes 360.
        SSTab.Height = Me.Height - FrameAcciones.Height - 40
        Grid.Height = SSTab.Height - FrameFiltros.Height - 60
        GridArticulos.Height = SSTab.Height - (GpT.Height + 20)
    End Sub

    Private Sub CboMarca_LostFocus(sender As Object, e As EventArgs) Handles CboMarca.LostFocus
        ' The model list depends on both brand and machinery type, so it is reloaded whenever
        ' either combo loses focus.
        Call Conexiones.CargaModelosMaquinaria(CboModelo, Cbo_TipoMaquinaria.SelectedValue, CboMarca.SelectedValue, False)
    End Sub

    Private Sub Cbo_TipoMaquinaria_LostFocus(sender As Object, e As EventArgs) Handles Cbo_TipoMaquinaria.LostFocus
        ' Same reload as for the brand combo, so the models always match the current type and
        ' brand pair.
        Call Conexiones.CargaModelosMaquinaria(CboModelo, Cbo_TipoMaquinaria.SelectedValue, CboMarca.SelectedValue, False)
    End Sub

#Region "FUNCIONES Y PROCEDIMIENTOS"
    Private Sub FormateaGrid()
        Grid.Columns.Item("Col_IdServicio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns.Item("Col_Tipo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns.Item("Col_Descripcion").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns.Item("Col_Periodicidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns.Item("Col_Unidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ' Applied once at load; the column names used above must exist in the designer or the load
        ' fails.
        Grid.DefaultCellStyle.Font = New Font("Arial", 8.25, FontStyle.Regular)
    End Sub

    ''' <summary>
    ''' By default the header combos are editable and the article entry is locked, which suits a new
    ''' record; in modify mode (2) this is reversed so only articles can be added or removed.
    ''' txtNomArticulo stays disabled in both cases because it is filled by TraeArticulo.
    ''' </summary>
    Private Sub ActivaControles()
        'Objetos Tag Superior 
        CboServicioMttoTaller.Enabled = True : Cbo_TipoMaquinaria.Enabled = True : CboMarca.Enabled = True : CboModelo.Enabled = True : btnNvoSeMttoTaller.Enabled = True
        TxtArticulo.Enabled = False : TxtCantidad.Enabled = False : cmdBuscaArtiConsulta.Enabled = False : txtNomArticulo.Enabled = False : BtnAgregar.Enabled = False : BtnQuitar.Enabled = False
        If AccionServicio = 2 Then
            CboServicioMttoTaller.Enabled = False : Cbo_TipoMaquinaria.Enabled = False : CboMarca.Enabled = False : CboModelo.Enabled = False : btnNvoSeMttoTaller.Enabled = False
            TxtArticulo.Enabled = True : TxtCantidad.Enabled = True : cmdBuscaArtiConsulta.Enabled = True : txtNomArticulo.Enabled = False : BtnAgregar.Enabled = True : BtnQuitar.Enabled = True
        End If
    End Sub

    Private Sub DesActivaControles()
        'Objetos Tag Superior
        CboServicioMttoTaller.Enabled = False : Cbo_TipoMaquinaria.Enabled = False : CboMarca.Enabled = False : CboModelo.Enabled = False : btnNvoSeMttoTaller.Enabled = False
        TxtArticulo.Enabled = False : TxtCantidad.Enabled = False : cmdBuscaArtiConsulta.Enabled = False : txtNomArticulo.Enabled = False : BtnAgregar.Enabled = False : BtnQuitar.Enabled = False
    End Sub

    Private Sub ActivaAcciones()
        ' Restores the toolbar used on the consult tab; it is disabled while the capture tab is in
        ' use.
        cmdNuevo.Enabled = True : cmdModificar.Enabled = True : cmdConsultar.Enabled = True : cmdEliminar.Enabled = True : cmdRefrescar.Enabled = True : BtnExportarAExcel.Enabled = True : TxtFiltro.Enabled = True
    End Sub

    Private Sub ActivaOpciones()
        ' Regresar replaces Salir while the capture tab is in use; Aceptar and Cancelar are
        ' disabled in consult (3) and modify (2) mode and enabled in the other modes.
        CmdSalir.Visible = False : BtnRegresar.Visible = True ' Botones Cancelar Aceptar
        If AccionServicio = 3 Or AccionServicio = 2 Then
            CmdAceptar.Enabled = False : CmdCancela.Enabled = False
        Else
            CmdAceptar.Enabled = True : CmdCancela.Enabled = True
        End If
    End Sub

    Private Sub DesActivaAcciones()
        cmdNuevo.Enabled = False : cmdModificar.Enabled = False : cmdConsultar.Enabled = False : cmdEliminar.Enabled = False : cmdRefrescar.Enabled = False : BtnExportarAExcel.Enabled = False : TxtFiltro.Enabled = False
    End Sub

    Private Sub DesActivaOpciones()
        ' Returns the buttons to their consult-tab state, with Salir visible again.
        CmdAceptar.Enabled = False : CmdCancela.Enabled = False : CmdSalir.Visible = True : BtnRegresar.Visible = False ' Botones Cancelar Aceptar
    End Sub

    Private Sub Reset()
        ' Clears only the article entry and the selected article; the header combos and txtId keep
        ' their values.
        TxtArticulo.Text = "" : TxtCantidad.Text = "" : txtNomArticulo.Text = "" : sArticulo = ""
    End Sub
#End Region

#Region "BOTONES DE ACCION SUPERIOR DE LA VENTANA "

    Private Sub cmdRefrescar_Click(sender As Object, e As EventArgs) Handles cmdRefrescar.Click
        Call RellenaGrid()
    End Sub

    Private Sub cmdNuevo_Click(sender As Object, e As EventArgs) Handles cmdNuevo.Click
        ' AccionServicio is set first because ActivaOpciones and ActivaControles read it; Reset
        ' empties the article entry for the new record.
        AccionServicio = 1 : DesActivaAcciones() : ActivaOpciones() : ActivaControles() : Reset()
        Me.SSTab.SelectedTab = TabCaptura : Me.Text = My.Application.Info.ProductName & " (Nuevo Servicio)"
    End Sub

    Private Sub BtnExportarAExcel_Click(sender As Object, e As EventArgs) Handles BtnExportarAExcel.Click
        If MsgBox("Deseas exportar la informacion mostrada en el Grid a Microsoft Excel", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Exportar a Excel") = MsgBoxResult.Yes Then
            ' ExportaraExcel receives the consult grid, so only the rows currently shown are
            ' exported.
            Me.Cursor = Cursors.WaitCursor : Call ExportaraExcel(Grid, Me, "") : Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub CmdCancela_Click(sender As Object, e As EventArgs) Handles CmdCancela.Click
        Select Case AccionServicio
            ' Every mode except consult shows a cancellation message; both branches then return to
            ' the consult tab with the toolbar enabled.
            Case 1, 2, 4, 5, 6, 7
                MsgBox("Accion Cancelada", MsgBoxStyle.Exclamation, "Cancelar")
                Reset() : Me.SSTab.SelectedTab = TabConsulta : ActivaAcciones() : DesActivaOpciones()
            Case 3 'Consultando
                Reset() : Me.SSTab.SelectedTab = TabConsulta : ActivaAcciones() : DesActivaOpciones()
        End Select
        Me.Text = My.Application.Info.ProductName 'Carga el Titulo del Formulario
    End Sub

    Private Sub cmdEliminar_Click(sender As Object, e As EventArgs) Handles cmdEliminar.Click
        ' With no rows there is no current row whose ColId could be read.
        If Grid.Rows.Count <= 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida") : Exit Sub
        End If
        ' The ColId text is converted to Integer on assignment; TraerDatosServicio takes it as a
        ' string and EstableceSql converts it back to an Integer id.
        AccionServicio = 4 : iRelSeMttoTall = Grid.Rows(Me.Grid.CurrentCell.RowIndex).Cells("ColId").Value.ToString
        If TraerDatosServicio(iRelSeMttoTall) Then
            ' Delete mode locks every capture control, so the user only confirms with Aceptar,
            ' which calls EliminaServicio.
            DesActivaControles() : ActivaOpciones() : DesActivaAcciones() : Me.SSTab.SelectedTab = TabCaptura : Me.Text = My.Application.Info.ProductName & " (Eliminar Servicio)"
        Else
            MsgBox("El registro seleccionado no ha sido localizado , refresca datos, intenta de nuevo", MsgBoxStyle.Critical, "Servicio no Localizado")
        End If
    End Sub

    Private Sub cmdConsultar_Click(sender As Object, e As EventArgs) Handles cmdConsultar.Click
        If Grid.Rows.Count <= 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida") : Exit Sub
        End If
        AccionServicio = 3 : iRelSeMttoTall = Grid.Rows(Me.Grid.CurrentCell.RowIndex).Cells("ColId").Value.ToString
        If TraerDatosServicio(iRelSeMttoTall) Then
            ' Consult mode locks every capture control; ActivaOpciones also disables Aceptar and
            ' Cancelar, so Regresar is the way back.
            DesActivaControles() : ActivaOpciones() : DesActivaAcciones() : Me.SSTab.SelectedTab = TabCaptura : Me.Text = My.Application.Info.ProductName & " (Consultando Servicio)"
        Else
            MsgBox("El registro seleccionado no ha sifo localizado, refresca datos, intenta de nuevo", MsgBoxStyle.Critical, "Servicio no Localizado")
        End If
    End Sub

    Private Sub cmdModificar_Click(sender As Object, e As EventArgs) Handles cmdModificar.Click
        If Grid.Rows.Count <= 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida") : Exit Sub
        End If
        AccionServicio = 2 : iRelSeMttoTall = Grid.Rows(Me.Grid.CurrentCell.RowIndex).Cells("ColId").Value.ToString
        If TraerDatosServicio(iRelSeMttoTall) Then
            ' ActivaControles runs with mode 2, so the header stays locked and only the article
            ' entry opens.
            ActivaControles() : ActivaOpciones() : DesActivaAcciones() : Me.SSTab.SelectedTab = TabCaptura : Me.Text = My.Application.Info.ProductName & " (Modificar Registro)"
        Else
            MsgBox("La Relacion del Servicio  ha sido localizada, refresca datos, intenta de nuevo", MsgBoxStyle.Critical, "Registro no Localizado")
        End If
    End Sub

    Private Sub CmdAceptar_Click(sender As Object, e As EventArgs) Handles CmdAceptar.Click
        ' These checks run in every mode before the Select Case, so in consult and delete mode the
        ' combos filled by TraerDatosServicio must show text.
        If Len(Trim(Cbo_TipoMaquinaria.Text)) <= 0 Then MsgBox("El Tipo de Maquinaria es obligatoria Para Realizar el alta, Verifica la informacion", MsgBoxStyle.Information, "Tipo Maquinaria Incorrecta") : Exit Sub
        If Len(Trim(CboMarca.Text)) <= 0 Then MsgBox("La Marca es obligatoria Para Realizar el alta, verifica la informacion", MsgBoxStyle.Information, "Marca Incorrecta") : Exit Sub
        If Len(Trim(CboModelo.Text)) <= 0 Then MsgBox("El Modelo  es obligatorio Para Realizar el alta, Verifica la informacion", MsgBoxStyle.Information, "Modelo Incorrecto") : Exit Sub

        Select Case AccionServicio
            Case 1
                ' InsertaServicio also stores the new header id in txtId and iRelSeMttoTall.
                If InsertaServicio() Then 'Opcion en caso de que la inserion sea Correcta
                    MsgBox("La Relacion  Servicio (" & Trim(CboServicioMttoTaller.Text) & ") " & Trim(Cbo_TipoMaquinaria.Text) & vbCr & CboMarca.Text.Trim & " " & CboModelo.Text.Trim & " se Registro Satisfactoriamente ", MsgBoxStyle.Information, "Relacion Servicio Mtto Taller ")
                    ' Switching to mode 2 locks the header and opens article entry for the id just
                    ' inserted; ActivaOpciones then disables Aceptar and Cancelar, leaving
                    ' Regresar to go back.
                    Call Reset() : AccionServicio = 2 : ActivaControles() : ActivaOpciones()
                End If

            ' Modify mode does nothing here; article changes are written immediately by BtnAgregar
            ' and BtnQuitar.
            Case 2
            Case 3
                Call Reset() : Me.SSTab.SelectedTab = TabConsulta : ActivaAcciones() : DesActivaOpciones()
            Case 4
                ' txtId was filled by TraerDatosServicio when delete mode was entered.
                If EliminaServicio(txtId.Text) Then
                    MsgBox("La Relacion  Servicio (" & Trim(CboServicioMttoTaller.Text) & ") " & Trim(Cbo_TipoMaquinaria.Text) & vbCr & CboMarca.Text.Trim & " " & CboModelo.Text.Trim & " se Elimino Satisfactoriamente ", MsgBoxStyle.Information, "Relacion Servicio Mtto Taller ")
                    ' The article grid is emptied and the listing reloaded so the deleted link no
                    ' longer appears.
                    Call Reset() : Me.SSTab.SelectedTab = TabConsulta : ActivaAcciones() : DesActivaOpciones() : GridArticulos.Rows.Clear() : Call RellenaGrid()
                End If
        End Select
        Me.Text = My.Application.Info.ProductName 'Carga el Titulo del Formulario
    End Sub

#End Region

#Region "GRID CONSULTA, CREAR QUERIS DE CONSULTA Y CARGAR A EL GRID"
    ''' <summary>
    ''' Runs EstableceSql without an id, so every link matching the filters is listed and counted in
    ''' cc for the window title.
    ''' </summary>
    Private Sub RellenaGrid()
        'Declaracion de variables
        Dim strSQL As String = EstableceSql()
        Dim regSrv As SqlClient.SqlCommand = New SqlClient.SqlCommand(strSQL, Glb_cnnServer)
        Dim reader As SqlClient.SqlDataReader = regSrv.ExecuteReader
        Dim cc As Integer

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        'Preparacion del Encabezado de Grid
        Grid.Rows.Clear() 'limpia las filas del grid
        If reader.HasRows = True Then
            While reader.Read
                ' Se captura la información devuelta por la consulta
                Grid.Rows.Add(reader.Item("Id_RelSeMttoTaller"), Trim(reader.Item("Marca")), Trim(reader.Item("TipoMaquinaria")), Trim(reader.Item("Modelo")), Trim(reader.Item("Id_ServicioMttoTaller")), Trim(reader.Item("Tipo")), Trim(reader.Item("Descripcion")), Trim(reader.Item("Periodicidad")), Trim(reader.Item("Unidad")), Format(reader.Item("Fum"), "yyyy/MM/dd HH:mm:ss"), Trim(reader.Item("Id_Usuario")))
                cc += 1 'Incrementa Contador
            End While
        End If

        ' For example 12 rows read give the title "<ProductName> ( 12 Servicios Encontrados)".
        Me.Text = My.Application.Info.ProductName & " ( " & cc & " Servicios Encontrados" & ")"
        Me.Cursor = System.Windows.Forms.Cursors.Default
        ' The reader is closed before the next command because the shared connection can run only
        ' one open SqlDataReader at a time.
        reader.Close()
        regSrv = Nothing
        reader = Nothing
    End Sub

    Private Function EstableceSql(Optional ByVal Id_RelSeMttoTaller As Integer = 0) As String
        Dim strSQL As String = ""
        'Creacion de la QUERY
        strSQL &= " Select RS.Id_RelSeMttoTaller,S.Tipo ,S.Id_servicioMttoTaller,S.Descripcion, "
        strSQL &= " S.Periodicidad, S.unidad, T.Id_TipoMaquinaria,T.TipoMaquinaria, Ma.Id_Marca,Ma.Marca,M.Id_Modelo, M.Modelo, "
        strSQL &= " RS.Fum, RS.Id_Usuario "
        strSQL &= " From"
        strSQL &= " modelomaquinaria M"
        strSQL &= " inner join TipoMaquinaria T on T.id_TipoMaquinaria=M.id_TipoMaquinaria "
        strSQL &= " inner join Marcas Ma on Ma.id_Marca=M.id_Marca"
        ' Links hang on the model, so machinery type and brand are reached through the model's own
        ' columns.
        strSQL &= " inner join Rel_SeMttoTaller RS on RS.id_ModeloMaquinaria=M.Id_Modelo"
        strSQL &= " inner join ServicioMttoTaller S on RS.Id_servicioMttoTaller=S.Id_servicioMttoTaller"
        strSQL &= " Where S.Id_servicioMttoTaller<>'' "
        ' Single quotes in the typed text are doubled so the text stays inside the quoted literal.
        If Len(Trim(TxtFiltro.Text)) > 0 Then strSQL &= " And S.Descripcion Like '%" & Replace(Trim(TxtFiltro.Text), "'", "''") & "%'     "
        If Trim(CboTipo.Text) <> "" And Trim(CboTipo.Text) <> "TODOS" And Trim(CboTipo.Text) <> "TODAS" Then strSQL &= " And S.Tipo = '" & Replace(CboTipo.Text, "'", "''") & "'"
        If Trim(CboUnidad.Text) <> "" And Trim(CboUnidad.Text) <> "TODOS" And Trim(CboUnidad.Text) <> "TODAS" Then strSQL &= " And S.Unidad = '" & Replace(Trim(CboUnidad.Text), "'", "''") & "'"
        ' A brand value of 0, whether text or number, is skipped, so that value acts as no brand
        ' filter.
        If CboMarcaFiltro.SelectedValue <> "0" And CboMarcaFiltro.SelectedValue <> 0 And Trim(CboMarcaFiltro.Text) <> "" Then strSQL &= " And Ma.id_marca    = " & CboMarcaFiltro.SelectedValue
        If Trim(CboTipoMaquinariaFiltro.Text) <> "TODOS" And Trim(CboTipoMaquinariaFiltro.Text) <> "TODAS" And Trim(CboTipoMaquinariaFiltro.Text) <> "" Then strSQL &= " And T.id_TipoMaquinaria = " & CboTipoMaquinariaFiltro.SelectedValue
        If Trim(CboModeloFiltro.Text) <> "TODOS" And Trim(CboModeloFiltro.Text) <> "TODAS" And Trim(CboModeloFiltro.Text) <> "" Then strSQL &= " And M.id_modelo = " & CboModeloFiltro.SelectedValue
        ' Only TraerDatosServicio passes an id, to fetch the one link it loads into the capture
        ' tab.
        If Id_RelSeMttoTaller <> 0 Then strSQL &= " And RS.Id_RelSeMttoTaller = " & Id_RelSeMttoTaller
        ' Sorting by type, brand, model, periodicity and unit keeps the listing grouped the same
        ' way on every refresh.
        strSQL &= " Order By  S.Tipo,Ma.Id_Marca,M.Id_Modelo,S.Periodicidad,S.Unidad Asc   "
        Return strSQL
    End Function

    ''' <summary>
    ''' Fills the capture header from the single row EstableceSql returns for the id and returns
    ''' True only when a row was found; it then loads the articles. On any error it shows the
    ''' message and returns False.
    ''' </summary>
    Public Function TraerDatosServicio(ByVal id_ServicioMttoTaller As String) As Boolean
        On Error GoTo L0
        'Declaracion de variables
        Dim strSQL As String = EstableceSql(id_ServicioMttoTaller)
        Dim regSrv As SqlClient.SqlCommand = New SqlClient.SqlCommand(strSQL, Glb_cnnServer)
        Dim reader As SqlClient.SqlDataReader = regSrv.ExecuteReader

        TraerDatosServicio = False
        If reader.HasRows = True Then

            While reader.Read
                txtId.Text = reader.Item("Id_RelSeMttoTaller")
                CboServicioMttoTaller.SelectedValue = reader.Item("Id_servicioMttoTaller")
                Cbo_TipoMaquinaria.SelectedValue = reader.Item("id_TipoMaquinaria")
                ' The text is also set so the combo shows the stored name even when the value is
                ' not in its list.
                Cbo_TipoMaquinaria.Text = reader.Item("TipoMaquinaria")
                CboMarca.SelectedValue = reader.Item("id_Marca")
                CboMarca.Text = reader.Item("Marca")
                ' Models are reloaded after type and brand are set, because the list is filtered
                ' by both; selecting the model before this would pick from the previous list.
                Call CargaModelosMaquinaria(CboModelo, Cbo_TipoMaquinaria.SelectedValue, CboMarca.SelectedValue, False)
                CboModelo.SelectedValue = reader.Item("id_Modelo")
                CboModelo.Text = reader.Item("Modelo")
            End While
            ' txtId now holds the link id, which TraerDetalle, BtnAgregar and EliminaServicio all
            ' use.
            TraerDatosServicio = True : Call TraerDetalle(txtId.Text) 'Depuracion de datos
        End If
        reader.Close() : regSrv = Nothing : reader = Nothing
        Exit Function
L0:
        regSrv = Nothing : reader = Nothing : TraerDatosServicio = False : MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error (TraerDatosServicio)")
    End Function
#End Region

#Region "TRAER DETALLE, INSERTAR, ELIMINAR SERVICIO,"
    ''' <summary>
    ''' Loads every article row of one header into GridArticulos and shows their count in
    ''' txtNPartidas; errors are shown in a message and the cursor is restored.
    ''' </summary>
    Function TraerDetalle(ByVal Id_RelSeMttoTaller As Integer) As Boolean
        Dim strSQL As String = ""
        On Error GoTo L0
        strSQL &= " Select Id_RelSeMttoTaller,Articulo,      "
        strSQL &= " Descripcion,               "
        strSQL &= " Cantidad    "
        strSQL &= " From Rel_SeMttoTallerDet "
        strSQL &= " Where Id_RelSeMttoTaller = " & Id_RelSeMttoTaller
        Dim regSrv As SqlClient.SqlCommand = New SqlClient.SqlCommand(strSQL, Glb_cnnServer)
        Dim reader As SqlClient.SqlDataReader = regSrv.ExecuteReader
        Dim cc As Integer = 0


        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' The grid is emptied first so a header with no articles shows an empty list.
        GridArticulos.Rows.Clear() 'limpia las filas del grid
        If reader.HasRows = True Then
            While reader.Read
                ' Se captura la información devuelta por la consulta
                GridArticulos.Rows.Add(reader.Item("Id_RelSeMttoTaller"), Trim(reader.Item("Articulo")), Trim(reader.Item("Descripcion")), reader.Item("Cantidad"))
                cc += 1
            End While
        End If
        reader.Close()
        reader = Nothing
        regSrv = Nothing
        Me.Cursor = System.Windows.Forms.Cursors.Default
        ' For example a header with three article rows shows 3.
        txtNPartidas.Text = cc 'Muestra el numero de partidas de elementos del grid
        Exit Function
L0:
        Me.Cursor = System.Windows.Forms.Cursors.Default
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( RellenaGrid )")
    End Function

    ''' <summary>
    ''' Inserts a link with parameters from the service and model combos, the audit globals and the
    ''' current time, with Id_Maquinaria fixed at 0, then reads the new id back; returns True on
    ''' success and False after an error message.
    ''' </summary>
    Private Function InsertaServicio() As Boolean
        On Error GoTo L0
        Dim strSQL As String = ""
        strSQL &= " Insert into   "
        strSQL &= " Rel_SeMttoTaller ( "
        strSQL &= " Id_ServicioMttoTaller, "
        strSQL &= " Id_ModeloMaquinaria,  "
        strSQL &= " Id_Maquinaria, "
        strSQL &= " Fum,"
        strSQL &= " Id_Usuario,"
        strSQL &= " Equipo, "
        strSQL &= " Ip,"
        strSQL &= " MAC) "
        strSQL &= " Values (      "
        strSQL &= "@Id_ServicioMttoTaller,"
        strSQL &= "@Id_ModeloMaquinaria,"
        strSQL &= " 0, "
        strSQL &= " @Fum,    "
        strSQL &= " @Id_Usuario, "
        strSQL &= " @Equipo, "
        strSQL &= " @Ip, "
        strSQL &= " @MAC)           "
        Dim regSrv As SqlClient.SqlCommand = New SqlClient.SqlCommand(strSQL, Glb_cnnServer)
        regSrv.Parameters.AddWithValue("@Id_ServicioMttoTaller", Trim(CboServicioMttoTaller.SelectedValue))
        regSrv.Parameters.AddWithValue("@Id_ModeloMaquinaria", CboModelo.SelectedValue)
        ' The date is sent as text in the "yyyy/MM/dd HH:mm:ss" pattern, the same pattern
        ' RellenaGrid uses to show Fum.
        regSrv.Parameters.AddWithValue("@Fum", Format(Now(), "yyyy/MM/dd HH:mm:ss"))
        regSrv.Parameters.AddWithValue("@Id_Usuario", Trim(Glb_Usuario))
        regSrv.Parameters.AddWithValue("@Equipo", Trim(Glb_EQUIPO))
        regSrv.Parameters.AddWithValue("@Ip", Trim(Glb_IP))
        regSrv.Parameters.AddWithValue("@MAC", Trim(Glb_MAC))
        regSrv.ExecuteNonQuery()
        ' The new relation's id is read back, so the articles added next go to it.
        regSrv = New SqlClient.SqlCommand("Select Max(Id_RelSeMttoTaller) From Rel_SeMttoTaller Where Id_ServicioMttoTaller = @Id_ServicioMttoTaller And Id_ModeloMaquinaria = @Id_ModeloMaquinaria", Glb_cnnServer)
        regSrv.Parameters.AddWithValue("@Id_ServicioMttoTaller", Trim(CboServicioMttoTaller.SelectedValue))
        regSrv.Parameters.AddWithValue("@Id_ModeloMaquinaria", CboModelo.SelectedValue)
        ' Max takes the highest id for this service and model pair, which is the row just inserted
        ' when ids grow; Val turns the text into the number kept in iRelSeMttoTall, for example
        ' "57" gives 57.
        txtId.Text = regSrv.ExecuteScalar : iRelSeMttoTall = Val(txtId.Text) : regSrv = Nothing
        Return True
L0:
        regSrv = Nothing : InsertaServicio = False : MsgBox(Err.Description, MsgBoxStyle.Critical, "Error (Insertar Rel_SeMttoTaller)") : Exit Function
    End Function

    ''' <summary>
    ''' Deletes the header and then its article rows by link id, returning True when both commands
    ''' succeed.
    ''' </summary>
    Private Function EliminaServicio(ByVal id_servicio As String) As Boolean
        On Error GoTo L0
        Dim strSQL As String = ""
        strSQL &= " Delete From Rel_SeMttoTaller    "
        strSQL &= " Where  Id_RelSeMttoTaller     = @id_servicio "
        Dim regSrv As SqlClient.SqlCommand = New SqlClient.SqlCommand(strSQL, Glb_cnnServer)
        regSrv.Parameters.AddWithValue("@id_servicio", Trim(id_servicio))
        regSrv.ExecuteNonQuery()
        ' The same command is reused, so the @id_servicio parameter added above still applies to
        ' the detail delete.
        regSrv.CommandText = " Delete From Rel_SeMttoTallerDet Where Id_RelSeMttoTaller = @id_servicio" : regSrv.ExecuteNonQuery() : Return True
L0:
        regSrv = Nothing : EliminaServicio = False : MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error (EliminaServicio)")
    End Function
#End Region

#Region "CONTROL EN EVENTO MOUSE Y CLICK"
    Private Sub CmdCancela_MouseEnter(sender As Object, e As EventArgs) Handles CmdCancela.MouseEnter
        ' The shared flag BtnCancelar is raised while the pointer is over Cancelar and lowered
        ' when it leaves.
        BtnCancelar = True : End Sub
    Private Sub CmdCancela_MouseHover(sender As Object, e As EventArgs) Handles CmdCancela.MouseHover
        BtnCancelar = True : End Sub
    Private Sub CmdCancela_MouseLeave(sender As Object, e As EventArgs) Handles CmdCancela.MouseLeave
        BtnCancelar = False : End Sub
    Private Sub CmdSalir_MouseEnter(sender As Object, e As EventArgs) Handles CmdSalir.MouseEnter
        ' Salir raises the same BtnCancelar flag as Cancelar.
        BtnCancelar = True : End Sub
    Private Sub CmdSalir_MouseHover(sender As Object, e As EventArgs) Handles CmdSalir.MouseHover
        BtnCancelar = True : End Sub
    Private Sub CmdSalir_MouseLeave(sender As Object, e As EventArgs) Handles CmdSalir.MouseLeave
        BtnCancelar = False : End Sub
    Private Sub CmdSalir_Click(sender As Object, e As EventArgs) Handles CmdSalir.Click
        Reset() : Me.Close() : End Sub

    Private Sub cmdBuscaArtiConsulta_Click(sender As Object, e As EventArgs) Handles cmdBuscaArtiConsulta.Click
        On Error Resume Next
        ' Glb_Articulo is read after the modal search dialog closes; On Error Resume Next lets the
        ' name lookup and focus change run even if a step fails.
        FrmSelArtTaldedex.ShowDialog() : TxtArticulo.Text = Glb_Articulo : txtNomArticulo.Text = TraeArticulo(TxtArticulo.Text, "") : TxtArticulo.Focus()
    End Sub

    Private Sub TxtArticulo_LostFocus(sender As Object, e As EventArgs) Handles TxtArticulo.LostFocus
        On Error Resume Next
        ' Fills the article name from the code typed, then moves on to the quantity.
        txtNomArticulo.Text = TraeArticulo(TxtArticulo.Text, "") : TxtCantidad.Focus()
    End Sub

    Private Sub BtnRegresar_Click(sender As Object, e As EventArgs) Handles BtnRegresar.Click
        ' Returns to the consult tab and empties the article grid and its counter; the listing
        ' itself is not reloaded here.
        Call Reset() : Me.SSTab.SelectedTab = TabConsulta : ActivaAcciones() : DesActivaOpciones() : GridArticulos.Rows.Clear() : txtNPartidas.Text = 0
    End Sub

    ''' <summary>
    ''' Inserts one article row for the header in txtId with the code, name and quantity entered,
    ''' then reloads the article grid and clears the entry fields.
    ''' </summary>
    Private Sub BtnAgregar_Click(sender As Object, e As EventArgs) Handles BtnAgregar.Click
        Dim strSQL As String = ""
        On Error GoTo L0
        ' In new mode txtId stays empty until InsertaServicio has run, so articles can only be
        ' added to a saved or loaded header.
        If txtId.Text.Trim.Length <= 0 Then MsgBox("No ahi ningun Registro de la relacion de Servicio de Mtto Taller Especificado, Revice su informacion", MsgBoxStyle.Exclamation, "Operacion Cancelada") : Exit Sub
        strSQL = "Insert into Rel_SeMttoTallerDet (Id_RelSeMttoTaller,Articulo,Descripcion,Cantidad,Fum,Id_Usuario,Equipo,IP,MAC) values (" 'Cuerpo de encabezado y detalle
        strSQL += "@Id_RelSeMttoTaller," : strSQL += "@Articulo," : strSQL += "@Descripcion," : strSQL += "@Cantidad," 'Detalle
        strSQL += "@Fum," : strSQL += "@Id_Usuario," : strSQL += "@Equipo," : strSQL += "@IP," : strSQL += "@MAC)"

        Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(strSQL, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Id_RelSeMttoTaller", txtId.Text)
        cmd.Parameters.AddWithValue("@Articulo", TxtArticulo.Text.Trim)
        cmd.Parameters.AddWithValue("@Descripcion", txtNomArticulo.Text.Trim)
        cmd.Parameters.AddWithValue("@Cantidad", TxtCantidad.Text.Trim)
        cmd.Parameters.AddWithValue("@Fum", Format(Now(), "yyyy/MM/dd HH:mm:ss"))
        ' The user column here is filled from Glb_Id_Usuario.
        cmd.Parameters.AddWithValue("@Id_Usuario", CStr(Glb_Id_Usuario) & "")
        cmd.Parameters.AddWithValue("@Equipo", Glb_EQUIPO & "")
        cmd.Parameters.AddWithValue("@IP", Glb_IP & "")
        cmd.Parameters.AddWithValue("@MAC", Glb_MAC & "")
        cmd.ExecuteNonQuery() : cmd = Nothing
        Call TraerDetalle(txtId.Text) : Call Reset()
        Exit Sub
L0:
        cmd = Nothing
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( InsertarDetalle)")
    End Sub

    ''' <summary>
    ''' Removes the article chosen in GridArticulos from its header after a Yes/No confirmation,
    ''' stamps the header's audit columns, and reloads the article list.
    ''' </summary>
    Private Sub BtnQuitar_Click(sender As Object, e As EventArgs) Handles BtnQuitar.Click
        Dim Strsql As String = ""
        On Error GoTo L0
        ' Both values come from GridArticulos_CellContentClick, so a row must be clicked first.
        If iRelSeMttoTall <= 0 Or sArticulo.ToString.Trim.Length <= 0 Then MsgBox("Para Seleccionar un elemento seleccione la columna Articulo", MsgBoxStyle.Exclamation, "Seleccion de registro") : Exit Sub
        If MsgBox("Desea Eliminar el Registro de Detalle " & Trim(CboServicioMttoTaller.Text) & ") " & Trim(Cbo_TipoMaquinaria.Text) & vbCr & CboMarca.Text.Trim & " " & CboModelo.Text.Trim & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Eliminar el Registro para el Articulo" & "'" & Trim(sArticulo.ToString) & "'") = MsgBoxResult.No Then Exit Sub

        ' Every row of that header with this article code is removed, so duplicate entries of one
        ' article all go together.
        Strsql = " Delete Rel_SeMttoTallerDet Where Id_RelSeMttoTaller =" & iRelSeMttoTall & " and Articulo =@Articulo" : Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(Strsql, Glb_cnnServer) : cmd.Parameters.AddWithValue("@Articulo", sArticulo.ToString.Trim) : cmd.ExecuteNonQuery() : cmd = Nothing
        ' The header's date, user, machine, IP and MAC are refreshed so the header records the
        ' latest article change.
        Strsql = " Update Rel_SeMttoTaller Set Fum =  @Fum, Id_Usuario =@Id_Usuario, " : Strsql &= "Equipo =@Equipo," : Strsql &= "Ip=@Ip," : Strsql &= "MAC=@MAC" : Strsql &= " Where Id_RelSeMttoTaller =" & iRelSeMttoTall
        Dim Cmd2 As SqlClient.SqlCommand = New SqlClient.SqlCommand(Strsql, Glb_cnnServer) 'Modifica Cabezera
        Cmd2.Parameters.AddWithValue("@Fum", Format(Now(), "yyyy/MM/dd HH:mm:ss"))
        Cmd2.Parameters.AddWithValue("@Id_Usuario", Glb_Usuario & "")
        Cmd2.Parameters.AddWithValue("@Equipo", Glb_EQUIPO & "")
        Cmd2.Parameters.AddWithValue("@Ip", Glb_IP & "")
        Cmd2.Parameters.AddWithValue("@MAC", Glb_MAC & "")
        Cmd2.ExecuteNonQuery() : Cmd2 = Nothing
        ' The list is reloaded from txtId, the header currently shown in the capture tab.
        MsgBox("Registro Eliminado Satisfactoriamente ", MsgBoxStyle.Information, "Atencion") : TraerDetalle(txtId.Text)
        Exit Sub
L0:
        cmd = Nothing
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( Eliminar Registro)")
    End Sub

    ''' <summary>
    ''' CellContentClick fires only when the content of a cell is clicked; a row index below 0 is
    ''' the header row.
    ''' </summary>
    Private Sub GridArticulos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridArticulos.CellContentClick
        Dim LngRow = e.RowIndex
        If LngRow < 0 Then Exit Sub
        ' This overwrites the header id taken from the consult grid with the id stored in the
        ' clicked article row.
        iRelSeMttoTall = GridArticulos.Rows(LngRow).Cells("Col_Id_R").Value
        sArticulo = GridArticulos.Rows(LngRow).Cells("ColArticulo").Value
    End Sub

    Private Sub btnNvoSeMttoTaller_Click(sender As Object, e As EventArgs) Handles btnNvoSeMttoTaller.Click
        ' Emptying txtId makes BtnAgregar refuse new articles until a header is saved again with
        ' Aceptar.
        Reset() : ActivaControles() : txtId.Clear()
    End Sub

#End Region

    Private Sub FrameAcciones_Enter(sender As Object, e As EventArgs) Handles FrameAcciones.Enter

    End Sub
End Class
