' Maintains the catalogue of machinery models. A grid lists the active rows of ModeloMaquinaria
' joined with their type, brand and user, and a data panel lets the user add, edit, view or
' soft-delete one model. The shared Accion field carries the chosen mode from the action buttons
' to CmdAceptar and CmdCancela, so an action button must set it before the accept/cancel pair is
' enabled. Every query runs on the global Glb_cnnServer connection, so each reader has to be
' closed before the next command runs. Enabling and disabling the button and control groups keeps
' the user inside one action until it is accepted or cancelled.
Imports System.Data.SqlClient
Public Class FrmModelos
    ''' <summary>
    ''' Id of the model picked from the grid by the last modify, view or delete click. Because it is
    ''' Shared, one value serves every open instance of this form.
    ''' </summary>
    Shared Id_Modelo As Integer
    ''' <summary>
    ''' Current mode: 1 new, 2 modify, 3 view, 4 delete, and 0 after cancel or exit. The action
    ''' buttons set it, and cmdAceptar_Click and cmdCancela_Click read it to decide what to do. It
    ''' is Shared, so it is common to all instances.
    ''' </summary>
    Shared Accion As Integer
    ''' <summary>
    ''' Chooses which set of warehouse fields a double-click in TView_1 fills: 1 fills the
    ''' new-machinery fields and 2 the used-machinery fields. It is set to 1 on load.
    ''' </summary>
    Dim iOptM As Integer
    ''' <summary>
    ''' Columns are looked up by name, so renaming one in the designer sends control to the error
    ''' box instead of formatting the grid.
    ''' </summary>
    Private Sub FormateaGrid()
        On Error GoTo MError
        Grid.Columns("Col_Id_ModeloMaquinaria").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("Col_Usuario").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("Col_Fum").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.DefaultCellStyle.Font = New Font("Arial", 8.25, FontStyle.Regular)
        Exit Sub
MError:
        Call MsgBox(Err.Description, MsgBoxStyle.Critical,
                    "Error ( FormateaGrid )")

    End Sub
    Private Sub FrmModelos_Load(ByVal sender As System.Object,
                                ByVal e As System.EventArgs) Handles MyBase.Load
        'Cargar Combos'
        Call CargaMarcasMaquinaria(CboMarcaFiltro, True)    ' Carga el combo con las marcas de la maquinaria encontradas en la BD
        Call CargaTiposMaquinaria(CboTipoMaquinariaFiltro, True)  ' Carga el combo con los distintos tipos de maquinaria '
        Call CargaMarcasMaquinaria(CboMarca, False)    ' Carga el combo con las marcas de la maquinaria encontradas en la BD
        Call CargaTiposMaquinaria(Cbo_TipoMaquinaria, False)
        ' FormateaGrid '
        Call FormateaGrid()
        ' Clears the text shown after loading, so the edit combos start with no type or brand
        ' displayed.
        Cbo_TipoMaquinaria.Text = ""
        CboMarca.Text = ""
        iOptM = 1
    End Sub

    Private Sub FrmMarcas_StyleChanged(ByVal sender As Object,
                                       ByVal e As System.EventArgs) Handles Me.StyleChanged
        ' Ajusta el Control al Form '
        On Error Resume Next
        ' Sizes follow the form height. For example, a 600-pixel form with an 80-pixel action
        ' frame gives a 480-pixel tab, and with a 60-pixel query frame the grid and panel get 380.
        ' On Error Resume Next lets each later assignment still run if one fails.
        SSTab.Height = Me.Height - FrameAcciones.Height - 40
        Grid.Height = SSTab.Height - FrameConsultas.Height - 40
        FrmDatos.Height = SSTab.Height - FrameConsultas.Height - 40
    End Sub
    ''' <summary>
    ''' While an action is in progress the main buttons are off and accept/cancel are on. When idle
    ''' it is the reverse. These four routines switch the two groups.
    ''' </summary>
    Private Sub ActivaAcciones()
        cmdNuevo.Enabled = True
        CmdModificar.Enabled = True
        CmdConsultar.Enabled = True
        CmdEliminar.Enabled = True
        CmdRefrescar.Enabled = True
        CmdReporte.Enabled = True
    End Sub
    Private Sub ActivaOpciones()
        ' The panel tint marks an action in progress: Khaki while active, LightGray when idle.
        FrmDatos.BackColor = Color.Khaki
        CmdAceptar.Enabled = True
        CmdCancela.Enabled = True
    End Sub
    Private Sub DesActivaAcciones()

        cmdNuevo.Enabled = False
        CmdModificar.Enabled = False
        CmdConsultar.Enabled = False
        CmdEliminar.Enabled = False
        CmdReporte.Enabled = False
        CmdRefrescar.Enabled = False
    End Sub
    Private Sub DesActivaOpciones()
        FrmDatos.BackColor = Color.LightGray
        CmdAceptar.Enabled = False
        CmdCancela.Enabled = False
        ' Hiding the tree here means that accepting or cancelling also closes an open warehouse
        ' picker.
        TView_1.Visible = False
    End Sub
    ''' <summary>
    ''' Covers the editable fields plus the two buttons that open the tree picker. View and delete
    ''' leave them disabled, so the data shown can't be changed.
    ''' </summary>
    Private Sub ActivaControles()
        Cbo_TipoMaquinaria.Enabled = True
        CboMarca.Enabled = True
        TxtModelo.Enabled = True
        btnMnueva.Enabled = True
        btnMusada.Enabled = True
    End Sub
    Private Sub DesActivaControles()
        Cbo_TipoMaquinaria.Enabled = False
        CboMarca.Enabled = False
        TxtModelo.Enabled = False
        btnMnueva.Enabled = False
        btnMusada.Enabled = False
    End Sub
    ''' <summary>
    ''' Maps a mode number to field state: 1 and 2 enable the edit controls, 3 disables them, and
    ''' any other value leaves them as they are.
    ''' </summary>
    Private Sub Activar(ByVal Opcion As Integer)
        Select Case Opcion
            Case 1
                Call ActivaControles()
            Case 2
                Call ActivaControles()
            Case 3
                Call DesActivaControles()
        End Select

    End Sub
    ''' <summary>
    ''' Loads one model by id into the data panel and returns True only if the query returned at
    ''' least one row. On False the panel keeps what it had. Because of the inner joins, a model
    ''' whose type, brand or user row is missing is not found.
    ''' </summary>
    Public Function TraerDatos(ByVal ID As Integer) As Boolean
        On Error GoTo Mierror
        Dim Sql As String = ""
        Dim Tabla As SqlCommand
        Dim Reg As SqlDataReader
        Dim Cc As Integer
        Sql = " select M.id_modelo,M.Modelo,T.Id_TipoMaquinaria,TipoMaquinaria,M1.Id_Marca,M1.Marca,M.Fum,U.Id,U.Usuario,M.MNuevaDivision,M.MNuevaDepto,M.MNuevaFamilia,M.MUsadaDivision,M.MUsadaDepto,M.MUsadaFamilia from ModeloMaquinaria M inner join "
        Sql = Sql & " TipoMaquinaria T on M.Id_TipoMaquinaria=t.Id_TipoMaquinaria "
        Sql = Sql & " inner join Marcas  M1 on M1.Id_Marca=M.Id_Marca "
        Sql = Sql & " inner join Gob_Usuarios U on u.id= M.Id_usuario "
        ' The id is joined into the SQL text as a number.
        Sql = Sql & " Where M.Id_Modelo = " & ID
        Tabla = New SqlCommand(Sql, Glb_cnnServer)
        Reg = Tabla.ExecuteReader
        TraerDatos = False
        Cc = 0

        If Reg.HasRows = True Then
            ' Each row read overwrites the panel, so with several rows the last one wins.
            Do While Reg.Read
                Cc = Cc + 1
                Txt_Id.Text = Trim(Reg.Item("Id_Modelo"))
                TxtModelo.Text = Trim(Reg.Item("Modelo"))
                ' Both the value and the text are set, so the combo shows the stored name and
                ' carries the id that InsertarModeloMaquinaria and Modificar read back from
                ' SelectedValue.
                CboMarca.SelectedValue = Reg.Item("Id_Marca")
                CboMarca.Text = (Reg.Item("Marca"))
                Cbo_TipoMaquinaria.SelectedValue = Reg.Item("Id_TipoMaquinaria")
                Cbo_TipoMaquinaria.Text = Reg.Item("TipoMaquinaria")
                ' The date is shown without time, in day/month/year order.
                TxtFum.Text = Format(Reg.Item("Fum"), "dd/MM/yyyy")
                TxtUsuario.Text = Trim(Reg.Item("usuario"))
                txtId_Usuario.Text = Trim(Reg.Item("id"))
                txtDivisionMnueva.Text = Trim(Reg.Item("MNuevaDivision"))
                txtDeptoMnueva.Text = Trim(Reg.Item("MNuevaDepto"))
                txtFamiliaMnueva.Text = Trim(Reg.Item("MNuevaFamilia"))
                txtDivisionMusada.Text = Trim(Reg.Item("MUsadaDivision"))
                txtDeptoMusada.Text = Trim(Reg.Item("MUsadaDepto"))
                txtFamiliaMusada.Text = Trim(Reg.Item("MUsadaFamilia"))
                TraerDatos = True
            Loop
        End If
        ' Closing the reader frees the shared connection for the caller's next command.
        Reg.Close()
        Reg = Nothing
        Tabla = Nothing
        Exit Function
' On error the message is shown and the function returns False, since no True was assigned before
' the failure point.
Mierror:
        Reg = Nothing
        Tabla = Nothing
        Call MsgBox(Err.Description, MsgBoxStyle.OkOnly,
                    "Error (RellenaGrid)")
    End Function
    ''' <summary>
    ''' Blanks the panel and puts placeholder codes of two, four and six characters in the division,
    ''' department and family fields. If a new model is saved without picking from the tree, these
    ''' placeholders are what InsertarModeloMaquinaria stores.
    ''' </summary>
    Private Sub Reset()
        TxtModelo.Text = ""
        Txt_Id.Text = ""
        TxtFum.Text = ""
        TxtUsuario.Text = ""
        Cbo_TipoMaquinaria.Text = ""
        CboMarca.Text = ""
        txtDivisionMnueva.Text = "XX"
        txtDeptoMnueva.Text = "XXXX"
        txtFamiliaMnueva.Text = "XXXXXX"
        txtDivisionMusada.Text = "XX"
        txtDeptoMusada.Text = "XXXX"
        txtFamiliaMusada.Text = "XXXXXX"
    End Sub
    Private Sub cmdNuevo_Click(ByVal sender As System.Object,
                               ByVal e As System.EventArgs) Handles cmdNuevo.Click
        ' Puts the form in mode 1 and clears the panel. The user name and today's date are filled
        ' in for display only, since the insert reads Glb_Id_Usuario and the clock itself. The
        ' warehouse tree is then loaded for the pickers.
        Accion = 1
        Call DesActivaAcciones()
        Call ActivaOpciones()
        Call ActivaControles()
        Call Reset()
        TxtUsuario.Text = Glb_Usuario
        TxtFum.Text = Format(Date.Today, "dd/MM/yyyy")

        Cbo_TipoMaquinaria.Focus()
        Text = " ( Nuevo Modelo de Maquinaria )"
        Call TraerEstructuraAlmacen(TView_1)
    End Sub

    Private Sub cmdModificar_Click(ByVal sender As System.Object,
                                   ByVal e As System.EventArgs) Handles CmdModificar.Click
        ' Rejects an empty grid or a current row whose first cell is not numeric. This includes
        ' the blank yellow row that RellenaGrid adds at the bottom.
        If Grid.Rows.Count < 1 OrElse Not IsNumeric(Grid.Rows(Grid.CurrentCell.RowIndex).Cells(0).Value) Then
            Call MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion",
                        MsgBoxStyle.Information,
                        "Celda Invalida")
            Exit Sub
        End If
        Accion = 2
        ' The grid text is converted into the Integer Id_Modelo. TraerDatos then reloads the row
        ' from the database rather than using the grid values.
        Id_Modelo = Grid.Rows(Grid.CurrentCell.RowIndex).Cells(0).Value.ToString()
        If TraerDatos(Id_Modelo) Then
            Call ActivaControles()
            Call ActivaOpciones()
            Call DesActivaAcciones()
            Text = " ( Modificar Modelo de Maquinaria ) "
            ' The tree is loaded only in the new and modify paths, the only modes that enable the
            ' picker buttons.
            Call TraerEstructuraAlmacen(TView_1)
        Else
            Call MsgBox("El Id de Modelo : " & Trim(Id_Modelo) & " No Ha Sido Localizado, Refresca Los Datos",
                        MsgBoxStyle.Critical,
                        "Modelo no Localizado")
        End If

    End Sub

    Private Sub cmdConsultar_Click(ByVal sender As System.Object,
                                   ByVal e As System.EventArgs) Handles CmdConsultar.Click
        ' Same check as modify, but a grid with a single row is refused outright. After a refresh
        ' with no matches, that single row is the blank trailer.
        If Grid.Rows.Count <= 1 OrElse Not IsNumeric(Grid.Rows(Grid.CurrentCell.RowIndex).Cells(0).Value) Then
            Call MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion",
                        MsgBoxStyle.Information,
                        "Celda Invalida")
            Exit Sub

        End If
        ' View leaves the controls disabled, and Accept in mode 3 only closes the panel.
        Accion = 3
        Id_Modelo = Grid.Rows(Grid.CurrentCell.RowIndex).Cells(0).Value.ToString()
        If TraerDatos(Id_Modelo) Then
            Call DesActivaControles()
            Call ActivaOpciones()
            Call DesActivaAcciones()
            Text = " ( Consultando Modelo ) "
        Else
            Call MsgBox("El Id del Modelo : " & Trim(Id_Modelo) & " No Ha Sido Localizado, Refresca Los Datos",
                        MsgBoxStyle.Critical,
                        "Modelo no Localizado")
        End If
    End Sub

    Private Sub cmdEliminar_Click(ByVal sender As System.Object,
                                  ByVal e As System.EventArgs) Handles CmdEliminar.Click
        If Grid.Rows.Count < 1 OrElse Not IsNumeric(Grid.Rows(Grid.CurrentCell.RowIndex).Cells(0).Value) Then
            Call MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion",
                        MsgBoxStyle.Information,
                        "Celda Invalida")
            Exit Sub
        End If
        Accion = 4
        ' Here the id is read by column name, while modify and view read cell index 0. Both refer
        ' to the same cell only while that column stays first.
        Id_Modelo = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("Col_Id_ModeloMaquinaria").Value.ToString()
        If TraerDatos(Id_Modelo) Then
            Call DesActivaControles()
            Call ActivaOpciones()
            Call DesActivaAcciones()
            Text = " ( Eliminar Modelo de Maquinaria )"
        Else
            Call MsgBox("El Id del Modelo " & Trim(Id_Modelo) & " No Ha Sido Localizado, Refresca Los Datos",
                        MsgBoxStyle.Critical,
                        "Modelo no Localizado")
        End If
    End Sub

    Private Sub cmdRefrescar_Click(ByVal sender As System.Object,
                                   ByVal e As System.EventArgs) Handles CmdRefrescar.Click
        Call RellenaGrid()
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from active models (Estatus '1'), filtered by brand and type when those
    ''' combos are not 0, and by a substring match on the model name. For example, typing 20 keeps
    ''' every model whose name contains 20. The SQL pieces and their parameters are added under the
    ''' same conditions, so the paired If blocks must stay in step.
    ''' </summary>
    Private Sub RellenaGrid()
        On Error GoTo Mierror
        Dim SQ As String
        Dim Tabla As SqlCommand
        Dim Reg As SqlDataReader
        Dim Cc As Integer
        SQ = " Select M.id_modelo, "
        SQ = SQ & " M.Modelo,     "
        SQ = SQ & " T.Id_TipoMaquinaria,  "
        SQ = SQ & " TipoMaquinaria,   "
        SQ = SQ & " M1.Id_Marca,  "
        SQ = SQ & " M1.Marca,     "
        SQ = SQ & " M.Fum,        "
        SQ = SQ & " U.Id,         "
        SQ = SQ & " U.Usuario,    "
        SQ = SQ & " M.MNuevaFamilia,  "
        SQ = SQ & " M.MUsadaFamilia   "
        SQ = SQ & " From ModeloMaquinaria M inner join  TipoMaquinaria     "
        SQ = SQ & " T on M.Id_TipoMaquinaria = t.Id_TipoMaquinaria         "
        SQ = SQ & " inner join Marcas  M1 on M1.Id_Marca = M.Id_Marca      "
        SQ = SQ & " inner join Gob_Usuarios U on u.id =  M.Id_usuario "
        ' This fixed first condition lets each optional filter below start with And.
        SQ = SQ & " Where U.id <> ''  "
        If CboMarcaFiltro.SelectedValue <> 0 Then
            SQ = SQ & " And M1.Id_Marca = @Id_Marca"
        End If
        If CboTipoMaquinariaFiltro.SelectedValue <> 0 Then
            SQ = SQ & " And T.Id_TipoMaquinaria=@Id_TipoMaquinaria"
        End If
        SQ = SQ & " And  M.Estatus = '1' "
        If Trim(TxtFiltro.Text) <> "" Then
            SQ = SQ & " And M.Modelo Like '%' + @Filtro + '%'"
        End If
        SQ = SQ & " Order By M.Id_Marca,"
        SQ = SQ & " M.Id_TipoMaquinaria,"
        SQ = SQ & " M.Id_Modelo "
        Tabla = New SqlCommand(SQ, Glb_cnnServer)
        If CboMarcaFiltro.SelectedValue <> 0 Then
            ' The values are passed as text, and SQL Server converts them to the column type when
            ' comparing.
            Tabla.Parameters.AddWithValue("@Id_Marca", CboMarcaFiltro.SelectedValue.ToString)
        End If
        If CboTipoMaquinariaFiltro.SelectedValue <> 0 Then
            Tabla.Parameters.AddWithValue("@Id_TipoMaquinaria", CboTipoMaquinariaFiltro.SelectedValue.ToString())
        End If
        If Trim(TxtFiltro.Text) <> "" Then
            Tabla.Parameters.AddWithValue("@Filtro", Trim(TxtFiltro.Text))
        End If
        Reg = Tabla.ExecuteReader
        Cc = 0
        Cursor = Cursors.WaitCursor
        ' Clearing happens after ExecuteReader, so a query that fails to run leaves the previous
        ' rows in place.
        Grid.Rows.Clear()
        If Reg.HasRows = True Then
            Do While Reg.Read
                Grid.Rows.Add(Trim(Reg.Item("Id_Modelo")),
                              Trim(Reg.Item("TipoMaquinaria")),
                              Trim(Reg.Item("Marca")),
                              Trim(Reg.Item("Modelo")),
                              Trim(Reg.Item("MNuevaFamilia")),
                              Trim(Reg.Item("MUsadaFamilia")),
                              Format(Reg.Item("Fum"), "dd/MM/yyyy HH:mm"),
                              Trim(Reg.Item("Usuario")))
                Cc = Cc + 1
            Loop
        End If
        Cursor = Cursors.Default
        ' A blank trailer row, highlighted yellow, always ends the grid and is not counted in Cc.
        ' For example, 12 models give 13 grid rows and the title reads (12) Modelos Encontrados.
        Grid.Rows.Add("", "", "", "", "", "", "", "")
        Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Yellow
        Me.Text = " (" & Cc & ") Modelos Encontrados "
        Reg.Close()
        Reg = Nothing
        Tabla = Nothing
        Exit Sub
Mierror:
        ' The reader is closed on error because the shared connection cannot run another command
        ' while a reader is open.
        If Reg IsNot Nothing Then Reg.Close()
        Cursor = Cursors.Default
        Call MsgBox(Err.Description, MsgBoxStyle.OkOnly,
                    "Error (RellenaGrid)")
    End Sub
    ''' <summary>
    ''' Inserts a new active model (Estatus '1') using the combo SelectedValue ids, the trimmed
    ''' model name, the global user id and the six warehouse codes. Returns True after
    ''' ExecuteNonQuery, or False after showing the error.
    ''' </summary>
    Public Function InsertarModeloMaquinaria() As Boolean
        On Error GoTo Mierror
        Dim Sql As String = ""
        Dim Tabla As SqlCommand
        Sql = Sql & " Insert Into       "
        Sql = Sql & " ModeloMaquinaria ("
        Sql = Sql & " Id_TipoMaquinaria,"
        Sql = Sql & " Id_Marca, "
        Sql = Sql & " Modelo,   "
        Sql = Sql & " Estatus,  "
        Sql = Sql & " fum,      "
        Sql = Sql & " id_usuario,       "
        Sql = Sql & " MNuevadivision,   "
        Sql = Sql & " MNuevadepto,      "
        Sql = Sql & " MNuevaFamilia,    "
        Sql = Sql & " MUsadaDivision,   "
        Sql = Sql & " MUsadaDepto,      "
        Sql = Sql & " MusadaFamilia )   "
        Sql = Sql & " Values ( "
        'tipo de maquinaria'
        Sql = Sql & "@Id_TipoMaquinaria,       "
        'Marca Maquinaria'
        Sql = Sql & "@Id_Marca,                 "
        'Modelo'
        Sql = Sql & "@Modelo,             "
        'Estatus'
        Sql = Sql & "'1',                            "
        'fum'
        Sql = Sql & "'" & Format(Date.Now, "yyyy/MM/dd HH:mm:ss") & "',"
        'id_usuario'
        Sql = Sql & "@Id_Usuario,             "
        'MNuevadivision'
        Sql = Sql & "@MNuevaDivision,    "
        'MNuevadepto'
        Sql = Sql & "@MNuevaDepto,       "
        'MNuevaFamilia'
        Sql = Sql & "@MNuevaFamilia,     "
        'MUsadaDivision'
        Sql = Sql & "@MUsadaDivision,    "
        'MUsadaDepto'
        Sql = Sql & "@MUsadaDepto,       "
        'MusadaFamilia'
        Sql = Sql & "@MUsadaFamilia)     "

        Tabla = New SqlCommand(Sql, Glb_cnnServer)
        Tabla.Parameters.AddWithValue("@Id_TipoMaquinaria", Cbo_TipoMaquinaria.SelectedValue)
        Tabla.Parameters.AddWithValue("@Id_Marca", CboMarca.SelectedValue)
        Tabla.Parameters.AddWithValue("@Modelo", TxtModelo.Text.Trim)
        Tabla.Parameters.AddWithValue("@Id_Usuario", Trim(Glb_Id_Usuario))
        Tabla.Parameters.AddWithValue("@MNuevaDivision", Trim(txtDivisionMnueva.Text))
        Tabla.Parameters.AddWithValue("@MNuevaDepto", Trim(txtDeptoMnueva.Text))
        Tabla.Parameters.AddWithValue("@MNuevaFamilia", Trim(txtFamiliaMnueva.Text))
        Tabla.Parameters.AddWithValue("@MUsadaDivision", Trim(txtDivisionMusada.Text))
        Tabla.Parameters.AddWithValue("@MUsadaDepto", Trim(txtDeptoMusada.Text))
        Tabla.Parameters.AddWithValue("@MUsadaFamilia", Trim(txtFamiliaMusada.Text))
        Tabla.ExecuteNonQuery()
        Tabla = Nothing
        Return True
Mierror:
        InsertarModeloMaquinaria = False
        Call MsgBox(Err.Description, MsgBoxStyle.Critical,
                    "Error ( InsertarModeloMaquinaria )")
    End Function
    ''' <summary>
    ''' Updates the row whose id is in Txt_Id, as filled by TraerDatos, with the panel values. The
    ''' current global user becomes its user.
    ''' </summary>
    Private Function Modificar(ByVal Id As Integer) As Boolean
        On Error GoTo MError
        Dim SQ As String = ""
        SQ = SQ & " Update  ModeloMaquinaria Set "
        SQ = SQ & " Id_TipoMaquinaria = @Id_TipoMaquinaria"
        SQ = SQ & " , Id_Marca        = @Id_Marca"
        SQ = SQ & " , Modelo          = @Modelo"
        ' Unlike the insert, fum is set to today's date with no time part.
        SQ = SQ & " , fum             = '" & Format(Date.Today, "yyyy/MM/dd") & "'     "
        SQ = SQ & " , id_usuario      = @Id_Usuario                  "
        SQ = SQ & " , mnuevadivision  = @MNuevaDivision         "
        SQ = SQ & " , mnuevadepto     = @MNuevaDepto            "
        SQ = SQ & " , mnuevafamilia   = @MNuevaFamilia          "
        SQ = SQ & " , musadadivision  = @MUsadaDivision         "
        SQ = SQ & " , musadadepto     = @MUsadaDepto            "
        SQ = SQ & " , musadafamilia   = @MUsadaFamilia          "
        SQ = SQ & "  Where Id_Modelo  = @Id_Modelo                    "
        Dim Tabla As SqlCommand = New SqlCommand(SQ, Glb_cnnServer)
        Tabla.Parameters.AddWithValue("@Id_TipoMaquinaria", Trim(Cbo_TipoMaquinaria.SelectedValue))
        Tabla.Parameters.AddWithValue("@Id_Marca", Trim(CboMarca.SelectedValue))
        Tabla.Parameters.AddWithValue("@Modelo", TxtModelo.Text.Trim)
        Tabla.Parameters.AddWithValue("@Id_Usuario", Trim(Glb_Id_Usuario))
        Tabla.Parameters.AddWithValue("@MNuevaDivision", Trim(txtDivisionMnueva.Text))
        Tabla.Parameters.AddWithValue("@MNuevaDepto", Trim(txtDeptoMnueva.Text))
        Tabla.Parameters.AddWithValue("@MNuevaFamilia", Trim(txtFamiliaMnueva.Text))
        Tabla.Parameters.AddWithValue("@MUsadaDivision", Trim(txtDivisionMusada.Text))
        Tabla.Parameters.AddWithValue("@MUsadaDepto", Trim(txtDeptoMusada.Text))
        Tabla.Parameters.AddWithValue("@MUsadaFamilia", Trim(txtFamiliaMusada.Text))
        Tabla.Parameters.AddWithValue("@Id_Modelo", Trim(Txt_Id.Text))
        Tabla.ExecuteNonQuery()
        Tabla = Nothing
        Return True

MError:
        Modificar = False
        Call MsgBox(Err.Description, MsgBoxStyle.Critical,
                    "Error ( ModificaModeloMaquinaria )")
    End Function
    ''' <summary>
    ''' Soft-deletes the model by setting Estatus to '0'. It then no longer appears in RellenaGrid,
    ''' but its row stays in ModeloMaquinaria. The update runs inside a transaction on the shared
    ''' connection.
    ''' </summary>
    Private Function EliminarModeloMaquinaria(ByVal Id As Integer) As Boolean
        Dim ELiminar As SqlTransaction = Nothing
        Try
            Cursor = Cursors.Default
            Dim Sql As String
            ELiminar = Glb_cnnServer.BeginTransaction()
            Sql = ""
            Sql = Sql & " Update ModeloMaquinaria   "
            Sql = Sql & " Set Estatus = '0'         "
            Sql = Sql & " Where Id_Modelo = '" & Id & "'"
            Dim Comando As SqlCommand = New SqlCommand(Sql, Glb_cnnServer)
            ' A command on a connection with a pending local transaction must be enlisted in it,
            ' or ExecuteNonQuery throws.
            Comando.Transaction = ELiminar
            Comando.ExecuteNonQuery()
            ELiminar.Commit()
            Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            EliminarModeloMaquinaria = False
            Call MsgBox(Err.Description, MsgBoxStyle.OkOnly,
                        "Error ( EliminarModeloMaquinaria )")
            ' A transaction still open is rolled back, so the shared connection is free again.
            If ELiminar IsNot Nothing AndAlso ELiminar.Connection IsNot Nothing Then ELiminar.Rollback()
        End Try
    End Function

    Private Sub cmdAceptar_Click(ByVal sender As System.Object,
                                 ByVal e As System.EventArgs) Handles CmdAceptar.Click
        ' The model-name check applies to modes up to 2, that is new and modify. View and delete
        ' pass straight through.
        If Len(Trim(TxtModelo.Text)) <= 0 And Accion <= 2 Then
            Call MsgBox("El Campo Modelo es Obligatorio, Verifica la informacion ",
                            MsgBoxStyle.Information, " Modelo  Incorrecto")
            Exit Sub
        End If

        Select Case Accion
            Case 1
                If InsertarModeloMaquinaria() Then
                    Call MsgBox("El Modelo de Unidad Inserto Correctamente",
                                MsgBoxStyle.Information,
                                "Alta de Registro")
                    Reset()
                    ActivaAcciones()
                    DesActivaOpciones()
                    DesActivaControles()
                End If
            Case 2
                If MsgBox("Modificar Modelo con Id : " & Trim(Txt_Id.Text) & " ?",
                          MsgBoxStyle.Question + MsgBoxStyle.YesNo,
                          "Confirmar") = MsgBoxResult.Yes Then
                    ' If the update fails, Modificar has already shown the error, and cancel then
                    ' resets the panel, the buttons and Accion.
                    If Modificar(Trim(Txt_Id.Text)) Then
                        Call MsgBox("El Modelo de Maquinaria Se Modifico Correctamente",
                                    MsgBoxStyle.Information,
                                    "Modelo de Maquinaria Actualizado")
                        Call Reset()
                        Call ActivaAcciones()
                        Call DesActivaOpciones()
                        Call DesActivaControles()
                    Else
                        Call cmdCancela_Click(Nothing, Nothing)
                    End If
                End If
            Case 3
                Reset()
                Call ActivaAcciones()
                Call DesActivaOpciones()
            Case 4
                If MsgBox("Deseas Eliminar El Registro ?",
                          MsgBoxStyle.Question + MsgBoxStyle.YesNo,
                          "Confirmar") = MsgBoxResult.Yes Then
                    ' Deletion continues only if the global Supervisor equals SI after
                    ' frmSupervisor closes. Setting it back to NO at once means each later
                    ' deletion needs the dialog's approval again.
                    frmSupervisor.ShowDialog()
                    If Supervisor = "SI" Then
                        Supervisor = "NO"
                        If EliminarModeloMaquinaria(Trim(Txt_Id.Text)) Then
                            Call MsgBox("El Modelo de Maquinaria Se Elimino Correctamente",
                                        MsgBoxStyle.Information,
                                        "Modelo de Maquinaria Eliminado")
                            Call Reset()
                            Call ActivaAcciones()
                            Call DesActivaOpciones()
                        End If
                    Else
                        Call MsgBox("No Tienes Permiso de Eliminar El Modelo de Maquinaria",
                                    MsgBoxStyle.Critical,
                                    "Permiso Denegado")
                    End If
                Else
                    ' Answering No to the delete question cancels the whole action.
                    Call cmdCancela_Click(Nothing, Nothing)
                End If
        End Select
        ' Runs after every branch, including a declined modify question, so the grid reflects the
        ' database after each Accept.
        Call RellenaGrid()
        Text = My.Application.Info.ProductName & " Catalogo Modelos de Maquinaria"
    End Sub
    Private Sub cmdCancela_Click(ByVal sender As System.Object,
                                 ByVal e As System.EventArgs) Handles CmdCancela.Click
        ' Modes with pending work show a cancel message. View only cleans up, since nothing was
        ' pending. Any other value skips the cleanup, and Accion ends at 0 in every case.
        Select Case Accion
            Case 1, 2, 4, 5, 6, 7
                Call MsgBox("Accion Cancelada", MsgBoxStyle.Exclamation, "Cancelar")
                Call Reset()
                Call ActivaAcciones()
                Call DesActivaOpciones()
                Call DesActivaControles()
            Case 3
                Call Reset()
                Call ActivaAcciones()
                Call DesActivaOpciones()
                Call DesActivaControles()
        End Select
        Accion = 0
        Text = " Catalogo Modelos de Maquinaria"
    End Sub


    Private Sub cmdSalir_Click(ByVal sender As System.Object,
                               ByVal e As System.EventArgs) Handles CmdSalir.Click
        Accion = 0
        Me.Close()
    End Sub


    Private Sub btnMnueva_Click(sender As Object, e As EventArgs) Handles btnMnueva.Click
        ' Agregar Maquinaria Nueva '
        TView_1.Location = New Point(123, 146)
        TView_1.Size = New Size(175, 80)
        iOptM = 1
        TView_1.Visible = True
    End Sub

    Private Sub btnMusada_Click(sender As Object, e As EventArgs) Handles btnMusada.Click
        TView_1.Location = New Point(4, 145)
        TView_1.Size = New Size(175, 80)
        iOptM = 2
        TView_1.Visible = True
    End Sub
    Private Sub TView_1_DoubleClick(sender As Object, e As EventArgs) Handles TView_1.DoubleClick
        ' Only a level-3 node is accepted, the fourth level with roots counted as 0. Its
        ' grandparent's, parent's and own Name become division, department and family.
        If TView_1.SelectedNode.Level = 3 Then
            If iOptM = 1 Then
                txtDivisionMnueva.Text = TView_1.SelectedNode.Parent.Parent.Name
                txtDeptoMnueva.Text = TView_1.SelectedNode.Parent.Name
                txtFamiliaMnueva.Text = TView_1.SelectedNode.Name
            Else
                txtDivisionMusada.Text = TView_1.SelectedNode.Parent.Parent.Name
                txtDeptoMusada.Text = TView_1.SelectedNode.Parent.Name
                txtFamiliaMusada.Text = TView_1.SelectedNode.Name
            End If
        End If
        ' Any double-click closes the picker, even on a higher node, which leaves the fields
        ' unchanged.
        TView_1.Visible = False
    End Sub

    Private Sub TView_1_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles TView_1.AfterSelect

    End Sub
End Class
