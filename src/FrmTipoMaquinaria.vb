' Maintains a table of machinery types, each with a name, prefix and VAT value, through a Windows
' form backed by SQL Server over the shared connection Glb_cnnServer. RellenaGrid fills the grid,
' and the New, Modify, Consult and Delete buttons record a mode in Accion and load the selected
' row with TraerDatos. CmdAceptar then runs the insert, update or delete that matches that mode.
' The action buttons and the Accept/Cancel pair are enabled in opposite groups, so only one mode
' can be active at a time.
Imports System.Data.SqlClient

Public Class FrmTipoMaquinaria
    ''' <summary>
    ''' Id read from the first cell of the grid's current row by the Modify, Consult and Delete
    ''' handlers. Being Shared, it is common to every open instance of this form.
    ''' </summary>
    Private Shared Id_TipoMaquinaria As String
    ''' <summary>
    ''' Current mode: 1 new, 2 modify, 3 consult, 4 delete, 0 idle. cmdAceptar and cmdCancela branch
    ''' on it, so every mode button must set it before enabling Accept. Shared like the id field.
    ''' </summary>
    Private Shared Accion As Integer
    Private Sub FormateaGrid()
        On Error GoTo L0
        Grid.Columns("Col_Id_TipoMaquinaria").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("Col_Usuario").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("Col_Fum").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ' Applies one regular 8.25-point Arial font to every cell of the grid.
        Grid.DefaultCellStyle.Font = New Font("Arial", 8.25, FontStyle.Regular)
        Exit Sub
L0:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( FormateaGrid )")
    End Sub
    ''' <summary>
    ''' Loading only formats the grid and fills no rows; rows appear after Refresh, or after any
    ''' Accept, which always reloads the grid.
    ''' </summary>
    Private Sub FrmTipoMaquinaria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormateaGrid()
    End Sub
    ''' <summary>
    ''' Resizes the tab control and grid to follow the form height. Resume Next lets both lines run
    ''' even if one of them raises an error.
    ''' </summary>
    Private Sub FrmTipoMaquinaria_StyleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.StyleChanged
        On Error Resume Next
        ' The tab control takes the form height minus the action frame and a 40-pixel margin; the
        ' grid then takes that height minus the query frame and 30 pixels.
        SSTab.Height = Me.Height - FrameAcciones.Height - 40
        Grid.Height = SSTab.Height - FrameConsultas.Height - 30
    End Sub
    ''' <summary>
    ''' The five record action buttons are enabled only while no mode is in progress;
    ''' DesActivaAcciones is the exact inverse.
    ''' </summary>
    Private Sub ActivaAcciones()
        cmdNuevo.Enabled = True
        CmdModificar.Enabled = True
        CmdConsultar.Enabled = True
        CmdEliminar.Enabled = True
        CmdRefrescar.Enabled = True
    End Sub
    ''' <summary>
    ''' Entering a mode tints the data frame khaki, enables Accept and Cancel, and disables Exit, so
    ''' the form cannot be closed from Exit until the mode ends.
    ''' </summary>
    Private Sub ActivaOpciones()
        FrmDatos.BackColor = Color.Khaki
        CmdAceptar.Enabled = True
        CmdCancela.Enabled = True
        CmdSalir.Enabled = False
    End Sub
    Private Sub DesActivaAcciones()
        cmdNuevo.Enabled = False
        CmdModificar.Enabled = False
        CmdConsultar.Enabled = False
        CmdEliminar.Enabled = False
        CmdRefrescar.Enabled = False
    End Sub
    Private Sub DesActivaOpciones()
        FrmDatos.BackColor = Color.LightGray
        CmdAceptar.Enabled = False
        CmdCancela.Enabled = False
        CmdSalir.Enabled = True
    End Sub

    ''' <summary>
    ''' Only the name, prefix and VAT boxes are editable; the id, user and date boxes are filled by
    ''' code.
    ''' </summary>
    Private Sub ActivaControles()
        TxtTipoMaquinaria.Enabled = True
        txtPrefijo.Enabled = True
        txtIVA.Enabled = True
    End Sub
    Private Sub DesActivaControles()
        TxtTipoMaquinaria.Enabled = False
        txtPrefijo.Enabled = False
        txtIVA.Enabled = False
    End Sub

    Private Sub Activar(ByVal Opcion As Integer)
        'Activa Controles Segun La Accion Para Evitar Accesos Erroneos
        Select Case Opcion
            Case 1 'Nuevo Registro()
                ActivaControles()
            Case 2 'Modificar Registro()
                ActivaControles()
            Case 3 'Eliminar registro()
                DesActivaControles()
        End Select
    End Sub
    ''' <summary>
    ''' Loads one machinery type by id into the edit boxes and returns True only if at least one row
    ''' was read. On an error it returns whatever had been set so far, which is False unless a row
    ''' was already read.
    ''' </summary>
    Public Function TraerDatos(ByVal ID As String) As Boolean
        On Error GoTo L0
        Dim Sql As String = ""
        Sql = Sql & " Select "
        Sql = Sql & " t.Id_TipoMaquinaria,  "
        Sql = Sql & " Coalesce(t.PreFijo,'') as PreFijo, "
        Sql = Sql & " t.TipoMaquinaria, "
        Sql = Sql & " u.id,u.usuario,   "
        Sql = Sql & " t.Fum ,   "
        Sql = Sql & " t.iva     "
        Sql = Sql & " from TipoMaquinaria T "
        Sql = Sql & " inner join Gob_Usuarios  "
        Sql = Sql & " U on t.Id_usuario = u.id      "
        Sql = Sql & " Where t.Id_TipoMaquinaria = @Id"
        ' The id is trimmed and sent as a parameter, so a blank id such as the one in the grid's
        ' trailing empty row matches nothing and yields False.
        Dim Comando As New SqlClient.SqlCommand(Sql, Glb_cnnServer)
        Comando.Parameters.AddWithValue("@Id", Trim(ID))
        Dim drd As SqlClient.SqlDataReader
        drd = Comando.ExecuteReader()
        TraerDatos = False
        Dim RegLeidos As Integer = 0
        If drd.HasRows Then
            While drd.Read
                'Revision de Datos Obtenidos
                RegLeidos = RegLeidos + 1
                ' Each row read overwrites the boxes, so if several rows matched, the last one
                ' would remain on screen.
                Txt_Id.Text = Trim(drd.Item("Id_TipoMaquinaria"))
                txtPrefijo.Text = Trim(drd.Item("PreFijo"))
                TxtTipoMaquinaria.Text = Trim(drd.Item("TipoMaquinaria"))
                ' The date is shown to the minute, for example "05/03/2024 14:07"; seconds are not
                ' displayed.
                TxtFum.Text = Microsoft.VisualBasic.Format(drd.Item("Fum"), "dd/MM/yyyy HH:mm")
                TxtUsuario.Text = Trim(drd.Item("usuario"))
                txtId_Usuario.Text = Trim(drd.Item("id"))
                txtIVA.Text = drd.Item("iva")
                TraerDatos = True
            End While
            Me.Text = My.Application.Info.ProductName & " (" & RegLeidos & ") Tipo Maquinaria Encontrada "
        End If
        drd.Close()
        drd = Nothing
        Comando = Nothing
        Exit Function
' Closes the reader if it was opened, so the shared connection is free for the next command.
L0:
        If drd IsNot Nothing Then drd.Close()
        drd = Nothing
        Comando = Nothing
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( RellenaGrid )")
        Return TraerDatos
    End Function
    Private Sub Reset()
        TxtTipoMaquinaria.Text = ""
        Txt_Id.Text = ""
        TxtFum.Text = ""
        ' VAT defaults to "0" rather than blank, matching the value forced by txtIVA_LostFocus.
        txtIVA.Text = "0"
        txtPrefijo.Text = ""
        TxtUsuario.Text = ""
    End Sub
    ''' <summary>
    ''' Starts mode 1 with empty boxes, prefilled with the current user name and date.
    ''' </summary>
    Private Sub cmdNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNuevo.Click
        Accion = 1
        DesActivaAcciones()
        ActivaOpciones()
        ActivaControles()
        Reset()
        TxtUsuario.Text = Glb_Usuario
        ' Date.Today has no time part, so the seconds format shows a time of 00:00:00; the insert
        ' itself stores the real time from Date.Now.
        TxtFum.Text = Microsoft.VisualBasic.Format(Date.Today, "dd/MM/yyyy HH:mm:ss")
        'Posiciona el cursor en el 1er control despues de los botones de acción
        TxtTipoMaquinaria.Focus()
        Me.Text = My.Application.Info.ProductName & " ( Nuevo Tipo de Maquinaria )"
    End Sub
    ''' <summary>
    ''' Mode 2 is entered only if TraerDatos finds the row. Otherwise the mode buttons stay as they
    ''' were, although Accion has already been set to 2.
    ''' </summary>
    Private Sub cmdModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdModificar.Click
        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Celda Invalida")
            Exit Sub
        End If
        Accion = 2
        ' If the yellow trailing row is current, its empty first cell gives an id of "", and the
        ' lookup reports the type as not found.
        Id_TipoMaquinaria = Grid.Rows(Grid.CurrentCell.RowIndex).Cells(0).Value.ToString
        If TraerDatos(Id_TipoMaquinaria) Then
            ActivaControles()
            ActivaOpciones()
            DesActivaAcciones()
            Me.Text = My.Application.Info.ProductName & "(Modificar Tipo Maquinaria)"
        Else
            MsgBox("El Id del Tipo de Maquinaria : " & Trim(Id_TipoMaquinaria) & " No Ha Sido Localizado, Refresca Los Datos", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Tipo Maquinaria no Localizado")
        End If
    End Sub
    ''' <summary>
    ''' Mode 3 shows the record read-only. The guard refuses a grid holding only the trailing blank
    ''' row, which counts as one row.
    ''' </summary>
    Private Sub cmdConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdConsultar.Click
        If Grid.Rows.Count <= 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Celda Invalida")
            Exit Sub
        End If
        Accion = 3
        Id_TipoMaquinaria = Grid.Rows(Grid.CurrentCell.RowIndex).Cells(0).Value.ToString
        If TraerDatos(Id_TipoMaquinaria) Then
            DesActivaControles()
            ActivaOpciones()
            DesActivaAcciones()
            Me.Text = My.Application.Info.ProductName & "(Consultando TipoMaquinaria)"
        Else
            MsgBox("El Id del Tipo de Maquinaria : " & Trim(Id_TipoMaquinaria) & " No Ha Sido Localizado, Refresca Los Datos", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Tipo Maquinaria no Localizado")
        End If
    End Sub
    ''' <summary>
    ''' Mode 4 shows the record read-only; the deletion itself happens only on Accept, after
    ''' confirmation and supervisor approval.
    ''' </summary>
    Private Sub cmdEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEliminar.Click
        If Grid.Rows.Count < 1 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Celda Invalida")
            Exit Sub
        End If
        Accion = 4
        Id_TipoMaquinaria = Grid.Rows(Grid.CurrentCell.RowIndex).Cells(0).Value.ToString
        If TraerDatos(Id_TipoMaquinaria) Then
            DesActivaControles()
            ActivaOpciones()
            DesActivaAcciones()
            Me.Text = " (Eliminar TipoMaquinaria) "
        Else
            MsgBox("El Id del Tipo de Maquinaria " & Trim(Id_TipoMaquinaria) & " No Ha Sido Localizado, Refresca Los Datos", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Tipo Maquinaria no Localizado")
        End If
    End Sub
    Private Sub cmdRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdRefrescar.Click
        RellenaGrid()
    End Sub
    ''' <summary>
    ''' Reloads the grid, sorted by id, with an optional substring filter on the type name. A blank
    ''' row is always appended at the end.
    ''' </summary>
    Private Sub RellenaGrid()
        On Error GoTo L0
        Dim Sql As String = ""
        Sql = Sql & " Select    "
        Sql = Sql & " T.Id_TipoMaquinaria,  "
        Sql = Sql & " Coalesce(T.PreFijo,'') as PreFijo,  "
        Sql = Sql & " T.TipoMaquinaria,     "
        Sql = Sql & " U.Usuario,    "
        Sql = Sql & " T.Fum         "
        Sql = Sql & " From TipoMaquinaria T"
        Sql = Sql & " Inner Join Gob_Usuarios U on t.Id_usuario = u.id "
        ' A filter such as "grua" becomes LIKE '%grua%', matching the text anywhere in the name;
        ' with an empty filter no WHERE clause is added.
        If Trim(TxtFiltro.Text) <> "" Then
            Sql = Sql & " Where tipoMaquinaria Like '%' + @Filtro + '%'"
        End If
        Sql = Sql & " Order by Id_TipoMaquinaria Asc "
        Dim Comando As New SqlClient.SqlCommand(Sql, Glb_cnnServer)
        Comando.Parameters.AddWithValue("@Filtro", Trim(TxtFiltro.Text))
        Dim drd As SqlClient.SqlDataReader
        drd = Comando.ExecuteReader()
        Dim RegLeidos As Integer = 0
        Me.Cursor = Cursors.WaitCursor
        ' The grid is emptied only after the query succeeds, so a failed query leaves the previous
        ' rows visible.
        Grid.Rows.Clear()
        If drd.HasRows Then
            While drd.Read
                'Revision de Datos Obtenidos
                Grid.Rows.Add(New Object() {Convert.ToInt32(drd.Item("Id_TipoMaquinaria")), Trim(drd.Item("Prefijo")), Trim(drd.Item("TipoMaquinaria")), Microsoft.VisualBasic.Format(drd.Item("Fum"), "dd/MM/yyyy HH:mm"), Trim(drd.Item("Usuario"))})
                RegLeidos = RegLeidos + 1
            End While
        End If
        Me.Cursor = Cursors.Default
        ' Adds the yellow trailing row with empty cells, so Grid.Rows.Count is the record count
        ' plus one; an empty result gives a count of 1.
        Grid.Rows.Add(New Object() {"", "", "", ""})
        Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Yellow
        Me.Text = My.Application.Info.ProductName & " (" & RegLeidos & ") Registros Encontrados "
        drd.Close()
        drd = Nothing
        Comando = Nothing
        Exit Sub
L0:
        If drd IsNot Nothing Then drd.Close()
        Me.Cursor = Cursors.Default
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error (RellenaGrid)")
    End Sub
    ''' <summary>
    ''' Inserts a new type from the edit boxes, stamped with the current time and the global user
    ''' id. Returns True on success; on any error it shows the message and returns False.
    ''' </summary>
    Public Function InsertarTipoMaquinaria() As Boolean
        On Error GoTo L0
        Dim Sql As String = ""
        Sql = Sql & " Insert Into       "
        Sql = Sql & " TipoMaquinaria (  "
        Sql = Sql & " TipoMaquinaria,   "
        Sql = Sql & " Prefijo,  "
        Sql = Sql & " iva,  "
        Sql = Sql & " fum,  "
        Sql = Sql & " id_usuario )      "
        Sql = Sql & " Values (          "
        Sql = Sql & "@TipoMaquinaria,                "
        Sql = Sql & "@Prefijo,                "
        Sql = Sql & "@Iva,  "
        ' The timestamp is embedded as a year-first literal, for example '2024/03/05 14:07:09',
        ' which avoids day/month ambiguity.
        Sql = Sql & "'" & Microsoft.VisualBasic.Format(Date.Now, "yyyy/MM/dd HH:mm:ss") & "',     "
        Sql = Sql & Glb_Id_Usuario & ") "
        Dim Comando As New SqlClient.SqlCommand(Sql, Glb_cnnServer)
        Comando.Parameters.AddWithValue("@TipoMaquinaria", Trim(TxtTipoMaquinaria.Text))
        Comando.Parameters.AddWithValue("@Prefijo", Trim(txtPrefijo.Text))
        ' A blank VAT box sends 0; otherwise the box text is sent unchanged as the parameter
        ' value.
        Comando.Parameters.AddWithValue("@Iva", IIf(txtIVA.Text.Trim.Length <= 0, 0, txtIVA.Text))
        Comando.ExecuteNonQuery()
        Comando = Nothing
        Return True
L0:
        InsertarTipoMaquinaria = False
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( InsertarTipoMaquinaria )")
        Exit Function
    End Function
    ''' <summary>
    ''' Updates the row whose id is in Txt_Id, which TraerDatos filled, and stamps the modification
    ''' date and current user. Returns False after showing any error.
    ''' </summary>
    Private Function Modificar(ByVal Id As Integer) As Boolean
        On Error GoTo L0
        Dim Sql As String = ""
        Sql = Sql & " Update TipoMaquinaria Set "
        Sql = Sql & " TipoMaquinaria = @TipoMaquinaria,"
        Sql = Sql & " Prefijo = @Prefijo,"
        Sql = Sql & " iva   = @Iva,       "
        ' Date.Today carries no time, so the stored modification time is midnight of the current
        ' day.
        Sql = Sql & " fum   = '" & Microsoft.VisualBasic.Format(Date.Today, "yyyy/MM/dd HH:mm:ss") & "',     "
        Sql = Sql & " id_usuario   = '" & Glb_Id_Usuario & "'                           "
        Sql = Sql & " Where Id_TipoMaquinaria = @Id"
        Dim Comando As New SqlClient.SqlCommand(Sql, Glb_cnnServer)
        Comando.Parameters.AddWithValue("@TipoMaquinaria", Trim(TxtTipoMaquinaria.Text))
        Comando.Parameters.AddWithValue("@Prefijo", Trim(txtPrefijo.Text))
        Comando.Parameters.AddWithValue("@Iva", IIf(txtIVA.Text.Trim.Length <= 0, 0, Trim(txtIVA.Text)))
        Comando.Parameters.AddWithValue("@Id", Txt_Id.Text)
        Comando.ExecuteNonQuery()
        Comando = Nothing
        Return True
L0:
        Modificar = False
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( Modificar )")
    End Function
    ''' <summary>
    ''' Deletes one type inside a transaction on the shared connection and returns True once it is
    ''' committed.
    ''' </summary>
    Private Function EliminarTipoMaquinaria(ByVal Id As String) As Boolean
        Dim Sql_Tr As SqlClient.SqlTransaction = Nothing
        Try
            Sql_Tr = Glb_cnnServer.BeginTransaction
            Dim Sql As String = ""
            Sql = Sql & " Delete TipoMaquinaria "
            Sql = Sql & " Where Id_TipoMaquinaria = @Id"
            Dim Comando As New SqlClient.SqlCommand(Sql, Glb_cnnServer)
            Comando.Parameters.AddWithValue("@Id", Id)
            Comando.Transaction = Sql_Tr
            Comando.ExecuteNonQuery()
            Sql_Tr.Commit()
            EliminarTipoMaquinaria = True
        Catch ex As Exception
            EliminarTipoMaquinaria = False
            MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( EliminarTipoMaquinaria )")
            ' After a commit the transaction's Connection is Nothing, so the rollback runs only
            ' for a transaction that is still open.
            If Sql_Tr IsNot Nothing AndAlso Sql_Tr.Connection IsNot Nothing Then Sql_Tr.Rollback()
        End Try
    End Function
    ''' <summary>
    ''' Completes the current mode. Whatever the outcome, it then reloads the grid and resets the
    ''' caption.
    ''' </summary>
    Private Sub cmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click
        ' The name is required only for insert and update; consult and delete skip this check.
        If Len(Trim(TxtTipoMaquinaria.Text)) <= 0 And Accion <= 2 Then
            MsgBox("El Tipo de Maquinaria Es Obligatorio, Verifica la informacion ", MsgBoxStyle.Information, "Tipo Maquinaria Incorrecto")
            Exit Sub
        End If
        ' The buttons return to the idle state only when the operation succeeds. On a refusal or
        ' failure the mode stays active, so the user can retry or cancel.
        Select Case Accion
            Case 1 'Insertar  
                If InsertarTipoMaquinaria() Then
                    MsgBox("El Tipo se  Inserto Correctamente", MsgBoxStyle.Information, "Tipo de Maquinaria Registrado Correctamente")
                    Reset()
                    ActivaAcciones()
                    DesActivaOpciones()
                End If
            Case 2 'Modifica
                If MsgBox("Deseas Modificar El Tipo de Maquinaria con Id : " & Trim(Txt_Id.Text) & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmar") = MsgBoxResult.Yes Then
                    If Modificar(Trim(Txt_Id.Text)) Then
                        MsgBox("El Tipo de Maquinaria Se Modifico Correctamente", MsgBoxStyle.Information, "Tipo de Maquinaria Actualizado")
                        Reset()
                        ActivaAcciones()
                        DesActivaOpciones()
                    End If
                End If
            Case 3 'Consulta
                Reset()
                ActivaAcciones()
                DesActivaOpciones()
            Case 4 'Elimina
                'Eliminar Movimiento
                If MsgBox("Deseas Eliminar El Tipo de Maquinaria " & Trim(TxtTipoMaquinaria.Text) & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmar") = MsgBoxResult.Yes Then
                    ' frmSupervisor is expected to set the global Supervisor to "SI" when the
                    ' deletion is approved.
                    frmSupervisor.ShowDialog()
                    If Supervisor = "SI" Then
                        ' The approval is consumed at once, so each deletion needs a new
                        ' supervisor check.
                        Supervisor = "NO"
                        If EliminarTipoMaquinaria(Trim(Txt_Id.Text)) Then
                            MsgBox("El Tipo de Maquinaria Se Elimino Correctamente", MsgBoxStyle.Information, "Tipo de Maquinaria Eliminado Correctamente")
                            Reset()
                            ActivaAcciones()
                            DesActivaOpciones()
                        End If
                    Else
                        MsgBox("No Tienes Permiso de Eliminar El Tipo de Maquinaria", MsgBoxStyle.Critical, "Permiso Denegado")
                    End If
                End If
        End Select
        'Refresca Grid
        RellenaGrid()
        ' This caption replaces the record count that RellenaGrid has just written.
        Me.Text = " Catalogo de Tipos de Maquinaria"
    End Sub
    ''' <summary>
    ''' Cancelling any mode except consult also locks the edit boxes. Consult does not need this,
    ''' because it already opened them disabled.
    ''' </summary>
    Private Sub cmdCancela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancela.Click
        Select Case Accion
            Case 1, 2, 4, 5, 6, 7
                MsgBox("Accion Cancelada", MsgBoxStyle.Exclamation, "Cancelar")
                Reset()
                ActivaAcciones()
                DesActivaOpciones()
                DesActivaControles()
            Case 3
                Reset()
                ActivaAcciones()
                DesActivaOpciones()
        End Select
        ' Returning to mode 0 means a later Accept, if it were enabled, would match none of the
        ' cases.
        Accion = 0
        Me.Text = " Catalogo de Tipos de Maquinaria "
    End Sub
    Private Sub cmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalir.Click
        Accion = 0
        Me.Close()
    End Sub
    ''' <summary>
    ''' Any non-numeric text, for example "abc" or an empty box, is replaced with "0" when the VAT
    ''' box loses focus.
    ''' </summary>
    Private Sub txtIVA_LostFocus(sender As Object, e As EventArgs) Handles txtIVA.LostFocus
        If Not IsNumeric(txtIVA.Text) Then txtIVA.Text = "0"
    End Sub

End Class
