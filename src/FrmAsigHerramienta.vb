' Keeps a list of tool assignments to employees in the AsigHerramienta table. RellenaGrid fills
' Grid from that table under status, employee and article filters, and the form switches between
' that list and an entry panel for adding, editing or deactivating rows. The shared Accion holds
' the current mode (1 new, 2 modify, 4 delete); CmdAceptar_Click and CmdCancela_Click branch on it
' to finish or undo that mode, then set it back to 0. BtnAgregar_Click adds one record per click,
' after checking the quantity against the stock that Conexiones.traeExistenciaHerramienta reports
' for the employee's branch, and deleting only sets estatus to 0. Every command runs on the shared
' Glb_cnnServer connection, which the readers and non-queries need already open.
Imports System.Data.SqlClient
Public Class FrmAsigHerramienta
    ''' <summary>
    ''' Current mode: 0 idle list, 1 new, 2 modify, 4 delete. Because it is Shared, the value
    ''' outlives a single form instance, which is why CmdSalir_Click sets it back to 0 before
    ''' disposing.
    ''' </summary>
    Private Shared Accion As Integer
    ''' <summary>
    ''' CmdModificar_Click or CmdEliminar_Click set this from column 0 of Grid. Actualizar and the
    ''' delete branch of CmdAceptar_Click read it later. It is Shared, like Accion.
    ''' </summary>
    Private Shared Id_Registro As Integer
    Private Shared iChange As Integer

    ''' <summary>
    ''' Re-enables the list-mode toolbar. It pairs with DesActivaAcciones so that only one of the
    ''' toolbar or the entry buttons is usable at a time.
    ''' </summary>
    Private Sub ActivaAcciones()

        CmdNuevo.Enabled = True
        CmdModificar.Enabled = True
        CmdConsultar.Enabled = True
        CmdEliminar.Enabled = True
        CmdRefrescar.Enabled = True
        CmdReporte.Enabled = True
    End Sub

    ''' <summary>
    ''' Switches to entry mode, with the grid docked at the bottom under the data panel. BtnAgregar
    ''' is shown only when Accion is 1, so callers set Accion before calling this, as CmdNuevo_Click
    ''' and CmdModificar_Click do.
    ''' </summary>
    Private Sub ActivaOpciones()

        Grid.Dock = DockStyle.Bottom
        FrmDatos.Visible = True
        FrmConsultas.Visible = False
        CmdAceptar.Enabled = True
        CmdCancela.Enabled = True
        CmdSalir.Enabled = True
        If Accion <> 1 Then
            BtnAgregar.Visible = False
        Else
            BtnAgregar.Visible = True
        End If
    End Sub

    Private Sub DesActivaAcciones()

        CmdNuevo.Enabled = False
        CmdModificar.Enabled = False
        CmdConsultar.Enabled = False
        CmdEliminar.Enabled = False
        CmdReporte.Enabled = False
        CmdRefrescar.Enabled = False
    End Sub

    ''' <summary>
    ''' Returns to list mode, with the grid docked at the top and the filter panel shown. CmdSalir
    ''' is left as it was, so the form can still be closed.
    ''' </summary>
    Private Sub DesActivaOpciones()
        Grid.Dock = DockStyle.Top
        FrmDatos.Visible = False
        FrmConsultas.Visible = True
        CmdAceptar.Enabled = False
        CmdCancela.Enabled = False
    End Sub

    Private Sub Reset()

        TxtId_Registro.Text = ""
        TxtId_Empleado.Text = ""
        TxtNomEmpleado.Text = ""
        DpFecha.Value = Format(Date.Today, "dd/MM/yyyy")
        TxtArticulo.Text = ""
        TxtCodigo.Text = ""
        txtDisponible.Text = ""

    End Sub

    ''' <summary>
    ''' Unlocks the inputs a user may change in entry mode: the date, the employee, the quantity and
    ''' the two search buttons.
    ''' </summary>
    Private Sub ActivaControles()

        DpFecha.Enabled = True
        TxtId_Empleado.Enabled = True
        BtnBuscaEmpleado.Enabled = True
        txtCantidad.Enabled = True
        BtnBuscaServicioTaller.Enabled = True
    End Sub

    Private Sub DesActivaControles()
        DpFecha.Enabled = False
        TxtId_Empleado.Enabled = False
        BtnBuscaEmpleado.Enabled = False
        txtCantidad.Enabled = False
        BtnBuscaServicioTaller.Enabled = False
    End Sub

    ''' <summary>
    ''' Prepares the filter combos but does not fill Grid, so the list appears only after Refrescar
    ''' or a completed action. CargaCmbPerfiles needs the connection ready at load time.
    ''' </summary>
    Private Sub FrmAsigHerramienta_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        iChange = 0
        iChange = 1
        Accion = 0
        TxtArticulo.Visible = True
        BtnBuscaServicioTaller.Visible = True
        txtNomArticulo.Visible = True
        LblTaller.Visible = True
        CboTipoServicio.SelectedIndex = 1
        CargaCmbPerfiles()
    End Sub

    ''' <summary>
    ''' Derives heights from the form height. For example, Height 600 and FrameOpciones 80 give
    ''' SSTab 480, and with FrmConsultas at 100 the grid gets 320. On Error Resume Next lets the
    ''' remaining assignments run if one of them fails.
    ''' </summary>
    Private Sub FrmAsigHerramienta_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        On Error Resume Next
        SSTab.Height = Me.Height - FrameOpciones.Height - 40
        Grid.Height = SSTab.Height - FrmConsultas.Height - 60
        FrmDatos.Height = 140
    End Sub

    ''' <summary>
    ''' Writes the entry fields over the row Id_Registro, stamping fum with the current time and
    ''' usuario with Glb_Usuario, and leaves estatus as it was. The result is True whenever the
    ''' command runs without an exception, whatever row count lands in Actualiza. On an exception it
    ''' shows the message and returns False, which keeps the entry panel open in CmdAceptar_Click.
    ''' </summary>
    Private Function Actualizar() As Boolean
        Try
            Dim Actualiza As Integer
            Actualizar = False
            Dim Sql As String = ""
            Sql = Sql & " UPDATE AsigHerramienta SET"
            Sql = Sql & " id_empleado = @id_empleado,"
            Sql = Sql & " nom_empleado = @nom_empleado,"
            Sql = Sql & " id_articulo = @id_articulo,"
            Sql = Sql & " descripcion = @descripcion,"
            Sql = Sql & " cantidad = @cantidad,"
            Sql = Sql & " comentarios = @comentarios,"
            Sql = Sql & " fum = @fum,"
            Sql = Sql & " usuario = @usuario "
            Sql = Sql & " WHERE ID = @id"

            Dim cmd1 As New SqlCommand(Sql, Glb_cnnServer)
            cmd1.Parameters.AddWithValue("@id_empleado", TxtId_Empleado.Text)
            cmd1.Parameters.AddWithValue("@nom_empleado", Trim(TxtNomEmpleado.Text))
            cmd1.Parameters.AddWithValue("@id_articulo", Trim(TxtArticulo.Text))
            cmd1.Parameters.AddWithValue("@descripcion", Trim(txtNomArticulo.Text))
            cmd1.Parameters.AddWithValue("@cantidad", txtCantidad.Text)
            cmd1.Parameters.AddWithValue("@comentarios", Trim(txtComentarios.Text))
            ' fum is sent as formatted text in year/month/day order, and the server converts it to
            ' its column type.
            cmd1.Parameters.AddWithValue("@fum", Format(Date.Now, "yyyy/MM/dd HH:mm:ss"))
            cmd1.Parameters.AddWithValue("@usuario", Trim(Glb_Usuario))
            ' The row is the one Modificar loaded (Id_Registro), whatever row the grid shows now.
            cmd1.Parameters.AddWithValue("@id", Id_Registro)

            Actualiza = cmd1.ExecuteNonQuery

            cmd1 = Nothing
            Actualizar = True
        Catch ex As Exception
            Actualizar = False
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( ActualizaRegistroBitacora)")
        End Try
    End Function

    ''' <summary>
    ''' Fills CboEmpresa with the clave values from tablas where tabla is 'tipoherramienta' and a
    ''' matching department row exists. A blank row is appended after the fill, so with three
    ''' fetched rows the blank sits at index 3 and SelectedIndex 0 picks the first fetched clave;
    ''' with none fetched it picks the blank.
    ''' </summary>
    Public Sub CargaCmbPerfiles()
        Dim sql1 As String = " select t.clave from tablas t "
        sql1 = sql1 & " inner join deptos d on d.depto=t.campo1 "
        sql1 = sql1 & " where tabla='tipoherramienta' "
        Dim adoCmb As New SqlClient.SqlDataAdapter(sql1, Glb_cnnServer)
        Dim ds As New DataSet("ds")
        adoCmb.Fill(ds)
        ds.Tables(0).Rows.Add("")
        Me.CboEmpresa.DataSource = ds.Tables(0)
        ' The display column is the table's first column, whose caption defaults to its name,
        ' clave.
        Me.CboEmpresa.DisplayMember = ds.Tables(0).Columns(0).Caption.ToString
        Me.CboEmpresa.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Deactivates rather than deletes. Setting estatus to 0 means RellenaGrid still lists the row,
    ''' in pink, unless the status filter reads ACTIVOS. On failure it shows its own message and
    ''' returns False.
    ''' </summary>
    Private Function Eliminar(ByVal Id As Integer) As Boolean
        Try
            Dim Registro As Integer
            Dim Sql As String = ""
            Sql = Sql & " UPDATE AsigHerramienta SET "
            Sql = Sql & " estatus = 0 "
            Sql = Sql & " WHERE ID = @id"

            Dim cmd1 As New SqlCommand(Sql, Glb_cnnServer)
            cmd1.Parameters.AddWithValue("@id", Id)
            Registro = cmd1.ExecuteNonQuery
            cmd1 = Nothing
            ' Zero affected rows means the assignment's ID no longer exists in the table.
            If Registro <= 0 Then
                MsgBox("No Se Pudo Eliminar El Registro ", MsgBoxStyle.Critical, "Error Elimina RegistroBitacora")
                Eliminar = False
                Exit Function
            End If

            Eliminar = True
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( EliminaRegistroBitacora )")
            Eliminar = False
        End Try

    End Function

    ''' <summary>
    ''' Rebuilds Grid from AsigHerramienta, oldest fum first. Rows with estatus -1 never appear. The
    ''' CboTipoServicio text adds estatus 1 for ACTIVOS or 0 for INACTIVOS, and any other text
    ''' leaves both. Employee and article filters are added only when their boxes are filled, each
    ''' as a parameter. Any error jumps to L0.
    ''' </summary>
    Private Sub RellenaGrid()

        On Error GoTo L0

        Dim Sql As String
        Dim cmd1 As SqlCommand
        Dim reg1 As SqlDataReader
        Sql = " select ID,  "
        Sql = Sql & " id_empleado, "
        Sql = Sql & " nom_empleado, "
        Sql = Sql & " id_articulo, "
        Sql = Sql & " descripcion, "
        Sql = Sql & " cantidad, "
        Sql = Sql & " fum, "
        Sql = Sql & " usuario, "
        Sql = Sql & " Coalesce(comentarios,'') as comentarios, "
        Sql = Sql & " Estatus From AsigHerramienta  "
        Sql = Sql & " Where  estatus <> -1"

        If Me.CboTipoServicio.Text = "ACTIVOS" Then
            Sql = Sql & " and estatus = 1 "
        ElseIf Me.CboTipoServicio.Text = "INACTIVOS" Then
            Sql = Sql & " and estatus = 0 "
        End If

        ' The SQL text here and the parameter lines below test the same conditions, so each
        ' placeholder gets exactly one value; change both together.
        If txtId_EmpleadoFiltro.Text.Trim.Length > 0 Then Sql = Sql & " And id_empleado = @id_empleado"
        If txtFiltroArticulo.Text <> "" Then Sql = Sql & " And id_articulo = @id_articulo "

        Sql = Sql & " Order By fum "
        cmd1 = New SqlCommand(Sql, Glb_cnnServer)
        If txtId_EmpleadoFiltro.Text.Trim.Length > 0 Then cmd1.Parameters.AddWithValue("@id_empleado", txtId_EmpleadoFiltro.Text)
        If txtFiltroArticulo.Text <> "" Then cmd1.Parameters.AddWithValue("@id_articulo", txtFiltroArticulo.Text)
        reg1 = cmd1.ExecuteReader

        Dim i As Integer = 0
        Barra.Value = 0
        Me.Cursor = Cursors.WaitCursor
        Grid.Rows.Clear()

        If reg1.HasRows Then
            While reg1.Read
                ' Values go in by position, so the grid's columns must follow this order, where
                ' comentarios comes before usuario, unlike in the SELECT.
                Grid.Rows.Add(Convert.ToInt32(reg1("ID")),
                                Trim(reg1("id_empleado")),
                                Trim(reg1("nom_empleado")),
                                Trim(reg1("id_articulo")),
                                Trim(reg1("descripcion")),
                                Trim(reg1("cantidad")),
                                Format(reg1("fum"), "dd/MM/yyyy HH:mm:ss"),
                                Trim(reg1("comentarios")),
                                Trim(reg1("usuario")))

                ' The Estatus text goes through CBool: 0 gives False and paints the row pink,
                ' while 1 leaves the default color.
                If Not CBool(Trim(reg1("Estatus"))) Then
                    Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Pink
                End If

                i = i + 1

            End While
        End If
        ' i counts the rows added; for example, five matches give "(5) Registros Encontrados" in
        ' the title.
        Me.Text = My.Application.Info.ProductName & " (" & i & ") Registros Encontrados "
        Me.Cursor = Cursors.Default
        reg1.Close()
        reg1 = Nothing
        cmd1 = Nothing

        Exit Sub
' The error path closes the reader here, because the shared connection cannot run further commands
' while a reader on it stays open.
L0:
        If reg1 IsNot Nothing Then reg1.Close()
        reg1 = Nothing
        cmd1 = Nothing
        Me.Cursor = Cursors.Default
        Barra.Value = Barra.Maximum
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error (RellenaGrid)")
    End Sub

    Private Sub CmdRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdRefrescar.Click

        RellenaGrid()

    End Sub

    ''' <summary>
    ''' Starts entry mode for new assignments. Each click on BtnAgregar saves one record, and
    ''' CmdAceptar_Click in mode 1 only returns to the list.
    ''' </summary>
    Private Sub CmdNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdNuevo.Click
        Accion = 1
        DesActivaAcciones()
        ActivaOpciones()
        ActivaControles()
        Reset()
        TxtId_Empleado.Focus()
        ' Replaces the date Reset set with the current time.
        DpFecha.Value = Format(Date.Now, "dd/MM/yyyy HH:mm:ss")
        Me.Text = My.Application.Info.ProductName & " ( Nuevo Registro de Bitacora )"
    End Sub

    ''' <summary>
    ''' Loads one row by ID, among rows whose estatus is not -1, into the entry fields, and returns
    ''' True if the row was found. After the employee fields it runs TraeSucEmpleado and then the
    ''' stock lookup for that article and branch, filling txtExistencia from element 0 and
    ''' txtDisponible from element 1.
    ''' </summary>
    Private Function TraerDatos(ByVal Id As Integer) As Boolean
        On Error GoTo L0

        Dim Ayuda(2) As String

        Dim Sql As String = ""
        Dim cmd1 As SqlCommand
        Dim reg1 As SqlDataReader
        Dim i As Integer

        Sql = " select ID,  "
        Sql = Sql & " id_empleado, "
        Sql = Sql & " nom_empleado, "
        Sql = Sql & " id_articulo, "
        Sql = Sql & " descripcion, "
        Sql = Sql & " cantidad, "
        Sql = Sql & " fum, "
        Sql = Sql & " usuario, "
        Sql = Sql & " Coalesce(comentarios,'') as comentarios, "
        Sql = Sql & " Estatus From AsigHerramienta  "
        Sql = Sql & " Where  estatus <> -1"

        Sql = Sql & " and ID = " & Id

        cmd1 = New SqlCommand(Sql, Glb_cnnServer)
        reg1 = cmd1.ExecuteReader

        i = 0
        If reg1.HasRows Then
            While reg1.Read
                i = i + 1

                txtNomArticulo.Text = Trim(reg1("Descripcion"))
                TxtArticulo.Text = Trim(reg1("Id_articulo"))
                ' The ID is set before the name because changing TxtId_Empleado clears
                ' TxtNomEmpleado through its TextChanged handler.
                TxtId_Empleado.Text = Trim(reg1("Id_Empleado"))
                TxtNomEmpleado.Text = Trim(reg1("nom_empleado"))
                txtCantidad.Text = Trim(reg1("cantidad"))
                txtComentarios.Text = Trim(reg1("comentarios"))
                ' txt_Id_Sucursal must hold this employee's branch before the stock lookup on the
                ' next line reads it.
                TraeSucEmpleado()
                Ayuda = Conexiones.traeExistenciaHerramienta(TxtArticulo.Text, txt_Id_Sucursal.Text)
                txtExistencia.Text = Ayuda(0)
                txtDisponible.Text = Ayuda(1)
                DpFecha.Value = reg1("fum")

            End While
            TraerDatos = True
        Else
            TraerDatos = False
        End If

        reg1.Close()
        cmd1 = Nothing
        reg1 = Nothing

        Exit Function
L0:
        If reg1 IsNot Nothing Then reg1.Close()
        cmd1 = Nothing
        reg1 = Nothing
        TraerDatos = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error (TraerDatos)")
    End Function

    ''' <summary>
    ''' Adds one active assignment from the entry fields, stamped with the current time and
    ''' Glb_Usuario. Success means only that the command ran without throwing; on an exception it
    ''' shows the message here and returns False.
    ''' </summary>
    Private Function Insertar() As Boolean

        Try
            Dim Registro As Integer
            Dim Sql As String = ""
            Insertar = False
            Sql = Sql & " INSERT into AsigHerramienta "
            Sql = Sql & " ( "
            Sql = Sql & " id_empleado, "
            Sql = Sql & " nom_empleado, "
            Sql = Sql & " id_articulo, "
            Sql = Sql & " descripcion, "
            Sql = Sql & " cantidad, "
            Sql = Sql & " comentarios, "
            Sql = Sql & " fum, "
            Sql = Sql & " usuario, "
            Sql = Sql & " estatus "
            Sql = Sql & " ) "
            Sql = Sql & " VALUES "
            Sql = Sql & " ( "
            Sql = Sql & "@id_empleado,"
            Sql = Sql & "@nom_empleado,"
            Sql = Sql & "@id_articulo,"
            Sql = Sql & "@descripcion,"
            Sql = Sql & "@cantidad,"
            Sql = Sql & "@comentarios,"
            Sql = Sql & "@fum,"
            Sql = Sql & "@usuario,"
            ' The status is written as the literal 1 rather than as a parameter, so every new row
            ' starts active.
            Sql = Sql & 1 & " ) "

            Dim cmd1 As New SqlCommand(Sql, Glb_cnnServer)
            cmd1.Parameters.AddWithValue("@id_empleado", TxtId_Empleado.Text)
            cmd1.Parameters.AddWithValue("@nom_empleado", Trim(TxtNomEmpleado.Text))
            cmd1.Parameters.AddWithValue("@id_articulo", Trim(TxtArticulo.Text))
            cmd1.Parameters.AddWithValue("@descripcion", Trim(txtNomArticulo.Text))
            cmd1.Parameters.AddWithValue("@cantidad", txtCantidad.Text)
            cmd1.Parameters.AddWithValue("@comentarios", Trim(txtComentarios.Text))
            cmd1.Parameters.AddWithValue("@fum", Format(Date.Now, "yyyy/MM/dd HH:mm:ss"))
            cmd1.Parameters.AddWithValue("@usuario", Trim(Glb_Usuario))
            Registro = cmd1.ExecuteNonQuery
            cmd1 = Nothing

            Insertar = True

        Catch ex As Exception
            Insertar = False
            MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( InsertarRegistroBitacora )")
        End Try
    End Function

    ''' <summary>
    ''' Requires at least one grid row and takes the ID from column 0 of the current cell's row. It
    ''' enters entry mode only if TraerDatos finds that row; otherwise the user is asked to refresh.
    ''' </summary>
    Private Sub CmdModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdModificar.Click
        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If

        Accion = 2
        ' The cell text is converted to Integer on assignment to Id_Registro.
        Id_Registro = Grid.Rows(Grid.CurrentCell.RowIndex).Cells(0).Value.ToString

        If TraerDatos(Id_Registro) = True Then
            ActivaControles()
            ActivaOpciones()
            DesActivaAcciones()
            Me.Text = My.Application.Info.ProductName & "( Modificar Registro Bitacora : " & Id_Registro & " )"
        Else
            MsgBox("El Registro de Bitacora: " & Id_Registro & " No Ha Sido Localizada, Refresca Los Datos", MsgBoxStyle.Critical, "Registro no Localizado")
        End If

    End Sub

    ''' <summary>
    ''' After the modal selection dialog closes, copies iId_EmpleadoSel and sNombreEmpleadoSel into
    ''' the employee filter. The list waits for Refrescar, which receives focus.
    ''' </summary>
    Private Sub cmdBuscaEmpleadoFiltro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBuscaEmpleadoFiltro.Click
        On Error Resume Next
        frmSelEmpleado.ShowDialog()
        txtId_EmpleadoFiltro.Text = iId_EmpleadoSel
        txtEmpleadoFiltro.Text = sNombreEmpleadoSel
        CmdRefrescar.Focus()

    End Sub

    ''' <summary>
    ''' Completes the mode held in Accion and, where that succeeds, returns to list mode with a
    ''' fresh Grid. Accion is then reset to 0, and any error jumps to L0 to show the message.
    ''' </summary>
    Private Sub CmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click

        On Error GoTo L0

        Select Case (Accion)
            ' BtnAgregar_Click has already saved the new assignments, so this branch only closes
            ' entry mode.
            Case 1

                Reset()
                ActivaAcciones()
                DesActivaOpciones()
                DesActivaControles()
                SSTab.SelectedTab = TabIndice
                RellenaGrid()

            Case 2
                ' Answering No exits before Accion is cleared, which leaves the entry panel open
                ' in mode 2.
                If MsgBox("Deseas Modificar Registro de Bitacora con ID: " & Id_Registro & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmar") = MsgBoxResult.No Then
                    Exit Sub
                End If

                If Actualizar() Then
                    MsgBox("Los Datos se Actualizaron Satisfactoriamente ", MsgBoxStyle.Information, "Actualizacion de Datos de Maquinaria ")
                    Reset()
                    ActivaAcciones()
                    DesActivaOpciones()
                    DesActivaControles()
                    SSTab.SelectedTab = TabIndice
                    RellenaGrid()
                End If

            Case 3

                Reset()
                SSTab.SelectedTab = TabIndice
                ActivaAcciones()
                DesActivaOpciones()
                DesActivaControles()
                RellenaGrid()

            Case 4
                ' Cleared first so that an approval left from an earlier dialog cannot count for
                ' this one. Only the value "SI" after frmSupervisor closes allows the deletion.
                Supervisor = "NO"
                If MsgBox("Deseas Eliminar el Registro de  Bitacora: " & Id_Registro & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Eliminar Registro Bitacora") = MsgBoxResult.No Then
                    Exit Sub
                End If

                ' Passes the name of the permission to check through the dialog's text box before
                ' showing it.
                frmSupervisor.txtPermisoAutorizacion.Text = "ELIMINA_ASIGHERAMIENTA"
                frmSupervisor.ShowDialog()

                If Supervisor <> "SI" Then
                    MsgBox("No Tienes Permiso de Realizar Esta Operacion ( Modificar Registro ) ", MsgBoxStyle.Critical, "Permiso Denegado")
                    Exit Sub
                End If

                ' When reached from CmdEliminar_Click, the user has confirmed once there and again
                ' above.
                If Eliminar(Id_Registro) Then
                    MsgBox("El Registro de Bitacora con ID : " & Id_Registro & " Ha Sido Eliminado Correctamente", MsgBoxStyle.Information, "Registro de Bitacora Eliminado")
                    Reset()
                    SSTab.SelectedTab = TabIndice
                    DesActivaControles()
                    ActivaAcciones()
                    DesActivaOpciones()
                    RellenaGrid()
                End If

        End Select

        Accion = 0
        Exit Sub

L0:
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error al Ejecutar la Accion ")

    End Sub

    ''' <summary>
    ''' Resets the shared Accion before disposing the form, so the next instance starts idle.
    ''' </summary>
    Private Sub CmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalir.Click
        Accion = 0
        MyBase.Dispose()

    End Sub

    ''' <summary>
    ''' Non-numeric text clears both filter boxes, so only numeric IDs reach
    ''' Conexiones.TraeEmpleado. On Error Resume Next skips any error from the lookup.
    ''' </summary>
    Private Sub txtId_EmpleadoFiltro_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtId_EmpleadoFiltro.LostFocus

        On Error Resume Next
        If Not IsNumeric(txtId_EmpleadoFiltro.Text) Then
            txtId_EmpleadoFiltro.Text = ""
            txtEmpleadoFiltro.Text = ""
        Else
            ' The lookup runs only while the filter's name box is empty.
            If Not Len(txtEmpleadoFiltro.Text.Trim) > 0 Then
                txtEmpleadoFiltro.Text = Conexiones.TraeEmpleado(CInt(Trim(txtId_EmpleadoFiltro.Text)))
            End If
        End If

    End Sub

    Private Sub CmdConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdConsultar.Click

    End Sub

    ''' <summary>
    ''' Deletes without opening the entry panel. It records the current row's ID, sets Accion to 4,
    ''' asks for confirmation and then runs CmdAceptar_Click directly, which asks again and requires
    ''' supervisor approval.
    ''' </summary>
    Private Sub CmdEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEliminar.Click
        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If

        Accion = 4
        Id_Registro = Grid.Rows(Grid.CurrentCell.RowIndex).Cells(0).Value.ToString
        If MsgBox("Desea Eliminar el Registro de Bitacora ID: " & Id_Registro & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Eliminar el Registro '" & Trim(Id_Registro) & "'") = MsgBoxResult.No Then
            Exit Sub
        End If

        Me.Text = My.Application.Info.ProductName & "( Eliminar Registro de Bitacora ID : " & Trim(Id_Registro) & " )"

        CmdAceptar_Click(sender, e)

    End Sub

    Private Sub CmdReporte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdReporte.Click
        GenerarReporte()

    End Sub

    ''' <summary>
    ''' Loads rptAsigHerramienta.rpt from the reports folder for Glb_Modulo, feeds it the rows in
    ''' Grid and opens it maximized in a new FrmReporte. With one grid row or none it does nothing.
    ''' </summary>
    Private Sub GenerarReporte()
        If Grid.Rows.Count <= 1 Then Exit Sub

        ' The report shows the list as the grid shows it, one text column per grid column.
        Dim dtReporte As New DataTable("dtAsigHerramienta")
        For Each Col As DataGridViewColumn In Grid.Columns
            dtReporte.Columns.Add(Col.HeaderText, GetType(String))
        Next
        For Each Renglon As DataGridViewRow In Grid.Rows
            ' Each cell goes in as its displayed text, so fum keeps the day/month/year format
            ' RellenaGrid gave it.
            dtReporte.Rows.Add(Renglon.Cells.Cast(Of DataGridViewCell).Select(Function(c) CObj(Convert.ToString(c.FormattedValue))).ToArray)
        Next

        Dim FrmImprimir As New FrmReporte
        NombreReporteCrystal = "rptAsigHerramienta.rpt"
        Reporte.Load(GlbRutaAccesoReportes & "\" & Glb_Modulo & "\" & NombreReporteCrystal)
        Reporte.SetDataSource(dtReporte)
        FrmImprimir.Visor.ReportSource = Reporte
        FrmImprimir.WindowState = FormWindowState.Maximized
        FrmImprimir.Show()
    End Sub

    Private Function EstableceSqlReporte() As String
        Dim Sql As String = ""

        Return Sql
    End Function

    ''' <summary>
    ''' Leaves the current mode and returns to list mode on the first tab without saving.
    ''' Assignments already added with BtnAgregar stay saved, and Grid is not refreshed here.
    ''' </summary>
    Private Sub CmdCancela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancela.Click
        Select Case (Accion)

            Case 1, 2, 4
                MsgBox("Accion Cancelada", MsgBoxStyle.Exclamation, "Cancelar")
                Reset()
                ActivaAcciones()
                DesActivaOpciones()
                DesActivaControles()
                CmdSalir.Enabled = True

            Case 3
                Reset()
                ActivaAcciones()
                DesActivaOpciones()
                CmdSalir.Enabled = True
        End Select

        Accion = 0
        SSTab.SelectedTab = TabIndice

    End Sub

    ''' <summary>
    ''' After the employee dialog, the ID is set first, which clears the name through
    ''' TxtId_Empleado_TextChanged. The branch is looked up next and the name filled last, so this
    ''' order must be kept.
    ''' </summary>
    Private Sub BtnBuscaEmpleado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscaEmpleado.Click
        On Error Resume Next
        frmSelEmpleado.ShowDialog()
        TxtId_Empleado.Text = iId_EmpleadoSel
        TraeSucEmpleado()
        TxtNomEmpleado.Text = sNombreEmpleadoSel
        TxtId_Empleado.Focus()

    End Sub

    ''' <summary>
    ''' Writes the branch of the employee in TxtId_Empleado into txt_Id_Sucursal for the stock
    ''' lookups. If several rows match, the last one wins; if none match, the box keeps its previous
    ''' branch.
    ''' </summary>
    Sub TraeSucEmpleado()
        Dim Sql As String = ""
        Sql = Sql & " SELECT Id_sucursal "
        Sql = Sql & " FROM Nom_Empleados "
        Sql = Sql & " WHERE Id_Empleado = @id_empleado"

        Dim cmd1 As New SqlCommand(Sql, Glb_cnnServer)
        cmd1.Parameters.AddWithValue("@id_empleado", Trim(TxtId_Empleado.Text))
        Dim reg1 As SqlDataReader
        reg1 = cmd1.ExecuteReader

        If reg1.HasRows Then
            While reg1.Read
                txt_Id_Sucursal.Text = reg1(0)
            End While
        End If
        reg1.Close()
        reg1 = Nothing
        cmd1 = Nothing

    End Sub

    ''' <summary>
    ''' Picks a tool with the selection form in "HER" mode, reads its code and name from
    ''' Glb_Articulo and Glb_NombreArticulo, and then fetches stock for the branch in
    ''' txt_Id_Sucursal. Choosing the employee first therefore gives the right branch.
    ''' </summary>
    Private Sub BtnBuscaServicioTaller_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscaServicioTaller.Click
        On Error Resume Next
        Dim ayu(2) As String
        FrmSelArtTaldedex.txtBandera.Text = "HER"
        FrmSelArtTaldedex.ShowDialog()
        TxtArticulo.Text = Glb_Articulo
        txtNomArticulo.Text = Glb_NombreArticulo
        ayu = Conexiones.traeExistenciaHerramienta(TxtArticulo.Text, txt_Id_Sucursal.Text)
        txtExistencia.Text = ayu(0)
        txtDisponible.Text = ayu(1)
        TxtArticulo.Focus()
    End Sub

    Sub CalcularExist()
        Dim Tol As Integer = Integer.Parse(txtCantidad.Text)

        Dim x As Integer = Integer.Parse(txtDisponible.Text)
        Dim tal As Integer = x - Tol

        If Tol > x Then
            MsgBox("La cantidad deseada excede a la cantidad disponible.", MsgBoxStyle.Information, "Asignacion erronea")
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Saves one assignment after these checks: employee and article present, quantity an integer,
    ''' available stock numeric, stock above zero and not below the quantity. Entry mode stays open,
    ''' so more tools can be assigned before Aceptar.
    ''' </summary>
    Private Sub BtnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAgregar.Click

        If Not Len(Trim(TxtId_Empleado.Text)) > 0 Then
            MsgBox("El Empleado es obligatorio para realizar el alta, Verifica la informacion", MsgBoxStyle.Information, "Empleado Incorrecto")
            Exit Sub
        End If
        If TxtId_Empleado.Text = "" Then
            MsgBox("Por favor ingrese un empleado.", MsgBoxStyle.Information, "Agregar informacion")
            Exit Sub
        End If

        If TxtArticulo.Text = "" Then
            MsgBox("Por favor ingrese un articulo.", MsgBoxStyle.Information, "Agregar informacion")
            Exit Sub
        End If

        Dim Tol As Integer
        Dim Disponible As Double
        If Not Integer.TryParse(txtCantidad.Text, Tol) OrElse Not Double.TryParse(txtDisponible.Text, Disponible) Then
            MsgBox("Por favor ingrese una cantidad valida.", MsgBoxStyle.Information, "Agregar informacion")
            Exit Sub
        End If
        ' Converting the Double to Integer rounds ties to the nearest even number, so 2.5
        ' available becomes 2 and a quantity of 3 is refused. With 5 available, a quantity of 5
        ' passes and 7 is refused.
        Dim x As Integer = Disponible
        Dim tal As Integer = x - Tol

        If x = 0 Then
            MsgBox("No hay articulos disponibles (Cantidad disponible = 0).", MsgBoxStyle.Information, "Asignacion erronea")
            Exit Sub
        End If

        If Tol > x Then
            MsgBox("La cantidad deseada excede a la cantidad disponible.", MsgBoxStyle.Information, "Asignacion erronea")
            Exit Sub
        End If

        If Insertar() Then
            MsgBox("La herramienta se asigno satisfactoriamente", MsgBoxStyle.Information, "Asignacion de herramienta")
            RellenaGrid()
            ' What is left available now counts the assignment just made.
            txtDisponible.Text = Conexiones.traeExistenciaHerramienta(TxtArticulo.Text, txt_Id_Sucursal.Text)(1)
        Else
            MsgBox(Err.Description, MsgBoxStyle.Exclamation, "Error al asignar herramienta")
        End If

    End Sub

    ''' <summary>
    ''' Non-numeric text clears both ID and name, so only numeric IDs reach Conexiones.TraeEmpleado;
    ''' On Error Resume Next skips lookup errors.
    ''' </summary>
    Private Sub TxtId_Empleado_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtId_Empleado.LostFocus
        On Error Resume Next
        If Not IsNumeric(TxtId_Empleado.Text) Then
            TxtId_Empleado.Text = ""
            TxtNomEmpleado.Text = ""
        Else
            ' The name is looked up only when empty; TxtId_Empleado_TextChanged clears it when the
            ' ID changes.
            If Not Len(TxtNomEmpleado.Text.Trim) > 0 Then
                TxtNomEmpleado.Text = Conexiones.TraeEmpleado(CInt(Trim(TxtId_Empleado.Text)))
            End If
        End If

    End Sub

    ''' <summary>
    ''' Warns early using the same stock rules as BtnAgregar_Click, including rounding the available
    ''' stock to an Integer. It shows nothing if either box fails to parse, and it blocks nothing,
    ''' since BtnAgregar_Click checks again.
    ''' </summary>
    Private Sub txtCantidad_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCantidad.LostFocus
        Dim Tol As Integer
        Dim Disponible As Double
        If Not Integer.TryParse(txtCantidad.Text, Tol) OrElse Not Double.TryParse(txtDisponible.Text, Disponible) Then
            Exit Sub
        End If
        Dim x As Integer = Disponible
        Dim tal As Integer = x - Tol

        If x = 0 Then
            MsgBox("No hay articulos disponibles (Cantidad disponible = 0).", MsgBoxStyle.Information, "Asignacion erronea")
            Exit Sub
        End If

        If Tol > x Then
            MsgBox("La cantidad deseada excede a la cantidad disponible.", MsgBoxStyle.Information, "Asignacion erronea")
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Together with TxtId_Empleado_LostFocus, this means any edit to the ID triggers a fresh name
    ''' lookup on the next focus loss.
    ''' </summary>
    Private Sub TxtId_Empleado_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtId_Empleado.TextChanged
        TxtNomEmpleado.Text = ""
    End Sub

    ''' <summary>
    ''' After the user confirms, exports Grid through Conexiones.ExportaraExcel, showing the wait
    ''' cursor meanwhile.
    ''' </summary>
    Private Sub BtnExportarAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExportarAExcel.Click
        If MsgBox("Deseas exportar la informacion mostrada en el Grid a Microsoft Excel", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exportar a Excel") = MsgBoxResult.Yes Then
            Me.Cursor = Cursors.WaitCursor
            Conexiones.ExportaraExcel(Grid, Me, "")
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub CboClasificacion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub FrmDatos_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmDatos.Enter

    End Sub

    Private Sub FrameOpciones_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrameOpciones.Enter

    End Sub

    Private Sub Grid_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellContentClick

    End Sub

    Private Sub LblTaller_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblTaller.Click

    End Sub

    Private Sub txtCantidad_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCantidad.TextChanged

    End Sub

    ''' <summary>
    ''' Fills the article filter boxes from the same "HER" selection form; as with the employee
    ''' filter, the list waits for Refrescar.
    ''' </summary>
    Private Sub BtnFiltroArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFiltroArticulo.Click
        On Error Resume Next
        FrmSelArtTaldedex.txtBandera.Text = "HER"
        FrmSelArtTaldedex.ShowDialog()
        txtFiltroArticulo.Text = Glb_Articulo
        txtFiltroDescripcion.Text = Glb_NombreArticulo
        TxtArticulo.Focus()
    End Sub
End Class
