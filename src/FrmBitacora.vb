' Keeps an activity log of employees' time entries in the Bitacora table: a filtered list in the
' grid, plus adding, editing and deleting entries, printing the list and exporting it to Excel.
' The shared field Accion holds the current mode (0 idle, 1 new, 2 modify, 3 consult, 4 delete).
' The command buttons set it; ActivaOpciones, RellenaGrid, CmdAceptar_Click and CmdCancela_Click
' read it, so it must be set before those run. Id_Registro carries the id taken from the grid's
' first column into TraerDatos, Actualizar and Eliminar. New entries are saved by BtnAgregar;
' CmdAceptar only closes the entry panel. Edits and deletions are saved inside CmdAceptar_Click.
Imports System.Data.SqlClient
Public Class FrmBitacora

    ''' <summary>
    ''' Shared, so every open instance of this form sees the same mode and record id. iChange is 0
    ''' while the Load handler fills the combo boxes and 1 afterwards.
    ''' </summary>
    Private Shared Accion, Id_Registro, iChange As Integer

    ''' <summary>
    ''' Re-enables the list-mode command buttons after an action ends or is cancelled;
    ''' DesActivaAcciones is its exact counterpart.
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
    ''' Switches to the entry layout: the grid docks at the bottom, the data frame shows and the
    ''' filter frame hides.
    ''' </summary>
    Private Sub ActivaOpciones()
        Grid.Dock = DockStyle.Bottom

        FrmDatos.Visible = True
        FrmConsultas.Visible = False

        CmdAceptar.Enabled = True
        CmdCancela.Enabled = True
        CmdSalir.Enabled = True

        ' Only new-entry mode shows BtnAgregar, because inserts go through BtnAgregar_Click, while
        ' edits are saved by case 2 of CmdAceptar_Click.
        If Not Accion = 1 Then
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
    ''' Returns to the list layout, with the filter frame visible and the confirm and cancel buttons
    ''' disabled; CmdSalir is left as it was.
    ''' </summary>
    Private Sub DesActivaOpciones()
        Grid.Dock = DockStyle.Top

        FrmDatos.Visible = False
        FrmConsultas.Visible = True

        CmdAceptar.Enabled = False
        CmdCancela.Enabled = False
    End Sub

    ''' <summary>
    ''' Clears every entry field, including the hidden record id, and sets the date to today; the
    ''' classification combo and CmbPermisos are not reset here.
    ''' </summary>
    Private Sub Reset()
        TxtId_Registro.Text = ""
        TxtId_Empleado.Text = ""
        TxtNomEmpleado.Text = ""
        DpFecha.Value = Format(Date.Today, "dd/MM/yyyy")
        TxtInicio.Text = ""
        TxtFin.Text = ""
        TxtServicio.Text = ""
        TxtCodigo.Text = ""
        TxtDescripcion.Text = ""
    End Sub

    ''' <summary>
    ''' Unlocks only the fields the user may edit; the employee name, service and code boxes are
    ''' filled by lookups and dialogs instead.
    ''' </summary>
    Private Sub ActivaControles()
        DpFecha.Enabled = True
        TxtInicio.Enabled = True
        TxtFin.Enabled = True
        TxtId_Empleado.Enabled = True
        BtnBuscaEmpleado.Enabled = True
        TxtDescripcion.Enabled = True
        BtnBuscaServicioTaller.Enabled = True
    End Sub

    Private Sub DesActivaControles()
        DpFecha.Enabled = False
        TxtInicio.Enabled = False
        TxtFin.Enabled = False
        TxtId_Empleado.Enabled = False
        BtnBuscaEmpleado.Enabled = False
        TxtDescripcion.Enabled = False
        BtnBuscaServicioTaller.Enabled = False

    End Sub

    ''' <summary>
    ''' The filter combo and the edit combo are filled by the same loader with different flags, so
    ''' they can hold different item lists.
    ''' </summary>
    Private Sub FrmBitacora_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        iChange = 0
        Call CargaClasificacionBitacora(CboClasificacionFiltro, True)
        Call CargaClasificacionBitacora(CboClasificacion, False)
        Call CargaEmpresas(CboEmpresa, False)

        iChange = 1
        Accion = 0

        ' Shows the workshop-service controls at start-up; CboClasificacion_SelectedIndexChanged
        ' hides them again unless "SERVICIO DE TALLER" is chosen.
        TxtServicio.Visible = True
        BtnBuscaServicioTaller.Visible = True
        txtDescripcionServicio.Visible = True
        LblTaller.Visible = True

    End Sub

    ''' <summary>
    ''' Any exception raised while resizing is skipped. Example: form height 600 with an 80-high
    ''' options frame gives SSTab 480, and a 100-high filter frame then gives the grid 320.
    ''' </summary>
    Private Sub FrmBitacora_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        On Error Resume Next
        Me.SSTab.Height = Me.Height - Me.FrameOpciones.Height - 40
        Me.Grid.Height = SSTab.Height - FrmConsultas.Height - 60
        FrmDatos.Height = 140

    End Sub

    ''' <summary>
    ''' Rewrites the row picked by the shared Id_Registro, which CmdModificar_Click set. It returns
    ''' True only when at least one row changed; zero rows or an exception shows a message and
    ''' returns False.
    ''' </summary>
    Private Function Actualizar(ByVal Id As Integer) As Boolean
        Try
            Actualizar = False

            Dim sSQL As String = ""
            sSQL = "UPDATE Bitacora Set "
            ' The entry date is written as yyyy/MM/dd, and Fum below gets the current time, so
            ' every save refreshes the last-modified stamp.
            sSQL += " Fecha ='" & Format(DpFecha.Value, "yyyy/MM/dd ") & "'"
            sSQL += " , Id_Empleado = @Id_Empleado"
            sSQL += " , Hrinicio = @HrInicio"
            sSQL += " , HrFin =@HrFin"
            sSQL += " , Descripcion =@Descripcion"
            sSQL += " , Servicio =@Servicio"
            sSQL += " , Codigo =@Codigo"
            sSQL += " , Id_usuario=" & Glb_Id_Usuario

            sSQL += " , Id_Clasificacion=" & CboClasificacion.SelectedValue
            sSQL += " , Clasificacion =@Clasificacion"
            ' CmbPermisos is visible only for the "PERMISOS" classification, so only then is
            ' Subclasificacion overwritten. @Subclasificacion is added in either case, and only
            ' the SET list decides whether it is used.
            If CmbPermisos.Visible Then
                sSQL += " , Subclasificacion = @Subclasificacion"
            End If
            sSQL += " , Fum= '" & Format(Date.Now, "yyyy/MM/dd HH:mm:ss") & "'   "
            sSQL += "WHERE Id_registro=" & Id_Registro

            Dim Cmd As New SqlCommand(sSQL, Glb_cnnServer)
            Cmd.Parameters.AddWithValue("@Id_Empleado", TxtId_Empleado.Text)
            Cmd.Parameters.AddWithValue("@HrInicio", TxtInicio.Text)
            Cmd.Parameters.AddWithValue("@HrFin", TxtFin.Text)
            Cmd.Parameters.AddWithValue("@Descripcion", TxtDescripcion.Text)
            Cmd.Parameters.AddWithValue("@Servicio", TxtServicio.Text)
            Cmd.Parameters.AddWithValue("@Codigo", TxtCodigo.Text)
            Cmd.Parameters.AddWithValue("@Clasificacion", CboClasificacion.Text)
            Cmd.Parameters.AddWithValue("@Subclasificacion", CmbPermisos.Text)
            Dim i As Integer

            i = Cmd.ExecuteNonQuery

            Cmd = Nothing

            ' Zero affected rows means no row had that id any more, for example because it was
            ' deleted after the grid was loaded.
            If i <= 0 Then
                MsgBox("Ocurrió Un Error Al Actualizar los Datos", MsgBoxStyle.Critical, "Error En Proceso de Actualización")
                Exit Function
            End If

            Return True

        Catch ex As Exception
            Actualizar = False
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( ActualizaRegistroBitacora)")
        End Try

    End Function

    ''' <summary>
    ''' Deletes the row whose id is in the shared Id_Registro. It returns True when at least one row
    ''' was removed, and False after a message when none was removed or the command failed.
    ''' </summary>
    Private Function Eliminar(ByVal Id As Integer) As Boolean
        Try
            Dim sSQL As String = "Delete  Bitacora "
            sSQL += " WHERE Id_Registro=" & Id_Registro
            Dim Cmd As New SqlCommand(sSQL, Glb_cnnServer)

            Dim I As Integer = Cmd.ExecuteNonQuery()

            Cmd = Nothing

            If I <= 0 Then
                MsgBox("No Se Pudo Eliminar El Registro ", MsgBoxStyle.Critical, "Error Elimina RegistroBitacora")
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( EliminaRegistroBitacora )")
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Reloads the grid from Bitacora, joined to employee, department, position, user and
    ''' classification. Because those joins are inner joins, an entry missing any of them is not
    ''' listed. The workshop order and its branch are left-joined, so entries without a service
    ''' still appear.
    ''' </summary>
    Private Sub RellenaGrid()
        On Error GoTo L0
        Dim sSQL As String = " Select B.Id_Registro,B.Fecha,B.Id_Empleado,E.Nombre as Empleado,B.HrInicio,B.HrFin,Coalesce(B.Clasificacion,'') as Clasificacion,Coalesce(B.Subclasificacion,'') Subclasificacion ,Coalesce(B.Servicio,'') as Servicio,B.Descripcion,"
        sSQL += " Case When"
        ' Each subquery counts the non-cancelled quotes (or normal invoices) for the entry's
        ' workshop order. With 0 the column is '', with 1 it is that document's movement, and with
        ' 2 or more it is '...'.
        sSQL += " (select count(movimiento) From Facturas F Where F.MovimientoTaller =R.movimiento and F.estatus<>'CANCELADO' AND F.tipodocto='COTIZACION')<=1"
        sSQL += " THEN cOALESCE((select movimiento From Facturas F Where F.MovimientoTaller =R.movimiento and F.estatus<>'CANCELADO' AND F.tipodocto='COTIZACION'),'')"
        sSQL += " ELSE '...' END  Cotizacion,"
        sSQL += " Case When"
        sSQL += " (select count(movimiento) From Facturas F Where F.MovimientoTaller =R.movimiento and F.estatus='NORMAL' AND F.tipodocto='FACTURA')<=1"
        sSQL += " THEN cOALESCE((select movimiento From Facturas F Where F.MovimientoTaller =R.movimiento and F.estatus='NORMAL' AND F.tipodocto='FACTURA'),'')"
        sSQL += " ELSE '...' END  Factura,"
        sSQL += " D.Descripcion as Depto,  P.Descripcion Puesto,  Coalesce(r.TipoServicio,'')as TipoServicio,Coalesce(s.id_sucursal,'') as Taller,U.usuario,B.Fum "
        sSQL += " From Bitacora B  "
        sSQL += " inner join ClasificacionBitacora C on B.Id_Clasificacion = C.Id_ClasificacionBitacora  "
        sSQL += " inner join Nom_Empleados E on E.Id_Empleado = B.Id_Empleado            "
        sSQL += " inner join Nom_Departamentos  D on E.CVE_DEPTO =D.cve_depto      "
        sSQL += " inner join Nom_Puestos P on P.Id_Puesto = E.Id_Puesto                  "
        sSQL += " inner join Gob_Usuarios  U on U.id = b.id_usuario             "
        sSQL += " left join Recepcionmaquinaria R on   R.Movimiento=B.Servicio "
        sSQL += " left join (Select R.Id_Empresa,S.id,R.Clave,S.id_sucursal  "
        sSQL += " From Gob_Rel_DirEmpSuc R "
        sSQL += " Inner Join Gob_Sucursales S on R.Id_Sucursal =S.id_sucursal) S ON R.Id_Sucursal_taller =S.ID"

        ' In new-entry mode the list shows that employee's entries for the chosen date. When no
        ' employee is typed no WHERE is added and every entry is listed, which is what happens
        ' after CmdAceptar case 1, because Reset clears the employee before the reload.
        If Accion = 1 Then
            If TxtId_Empleado.Text.Trim.Length > 0 Then
                sSQL += " Where  B.Id_Empleado =@Id_Empleado"
                sSQL += " And B.fecha ='" & Format(DpFecha.Value, "yyyy/MM/dd") & "'"
            End If
        Else
            ' A movement filter overrides all the others and matches any service containing the
            ' typed text. Without it the date range always applies, and employee, classification
            ' and service type narrow it further.
            If Len(Trim(txtMovFiltro.Text)) > 0 Then
                sSQL += " Where  B.Servicio like '%' + @Movimiento + '%'"
            Else
                sSQL += " Where B.fecha >='" & Format(dpInicio.Value, "yyyy/MM/dd") & "'"
                sSQL += " And B.fecha <='" & Format(dpFin.Value, "yyyy/MM/dd") & "'"
                If txtId_EmpleadoFiltro.Text.Trim.Length > 0 Then
                    sSQL += " And B.Id_Empleado = @Id_EmpleadoFiltro"
                End If
                If CboClasificacionFiltro.SelectedValue.ToString <> 0 Then
                    sSQL += " And C.Id_ClasificacionBitacora = " & CboClasificacionFiltro.SelectedValue.ToString
                End If
                If CboTipoServicio.Text.ToString <> "TODOS" Then
                    sSQL += " And  r.TipoServicio = @TipoServicio"
                End If
            End If
        End If
        sSQL += " Order By B.Fecha "

        Dim Cmd As New SqlCommand(sSQL, Glb_cnnServer)
        ' All four parameters are added every time, whether or not the WHERE text built above
        ' names them.
        Cmd.Parameters.AddWithValue("@Id_Empleado", TxtId_Empleado.Text)
        Cmd.Parameters.AddWithValue("@Movimiento", txtMovFiltro.Text)
        Cmd.Parameters.AddWithValue("@Id_EmpleadoFiltro", txtId_EmpleadoFiltro.Text)
        Cmd.Parameters.AddWithValue("@TipoServicio", CboTipoServicio.Text)
        Dim Rs As SqlDataReader = Cmd.ExecuteReader
        Dim J As Integer = 0
        Barra.Value = 0

        Me.Cursor = Cursors.WaitCursor
        Grid.Rows.Clear()

        ' Cells are added in the grid's column order. Column 0 must stay Id_Registro, because
        ' CmdModificar_Click and CmdEliminar_Click read the id from it. The Coalesce calls in the
        ' query turn nulls into '' so Trim gets a string.
        If Rs.HasRows Then
            Do While Rs.Read

                'Agrega Renglones 
                Grid.Rows.Add(Rs.Item("Id_Registro"),
                 Format(Rs.Item("Fecha"), "dd/MM/yyyy"),
                 Trim(Rs.Item("Empleado")),
                 Rs.Item("HrInicio"),
                 Rs.Item("HrFin"),
                 Trim(Rs.Item("Clasificacion")),
                 Trim(Rs.Item("Subclasificacion")),
                 Trim(Rs.Item("Taller")),
                 Trim(Rs.Item("TipoServicio")),
                 Trim(Rs.Item("Servicio")),
                 Trim(Rs.Item("Cotizacion")),
                 Trim(Rs.Item("Factura")),
                 Trim(Rs.Item("Descripcion")),
                 Format(Rs.Item("fum"), "dd/MM/yyyy HH:mm:ss"),
                 Trim(Rs.Item("Usuario")))

                J = J + 1

            Loop
        End If

        ' J counts the rows loaded and is shown in the window title.
        Me.Text = My.Application.Info.ProductName & " (" & J & ") Registros Encontrados "
        Me.Cursor = Cursors.Default

        Rs.Close()
        Rs = Nothing

        Cmd = Nothing
        Exit Sub

' Error path: closes the reader if it was opened, restores the cursor and fills the progress bar
' before reporting the error.
L0:
        If Rs IsNot Nothing Then Rs.Close()
        Rs = Nothing
        Cmd = Nothing

        Me.Cursor = Cursors.Default

        Barra.Value = Barra.Maximum
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error (RellenaGrid)")
    End Sub

    Private Sub CmdRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdRefrescar.Click
        Call RellenaGrid()

    End Sub

    ''' <summary>
    ''' Accion is set before ActivaOpciones so that BtnAgregar becomes visible. The date is set
    ''' after Reset so that it includes the current time rather than just today.
    ''' </summary>
    Private Sub CmdNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdNuevo.Click
        Accion = 1

        DesActivaAcciones()
        ActivaOpciones()
        ActivaControles()
        Reset()
        TxtId_Empleado.Focus()
        DpFecha.Value = Format(Date.Now, "dd/MM/yyyy HH:mm:ss")
        Me.Text = My.Application.Info.ProductName & " ( Nuevo Registro de Bitacora )"

    End Sub

    ''' <summary>
    ''' Loads one entry by id into the edit fields and returns True when the query found it. The
    ''' inner joins mean an entry whose employee, department, position or user is missing comes back
    ''' as not found.
    ''' </summary>
    Private Function TraerDatos(ByVal Id As Integer) As Boolean
        On Error GoTo L0
        Dim sSQL As String = ""
        sSQL = " select B.Fecha,b.hrInicio,b.hrFin,b.Descripcion,Coalesce(b.Servicio,'') as Servicio,Coalesce(B.Codigo,'') as Codigo,B.id_Empleado,B.Id_Registro,E.Nombre  as Empleado,"
        sSQL += " COALESCE(B.Clasificacion,'') as Clasificacion,"
        sSQL += " COALESCE(B.Subclasificacion,'') as Subclasificacion,"
        sSQL += " P.descripcion Puesto,U.USUARIO"
        sSQL += " from Bitacora B"
        sSQL += " inner join Nom_Empleados E on E.Id_Empleado = B.Id_Empleado "
        sSQL += " inner join Nom_Departamentos A on E.Cve_Depto =A.cve_depto "
        sSQL += " inner Join Nom_Puestos P on P.Id_Puesto = E.Id_Puesto  "
        sSQL += " inner join Gob_Usuarios  U on U.id = b.id_usuario "
        sSQL += " Where B.Id_Registro = " & Id


        Dim Cmd As New SqlCommand(sSQL, Glb_cnnServer)
        Dim Rs As SqlDataReader = Cmd.ExecuteReader
        Dim j As Integer = 0

        If Rs.HasRows Then
            Do While Rs.Read
                j = j + 1

                DpFecha.Value = Format(Rs.Item("Fecha"), "dd/MM/yyyy")
                ' Setting the classification text fires CboClasificacion_SelectedIndexChanged,
                ' which shows or hides CmbPermisos and the service controls. This runs before
                ' TxtServicio is filled, so the handler's clearing of the service box does not
                ' wipe the loaded value.
                CboClasificacion.Text = Trim(Rs.Item("Clasificacion"))
                If Not IsDBNull(Rs.Item("Subclasificacion")) Then
                    CmbPermisos.Text = Trim(Rs.Item("Subclasificacion"))
                End If
                TxtInicio.Text = Convert.ToString(Rs.Item("hrInicio"))
                TxtFin.Text = Convert.ToString(Rs.Item("hrFin"))
                TxtDescripcion.Text = Rs.Item("Descripcion")
                TxtServicio.Text = IIf(IsDBNull(Rs.Item("Servicio")), "", Rs.Item("Servicio"))
                TxtCodigo.Text = IIf(IsDBNull(Rs.Item("Codigo")), "", Rs.Item("Codigo"))
                TxtId_Empleado.Text = Trim(Rs.Item("Id_Empleado"))
                TxtNomEmpleado.Text = Trim(Rs.Item("Empleado"))
                TxtId_Registro.Text = Rs.Item("Id_Registro")
            Loop

            TraerDatos = True
        Else

            TraerDatos = False
        End If

        Rs.Close()
        Cmd = Nothing
        Rs = Nothing
        Exit Function

L0:
        If Rs IsNot Nothing Then Rs.Close()
        Cmd = Nothing
        Rs = Nothing
        TraerDatos = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error (TraerDatos)")
        Exit Function

    End Function

    ''' <summary>
    ''' Builds the INSERT so that the column list and the values list stay in the same order.
    ''' Subclasificacion is added to both only when CmbPermisos is visible, so keep the two
    ''' conditional blocks together. It returns True once the command runs without an exception.
    ''' </summary>
    Private Function Insertar() As Boolean
        Try
            Insertar = False

            Dim sSQL As String
            sSQL = "Insert into Bitacora (id_Empleado, "
            sSQL += " Id_Clasificacion, "
            sSQL += " Fecha, "
            sSQL += " Hrinicio, "
            sSQL += " HrFin, "
            sSQL += " Descripcion, "
            sSQL += " Servicio, "
            sSQL += " Codigo, "
            sSQL += " Id_Usuario, "
            sSQL += " Fum, "
            If CmbPermisos.Visible Then
                sSQL += " Subclasificacion, "
            End If
            sSQL += " Clasificacion) "
            sSQL += " values ("
            sSQL = sSQL & "@Id_Empleado,"
            ' The classification id, the date, the user id and the Fum timestamp are placed into
            ' the text; the other values go in as parameters.
            sSQL = sSQL & CboClasificacion.SelectedValue & ","
            sSQL = sSQL & "'" & Format(DpFecha.Value, "yyyy/MM/dd") & "',"
            sSQL = sSQL & "@HrInicio,"
            sSQL = sSQL & "@HrFin,"
            sSQL = sSQL & "@Descripcion,"
            sSQL = sSQL & "@Servicio,"
            sSQL = sSQL & "@Codigo,"
            sSQL = sSQL & Glb_Id_Usuario & ","
            sSQL = sSQL & "'" & Format(Date.Now, "yyyy/MM/dd HH:mm:ss") & "',"
            If CmbPermisos.Visible Then
                sSQL = sSQL & "@Subclasificacion,"
            End If
            sSQL = sSQL & "@Clasificacion)"

            Dim Cmd As New SqlCommand(sSQL, Glb_cnnServer)
            Cmd.Parameters.AddWithValue("@Id_Empleado", TxtId_Empleado.Text)
            Cmd.Parameters.AddWithValue("@HrInicio", TxtInicio.Text)
            Cmd.Parameters.AddWithValue("@HrFin", TxtFin.Text)
            Cmd.Parameters.AddWithValue("@Descripcion", TxtDescripcion.Text)
            Cmd.Parameters.AddWithValue("@Servicio", TxtServicio.Text)
            Cmd.Parameters.AddWithValue("@Codigo", TxtCodigo.Text)
            Cmd.Parameters.AddWithValue("@Subclasificacion", CmbPermisos.Text)
            Cmd.Parameters.AddWithValue("@Clasificacion", CboClasificacion.Text)
            Cmd.ExecuteNonQuery()
            Cmd = Nothing

            Return True

        Catch ex As Exception
            Insertar = False
            MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( InsertarRegistroBitacora )")
        End Try
    End Function

    ''' <summary>
    ''' The id in column 0 of the current row is stored in the shared Id_Registro. The mode is
    ''' switched only after TraerDatos finds the record, so a stale row leaves the form in list
    ''' mode.
    ''' </summary>
    Private Sub CmdModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdModificar.Click

        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
        Else

            Accion = 2
            Id_Registro = Grid.Rows(Grid.CurrentCell.RowIndex).Cells(0).Value.ToString

            If TraerDatos(Id_Registro) Then

                ActivaControles()
                ActivaOpciones()
                DesActivaAcciones()

                Me.Text = My.Application.Info.ProductName & "( Modificar Registro Bitacora : " & Id_Registro & " )"

            Else
                MsgBox("El Registro de Bitacora: " & Id_Registro & " No Ha Sido Localizada, Refresca Los Datos", MsgBoxStyle.Critical, "Registro no Localizado")

            End If
        End If

    End Sub

    ''' <summary>
    ''' After the employee picker closes, copies the id and name it left in iId_EmpleadoSel and
    ''' sNombreEmpleadoSel into the filter boxes; any error is skipped.
    ''' </summary>
    Private Sub cmdBuscaEmpleadoFiltro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBuscaEmpleadoFiltro.Click
        On Error Resume Next
        frmSelEmpleado.ShowDialog()
        txtId_EmpleadoFiltro.Text = iId_EmpleadoSel
        txtEmpleadoFiltro.Text = sNombreEmpleadoSel
        CmdRefrescar.Focus()

    End Sub

    ''' <summary>
    ''' Completes the action chosen by Accion. Case 1 only closes the entry panel, because
    ''' BtnAgregar already saved each new entry.
    ''' </summary>
    Private Sub CmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click
        On Error GoTo L0
        Dim Resp As MsgBoxResult

        Select Case Accion
            Case 1 ' Agrega 
                Reset()
                ActivaAcciones()
                DesActivaOpciones()
                DesActivaControles()
                SSTab.SelectedTab = TabIndice
                RellenaGrid()

            Case 2 'Modificar 

                Resp = MsgBox("Deseas Modificar Registro de Bitacora con ID: " & TxtId_Registro.Text & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmar")

                If Resp = MsgBoxResult.No Then Exit Sub

                ' A classification value of 1 requires a workshop service order, the same rule
                ' BtnAgregar applies to new entries.
                If CboClasificacion.SelectedValue = 1 And TxtServicio.Text.Trim.Length <= 0 Then
                    MsgBox("Debe Seleccionar un Pedido de Servicio de Taller Para Esta Clasificacion de Registro de Bitacora ", MsgBoxStyle.Information, "Pedido de Servicio de Taller incorrecto")
                    Exit Sub
                End If

                If Actualizar(TxtId_Registro.Text) Then
                    MsgBox("Los Datos se Actualizaron Satisfactoriamente ", MsgBoxStyle.Information, "Actualizacion de Datos de Maquinaria ")

                    Reset()
                    ActivaAcciones()
                    DesActivaOpciones()
                    DesActivaControles()
                    SSTab.SelectedTab = TabIndice
                    RellenaGrid()
                End If

            Case 3 '  Consulta
                Reset()
                SSTab.SelectedTab = TabIndice

                ActivaAcciones()
                DesActivaOpciones()
                DesActivaControles()

                RellenaGrid()

            Case 4 'Eliminar Registro    

                ' Resetting Supervisor before asking means an approval given for an earlier
                ' deletion does not carry over to this one.
                NetVariables.Supervisor = "NO"

                Resp = MsgBox("Deseas Eliminar el Registro de  Bitacora: " & Id_Registro & "?",
                   MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Eliminar Registro Bitacora")

                If Resp = MsgBoxResult.No Then Exit Sub

                ' A user without the ELIMINA_REG_BITACORA permission must get the supervisor
                ' dialog to leave Supervisor at "SI", or the deletion stops.
                If Not ChecaPermisoDeUsuario(NetVariables.Glb_Usuario, "ELIMINA_REG_BITACORA") Then

                    frmSupervisor.txtPermisoAutorizacion.Text = "ELIMINA_REG_BITACORA"
                    frmSupervisor.ShowDialog()

                    If Supervisor <> "SI" Then
                        MsgBox("No Tienes Permiso de Realizar Esta Operacion ( Eliminar Registro Bitacora) ", MsgBoxStyle.Critical, "Permiso Denegado")
                        Exit Sub
                    End If
                End If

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
        ' Accion returns to 0 only when the Select finishes. Any Exit Sub above (a "No" answer, a
        ' failed check or a denied permission) leaves the mode set, so Cancel can still reset it.
        Accion = 0
        Exit Sub

L0:
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error al Ejecutar la Accion ")

    End Sub

    ''' <summary>
    ''' Accion is shared, so it is reset before the form is disposed to keep the next instance from
    ''' starting in a stale mode.
    ''' </summary>
    Private Sub CmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalir.Click
        Accion = 0
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' Non-numeric text clears both the id and the name. A numeric id is looked up only when the
    ''' name box is empty, so a name already set by the picker is kept.
    ''' </summary>
    Private Sub txtId_EmpleadoFiltro_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtId_EmpleadoFiltro.LostFocus
        On Error Resume Next
        If Not IsNumeric(txtId_EmpleadoFiltro.Text) Then
            txtId_EmpleadoFiltro.Text = ""
            txtEmpleadoFiltro.Text = ""
        Else
            If Not Len(txtEmpleadoFiltro.Text.Trim) > 0 Then
                txtEmpleadoFiltro.Text = TraeEmpleado(Trim(txtId_EmpleadoFiltro.Text))
            End If
        End If
    End Sub

    Private Sub CmdConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdConsultar.Click

    End Sub

    ''' <summary>
    ''' Confirms once here, then calls CmdAceptar_Click directly. Its case 4 asks again and checks
    ''' the delete permission before calling Eliminar.
    ''' </summary>
    Private Sub CmdEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEliminar.Click

        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
        Else
            Accion = 4
            Id_Registro = Grid.Rows(Grid.CurrentCell.RowIndex).Cells(0).Value.ToString

            Dim Resp As MsgBoxResult = MsgBox("Desea Eliminar el Registro de Bitacora ID: " & Id_Registro & "?",
                       MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Eliminar el Registro '" & Trim(Id_Registro) & "'")

            If Resp = MsgBoxResult.No Then
                Exit Sub
            End If

            Me.Text = My.Application.Info.ProductName & "( Eliminar Registro de Bitacora ID : " & Trim(Id_Registro) & " )"
            CmdAceptar_Click(sender, e)
        End If
    End Sub

    Private Sub CmdReporte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdReporte.Click
        Call GenerarReporte()
    End Sub

    ''' <summary>
    ''' With one grid row or none, it returns without opening a report.
    ''' </summary>
    Private Sub GenerarReporte()
        If Not Grid.Rows.Count > 1 Then
            Exit Sub
        End If

        ' The report shows the list as the grid shows it, one text column per grid column.
        Dim dtReporte As New DataTable("dtBitacora")
        For Each Col As DataGridViewColumn In Grid.Columns
            ' Column names come from the header texts, so every header must be different or
            ' DataTable rejects the duplicate.
            dtReporte.Columns.Add(Col.HeaderText, GetType(String))
        Next
        For Each Renglon As DataGridViewRow In Grid.Rows
            dtReporte.Rows.Add(Renglon.Cells.Cast(Of DataGridViewCell).Select(Function(c) CObj(Convert.ToString(c.FormattedValue))).ToArray)
        Next

        Dim FrmImprimir As New FrmReporte
        NombreReporteCrystal = "rptBitacora.rpt"
        ' The report file is loaded from the reports folder for the current module and fed the
        ' table built above, so it receives the grid's text and not database types.
        Reporte.Load(GlbRutaAccesoReportes & "\" & Glb_Modulo & "\" & NombreReporteCrystal)
        Reporte.SetDataSource(dtReporte)
        FrmImprimir.Visor.ReportSource = Reporte
        FrmImprimir.WindowState = FormWindowState.Maximized
        FrmImprimir.Show()
    End Sub

    Private Function EstableceSqlReporte() As String
        Dim SQL As String = ""

        Return SQL
    End Function

    ''' <summary>
    ''' Cancelling a new entry, an edit or a deletion also locks the entry fields; cancelling a
    ''' consult only restores the list layout. Every case clears the mode and returns to the index
    ''' tab.
    ''' </summary>
    Private Sub CmdCancela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancela.Click
        Select Case Accion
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
    ''' Fills the entry employee from the picker's shared results. Because the name is then filled,
    ''' TxtId_Empleado_LostFocus skips its own lookup.
    ''' </summary>
    Private Sub BtnBuscaEmpleado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscaEmpleado.Click
        On Error Resume Next

        frmSelEmpleado.ShowDialog()
        TxtId_Empleado.Text = iId_EmpleadoSel
        TxtNomEmpleado.Text = sNombreEmpleadoSel
        TxtId_Empleado.Focus()

    End Sub


    ''' <summary>
    ''' Passes the current employee to the service picker so the dialog has it, then copies the
    ''' chosen order and its description from NetVariables.
    ''' </summary>
    Private Sub BtnBuscaServicioTaller_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscaServicioTaller.Click
        frmSelServicioTaller.txtId_Empleado.Text = TxtId_Empleado.Text
        frmSelServicioTaller.ShowDialog()
        TxtServicio.Text = NetVariables.sPedidoServicioTaller
        txtDescripcionServicio.Text = NetVariables.sInfoServicioTaller
        DpFecha.Focus()
    End Sub

    ''' <summary>
    ''' Validates and inserts one new entry while staying in new-entry mode, so several entries can
    ''' be added before Accept.
    ''' </summary>
    Private Sub BtnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAgregar.Click
        On Error GoTo L0

        If Not Len(Trim(TxtId_Empleado.Text)) > 0 Then
            MsgBox("El Empleado es obligatorio para realizar el alta, Verifica la informacion", MsgBoxStyle.Information, "Empleado Incorrecto")
            Exit Sub
        End If
        ' Colons are removed before checking length, so a time box holding only its separators,
        ' such as " : ", counts as empty and is rejected.
        If Not Len(Replace(TxtInicio.Text.Trim, ":", "")) > 0 Then
            MsgBox("La hora de inicio es obligatoria Para Realizar el alta, Verifica la informacion", MsgBoxStyle.Information, "Hora de Inicio Incorrecta")
            Exit Sub
        End If
        If Not Len(Replace(TxtFin.Text.Trim, ":", "")) > 0 Then
            MsgBox("La hora fin es obligatoria Para Realizar el alta, Verifica la informacion", MsgBoxStyle.Information, "Hora Fin Incorrecta")
            Exit Sub
        End If
        If Not Len(CboClasificacion.Text) > 0 Then
            MsgBox("La Clasificacion  es obligatoria Para Realizar el alta, verifica la informacion", MsgBoxStyle.Information, "Clasificacion Incorrecta")
            Exit Sub
        End If
        If Not Len(TxtDescripcion.Text) > 0 Then
            MsgBox("La Descripcion  es obligatorio Para Realizar el alta, Verifica la informacion", MsgBoxStyle.Information, "Descripcion Incorrecta")
            Exit Sub
        End If
        If UCase(Me.CboClasificacion.SelectedValue) = 1 And TxtServicio.Text.Trim.Length <= 0 Then
            MsgBox("Debe Seleccionar un Pedido de Servicio de Taller Para Esta Clasificacion de Registro de Bitacora ", MsgBoxStyle.Information, "Pedido de Servicio de Taller incorrecto")
            Exit Sub
        End If


        'Chequea si ya existe un registro con un intervalo que interfiera con lo que se esta agregando.

        Dim sSql As String = ""
        sSql = sSql & " Select COUNT(*) from Bitacora  B "
        sSql += " Where  B.Id_Empleado = @Id_Empleado"
        ' The date is matched by year, month and day separately, so any time part stored in
        ' B.Fecha does not affect the match.
        sSql += " And YEAR(B.FECHA)=" & DpFecha.Value.Year
        sSql += " And MONTH(B.FECHA)=" & DpFecha.Value.Month
        sSql += " And DAY(B.FECHA)=" & DpFecha.Value.Day
        ' This counts the employee's entries that day whose start-to-end range meets the new
        ' range. For example, with 08:00–10:00 already logged, 09:15–09:45, 07:00–09:00 and
        ' 07:00–11:00 give 1 and are rejected, while 10:30–11:00 gives 0.
        sSql += " And @HrInicio <= B.HrFin And  @HrFin >= B.HrInicio "
        Dim cmd As New SqlClient.SqlCommand(sSql, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Id_Empleado", TxtId_Empleado.Text)
        cmd.Parameters.AddWithValue("@HrInicio", TxtInicio.Text.Trim)
        cmd.Parameters.AddWithValue("@HrFin", TxtFin.Text.Trim)
        Dim Cantidad As Integer = cmd.ExecuteScalar
        cmd = Nothing
        If Cantidad > 0 Then
            MsgBox("Ya existe un Registro de Bitacora con un periodo de tiempo interferido con el que se desea registrar, Verifica la informacion", MsgBoxStyle.Information, "Periodo de Tiempo Incorrecto")
            Exit Sub
        End If

        ' On success the fields keep their values and the grid shows that employee's entries for
        ' the chosen date. On failure the entry fields are reset; selecting index 0 also fires the
        ' classification handler.
        If Insertar() Then
            MsgBox("El Registro de Bitacora Ha Sido Dado De Alta Satisfactoriamente", MsgBoxStyle.Information, "Alta de Registro de Bitacora")
            RellenaGrid()
        Else
            CboClasificacion.SelectedIndex = 0
            DpFecha.Value = Format(Date.Today, "dd/MM/yyyy")
            TxtInicio.Text = ""
            TxtFin.Text = ""
            TxtServicio.Text = ""
            TxtCodigo.Text = ""
            TxtDescripcion.Text = ""
            CmbPermisos.Visible = False
            LblPermisos.Visible = False
        End If
        Exit Sub

L0:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation, "Error al Agregar Registro de Bitacora")
    End Sub

    ''' <summary>
    ''' Same rule as the filter box: non-numeric text clears the employee, and a numeric id fills an
    ''' empty name through TraeEmpleado.
    ''' </summary>
    Private Sub TxtId_Empleado_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtId_Empleado.LostFocus
        On Error Resume Next
        If Not IsNumeric(TxtId_Empleado.Text) Then
            TxtId_Empleado.Text = ""
            TxtNomEmpleado.Text = ""
        Else
            If Not Len(TxtNomEmpleado.Text.Trim) > 0 Then
                TxtNomEmpleado.Text = TraeEmpleado(Trim(TxtId_Empleado.Text))
            End If
        End If
    End Sub

    Private Sub TxtId_Empleado_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtId_Empleado.TextChanged

    End Sub

    ''' <summary>
    ''' Exports exactly what the grid currently shows, so apply the filters and refresh first.
    ''' </summary>
    Private Sub BtnExportarAExcel_Click(sender As Object, e As EventArgs) Handles BtnExportarAExcel.Click
        If MsgBox("Deseas exportar la informacion mostrada en el Grid a Microsoft Excel", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Exportar a Excel") = MsgBoxResult.Yes Then
            Me.Cursor = Cursors.WaitCursor
            ExportaraExcel(Me.Grid, Me, "")
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' This handler decides what gets saved: Insertar and Actualizar write Subclasificacion only
    ''' while CmbPermisos is visible. Switching away from "SERVICIO DE TALLER" clears the chosen
    ''' service and its description, so those are lost.
    ''' </summary>
    Private Sub CboClasificacion_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboClasificacion.SelectedIndexChanged
        If UCase(CboClasificacion.Text) = "PERMISOS" Then
            LblPermisos.Visible = True
            CmbPermisos.Visible = True
        Else
            LblPermisos.Visible = False
            CmbPermisos.Visible = False
        End If
        If UCase(CboClasificacion.Text) = "SERVICIO DE TALLER" Then
            TxtServicio.Visible = True
            BtnBuscaServicioTaller.Visible = True
            txtDescripcionServicio.Visible = True
            LblTaller.Visible = True
        Else
            TxtServicio.Visible = False
            TxtServicio.Text = ""
            BtnBuscaServicioTaller.Visible = False
            txtDescripcionServicio.Visible = False
            txtDescripcionServicio.Text = ""
            LblTaller.Visible = False
        End If
    End Sub

End Class
