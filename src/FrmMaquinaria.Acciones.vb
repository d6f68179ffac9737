' Backs the machinery catalog form: loading one machine into the data tab, inserting new machines,
' and routing the consult, modify, delete, cancel and report buttons. The grid's first cell gives
' the machine id, TraerDatos fills the controls from it, and CmdAceptar_Click then acts according
' to iAccion (1 insert, 2 modify, 3 consult, 4 delete). State passes through form fields and
' globals such as iAccion, Id_Maquinaria, iId_Maquinaria, Supervisor and Glb_cnnServer. Modify and
' delete first need the supervisor dialog to set Supervisor to "SI". A machine marked as own is
' also registered as a warehouse article inside the same transaction as its insert.
Imports System.Data.SqlClient

Partial Public Class FrmMaquinaria
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the machine with the given id into the data tab controls, joining client, brand,
    ''' model, machine type and user names. Returns True when the query yields at least one row and
    ''' False when it yields none, which callers treat as "not found".
    ''' </summary>
    Private Function TraerDatos(IdMaquinaria As Integer) As Boolean
        Dim cnn As SqlConnection
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Dim Sql As String
        Sql = ""
        Sql = Sql + " Select M.id_Maquinaria,   "
        Sql = Sql + " M.id_Cliente,             "
        ' Motor and transmission serials come back as empty strings when null, so Trim never
        ' receives DBNull for them.
        Sql = Sql + " M.Serie,Coalesce(M.SerieMotor,'') as SerieMotor,Coalesce(M.SerieTransmision,'') as SerieTransmision ,"
        Sql = Sql + " M.id_Marca,               "
        Sql = Sql + " M.id_Modelo,              "
        Sql = Sql + " M.Comentarios,            "
        Sql = Sql + " M.FechaAlta,              "
        Sql = Sql + " M.id_usuario,             "
        Sql = Sql + " M.Es_Propia,              "
        Sql = Sql + " M.Clasificacion,          "
        Sql = Sql + " M.Fum,                    "
        Sql = Sql + " C.nombre as Cliente,      "
        Sql = Sql + " M2.Marca,                 "
        Sql = Sql + " M3.Modelo,M3.MNuevaDivision,M3.MNuevaDepto,M3.MNuevaFamilia,M3.MUsadaDivision,M3.MUsadaDepto,M3.MUsadaFamilia, "
        Sql = Sql + " M3.Id_TipoMaquinaria,     "
        ' A null image also comes back empty, which the image check further down reads as "no
        ' picture".
        Sql = Sql + " T.TipoMaquinaria ,  coalesce(M.Imagen,'') as Imagen,      "
        Sql = Sql + " u.Usuario                 "
        Sql = Sql + " From Maquinaria M         "
        Sql = Sql + " inner join  Clientes C on M.id_cliente    =   C.Id_cliente    "
        Sql = Sql + " inner join Marcas M2 on M.id_marca        =   M2.Id_marca     "
        Sql = Sql + " inner join ModeloMaquinaria  M3 on M.Id_Modelo = M3.Id_modelo "
        Sql = Sql + " inner join TipoMaquinaria T on T.Id_TipoMaquinaria = M3.Id_TipoMaquinaria "
        Sql = Sql + " inner join Gob_Usuarios  U on U.id = M.id_usuario                    "
        ' The integer id goes into the SQL text as a quoted literal, so an id of 25 becomes Where
        ' M.Id_Maquinaria = '25'.
        Sql = Sql + " Where M.Id_Maquinaria = '" & Trim(IdMaquinaria) & "'                      "
        ' Runs on the shared global connection, which must already be open; this method does not
        ' open or close it.
        cnn = Conexiones.Glb_cnnServer
        cmd = New SqlCommand(Sql, cnn)
        dr = cmd.ExecuteReader
        Dim i As Integer = 0

        If dr.HasRows Then
            While dr.Read
                i = i + 1
                DpFecha.Value = Format(dr.Item("FechaAlta"), "dd/MM/yyyy")
                CboTipoMaquinaria.Text = dr.Item("TipoMaquinaria")
                ' Type and brand are selected before the model list is reloaded, because
                ' CargaModelosMaquinaria filters models by those two selected values.
                CboTipoMaquinaria.SelectedValue = dr.Item("id_TipoMaquinaria")
                CboMarca.SelectedValue = dr.Item("id_Marca")
                CboMarca.Text = dr.Item("Marca")
                CboClasificacion.SelectedValue = dr.Item("Clasificacion")
                ' Any Es_Propia value other than 0 checks the box.
                chk_EsPropia.Checked = IIf(dr.Item("Es_Propia") = 0, False, True)
                ' The model combo is refilled here so the stored id_Modelo exists in its list when
                ' it is selected on the next line.
                Call CargaModelosMaquinaria(CboModelo, CboTipoMaquinaria.SelectedValue, CboMarca.SelectedValue, False)
                CboModelo.SelectedValue = dr.Item("id_Modelo")
                CboModelo.Text = dr.Item("Modelo")
                TxtSerie.Text = Trim(dr.Item("Serie"))
                txtSerieMotor.Text = Trim(dr.Item("SerieMotor"))
                txtSerieTransmision.Text = Trim(dr.Item("SerieTransmision"))
                TxtId_Cliente.Text = Trim(dr.Item("Id_Cliente"))
                TxtNomCliente.Text = Trim(dr.Item("Cliente"))
                TxtId_Maquinaria.Text = dr.Item("Id_Maquinaria")
                TxtUsuario.Text = Trim(dr.Item("Usuario"))
                TxtComentarios.Text = Trim(dr.Item("Comentarios"))
                TxtFum.Text = Format(dr.Item("Fum"), "dd/MM/yyyy HH:mm:ss")
                txtDivisionMnueva.Text = Trim(dr.Item("MNuevaDivision"))
                txtDeptoMnueva.Text = Trim(dr.Item("MNuevaDepto"))
                txtFamiliaMnueva.Text = Trim(dr.Item("MNuevaFamilia"))
                txtDivisionMusada.Text = Trim(dr.Item("MUsadaDivision"))
                txtDeptoMusada.Text = Trim(dr.Item("MUsadaDepto"))
                txtFamiliaMusada.Text = Trim(dr.Item("MUsadaFamilia"))
                ' The picture box is only set when image data is present, so a machine without an
                ' image leaves whatever picture the box already shows.
                If dr.Item("Imagen").ToString.Trim.Length > 0 Then
                    pictureBox1.Image = ByteArrayToImage(dr.Item("Imagen"))
                    pictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
                End If
            End While
            TraerDatos = True
        Else
            TraerDatos = False
        End If

        ' The reader is closed before the shared connection is used again.
        dr.Close()
        cmd = Nothing
        dr = Nothing
    End Function
    ''' <summary>
    ''' Inserts the machine from the data tab and, when it is marked as own, an alm.Articulos row
    ''' for it, in one transaction. Returns True only after the commit. Any runtime error jumps to
    ''' L0, which rolls back, shows the error text and returns False.
    ''' </summary>
    Private Function InsertarMaquinaria() As Boolean
        On Error GoTo L0
        Dim cmd As SqlCommand
        Dim cnt As Integer
        ' For own machines the article key is "M" plus the trimmed serial, so serial " ABC123 "
        ' checks article "MABC123". The count is read before the transaction begins and decides
        ' whether the article insert runs.
        If chk_EsPropia.Checked Then

            Dim sqlParticular As String = " Select Count(Articulo) as C From alm.Articulos Where Articulo=@Articulo"
            Dim cmdParticular As New SqlCommand(sqlParticular, Conexiones.Glb_cnnServer)
            cmdParticular.Parameters.AddWithValue("@Articulo", "M" & Trim(TxtSerie.Text))
            Dim drp As SqlDataReader = cmdParticular.ExecuteReader()
            If drp.HasRows Then
                While drp.Read
                    ' A Count query yields a single row, so cnt ends up holding that count.
                    cnt = CInt(drp.Item("C"))
                End While
            End If

        End If
        Glb_cnnServer.Dispose()
        Dim tran = Conexiones.glb_cnnserver.BeginTransaction
        Dim Sql As String
        Dim Bien As Boolean

        Bien = False
        ' myImage stays Nothing when the picture box is empty, and that removes both the Imagen
        ' column and its parameter from the insert.
        Dim myImage As Byte()
        If Not IsNothing(pictureBox1.Image) Then
            myImage = ImageToByteArray(pictureBox1.Image)
        End If

        Sql = ""
        Sql = Sql + " Insert into Maquinaria        "
        Sql = Sql + " (id_cliente,                  "
        Sql = Sql + " Serie,                        "
        Sql = Sql + " SerieMotor,                   "
        Sql = Sql + " SerieTransmision,             "
        Sql = Sql + " Id_Marca,                     "
        Sql = Sql + " Id_Modelo,                    "
        Sql = Sql + " Comentarios,                  "
        Sql = Sql + " Es_Propia,    "
        Sql = Sql + " Clasificacion,"
        ' The column list and the value list add Articulo and then Imagen under the same
        ' conditions and in the same order, so they stay aligned; any change must be made in both
        ' places.
        If chk_EsPropia.Checked Then
            Sql = Sql + " Articulo,       "
        End If
        If Not IsNothing(myImage) Then
            Sql = Sql + " Imagen,      "
        End If
        Sql = Sql + " FechaAlta,                    "
        Sql = Sql + " Fum,                          "
        Sql = Sql + " Id_Usuario )                  "
        Sql = Sql + " Values     (                  "
        Sql = Sql + "@Id_Cliente,            "
        Sql = Sql + "@Serie,                 "
        Sql = Sql + " @SerieMotor,                 "
        Sql = Sql + " @SerieTransmision,                 "
        ' Brand, model, the Es_Propia flag (1 or 0) and classification are written straight into
        ' the SQL text, not passed as parameters.
        Sql = Sql & CboMarca.SelectedValue & ","
        Sql = Sql & CboModelo.SelectedValue & ","
        Sql = Sql + "@Comentarios,           "
        Sql = Sql & IIf(chk_EsPropia.Checked, 1, 0) & ","
        Sql = Sql & CboClasificacion.SelectedValue & ","
        If chk_EsPropia.Checked Then
            Sql = Sql + "@Articulo,"
        End If
        If Not IsNothing(myImage) Then
            Sql = Sql + "@Imagen,"
        End If
        ' FechaAlta takes the picker's date only, while Fum takes the current date and time.
        Sql = Sql + "'" + Format(DpFecha.Value, "yyyy/MM/dd ") + "',"
        Sql = Sql + "'" + Format(Date.Now, "yyyy/MM/dd HH:mm:ss") + "', "
        Sql = Sql + "'" + Trim(Glb_Id_Usuario) + "') "
        cmd = New SqlCommand(Sql, glb_cnnServer)
        cmd.Parameters.AddWithValue("@Id_Cliente", Trim(TxtId_Cliente.Text))
        cmd.Parameters.AddWithValue("@Serie", Trim(TxtSerie.Text))
        cmd.Parameters.AddWithValue("@SerieMotor", Trim(txtSerieMotor.Text))
        cmd.Parameters.AddWithValue("@SerieTransmision", Trim(txtSerieTransmision.Text))
        cmd.Parameters.AddWithValue("@Comentarios", Trim(TxtComentarios.Text))
        If chk_EsPropia.Checked Then
            cmd.Parameters.AddWithValue("@Articulo", "M" + TxtSerie.Text.Trim)
        End If
        If Not IsNothing(myImage) Then
            ' The image is sent as varbinary(max) (size -1), so pictures of any length fit.
            cmd.Parameters.Add("@Imagen", SqlDbType.VarBinary, -1).Value = myImage
        End If
        ' The command is enlisted in the transaction, because a command on a connection with an
        ' open local transaction must carry it before it can execute.
        cmd.Transaction = tran
        cmd.ExecuteNonQuery()
        cmd = Nothing
        ' Bien is set once the machine row is written; it is returned only after the commit below.
        Bien = True
        '*************************************************************************************************************
        If chk_EsPropia.Checked Then  '*************************** Registra Maquinaria Propia como Articulo ************

            ' When the article already exists, no article row is written and only the machine
            ' insert is committed.
            If cnt > 0 Then
                'Procedimiento si el articulo ya existe

            Else
                'Procedimiento si el articulo no ha sido creado.
                Sql = "Insert alm.Articulos ("
                Sql = Sql + "articulo, "
                Sql = Sql + "estatus, "
                Sql = Sql + "codigo, "
                Sql = Sql + "CodigoProveedor, "
                Sql = Sql + "division, "
                Sql = Sql + "depto, "
                Sql = Sql + "familia, "
                Sql = Sql + "nombre, "
                Sql = Sql + "iva, "
                Sql = Sql + "marca, "
                Sql = Sql + "unidadvta, "
                Sql = Sql + "tipo, "
                Sql = Sql + "origen, "
                Sql = Sql + "fecha, "
                Sql = Sql + "NombreIngles, "
                Sql = Sql + "fum, "
                Sql = Sql + "id_usuario, "
                Sql = Sql + "unidad_empaque, "
                Sql = Sql + "capacidad_empaque, "
                Sql = Sql + "unidad_operacion, "
                Sql = Sql + "capacidad_operacion, "
                Sql = Sql + "codigobarra, "
                Sql = Sql + "Es_KIT, "
                Sql = Sql + "Inventariable)"
                Sql = Sql + "Values ("
                Sql = Sql + "@Articulo," ' indica que el articulo se genera de una maquinaria
                Sql = Sql + "'ACTIVO',"
                ' The new article code is worked out inside the insert as the table's highest code
                ' plus one, for example 1041 when the highest is 1040.
                Sql = Sql + "(Select max(codigo+1) from alm.Articulos ),"
                Sql = Sql + "@CodigoProveedor,"
                Sql = Sql + "@Division,"
                Sql = Sql + "@Depto,"
                Sql = Sql + "@Familia,"
                Sql = Sql + "@Nombre,"
                Sql = Sql + "'16',"
                Sql = Sql & CboMarca.SelectedValue & ","
                Sql = Sql + "'PZA',"
                Sql = Sql + "'AC FIJO',"
                Sql = Sql + "'NACIONAL',"
                Sql = Sql + "'" + Format(Date.Now, "yyyy/MM/dd HH:mm:ss") + "', "
                Sql = Sql + "'',"
                Sql = Sql + "'" + Format(Date.Now, "yyyy/MM/dd HH:mm:ss") + "', "
                Sql = Sql + "'" & Trim(Glb_Usuario) & "',"
                Sql = Sql + "'PZA',"
                Sql = Sql + "1,"
                Sql = Sql + "'PZA',"
                Sql = Sql + "1,"
                Sql = Sql + "'',"
                Sql = Sql + "0,"
                Sql = Sql + "1 )"
                cmd = New SqlCommand(Sql, glb_cnnServer)
                cmd.Parameters.AddWithValue("@Articulo", "M" & Trim(TxtSerie.Text))
                cmd.Parameters.AddWithValue("@CodigoProveedor", Trim(TxtSerie.Text))
                ' A classification of 1 takes division, department and family from the MNueva text
                ' boxes; any other value takes them from the MUsada ones.
                If CboClasificacion.SelectedValue = 1 Then
                    cmd.Parameters.AddWithValue("@Division", txtDivisionMnueva.Text.Trim)
                    cmd.Parameters.AddWithValue("@Depto", txtDeptoMnueva.Text.Trim)
                    cmd.Parameters.AddWithValue("@Familia", txtFamiliaMnueva.Text.Trim)
                Else
                    cmd.Parameters.AddWithValue("@Division", txtDivisionMusada.Text.Trim)
                    cmd.Parameters.AddWithValue("@Depto", txtDeptoMusada.Text.Trim)
                    cmd.Parameters.AddWithValue("@Familia", txtFamiliaMusada.Text.Trim)
                End If
                ' The name joins type, brand, model and serial with spaces, for example "TRACTOR
                ' MARCA X MODELO Y ABC123".
                cmd.Parameters.AddWithValue("@Nombre", CboTipoMaquinaria.Text & " " & CboMarca.Text.Trim & " " & CboModelo.Text.Trim & " " & TxtSerie.Text)
                ' Uses the same transaction as the machine insert, so a failure here also rolls
                ' back the machine row.
                cmd.Transaction = tran
                cmd.ExecuteNonQuery()
                cmd = Nothing
            End If
        End If
        '**************************************** Fin del Proceso de Registro de Articulo ********************************

        tran.Commit()
        InsertarMaquinaria = Bien
        Exit Function
L0:
        Me.Cursor = Cursors.Default
        ' Rolls back everything written so far in this call before the error is shown.
        If tran IsNot Nothing Then tran.Rollback()
        Bien = False
        MsgBox(Err.Description,, "Error ( InsertarMaquinaria )")
        InsertarMaquinaria = Bien
    End Function

    ''' <summary>
    ''' Opens the selected grid row in edit mode, after the supervisor dialog grants the
    ''' MODIFICA_MAQUINARIA permission.
    ''' </summary>
    Private Sub CmdModificar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdModificar.Click
        If Grid.Rows.Count < 1 OrElse Not IsNumeric(Grid.Rows(Grid.CurrentCell.RowIndex).Cells(0).Value) Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If
        frmSupervisor.txtPermisoAutorizacion.Text = "MODIFICA_MAQUINARIA"
        frmSupervisor.ShowDialog()
        ' The dialog reports its result through the global Supervisor; it is set back to "NO" so
        ' the next protected action has to ask again.
        If Supervisor <> "SI" Then
            MsgBox("No Tienes Permiso de Realizar Esta Operacion ( Moficiar Registro ) ", MsgBoxStyle.Critical, "Permiso Denegado")
            Exit Sub
        Else
            Supervisor = "NO"
        End If
        ' This path stores the id in iId_Maquinaria, while consult and delete use Id_Maquinaria;
        ' Modificar later reads the id from TxtId_Maquinaria, which TraerDatos fills.
        iAccion = 2
        ' The id comes from the first cell of the current grid row, which the check above has
        ' found numeric.
        iId_Maquinaria = CInt(Grid.Rows(Grid.CurrentCell.RowIndex).Cells(0).Value.ToString)

        If Not TraerDatos(iId_Maquinaria) Then
            MsgBox("La Maquinaria : " & iId_Maquinaria & " No Ha Sido Localizada, Refresca Los Datos",
                   MsgBoxStyle.Critical, "Registro no Localizado")

        Else
            ' The controls are enabled for editing here, unlike in consult mode.
            ActivaControles()
            SSTab.SelectedTab = TabDatos
            ActivaOpciones()
            DesActivaAcciones()
            Me.Text = My.Application.Info.ProductName & "( Modificar Maquinaria : " & iId_Maquinaria & " )"
        End If
    End Sub

    ''' <summary>
    ''' Picks a client for the grid filter through the selection dialog, which hands back the id in
    ''' the global Glb_IdCliente; the name shown comes from TraeCliente.
    ''' </summary>
    Private Sub cmdBuscaClienteFiltro_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdBuscaClienteFiltro.Click
        On Error Resume Next
        frmSelCliente.ShowDialog()
        txtId_ClienteFiltro.Text = Glb_IdCliente
        txtClienteFiltro.Text = " " & TraeCliente(Trim(txtId_ClienteFiltro.Text))
        txtId_ClienteFiltro.Text = Glb_IdCliente
        CmdRefrescar.Focus()
    End Sub

    ''' <summary>
    ''' Runs the pending action held in iAccion. Inserts and changes must pass validation first;
    ''' after an insert, change, consult or delete that succeeds, the form is reset and returns to
    ''' the refreshed catalog.
    ''' </summary>
    Private Sub CmdAceptar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdAceptar.Click
        If iAccion = 1 Or iAccion = 2 Then
            If Len(Trim(CboTipoMaquinaria.Text)) <= 0 Then
                MsgBox("El Tipo de Maquinaria es obligatoria Para Realizar el alta, Verifica la informacion", MsgBoxStyle.Information, "Tipo Maquinaria Incorrecta")
                Exit Sub
            End If
            If Len(Trim(CboMarca.Text)) <= 0 Then
                MsgBox("La Marca es obligatoria Para Realizar el alta, verifica la informacion", MsgBoxStyle.Information, "Marca Incorrecta")
                Exit Sub
            End If
            If Len(Trim(CboModelo.Text)) <= 0 Then
                MsgBox("El Modelo  es obligatorio Para Realizar el alta, Verifica la informacion", MsgBoxStyle.Information, "Modelo Incorrecto")
                Exit Sub
            End If
            If Len(Trim(TxtId_Cliente.Text)) <= 0 Then
                MsgBox("El cliente Especificado es obligatoria para realizar el alta, Verifica la informacion",
                       MsgBoxStyle.Information, "Cliente Incorrecto")
                Exit Sub
            End If
            If Trim(TxtSerie.Text) = "" Then
                MsgBox("El numero de Serie de la Maquina es obligatorio , Verifica la informacion",
                       MsgBoxStyle.Information, "Serie Incorrecta")
                Exit Sub
            End If
            ' An own machine needs the MNueva family filled whatever the classification, and then
            ' the family of the chosen classification must be non-blank and free of "XX";
            ' classification 2 with MUsada family "XX" is rejected.
            If chk_EsPropia.Checked Then
                If txtFamiliaMnueva.Text.Trim.Length <= 0 Then
                    MsgBox("Debes seleccionar la familia de la estructura de almacen a la que corresponde el articulo que se generara",
                           MsgBoxStyle.Information, "Familia de Articulo Incorrecta")
                    Exit Sub
                End If
                If CboClasificacion.SelectedValue = 1 Then
                    If txtFamiliaMnueva.Text.ToUpper.Contains("XX") Or txtFamiliaMnueva.Text.Trim = "" Then
                        MsgBox("Debes seleccionar la familia de la estructura de almacen a la que corresponde el articulo que se generara",
                               MsgBoxStyle.Information, "Familia de Articulo Incorrecta")
                        Exit Sub
                    End If
                Else
                    If txtFamiliaMusada.Text.ToUpper.Contains("XX") Or txtFamiliaMusada.Text.Trim = "" Then
                        MsgBox("Debes seleccionar la familia de la estructura de almacen a la que corresponde el articulo que se generara",
                               MsgBoxStyle.Information, "Familia de Articulo Incorrecta")
                        Exit Sub
                    End If
                End If

            End If

        End If
        Select Case iAccion
            Case 1

                ' If the insert fails, the form stays on the data tab with its values so the user
                ' can correct them and retry.
                If InsertarMaquinaria() Then
                    MsgBox("La Maquinaria  Ha Sido Dado De Alta Satisfactoriamente",
                           MsgBoxStyle.Information, "Alta de Maquinaria")
                    Reset()
                    ActivaAcciones()
                    DesActivaOpciones()
                    DesActivaControles()
                    SSTab.SelectedTab = TabCatalogo
                    RellenaGrid()
                End If
            Case 2

                If MsgBox("Deseas Modificar La Maquinaria con ID: " & TxtId_Maquinaria.Text & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirmar") = vbNo Then
                    Exit Sub
                End If
                If Modificar(Trim(TxtId_Maquinaria.Text)) = True Then
                    MsgBox("Los Datos se Actualizaron Satisfactoriamente ",
                        MsgBoxStyle.Information, "Actualizacion de Datos de Maquinaria ")
                    Reset()
                    ActivaAcciones()
                    DesActivaOpciones()
                    DesActivaControles()
                    SSTab.SelectedTab = TabCatalogo
                    RellenaGrid()
                End If
            ' Consult mode only returns to the catalog; nothing is written.
            Case 3
                Reset()
                SSTab.SelectedTab = TabCatalogo
                ActivaAcciones()
                DesActivaOpciones()
                DesActivaControles()
                RellenaGrid()
            ' Delete asks for the ELIMINAR_MAQUINARIA permission and deletes the id stored by
            ' CmdEliminar_Click in Id_Maquinaria.
            Case 4
                frmSupervisor.txtPermisoAutorizacion.Text = "ELIMINAR_MAQUINARIA"
                frmSupervisor.ShowDialog()
                If Supervisor <> "SI" Then
                    MsgBox("No Tienes Permiso de Realizar Esta Operacion ( Eliminar Registro ) ", MsgBoxStyle.Critical, "Permiso Denegado")
                    Exit Sub
                Else
                    Supervisor = "NO"
                End If
                If Eliminar(Id_Maquinaria) Then
                    MsgBox("La Maquinaria con ID : " & TxtId_Maquinaria.Text & " Ha Sido Eliminado Correctamente",
                           MsgBoxStyle.Information, "Maquinaria Eliminada")
                    Reset()
                    SSTab.SelectedTab = TabCatalogo
                    DesActivaControles()
                    ActivaAcciones()
                    DesActivaOpciones()
                    RellenaGrid()

                Else
                    Exit Sub
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Clears the pending action and disposes the form, which closes it.
    ''' </summary>
    Private Sub CmdSalir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdSalir.Click
        iAccion = 0
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' A blank client filter id clears the filter name; otherwise the name is looked up with
    ''' TraeCliente.
    ''' </summary>
    Private Sub txtId_ClienteFiltro_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtId_ClienteFiltro.LostFocus
        On Error Resume Next
        If txtId_ClienteFiltro.Text.Trim.Length <= 0 Then
            txtId_ClienteFiltro.Text = ""
            txtClienteFiltro.Text = ""
        Else
            txtClienteFiltro.Text = TraeCliente(Trim(txtId_ClienteFiltro.Text))
        End If

    End Sub

    ''' <summary>
    ''' Opens the selected grid row read-only: iAccion 3 with the data controls disabled.
    ''' </summary>
    Private Sub CmdConsultar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdConsultar.Click
        If Grid.Rows.Count < 1 OrElse Not IsNumeric(Grid.Rows(Grid.CurrentCell.RowIndex).Cells(0).Value) Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If
        iAccion = 3
        Id_Maquinaria = CInt(Grid.Rows(Grid.CurrentCell.RowIndex).Cells(0).Value.ToString)
        If Not TraerDatos(Id_Maquinaria) Then
            MsgBox("El Registro de la Maquinaria ID : " & Trim(Id_Maquinaria) & " No Ha Sido Localizada, Refresca Los Datos",
                   MsgBoxStyle.Critical, "Registro no Localizado")
        Else
            DesActivaControles()
            SSTab.SelectedTab = TabDatos
            ActivaOpciones()
            DesActivaAcciones()
            Me.Text = My.Application.Info.ProductName & "( Consultando Maquinaria " & Trim(Id_Maquinaria) & " )"
        End If
    End Sub

    ''' <summary>
    ''' After the user confirms, sets iAccion to 4 and reuses CmdAceptar_Click to run the permission
    ''' check and the delete.
    ''' </summary>
    Private Sub CmdEliminar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdEliminar.Click
        If Grid.Rows.Count < 1 OrElse Not IsNumeric(Grid.Rows(Grid.CurrentCell.RowIndex).Cells(0).Value) Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If
        iAccion = 4
        Id_Maquinaria = CInt(Grid.Rows(Grid.CurrentCell.RowIndex).Cells(0).Value.ToString)
        If MsgBox("Desea Eliminar el Registro de la Maquinaria ID: " & Id_Maquinaria & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Eliminar el Registro '" & Trim(Id_Maquinaria) & "'") = vbNo Then
            Exit Sub
        End If
        Me.Text = My.Application.Info.ProductName & "( Eliminar Resgistro Maquinaria ID : " & Trim(Id_Maquinaria) & " )"
        CmdAceptar_Click(sender, e)

    End Sub


    Private Sub CmdReporte_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdReporte.Click
        GenerarReporte()
    End Sub
    Private Sub GenerarReporte()
        ' A grid with only its last row has nothing to print.
        If Grid.Rows.Count <= 1 Then
            Exit Sub
        End If
        ' The report prints the list as shown: one column per visible text column of the grid,
        ' without the yellow end row.
        Dim dtMaquinaria As New DataTable("dtMaquinaria")
        For Each Col As DataGridViewColumn In Grid.Columns
            If Col.Visible And Not TypeOf Col Is DataGridViewButtonColumn Then dtMaquinaria.Columns.Add(Col.Name)
        Next
        ' Stopping at Count - 2 leaves out the grid's last row; with 5 grid rows, rows 0 to 3 are
        ' copied.
        For iRenglon As Integer = 0 To Grid.Rows.Count - 2
            Dim Renglon As DataRow = dtMaquinaria.NewRow()
            For Each Campo As DataColumn In dtMaquinaria.Columns
                ' Cells are found by column name, so every DataTable column matches a grid column
                ' of the same name; values are copied as strings, and empty cells become empty
                ' strings.
                Renglon(Campo.ColumnName) = Convert.ToString(Grid.Rows(iRenglon).Cells(Campo.ColumnName).Value)
            Next
            dtMaquinaria.Rows.Add(Renglon)
        Next

        Dim FrmImprimir As New FrmReporte
        NombreReporteCrystal = "rptMaquinaria.rpt"
        ' The report file is loaded from GlbRutaAccesoReportes, then the module folder Glb_Modulo,
        ' then rptMaquinaria.rpt.
        Reporte.Load(GlbRutaAccesoReportes & "\" & Glb_Modulo & "\" & NombreReporteCrystal)
        Reporte.SetDataSource(dtMaquinaria)
        FrmImprimir.Visor.ReportSource = Reporte
        FrmImprimir.WindowState = FormWindowState.Maximized
        ' The viewer opens without blocking, so the user can keep working on this form.
        FrmImprimir.Show()
    End Sub

    Private Function EstableceSqlReporte() As String
        Return ""
    End Function

    ''' <summary>
    ''' Abandons the current action and returns to the catalog. Consult mode skips
    ''' DesActivaControles because CmdConsultar_Click already disabled the controls.
    ''' </summary>
    Private Sub CmdCancela_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdCancela.Click
        Select Case iAccion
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
        iAccion = 0
        SSTab.SelectedTab = TabCatalogo
    End Sub

    ''' <summary>
    ''' Picks a machine of the client in TxtId_Cliente for the filter. The dialog returns its choice
    ''' through the globals iId_MaquinariaSel, sModelo and sSerieMaquinaria.
    ''' </summary>
    Private Sub BtnBuscaMaquinaria_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnBuscaMaquinaria.Click
        On Error Resume Next
        ' A blank client id only shows a warning; the selection dialog still opens afterwards.
        If TxtId_Cliente.Text.Trim.Length <= 0 Then
            MsgBox("Indica el Id De Cliente Para Seleccionar la Unidad", MsgBoxStyle.Information, "Atencion")
            TxtId_Cliente.Focus()
        End If
        frmSelMaquinaria.TxtId_cliente.Text = Me.TxtId_Cliente.Text
        frmSelMaquinaria.ShowDialog()
        Me.TxtIdMaquinariaFiltro.Text = iId_MaquinariaSel
        TxtModelo.Text = sModelo
        TxtNumeroSerie.Text = sSerieMaquinaria
        TxtIdMaquinariaFiltro.Focus()
    End Sub

    ''' <summary>
    ''' Reloads the model list each time the brand combo loses focus, filtered by the selected type
    ''' and brand, so the models listed always match the current brand.
    ''' </summary>
    Private Sub CboMarca_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles CboMarca.LostFocus
        Call CargaModelosMaquinaria(CboModelo, CboTipoMaquinaria.SelectedValue, CboMarca.SelectedValue, False)
    End Sub

End Class
