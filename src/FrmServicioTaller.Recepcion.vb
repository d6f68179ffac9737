' Loads, checks, saves and deletes a machinery reception on the workshop service form, using the
' shared connection from Glb_cnnServer. The form-level Accion value decides what the shared
' Aceptar handler does: 1 inserts, 2 updates and 4 deletes, while 3 is set when a reception is
' only being viewed. TraerDatos fills the controls from one reception folio and, for each row
' read, calls TraerFolioCheckList with the movement it just stored in sMovimiento. Actualizar
' later saves under that same sMovimiento. The client and machine pickers return their choices
' through global values, which the handlers copy into the text boxes.
Imports System.Data.SqlClient

Partial Public Class FrmServicioTaller
    Inherits Form

    ''' <summary>
    ''' Returns True when the folio matched at least one row and False when it matched none or the
    ''' query failed. Every control is overwritten on each row read, so the values shown are those
    ''' of the last row.
    ''' </summary>
    Private Function TraerDatos(Id As Integer) As Boolean
        On Error GoTo L0
        Dim sSql As String = ""
        ' Id_OS falls back to -1 when no Tipo_OrdenesServicio row has the reception's TipoServicio
        ' as its classification. HorasServicio falls back to 0 when it is null, and Recibio falls
        ' back to blank.
        sSql = "   select  R.*," & _
                        " Coalesce((select id_OS from Tipo_OrdenesServicio T Where T.Clasificacion = R.TipoServicio ),-1)Id_OS," &
                    " C.Id_cliente,C.nombre as Cliente,E.id_empresa as Empresa,s.id as id_Taller,s.Id_Sucursal as sucursal_taller,s2.id as id_Proveedor,s2.Id_Sucursal as sucursal_proveedor, " & _
                    " M2.marca,T.TipoMaquinaria,M.id_modelo,m3.modelo,M.serie,Coalesce(U.nombre,'') as Recibio,R.id_usuario_Recibio,U.Nombre as NombreUsuario,Coalesce(U2.Usuario,'')Usuario,coalesce(R.HorasServicio,0) HorasServicio, " & _
                    " C.Estatus as EstatusCliente "
        sSql = sSql & " From RecepcionMaquinaria R "
        sSql = sSql & " inner join Gob_Empresas E on E.id=R.id_Empresa "
        ' S and S2 are the same derived list of branches with their clave, joined once for the
        ' workshop branch and once for the supplier branch, and each is limited to the reception's
        ' company.
        sSql = sSql & " inner join (Select R.Id_Empresa,S.id,R.Clave,S.id_sucursal  "
        sSql = sSql & " From "
        sSql = sSql & " Gob_Rel_DirEmpSuc R inner join Gob_Sucursales S on R.Id_Sucursal =S.id_sucursal)S"
        sSql = sSql & " ON S.id=R.id_sucursal_Taller and S.Id_empresa=E.Id_empresa"
        sSql = sSql & " inner join (Select R.Id_Empresa,S.id,R.Clave,S.id_sucursal  "
        sSql = sSql & " From "
        sSql = sSql & " Gob_Rel_DirEmpSuc R inner join Gob_Sucursales S on R.Id_Sucursal =S.id_sucursal)S2"
        sSql = sSql & " ON S2.id=R.id_sucursal_Proveedor and S2.Id_empresa=E.Id_empresa"
        ' These are inner joins, so a reception with no matching employee, user, machine, brand,
        ' model or machine type returns no rows, and TraerDatos then reports False.
        sSql = sSql & " inner join Nom_Empleados U on r.id_usuario_Recibio=u.id_empleado "
        sSql = sSql & " inner join Gob_Usuarios U2 on r.id_usuario=U2.id "

        sSql = sSql & " inner join Maquinaria M on M.Id_Maquinaria = R.Id_Maquinaria "

        ' === GRUPO 2: Levantar datos del cliente sin importar si se rentó o no ===

        sSql = sSql & " INNER JOIN Clientes C "
        ' A machine matches its owner and every client it was rented to, so one reception can
        ' return several rows; they are ordered so that the client of the reception's case comes
        ' last, and the read loop keeps that row.
        sSql = sSql & "   ON (M.id_cliente = C.Id_cliente) "
        sSql = sSql & "   OR EXISTS ( "
        sSql = sSql & "       SELECT 1 "
        sSql = sSql & "       FROM MovimientosMaquinaria MM "
        sSql = sSql & "       WHERE MM.Id_Maquinaria = M.Id_Maquinaria "
        sSql = sSql & "         AND MM.ID_CLIENTE = C.Id_cliente "
        sSql = sSql & "         AND MM.TipoMovimiento = 'RENTA' "
        sSql = sSql & "   ) "

        sSql = sSql & " inner join Marcas M2 on M.id_marca=M2.Id_marca "
        sSql = sSql & " inner join ModeloMaquinaria  M3 on M.Id_Modelo =M3.Id_modelo"
        sSql = sSql & " inner join TipoMaquinaria T on T.Id_TipoMaquinaria = M3.Id_TipoMaquinaria"
        sSql = sSql & " Where R.Folio = " & Id
        ' The CASE gives 1 to the client of the reception's case and 0 to all others. Sorting
        ' ascending puts the case client after the others. For example, an owner row (0) and a
        ' renter row (1) read in that order leave the renter's data in the controls.
        sSql = sSql & " Order By Case When C.Id_cliente = (Select Ca.Id_Cliente From Casos Ca Where Ca.Caso = R.Caso) Then 1 Else 0 End"
        Dim cmd As SqlCommand = New SqlCommand(sSql, Glb_cnnServer())
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        Dim Cont As Integer = 0
        If dr.HasRows Then
            ' With two matching rows this body runs twice, and TraerFolioCheckList also runs twice
            ' with the same movement.
            While dr.Read()
                Cont = Cont + 1
                TxtId_Recepcion.Text = Trim(dr("Folio"))
                lblEstatusServicio.Text = Trim(dr("Estatus")).ToUpper
                ' Formatting to a day string and assigning it back keeps only the date part of the
                ' stored value.
                DpFechaRec.Value = Format(dr("FechaRecepcion"), "dd/MM/yyyy")
                ' sMovimiento is form state. Actualizar later receives it through
                ' CmdAceptar_Click, so the record edited is the one last loaded here.
                sMovimiento = Trim(dr("Movimiento"))
                'Datos Generales del servicio
                CboTaller.Text = Trim(dr("sucursal_taller"))
                CboTaller.SelectedValue = CInt(dr("id_Taller"))
                CboSucursalProveedor.Text = Trim(dr("sucursal_proveedor"))
                CboSucursalProveedor.SelectedValue = CInt(dr("id_Proveedor"))
                dpEntrega.Value = Format(dr("FechaCompromiso"), "dd/MM/yyyy")
                CboMecanico_R.SelectedValue = CInt(dr("id_Empleado"))
                CboRecibio.SelectedValue = CInt(dr("Id_usuario_Recibio"))
                CboRecibio.Text = Trim(dr("NombreUsuario"))
                txtEstatusCli.Text = Trim(dr("EstatusCliente")).ToUpper
                'Datos del cliente
                TxtId_Cliente.Text = Trim(dr("Id_Cliente"))
                TxtNomCliente.Text = Trim(dr("Cliente"))
                'Datos de la Maquinaria
                TxtId_Maquinaria_R.Text = dr("Id_Maquinaria")
                TxtSerie_R.Text = dr("Serie")
                TxtMarca_R.Text = dr("Marca")
                TxtModelo_R.Text = dr("Modelo")
                TxtTipoMaquinaria_R.Text = dr("TipoMaquinaria")
                TxtConcepto_R.Text = dr("Concepto")
                CboClasificacionServ.Text = dr("Clasificacion")
                CboTipoServicio.Text = dr("TipoServicio")
                txtHorasServicio.Text = dr("HorasServicio")

                ' TraerFolioCheckList returns False only through its error handler. A movement
                ' with no checklist still counts as success and just leaves the checklist fields
                ' blank.
                If TraerFolioCheckList(sMovimiento) = False Then
                    MsgBox("No se encontro folio de Inspeccion de Maquinaria ")

                End If
            End While
            TraerDatos = True
        Else
            TraerDatos = False
        End If
        dr.Close()
        cmd = Nothing
        dr = Nothing
        Exit Function
' Any runtime error in building, running or reading the query lands here. The user sees the error
' text and the method returns False.
L0:
        cmd = Nothing
        dr = Nothing
        TraerDatos = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error (TraerDatos)")
    End Function
    ''' <summary>
    ''' Loads the folio in the grid's current row in view mode. The follow-up option, control and
    ''' tab calls run only when TraerDatos finds the folio.
    ''' </summary>
    Private Sub CmdConsultar_Click(sender As Object, e As System.EventArgs) Handles CmdConsultar.Click

        If GridServicios.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If

        ' Accion 3 has no branch in CmdAceptar_Click, so pressing Aceptar while viewing saves
        ' nothing and only returns.
        Accion = 3
        Id_Recepcion = CInt(GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColFolioServicio").Value.ToString)
        If TraerDatos(Id_Recepcion) Then
            ActivaOpciones_1()
            DesActivaControles()
            ResetTABS(3)
            Me.Text = My.Application.Info.ProductName & "( Consultando Datos de Recepcion de Maquinaria Folio " & Trim(Id_Recepcion) & " )"
        Else
            MsgBox("El Registro de Recepcion de Maquinaria Folio : " & Trim(Id_Recepcion) &
                   " No Ha Sido Localizada, Refresca Los Datos", MsgBoxStyle.Critical, "Registro no Localizado")
        End If
    End Sub
    ''' <summary>
    ''' Clears every checklist field and resets the date to today before querying. A movement
    ''' without an inspection therefore shows empty fields rather than data left over from an
    ''' earlier reception.
    ''' </summary>
    Private Function TraerFolioCheckList(Movimiento As String) As Boolean
        On Error GoTo L0

        Dim sSql As String = ""

        sSql = sSql & " SELECT F.Serie ,F.Folio,I.Fecha,Coalesce(I.DeDir,'') as DeDir,Coalesce(I.DeCiudad,'') as DeCiudad,Coalesce(I.DeEdo,'') as DeEdo,Coalesce(I.DePais,'') as DePais,"
        sSql = sSql & " (Select  E.NOMBRE  FROM Nom_Empleados  E WHERE E.ID_EMPLEADO = F.Id_Empleado ) AS Responsable ,"
        sSql = sSql & " Coalesce(I.ADir,'') as ADir,Coalesce(I.ACiudad,'') as ACiudad,Coalesce(I.AEdo,'') as AEdo,Coalesce(I.APais,'') as APais"
        sSql = sSql & " FROM Folios_InspeccionMAQ F "
        sSql = sSql & " Inner Join InspeccionMaq I on F.Serie =I.Serie and F.Folio =I.Folio "
        ' Only inspections of type SERVICIO that are linked to this movement match. If several
        ' match, the loop keeps the last one.
        sSql = sSql & " Where I.Tipo='SERVICIO' and I.Movimiento=@Movimiento"
        txtSerieInspeccionMaq.Text = ""
        txtFolioInspeccionMaq.Text = ""
        txtResponsableCheckList.Text = ""
        txtDeDir.Text = ""
        txtDeCiudad.Text = ""
        txtDeEdo.Text = ""
        txtDePais.Text = ""
        txtADir.Text = ""
        txtACiudad.Text = ""
        txtAEdo.Text = ""
        txtAPais.Text = ""
        dpFechaChekList.Value = Now.Date

        Dim cmd As SqlCommand = New SqlCommand(sSql, Glb_cnnServer())
        ' A Nothing movement is sent as an empty string, so the parameter is never null.
        cmd.Parameters.AddWithValue("@Movimiento", If(Movimiento, ""))
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        If dr.HasRows Then
            While dr.Read()
                txtSerieInspeccionMaq.Text = dr("Serie")
                txtFolioInspeccionMaq.Text = dr("Folio")
                txtResponsableCheckList.Text = dr("Responsable")
                txtDeDir.Text = dr("DeDir")
                txtDeCiudad.Text = dr("DeCiudad")
                txtDeEdo.Text = dr("DeEdo")
                txtDePais.Text = dr("DePais")
                txtADir.Text = dr("ADir")
                txtACiudad.Text = dr("ACiudad")
                txtAEdo.Text = dr("AEdo")
                txtAPais.Text = dr("APais")
                dpFechaChekList.Value = dr("Fecha")
            End While
        End If
        dr.Close()
        dr = Nothing
        cmd = Nothing
        Return True
L0:
        dr = Nothing
        cmd = Nothing
        TraerFolioCheckList = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error (TraerFolioCheckList)")
    End Function
    ''' <summary>
    ''' Captures the folio, movement and serial from the current grid row, asks for the
    ''' ELIMINAR_SERVICIO supervisor permission, and then asks for confirmation before deleting.
    ''' </summary>
    Private Sub CmdEliminar_Click(sender As Object, e As System.EventArgs) Handles CmdEliminar.Click
        If GridServicios.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If
        ' Accion 4 makes CmdAceptar_Click skip the insert and update checks and go straight to
        ' Eliminar.
        Accion = 4
        Id_Recepcion = CInt(GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColFolioServicio").Value.ToString)
        MovimientoTaller = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColMovimiento").Value
        Dim sNumeroSerie As String = GridServicios.Rows(GridServicios.CurrentCell.RowIndex).Cells("ColSerie2").Value.ToString
        frmSupervisor.txtPermisoAutorizacion.Text = "ELIMINAR_SERVICIO"
        frmSupervisor.ShowDialog()
        ' frmSupervisor reports its result through the shared Supervisor value. Any value other
        ' than "SI" stops the delete.
        If Supervisor <> "SI" Then
            MsgBox("No Tienes Permiso de Realizar Esta Operacion ( Eliminar Registro ) ", MsgBoxStyle.Critical, "Permiso Denegado")
            Exit Sub
        End If
        ' The grant is reset right after it is checked, so the next protected operation must be
        ' authorised again.
        Supervisor = "NO"
        If MsgBox("Desea Eliminar el Registro de  Recepcion de Maquinaria Folio: " & Id_Recepcion & " con Serie : " & sNumeroSerie & " ?", _
                  MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Eliminar el Registro con Folio'" & Trim(Id_Recepcion) & "'") = MsgBoxResult.No Then Exit Sub
        Me.Text = My.Application.Info.ProductName & "( Eliminar Resgistro de Recepcion de Maquinaria Folio : " & Trim(Id_Recepcion) & " )"
        ' The delete is carried out by the shared Aceptar handler, which uses MovimientoTaller
        ' captured above, not sMovimiento.
        CmdAceptar_Click(sender, e)

    End Sub
    Private Sub CmdAceptar_Click(sender As Object, e As System.EventArgs) Handles CmdAceptar.Click
        ' Required fields for a new reception are client, machine serial, mechanic, service type,
        ' classification and service hours. The first one missing shows a message and stops the
        ' save.
        If Accion = 1 Then
            If Len(Trim(TxtId_Cliente.Text)) <= 0 Then
                MsgBox("El cliente Especificado es obligatoria para realizar el alta, Verifica la informacion", MsgBoxStyle.Information, "Cliente Incorrecto")
                Exit Sub
            End If
            If TxtSerie_R.Text.Trim.Length <= 0 Then
                MsgBox("El numero de Serie de la Maquina es obligatorio , Verifica la informacion", MsgBoxStyle.Information, "Serie Incorrecta")
                Exit Sub
            End If
            If CboMecanico_R.SelectedValue = 0 Then
                MsgBox("El Mecanico para realizar el servicio es obligatorio , Verifica la informacion", MsgBoxStyle.Information, "Mecanico Incorrecto")
                Exit Sub
            End If
            If CboTipoServicio.Text.Trim.Length <= 0 Then
                MsgBox("El Tipo de Servicio no puede estar vacio", MsgBoxStyle.Information, "Tipo de Servicio Obligatorio")
                Exit Sub
            End If
            If CboClasificacionServ.Text.Trim.Length <= 0 Then
                MsgBox("La Clasificacion no ha sido especificada", MsgBoxStyle.Information, "La Clasificacion es Obligatorio")
                Exit Sub
            End If
            If txtHorasServicio.Text.Trim.Length <= 0 Then
                MsgBox("El Campo Horas de Servicio es Obligatorio", MsgBoxStyle.Information, "Horas de Servicio Obligatorio")
                Exit Sub
            End If
        End If
        ' Both insert and update also need a mechanic, a receiving employee above 0 and a
        ' checklist folio. An update therefore cannot be saved without an inspection linked to its
        ' movement.
        If Accion = 1 Or Accion = 2 Then
            If CboMecanico_R.SelectedValue = 0 Then
                MsgBox("No ahi Mecanico especificado,reviza la informacion", MsgBoxStyle.Information, "Mecanico no especificado ")
                CboMecanico_R.Focus()
                Exit Sub
            End If
            If CboRecibio.SelectedValue <= 0 Then
                MsgBox("No ahi Usuario especificado como responsable de la recepcion de la Maquinaria,reviza la informacion", MsgBoxStyle.Information, "Responsable de Recepcion No Especificado ")
                CboMecanico.Focus()
                Exit Sub
            End If
            If Len(Trim(txtFolioInspeccionMaq.Text)) <= 0 Then
                MsgBox("Debes especificar un Folio de Inspeccion de Maquinaria Valido", MsgBoxStyle.Information, "Check List No Especificado ")
                CboMecanico.Focus()
                Exit Sub
            End If

        End If
        Select Case Accion
            Case 1
                ' An empty folio would become 0 here. The check above has already rejected an
                ' empty folio, though, so the text is always converted to the Integer parameter.
                If Insertar(Trim(txtSerieInspeccionMaq.Text), IIf(Len(Trim(txtFolioInspeccionMaq.Text)) = 0, 0, txtFolioInspeccionMaq.Text)) = True Then
                    MsgBox("La Maquinaria  Ha Sido Dado De Alta Satisfactoriamente", MsgBoxStyle.Information, "Alta de Maquinaria")
                End If
            Case 2
                ' Declining this confirmation exits before CmdRegresar_Click, so the form stays in
                ' edit mode.
                If MsgBox("Deseas Modificar La Maquinaria con ID: " & TxtId_Recepcion.Text & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirmar") = MsgBoxResult.No Then Exit Sub
                If CboMecanico_R.SelectedValue <= 0 Then
                    MsgBox("El Mecanico para realizar el servicio es obligatorio , Verifica la informacion", MsgBoxStyle.Information, "Mecanico Incorrecto")
                    Exit Sub
                End If
                If Actualizar(sMovimiento) = True Then
                    MsgBox("Los Datos se Actualizaron Satisfactoriamente ", MsgBoxStyle.Information, "Actualizacion de Datos de Maquinaria ")
                End If
            Case 4
                If Eliminar(MovimientoTaller) = True Then
                    MsgBox("La Recepcion de Maquinaria Folio: " & Id_Recepcion & " Ha Sido Eliminada", MsgBoxStyle.Information, "Recepcion Eliminada")
                End If
        End Select
        ' Runs after every branch of the Select, including a failed save, so the form returns
        ' whether or not the operation succeeded.
        CmdRegresar_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Sends twelve values, in a fixed order, to SP_ModificarRecepcionMaquinaria. Index 0 of the
    ''' result is the status, and a numeric value of 0 means the update went through.
    ''' </summary>
    Private Function Actualizar(sMov As String) As Boolean
        On Error GoTo L0
        Dim Resultado() As String
        Dim Parametros(12) As String
        Parametros(0) = MdiPrincipal.CboEmpresas.Text.Trim
        Parametros(1) = sMov
        Parametros(2) = TxtId_Maquinaria_R.Text
        Parametros(3) = Pub_FechayHora_Str(DpFechaRec.Text, 0)
        Parametros(4) = Pub_FechayHora_Str(dpEntrega.Text, 1)
        Parametros(5) = TxtConcepto_R.Text
        Parametros(6) = CboRecibio.SelectedValue
        Parametros(7) = CboMecanico_R.SelectedValue
        Parametros(8) = CboTipoServicio.Text.Trim
        Parametros(9) = txtHorasServicio.Text
        Parametros(10) = txtSerieInspeccionMaq.Text
        Parametros(11) = txtFolioInspeccionMaq.Text

        ReDim Resultado(2)
        ' The array set up by the ReDim above is replaced by the array this call returns.
        Resultado = SP_ModificarRecepcionMaquinaria(Parametros)
        If Val(Resultado(0)) = 0 Then
            MsgBox("La Recepcion de Maquinaria " & Trim(sMov) & "   Ha Sido Actualizada Satisfactoriamente ",
                   MsgBoxStyle.Information, "Recepcion Taller ")
            Cursor = Cursors.Default
        Else
            MsgBox("La cotizacion no pudo Actualizarse Correctamente, verifique informacion e intente nuevamente ", MsgBoxStyle.Information, "Recepcion Taller")
            ' Exiting here returns the default False, so CmdAceptar_Click shows no second message.
            Exit Function
        End If
        Return True
L0:
        Actualizar = False
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( ActualizaMaquinaria)")

    End Function
    ''' <summary>
    ''' Insertar starts out as False, so the failure branch returns False even though it never
    ''' assigns a value. The stored procedure result puts the new folio at index 0 and the status at
    ''' index 3.
    ''' </summary>
    Private Function Insertar(sSerieCheckList As String, iFolioCheckList As Integer) As Boolean
        On Error GoTo L0
        Insertar = False
        Dim Resultado() As String
        Dim Parametros(14) As String
        ' The parameter order must match what SP_InsertaRecepcionMaquinaria expects. Company,
        ' workshop, supplier, receiver and mechanic are passed as combo-box selected values, not
        ' their display text.
        Parametros(0) = MdiPrincipal.CboEmpresas.SelectedValue
        Parametros(1) = CboTaller.SelectedValue
        Parametros(2) = CboSucursalProveedor.SelectedValue
        Parametros(3) = TxtId_Maquinaria_R.Text
        Parametros(4) = TxtConcepto_R.Text
        Parametros(5) = TxtId_Cliente.Text.Trim
        Parametros(6) = Pub_FechayHora_Str(DpFechaRec.Value, 0)
        Parametros(7) = Pub_FechayHora_Str(dpEntrega.Text, 1)
        Parametros(8) = CboRecibio.SelectedValue
        Parametros(9) = CboMecanico_R.SelectedValue
        Parametros(10) = CboTipoServicio.Text.Trim
        Parametros(11) = txtHorasServicio.Text
        Parametros(12) = sSerieCheckList
        Parametros(13) = iFolioCheckList
        Parametros(14) = Trim(CboClasificacionServ.Text)
        ReDim Resultado(4)
        Resultado = SP_InsertaRecepcionMaquinaria(Parametros)
        ' Any status other than a numeric 0 is treated as a failed insert.
        If Val(Resultado(3)) = 0 Then
            MsgBox("La Recepcion de Maquinaria " & Trim(Resultado(0)) & "   Ha Sido Generada Satisfactoriamente ",
                   MsgBoxStyle.Information, "Recepcion Taller ")
            Cursor = Cursors.Default
        Else
            MsgBox("La Recepcion de Maquinaria no pudo registrarse Correctamente, verifique informacion e intente nuevamente ", MsgBoxStyle.Information, "Pedido De Cotizacion")
            Exit Function
        End If
        Return True
L0:
        Insertar = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( InsertarRecepcionMaquinaria )")
    End Function
    ''' <summary>
    ''' Deletes the reception of the movement with the case its insert wrote, and frees its checklist for another reception.
    ''' </summary>
    Private Function Eliminar(sMov As String) As Boolean
        ' A runtime error in any of the three commands lands in L0 and the method returns False.
        ' Commands that finished before the error are not undone.
        On Error GoTo L0
        Eliminar = False
        Dim cmd As New SqlCommand("Delete From RecepcionMaquinaria Where Movimiento = @Movimiento", Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Movimiento", Trim(sMov))
        ' If no reception row has this movement, the method stops here and leaves the inspections
        ' and cases untouched.
        If cmd.ExecuteNonQuery() <= 0 Then
            MsgBox("La Recepcion de Maquinaria " & Trim(sMov) & " No Ha Sido Localizada, Refresca Los Datos", MsgBoxStyle.Critical, "Registro no Localizado")
            Exit Function
        End If
        ' After this, TraerFolioCheckList no longer finds the inspection under this movement.
        cmd = New SqlCommand("Update InspeccionMaq Set Movimiento = '' Where Movimiento = @Movimiento", Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Movimiento", Trim(sMov))
        cmd.ExecuteNonQuery()
        ' The case row is matched on its ServicioTaller column against the deleted movement.
        cmd = New SqlCommand("Delete From Casos Where ServicioTaller = @Movimiento", Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Movimiento", Trim(sMov))
        cmd.ExecuteNonQuery()
        Return True
L0:
        Eliminar = False
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( EliminarRecepcionMaquinaria )")
    End Function


    Private Sub CmdCancela_Click(sender As Object, e As System.EventArgs) Handles CmdCancela.Click
        ' Resetting Accion to 0 means the next Aceptar press matches no save branch until another
        ' action sets Accion again.
        Accion = 0
        MsgBox("Accion Cancelada", MsgBoxStyle.Exclamation, "Cancelar")
        CmdRegresar_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Reads the client id, name and status that frmSelCliente leaves in global values. Only a
    ''' status equal to NORMAL, ignoring case and spaces, keeps Aceptar enabled. For example,
    ''' "normal " passes, while any other status turns the group red and disables Aceptar.
    ''' </summary>
    Private Sub BtnBuscaCliente_Click(sender As Object, e As System.EventArgs) Handles BtnBuscaCliente.Click
        On Error Resume Next
        frmSelCliente.ShowDialog()
        TxtId_Cliente.Text = Glb_IdCliente
        TxtNomCliente.Text = Glb_NombreCliente.Trim
        txtEstatusCli.Text = Glb_EstatusCliente.Trim
        If txtEstatusCli.Text.Trim.ToUpper <> "NORMAL" Then
            GroupBox1.Text = ""
            GroupBox1.BackColor = Color.Red
            CmdAceptar.Enabled = False
        Else
            GroupBox1.Text = "El Cliente esta " & txtEstatusCli.Text.Trim.ToUpper
            GroupBox1.BackColor = Color.DimGray
            CmdAceptar.Enabled = True
        End If
        TxtId_Cliente.Focus()
    End Sub

    ''' <summary>
    ''' Passes the current client to the machine picker and copies the machine it returns. An id of
    ''' 0 means nothing was chosen and clears the id box. Brand, model, serial and type are copied
    ''' from the globals in either case.
    ''' </summary>
    Private Sub BtnBuscaMaquinaria_Click(sender As Object, e As System.EventArgs) Handles BtnBuscaMaquinaria.Click
        On Error Resume Next
        If TxtId_Cliente.Text.Trim.Length <= 0 Then
            MsgBox("Seleccione un Cliente ", MsgBoxStyle.Information, "Atencion")
            TxtId_Cliente.Focus()
        End If
        frmSelMaquinaria.TxtId_cliente.Text = TxtId_Cliente.Text
        frmSelMaquinaria.ShowDialog()
        If iId_MaquinariaSel = 0 Then
            TxtId_Maquinaria_R.Text = ""
        Else
            TxtId_Maquinaria_R.Text = iId_MaquinariaSel
        End If
        TxtMarca_R.Text = sMarca
        TxtModelo_R.Text = sModelo
        TxtSerie_R.Text = sSerieMaquinaria
        TxtTipoMaquinaria_R.Text = sTipoMaquinaria
        TxtId_Maquinaria_R.Focus()
    End Sub

    ''' <summary>
    ''' Turns a lowercase keystroke into uppercase by typing the uppercase character over the
    ''' current selection and marking the event handled, which suppresses the original character.
    ''' </summary>
    Private Sub TxtConcepto_R_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        If Char.IsLower(e.KeyChar) Then
            Me.TxtConcepto_R.SelectedText = Char.ToUpper(e.KeyChar)
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Opens the service-order form filtered to workshop services for the movement typed in
    ''' TxtMovimiento. An empty movement is rejected before the form opens.
    ''' </summary>
    Private Sub cmdMO_Click(sender As Object, e As EventArgs) Handles cmdMO.Click
        If Len(Trim(TxtMovimiento.Text)) <= 0 Then
            MsgBox("Verifica el Movimiento del Servicio de Taller ", MsgBoxStyle.Information, "Movimiento de Servicio de Taller Incorrecto")
            Exit Sub
        End If
        frmOrdenServicio.CboFiltrar.Text = "SERVICIO TALLER"
        frmOrdenServicio.TxtFiltro.Text = Trim(TxtMovimiento.Text)
        frmOrdenServicio.ShowDialog()
    End Sub
    Private Sub GridArti_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridArti.CellContentClick

    End Sub
End Class
